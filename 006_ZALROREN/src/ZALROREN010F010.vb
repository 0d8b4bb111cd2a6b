' Runs a database and server-file upgrade. It moves the database from the version stored in
' XTM_VERSION to the major.minor version of the running assembly. Load enforces a single instance,
' checks the configuration and the database connection, and then shows both versions; Shown closes
' the form when their major and minor parts already match. A run, started by the button or F7,
' validates the input and starts a worker thread. That thread executes the SQL held in the string
' fields of each pending type in versionTypeTbl, one transaction per version, then copies the
' chosen share folder to the configured server path, updating the form only through Invoke. EndFlg
' gates closing, exeFlg blocks the keyboard shortcuts during a run, and every message goes to a
' timestamped log file.
Option Strict On

Imports System.IO
Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class ZALROREN010F010

#Region "定数"
    ''' <summary>ログファイルディレクトリ名</summary>
    Private Const CST_LOG_DIRECTORY As String = "log"
    ''' <summary>ログファイル名</summary>
    Private Const CST_LOG_FILENAME As String = "BT4ZALROREN.log"   ' file name
    ''' <summary>多重起動メッセージ</summary>
    Private Const CST_MUTEX_MSG As String = "多重起動エラー"
    ''' <summary>エラーメッセージタイトル</summary>
    Private Const CST_ERRTITLE_MSG As String = "エラーメッセージ"
    ''' <summary>切断メッセージ</summary>
    Private Const CST_NONCONNECT_MSG As String = "データベース未接続({0}）"  '未接続
    ''' <summary>無定義ファイルメッセージ</summary>
    Private Const CST_NONCONF_MSG As String = "処理に必要なファイルが存在しないため、処理できません" & ControlChars.CrLf & _
                                              "必要なファイル：{0}"
    ''' <summary>無定義エラーメッセージ</summary>
    Private Const CST_ERRCONF_MSG As String = "処理に必要な情報がないため、処理できません。" & ControlChars.CrLf & _
                                              "必要な情報：データベース情報" '無定義
    ''' <summary>バージョンチェック</summary>
    Private Const CST_NEW_CHK_MSG As String = "レベルアップは不要です。終了します。"
    ''' <summary>レベルアップ正常終了メッセージ</summary>
    Private Const CST_END_MSG As String = "レベルアップが完了しました。"
    ''' <summary>エラーメッセージ</summary>
    Private Const CST_ENDERR_MSG As String = "レベルアップ中にエラーが発生しました。"

    ''' <summary>バージョン情報配列メジャー・バーション番号インデックス</summary>
    Private Const CST_MEG_IDX As Integer = 0
    ''' <summary>バージョン情報配列マイナー・バーション番号インデックス</summary>
    Private Const CST_MIN_IDX As Integer = 1
    ''' <summary>バージョン情報配列リビジョン・バーション番号インデックス</summary>
    Private Const CST_REV_IDX As Integer = 2
    ''' <summary>バージョン情報配列ビルド・バーション番号インデックス</summary>
    Private Const CST_BLD_IDX As Integer = 3
    ''' <summary>バージョン情報配列SQL件数インデックス</summary>
    Private Const CST_SQL_IDX As Integer = 4
    ''' <summary>ProductName</summary>
    Private Const CST_PG_NM As String = "BT4MENU.exe"   ' file name
    ''' <summary>メッセージタイトル</summary>
    Private Const CST_MSG_TITLE As String = "メッセージ"
    ''' <summary>ログファイル</summary>
    Private Const CST_LOG_FILE As String = "BT4ZALROREN_{0:yyyyMMdd_HHmmss}.log"
    ''' <summary>SQL</summary>
    ''' <remarks>BEGIN TRANSACTION</remarks>
    Private Const CST_SQL_BGNTRN As String = "BEGIN TRANSACTION"
    ''' <summary>SQL</summary>
    ''' <remarks>COMMIT</remarks>
    Private Const CST_SQL_COMMIT As String = "COMMIT TRANSACTION"
    ''' <summary>SQL</summary>
    ''' <remarks>ROLLBACK</remarks>
    Private Const CST_SQL_ROLLBK As String = "ROLLBACK TRANSACTION"


    ''' <summary>Share</summary>
    ''' <remarks>ルートパス</remarks>
    Private Const CST_FLD_SHARE As String = "Share"

    ''' <summary>SQL進捗割合</summary>
    Private Const CST_PAR_DBLV As Double = 0.9

    Private Const CST_SQLERR_208 As Integer = 208
#End Region

#Region "列挙体"
    ''' <summary>バージョン切替スタイル列挙体</summary>
    ''' <remarks></remarks>
    Private Enum Enum_StyleVersion
        ''' <summary>実行前</summary>
        preExe
        ''' <summary>実行後</summary>
        aftExe
    End Enum
#End Region

#Region "構造体"
    ''' <summary>バージョン情報定数</summary>
    ''' <remarks></remarks>
    Private versionTypeTbl() As Type = {GetType(sqlVer4_12_0_0),
                                       GetType(sqlVer4_13_0_0),
                                       GetType(sqlVer4_14_0_0),
                                       GetType(sqlVer4_15_0_0),
                                       GetType(sqlVer4_16_0_0),
                                       GetType(sqlVer4_17_0_0),
                                       GetType(sqlVer4_20_0_0),
                                       GetType(sqlVer4_21_0_0),
                                       GetType(sqlVer4_22_0_0)
                                      }
#End Region

#Region "クラス変数"
    ''' <summary>多重起動防止用Mutexオブジェクト</summary>
    Private _mutex As Threading.Mutex
    ''' <summary>
    ''' The Global\ prefix makes the named mutex machine-wide, so a second copy started in another
    ''' user session is also refused.
    ''' </summary>
    Private _appName As String = "Global\BT4LVP"

    ''' <summary>ログファイルパス</summary>
    Private logFileName As String
    ''' <summary>起動環境設定</summary>
    Private datConfig As datConfig
    ''' <summary>共通クラスコンポーネント</summary>
    Private cliCom As BRIVIVEL.clsCom
    ''' <summary>終了フラグ</summary>
    Private EndFlg As Boolean = False
    ''' <summary>実行中フラグ</summary>
    Private exeFlg As Boolean = False

#End Region

#Region "Win32宣言"

    ''' <summary>
    ''' Key messages that ProcessCmdKey reacts to; WM_SYSKEYDOWN is included so keys pressed
    ''' together with Alt are seen too.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100   'キーが押されたときのメッセージ
    Private Const WM_SYSKEYDOWN As Integer = &H104 'ALTキーを含んだキー入力

    ''' <summary>
    ''' Fetches the window's system menu, so that its Close item can be removed in Load.
    ''' </summary>
    Private Declare Function GetSystemMenu Lib "USER32.DLL" (ByVal hWnd As IntPtr, ByVal bRevert As Int32) As IntPtr
    Private Declare Function RemoveMenu Lib "USER32.DLL" (ByVal hMenu As IntPtr, ByVal nPosition As Int32, ByVal wFlags As Int32) As Int32

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' Cancels every close request unless EndProc has set EndFlg first, so the title bar and Alt+F4
    ''' cannot end the program, including during an upgrade.
    ''' </summary>
    Private Sub ZALROREN010F010_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' 終了クリックではない場合
            If EndFlg = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            ' 異常処理機能
            Call ErrorProc(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Start-up sequence: single-instance check, log path, configuration file and fields, database
    ''' reachability, window setup, then the two version displays; any failed check shows and logs a
    ''' message and closes the form.
    ''' </summary>
    Private Sub ZALROREN010F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim hndMenu As IntPtr
        Dim bmp As clsBmp = Nothing
        Dim cliConfig As clsConfig  ' 共通クラスコンポーネント
        Dim cliDb As clsDB         'データベースクラス
        Dim strArrVersion() As String

        Try

            ' 多重起動チェック
            If (chkMutex() = False) Then
                ' logFileName is not yet set on this path, so the log write inside putLogFile
                ' fails and is silently skipped; only the message box appears.
                Call MsgProc(CST_MUTEX_MSG)
                Call putLogFile(CST_MUTEX_MSG)
                Call EndProc()
                Exit Sub
            End If

            ' ログファイルパス生成
            logFileName = My.Computer.FileSystem.CombinePath( _
            My.Computer.FileSystem.GetParentPath(Application.StartupPath), CST_LOG_DIRECTORY)
            ' The log sits in a log folder beside the startup folder, one level up, and is named
            ' from the current time to the second, so each run gets its own file.
            logFileName = My.Computer.FileSystem.CombinePath(logFileName, String.Format(CST_LOG_FILE, Now))

            ' ログファイル件削除
            Try
                If System.IO.File.Exists(logFileName) Then
                    ' A file with this name exists only if another start happened within the same
                    ' second; failure to delete it is ignored.
                    Kill(logFileName)
                End If
            Catch ex As Exception
                '処理は続行する
            End Try

            Try
                '設定読込
                cliConfig = New clsConfig

                ' The configuration is read before its file is checked for existence; the
                ' missing-file message below names the path that clsConfig reports.
                datConfig = cliConfig.getConfig()
                '設定ファイル存在チェック
                If System.IO.File.Exists(clsConfig.getConfigPath) = False Then
                    Call MsgProc(String.Format(CST_NONCONF_MSG, clsConfig.getConfigPath))
                    Call putLogFile(String.Format(CST_NONCONF_MSG, clsConfig.getConfigPath))
                    Call EndProc()
                    Exit Sub
                End If

                ' 起動環境設定取得
                ' 起動環境設定チェック
                If (String.IsNullOrEmpty(datConfig.DS) OrElse String.IsNullOrEmpty(datConfig.IC)) = True Then
                    ' Both DS and IC must be non-empty; IC is also the name shown when the
                    ' connection check fails.
                    Call MsgProc(CST_ERRCONF_MSG)
                    Call putLogFile(CST_ERRCONF_MSG)
                    Call EndProc()
                    Exit Sub
                End If
                With datConfig
                    ' The 30-second timeouts apply to the clsDB built just below for the
                    ' connection check.
                    .LTimeOut = 30
                    .RTimeOut = 30
                    .STimeOut = 30
                End With

                ' DBコネクション生成
                ' DB接続先の確認
                cliDb = New clsDB(datConfig, False)
                Try
                    ' データベース接続チェック
                    If cliDb.chkConnection() = False Then
                        Call MsgProc(String.Format(CST_NONCONNECT_MSG, datConfig.IC) & "で処理できません。")
                        Call putLogFile(String.Format(CST_NONCONNECT_MSG, datConfig.IC))
                        Call EndProc()
                        Exit Sub
                    End If
                Finally
                    If (Not cliDb Is Nothing) Then
                        ' The connection test object is disposed whether the check passes, fails
                        ' or throws, including when Exit Sub leaves from inside the Try.
                        CType(cliDb, IDisposable).Dispose()
                    End If
                End Try

                ' Reads the configuration again, so the datConfig used from here on comes from
                ' this second read, not from the copy whose timeouts were set above.
                datConfig = cliConfig.getConfig()
            Catch ex As Exception
                ' Any failure while loading configuration or testing the connection shows the full
                ' exception text, logs it and closes the form.
                Call MsgProc(ex.ToString)
                Call putLogFile(ex.ToString)
                Call EndProc()
                Exit Sub
            Finally
                cliConfig = Nothing

            End Try

            ' ALT-F4で閉じさせない
            Dim SC_CLOSE As Integer = &HF060
            hndMenu = GetSystemMenu(Me.Handle, 0)
            ' Removing SC_CLOSE from the system menu disables the window's close command; together
            ' with FormClosing this leaves EndProc as the only way out.
            RemoveMenu(hndMenu, SC_CLOSE, 0)
            ' ボタンイメージ
            bmp = New clsBmp
            Me.btn008ZALROREN010F010.Image = bmp.getBmp(clsBmp.Enum_BmpType.OpenFolder)

            ' cliCom is needed later by the folder dialog and by the file copy in execUpdThread.
            cliCom = New BRIVIVEL.clsCom

            ' DBバージョンを表示
            Call dspDbVersion()
            ' Packageバージョンを表示
            Call dspPgVersion()

        Catch ex As Exception
            Call ErrorProc(ex)
            Call EndProc()
        Finally
            strArrVersion = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs after Load has filled both version boxes. If the database version and package version
    ''' share major and minor parts there is nothing to apply, so the form closes; otherwise the
    ''' database version is highlighted as the current one.
    ''' </summary>
    Private Sub ZALROREN010F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            If chkVersion(txt012ZALROREN010F010.Text, txt015ZALROREN010F010.Text) Then
                MsgProc(CST_NEW_CHK_MSG)
                EndProc()
            Else
                setStyleVersion(Enum_StyleVersion.preExe)
                ' カーソル位置を入力項目に移動
                txt007ZALROREN010F010.Focus()
            End If
        Catch ex As Exception
            ' 異常処理機能
            Call ErrorProc(ex)
            Call EndProc()
        End Try
    End Sub

#End Region

#Region "ボタンイベント"
    Private Sub btn005ZALROREN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005ZALROREN010F010.Click
        Try
            ' 処理    ：終了処理
            Call EndProc()
        Catch ex As Exception
            ' 異常処理機能
            Call ErrorProc(ex)
        End Try
    End Sub

    Private Sub btn004ZALROREN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004ZALROREN010F010.Click
        Try
            '更新処理実行
            Call UpdProc()
        Catch ex As Exception
            ' 異常処理機能
            Call ErrorProc(ex)
        End Try
    End Sub
#End Region

#Region "フォルダダイアログ"

    ''' <summary>
    ''' Lets the user pick the folder that must contain the share subfolder; cliCom fills the text
    ''' box with the choice.
    ''' </summary>
    Private Sub btn008ZALROREN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn008ZALROREN010F010.Click
        Try
            ' フォルダーダイアログ処理
            cliCom.setFolderDialog(txt007ZALROREN010F010)

        Catch ex As Exception
            ' 異常処理機能
            Call ErrorProc(ex)
        End Try
    End Sub

#End Region

#Region "テキストボックス"

    Private Sub txt007ZALROREN010F010_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt007ZALROREN010F010.Enter
        ' Highlights the path box while it has focus; Leave restores the standard window color.
        Try
            ' フォーカス取得時にコントロール色を変更
            CType(sender, Control).BackColor = clsConst.CST_ACTIVE_BACK_COLOR

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub txt007ZALROREN010F010_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt007ZALROREN010F010.Leave
        Try
            ' フォーカス喪失時にコントロール色を変更
            CType(sender, Control).BackColor = SystemColors.Window
        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region


#Region "private"

    ''' <summary>
    ''' Starts the upgrade only after ChkData passes and the user confirms. The run button is
    ''' disabled before the thread starts, so a second click cannot launch a parallel run.
    ''' </summary>
    Private Sub UpdProc()
        Try

            ' データ確認
            If ChkData() = True Then
                Me.btn004ZALROREN010F010.Enabled = False
                Dim th As System.Threading.Thread
                ' The SQL work and file copy run off the UI thread so the form stays responsive;
                ' execUpdThread reaches the controls only through Me.Invoke.
                th = New System.Threading.Thread( _
                    New System.Threading.ThreadStart(AddressOf execUpdThread))

                th.Start()
            End If
        Catch ex As Exception
            ' 異常処理機能
            Call ErrorProc(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message, returns focus to
    ''' the path box and returns False. The OK/Cancel choice on these messages is not read.
    ''' </summary>
    Private Function ChkData() As Boolean
        Try
            ' 未入力チェック
            If String.IsNullOrEmpty(txt007ZALROREN010F010.Text) Then
                MsgBox(lbl006ZALROREN010F010.Text & "が未入力です。", MsgBoxStyle.OkCancel)
                txt007ZALROREN010F010.Focus()
                Return False
            End If
            ' 入力されたパスのディレクトリが存在するかもチェック
            If Not System.IO.Directory.Exists(txt007ZALROREN010F010.Text) Then
                MsgBox("入力されたパスが存在しません。", MsgBoxStyle.OkCancel)
                txt007ZALROREN010F010.Focus()
                Return False
            End If

            ' The chosen folder must have a share subfolder, because that folder is what
            ' execUpdThread copies to the server path.
            If Not System.IO.Directory.Exists( _
                            My.Computer.FileSystem.CombinePath(txt007ZALROREN010F010.Text, "share")) Then
                MsgBox("入力されたパスが不正です。※SV_BT4配下にshareフォルダがありません", MsgBoxStyle.OkCancel)
                txt007ZALROREN010F010.Focus()
                Return False
            End If

            ' SvDir is the copy target, so it must be both configured and an existing directory
            ' before any SQL runs.
            If String.IsNullOrEmpty(datConfig.SvDir) Then
                MsgBox("起動環境設定のサーバーパス(" & CST_FLD_SHARE & ")が設定されていません。", MsgBoxStyle.OkCancel)
                txt007ZALROREN010F010.Focus()
                Return False
            End If

            If Not System.IO.Directory.Exists(datConfig.SvDir) Then
                MsgBox("起動環境設定のサーバーパス(" & CST_FLD_SHARE & ")で設定されているパスが存在しません。", MsgBoxStyle.OkCancel)
                txt007ZALROREN010F010.Focus()
                Return False
            End If

            ' Only a Yes answer lets the upgrade proceed; No returns False and nothing is changed.
            If MsgBox("レベルアップを行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ' 異常処理機能
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Marks which version box is the current one: before a run the database version is bold and
    ''' enabled, and after a successful run the package version is. Each font is rebuilt from the
    ''' box's own family and size.
    ''' </summary>
    Private Sub setStyleVersion(ByVal status As Enum_StyleVersion)
        Try
            Select Case status
                Case Enum_StyleVersion.preExe
                    txt012ZALROREN010F010.Font = _
                    New Font(txt012ZALROREN010F010.Font.FontFamily, _
                             txt012ZALROREN010F010.Font.Size, _
                             FontStyle.Bold)
                    txt012ZALROREN010F010.Enabled = True
                    txt015ZALROREN010F010.Font = _
                    New Font(txt015ZALROREN010F010.Font.FontFamily, _
                             txt015ZALROREN010F010.Font.Size, _
                             FontStyle.Regular)
                    txt015ZALROREN010F010.Enabled = False
                Case Enum_StyleVersion.aftExe
                    txt012ZALROREN010F010.Font = _
                    New Font(txt012ZALROREN010F010.Font.FontFamily, _
                             txt012ZALROREN010F010.Font.Size, _
                             FontStyle.Regular)
                    txt012ZALROREN010F010.Enabled = False
                    txt015ZALROREN010F010.Font = _
                    New Font(txt015ZALROREN010F010.Font.FontFamily, _
                             txt015ZALROREN010F010.Font.Size, _
                             FontStyle.Bold)
                    txt015ZALROREN010F010.Enabled = True
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "処理 "

    ''' <summary>
    ''' 処理    ：終了処理
    ''' </summary>
    Private Sub EndProc()
        ' EndFlg must be set before Close, otherwise FormClosing would cancel the close.
        Try
            ' 終了クリック後
            EndFlg = True

            ' 画面項目のバリデートは行わない。
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable

            ' 画面を閉じる
            Me.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' 処理    ：異常処理
    ''' </summary>
    ''' <param name="ex">エラー内容</param>
    Private Sub ErrorProc(ByVal ex As Exception)
        ' Logs the full exception text and shows the message plus the stack trace. Any error while
        ' doing so is swallowed, so this handler never throws back into the caller's Catch block.
        Try
            ' ログファイル出力
            Call putLogFile(ex.ToString)

            ' メッセージ表示処理
            MessageBox.Show(ex.Message & ControlChars.CrLf & ControlChars.CrLf & ex.ToString, CST_MSG_TITLE)
        Catch
            ' メッセージ表示のみ
        End Try
    End Sub

    ''' <summary>
    ''' 処理    ：メッセージ処理
    ''' </summary>
    ''' <param name="pMsg">メッセージ</param>
    Private Sub MsgProc(ByVal pMsg As String)
        ' Logs the message first, then shows it in a box; like ErrorProc it swallows its own
        ' failures.
        Try
            ' ログファイル出力
            Call putLogFile(pMsg)

            ' メッセージ表示処理
            MessageBox.Show(pMsg, CST_MSG_TITLE)

        Catch
            ' メッセージ表示のみ
        End Try
    End Sub

    ''' <summary>
    ''' 処理    ：DBバージョン表示処理
    ''' </summary>
    Private Sub dspDbVersion()
        Try
            ' DBバージョン
            txt012ZALROREN010F010.Text = getDbVersion.ToString
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 処理    ：DBバージョン取得処理
    ''' </summary>
    Private Function getDbVersion() As clsVersion
        ' Opens its own connection, reads the row with ID '1' from XTM_VERSION and copies its four
        ' version parts into a new clsVersion. If no row comes back, the object keeps whatever
        ' defaults clsVersion gives it.
        Dim sqlStr As System.Text.StringBuilder
        Dim cliZALRORENVer As clsVersion = Nothing
        Try
            ' メモリ確保
            cliZALRORENVer = New clsVersion
            ' A new connection is opened on each call. execUpdThread and getSqlAllCnt call this
            ' once per loop pass, so each comparison sees the table as it stands after earlier
            ' versions have been committed.
            Using cliDb As New clsDB(datConfig, False)

                Using dtVersion As New DataTable

                    With cliDb
                        Dim flg As Boolean

                        sqlStr = New System.Text.StringBuilder
                        sqlStr.Append("SELECT")
                        sqlStr.Append(" ID")
                        sqlStr.Append(",MEG_VER")
                        sqlStr.Append(",MIN_VER")
                        sqlStr.Append(",REV_VER")
                        sqlStr.Append(",BLD_VER")
                        sqlStr.Append(",REMARKS")
                        sqlStr.Append(",LASTUPDUSER_CD")
                        sqlStr.Append(",LASTUPD_DT")
                        sqlStr.Append(" FROM XTM_VERSION")
                        sqlStr.Append(" WHERE ID='1'")

                        ' SQL設定
                        .setSQLDa(sqlStr.ToString, False)

                        ' SQL実行
                        .execQueryDa(dtVersion)

                        ' The row is read only when the query returned at least one row. A
                        ' non-numeric or null version column makes CInt throw, and the exception
                        ' passes to the caller.
                        flg = (Not (dtVersion Is Nothing) _
                               AndAlso (dtVersion.Rows.Count > 0))
                        If flg = True Then
                            cliZALRORENVer.Major = CInt(dtVersion.Rows(0)("MEG_VER").ToString)
                            cliZALRORENVer.Minor = CInt(dtVersion.Rows(0)("MIN_VER").ToString)
                            ' BLD_VER feeds Build and REV_VER feeds Revision, matching the
                            ' clsVersion property names rather than the column order of the
                            ' SELECT.
                            cliZALRORENVer.Build = CInt(dtVersion.Rows(0)("BLD_VER").ToString)
                            cliZALRORENVer.Revision = CInt(dtVersion.Rows(0)("REV_VER").ToString)
                        Else
                        End If

                    End With
                End Using
            End Using
            Return cliZALRORENVer
        Catch ex As Exception
            Throw
        Finally
            ' The Return value is already taken before Finally runs, so clearing the local does
            ' not affect the object the caller receives.
            cliZALRORENVer = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 処理    ：Packageバージョン表示処理
    ''' </summary>
    Private Sub dspPgVersion()
        Try
            ' Packageバーション
            txt015ZALROREN010F010.Text = getPgVersion()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 処理    ：Packageバージョン取得処理
    ''' </summary>
    Private Function getPgVersion() As String
        Try
            Dim ver As Version = Me.GetType.Assembly.GetName.Version
            Return ver.Major & "." & ver.Minor & "." & ver.Build & ".0"
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 処理    ：エラーメッセージ取得処理
    ''' </summary>
    ''' <param name="pException">例外</param>
    ''' <returns>Key:エラー番号, Value:エラーメッセージ</returns>
    Private Function getErrMsg(ByVal pException As Object) As DictionaryEntry
        ' For a SqlException this returns its error number as Key and its message as Value. For
        ' any other input, or if reading them fails, it returns the empty entry.
        Dim rtnEntry As DictionaryEntry = Nothing
        Try
            Select Case True
                Case TypeOf pException Is SqlException
                    rtnEntry = New DictionaryEntry With {.Key = CType(pException, SqlException).Number, _
                                                         .Value = CType(pException, SqlException).Message}
            End Select
        Catch ex As Exception
            ' 取得できない場合は空のまま返す
        End Try
        Return rtnEntry
    End Function
#End Region

#Region "汎用処理 "

    ''' <summary>
    ''' 処理    ：ログファイル出力
    ''' </summary>
    ''' <param name="pStr">出力文字列</param>
    Private Sub putLogFile(ByVal pStr As String)
        Try
            ' AppendText creates the file when it is missing. Each line is the current time, a
            ' space and the text. Any failure, including an unset path, is ignored so that logging
            ' never stops the program.
            Using writer As StreamWriter = File.AppendText(logFileName)
                writer.WriteLine(Now.ToString & Space(1) & pStr)
            End Using
        Catch ex As Exception
            ' ログ出力で異常が発生しても処理は継続する
        End Try
    End Sub

    ''' <summary>
    ''' 処理    ：多重起動チェック関数
    ''' </summary>
    ''' <returns>Boolean:True/チェックOK オブジェクト新規, False/チェックNG オブジェクト既存</returns>
    Private Function chkMutex() As Boolean
        ' Tries to take the named mutex without waiting. The mutex stays owned in _mutex for the
        ' life of the process, and that ownership is what makes later starts return False.
        Dim rtn As Boolean = True

        Try
            ' Mutexオブジェクトの作成
            _mutex = New System.Threading.Mutex(False, _appName)

            ' すでに起動していると
            If _mutex.WaitOne(0, False) Then
                ' タイムアウト0でTrueが返ってくる場合は、Mutexを取得できた
                rtn = True
            Else
                ' Mutexを取得できなかった場合は、すでに起動していると判断
                rtn = False
            End If
            ' GCに回収されないようにする
            GC.KeepAlive(_mutex)

        Catch ex As Exception
            ' Failure to create or wait on the mutex is treated as a second instance, so the
            ' program refuses to start.
            rtn = False

        End Try

        chkMutex = rtn
    End Function

    ''' <summary>
    ''' 処理    ：SQL全件数
    ''' </summary>
    ''' <returns>SQL全件数</returns>
    Private Function getSqlAllCnt() As Long
        ' Counts every field of the version types that execUpdThread will run, using the same skip
        ' and stop rules. The total is the denominator for the progress bar.
        Dim rtnCnt As Long = 0 ' SQL全件数
        Dim vObjct As Object = Nothing ' SQL生成
        Dim isLastVersion As Boolean = False
        Try
            ' versionTypeTbl must stay in ascending version order, because both loops stop after
            ' the type that matches the package version.
            For Each tpData As Type In versionTypeTbl
                Try
                    ' SQL生成フラグ
                    If (isLastVersion = True) Then
                        Exit For
                    End If

                    ' バージョンチェック
                    If (chkDiffVersion(tpData.Name.Substring(6).Replace("_", "."), getDbVersion.ToString) < 1) Then
                        Continue For
                    End If

                    ' 現在バージョンチェック
                    If chkVersion(tpData.Name.Substring(6).Replace("_", "."), getPgVersion.ToString) = True Then
                        isLastVersion = True ' 終了
                    End If

                    vObjct = System.Activator.CreateInstance(tpData)
                    ' SQL生成
                    For Each mb As System.Reflection.MemberInfo In tpData.GetMembers(System.Reflection.BindingFlags.DeclaredOnly Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic)
                        ' フィールド情報
                        If (mb.MemberType = System.Reflection.MemberTypes.Field) Then
                            ' All declared fields are counted here, including blank ones that
                            ' execUpdThread skips, so the bar can end below 90 percent before the
                            ' final jump to 100.
                            rtnCnt = rtnCnt + 1 ' SQL件数カウント
                        End If
                    Next

                Catch ex As Exception
                    Throw
                End Try
            Next
            Return rtnCnt

        Catch ex As Exception
            Throw
        Finally
            vObjct = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 処理    ：同一Versionチェック
    ''' </summary>
    ''' <param name="fromVer">移行バージョン</param>
    ''' <param name="toVer">現在バージョン</param>
    ''' <returns>同一Version：True, それ以外：False</returns>
    ''' <remarks></remarks>
    Private Function chkVersion(ByVal fromVer As String, ByVal toVer As String) As Boolean
        ' Compares only the first two dotted parts, as strings; a string with no dot makes the
        ' index 1 access throw.
        Dim fromArr() As String = fromVer.Split(CChar("."))
        Dim toArr() As String = toVer.Split(CChar("."))
        Try
            If (fromArr(0) = toArr(0) AndAlso _
               fromArr(1) = toArr(1)) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 処理    ：大小Versionチェック
    ''' </summary>
    ''' <param name="fromVer">移行バージョン</param>
    ''' <param name="toVer">現在バージョン</param>
    ''' <returns>
    ''' 0    ：    同一バージョン
    ''' 1    ： ＞  移行バージョンが大きい場合
    ''' -1   ： ＜  現在バージョンが大きい場合
    ''' </returns>
    ''' <remarks></remarks>
    Private Function chkDiffVersion(ByVal fromVer As String, ByVal toVer As String) As Integer
        Dim fromArr() As String = fromVer.Split(CChar("."))
        Dim toArr() As String = toVer.Split(CChar("."))
        Try
            ' This equality test is on the raw strings, so "4.012" and "4.12" fall through to the
            ' numeric test; that test finds them equal and returns -1, not 0.
            If (fromArr(0) = toArr(0) AndAlso _
               fromArr(1) = toArr(1)) Then
                Return 0
            End If

            If (Int32.Parse(fromArr(0)) > Int32.Parse(toArr(0))) OrElse _
               (Int32.Parse(fromArr(0)) = Int32.Parse(toArr(0)) AndAlso _
               Int32.Parse(fromArr(1)) > Int32.Parse(toArr(1))) Then
                Return 1
            Else
                Return -1
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>デリゲート設定</summary>
    Public Delegate Sub strUpdDelegate()
    ''' <summary>デリゲート設定</summary>
    Public Delegate Sub pgbUpdDelegate(ByVal pVal As Integer)
    ''' <summary>デリゲート設定</summary>
    Public Delegate Sub endUpdDelegate()
    ''' <summary>デリゲート設定</summary>
    Public Delegate Sub errUpdDelegate()

    ''' <summary>
    ''' SQL処理定期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub execUpdThread()
        ' Worker-thread body. It applies each pending version's SQL in its own transaction, then
        ' copies the share folder to SvDir. Every control change goes through Me.Invoke, and the
        ' Finally block clears exeFlg and reports the result.
        exeFlg = True
        Dim pgbVal As Integer = 0 ' プログレス数値
        Dim pgbLng As Integer ' プログレス整数
        Dim lngAllCnt As Long ' SQL全件数
        Dim vObjct As Object = Nothing  'Object
        Dim conDic As SortedList = Nothing
        Dim isLastVersion As Boolean = False
        Dim erBol As Boolean = False
        Try
            ' The total is computed before any SQL runs, so it reflects the database version at
            ' the start of the run.
            lngAllCnt = getSqlAllCnt()

            ' Disables the run button, exit button and path box and shows the wait cursor on the
            ' UI thread for the duration of the run.
            Me.Invoke(New strUpdDelegate(AddressOf strUpdInvoker))


            ' DB接続
            Using cliDb As New clsDB(datConfig, False)

                ' The selection rules match getSqlAllCnt, and the database version is re-read on
                ' each pass.
                For Each tpData As Type In versionTypeTbl

                    If (isLastVersion = True) Then
                        Exit For
                    End If

                    ' バージョンチェック
                    If (chkDiffVersion(tpData.Name.Substring(6).Replace("_", "."), getDbVersion.ToString) < 1) Then
                        Continue For
                    End If

                    ' 現在バージョンチェック
                    If chkVersion(tpData.Name.Substring(6).Replace("_", "."), getPgVersion.ToString) = True Then
                        isLastVersion = True ' 終了
                    End If

                    ' SortedList初期化
                    conDic = New SortedList

                    ' ロールバックポイントの生成
                    cliDb.ctlTran(clsDB.Enum_TranMode.Begin, False)
                    Try
                        vObjct = System.Activator.CreateInstance(tpData)
                        For Each mb As System.Reflection.MemberInfo In tpData.GetMembers(System.Reflection.BindingFlags.DeclaredOnly Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic)
                            ' フィールド情報
                            If (mb.MemberType = System.Reflection.MemberTypes.Field) Then
                                ' Each field's value is read by reflection and stored under its
                                ' field name. Field names are unique within one type, so Add never
                                ' meets a duplicate key.
                                conDic.Add(mb.Name, CStr(tpData.InvokeMember(mb.Name, System.Reflection.BindingFlags.DeclaredOnly Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.GetField, Nothing, vObjct, Nothing)))
                            End If
                        Next

                        ' コレクションにあるSQL実行
                        For Each objSql As String In conDic.Values
                            ' Blank or whitespace-only fields are skipped and do not advance the
                            ' progress bar.
                            If (String.IsNullOrWhiteSpace(objSql) = False) Then
                                cliDb.setSQL(objSql, False) ' SQL設定

                                ' SQL実行
                                Try
                                    cliDb.execNonQuery(False) ' データ追加実施
                                Catch ex As Exception
                                    ' The failing statement is written to the log before the
                                    ' exception is rethrown into the rollback handler.
                                    Call putLogFile("SQL ERROR" & ":" & cliDb.getSQL)
                                    Throw
                                End Try

                                ' プログレス処理
                                pgbVal = pgbVal + 1
                                ' SQL work fills at most 90 percent of the bar. Example: 3 of 10
                                ' statements gives 3/10*100*0.9 = 27; the last 10 percent is set
                                ' only after the file copy.
                                pgbLng = CInt((((pgbVal) / lngAllCnt) * 100) * CST_PAR_DBLV)
                                Me.Invoke(New pgbUpdDelegate(AddressOf pgbUpdInvoker), pgbLng)
                            End If
                        Next

                        ' Commit and rollback happen only when clsDB reports an open transaction.
                        If (cliDb.statTran = True) Then
                            cliDb.ctlTran(clsDB.Enum_TranMode.Commit, False)  'コミット
                        End If

                        Call putLogFile(tpData.Name.Substring(6).Replace("_", ".") & "レベルアップ完了")

                    Catch ex As Exception
                        'SQL処理が失敗したらロールバック
                        If (cliDb.statTran = True) Then
                            cliDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)  'ロールバック
                        End If
                        ' Rethrowing stops the remaining versions and the file copy, and sends
                        ' control to the outer handler.
                        Throw
                    Finally
                        ' 終了
                    End Try
                Next
            End Using

            ' ファイルコピー
            cliCom.CopyDirectory( _
                            My.Computer.FileSystem.CombinePath(txt007ZALROREN010F010.Text, "share"), _
                            datConfig.SvDir)

            ' プログレス処理
            Me.Invoke(New pgbUpdDelegate(AddressOf pgbUpdInvoker), 100)
            Call putLogFile("サーバー資源のレベルアップ完了")

        Catch ex As Exception
            ' Shows the error, then switches the form to its error state. erBol stops Finally from
            ' also showing the success message.
            Call ErrorProc(ex)
            ' エラー処理
            Me.Invoke(New errUpdDelegate(AddressOf errUpdInvoker))
            erBol = True
        Finally
            ' exeFlg is cleared on both success and failure, so F7 and F12 work again afterwards.
            exeFlg = False
            If erBol = False Then
                Me.Invoke(New endUpdDelegate(AddressOf endUpdInvoker))
            End If

            vObjct = Nothing
            conDic = Nothing  ' SortedList解放
        End Try
    End Sub

    ''' <summary>
    ''' Progeress処理
    ''' </summary>
    ''' <param name="pVal">Progressアップデート数</param>
    Private Sub pgbUpdInvoker(ByVal pVal As Integer)

        Try
            ' Called on the UI thread through Invoke. The value comes from the 0–100 scale
            ' computed in execUpdThread.
            Me.pgb013ZALROREN010F010.Value = pVal
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' ボタン押し処理
    ''' </summary>
    Private Sub strUpdInvoker()
        ' ボタン押し後処理
        Try
            ' Disables every input during the run; together with exeFlg this stops a second run or
            ' an exit from starting mid-update.
            Me.Cursor = Cursors.WaitCursor ' マウスカーソル変更
            Me.btn004ZALROREN010F010.Enabled = False
            Me.btn005ZALROREN010F010.Enabled = False
            Me.txt007ZALROREN010F010.Enabled = False
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 正常状態終了処理
    ''' </summary>
    Private Sub endUpdInvoker()
        ' After success the run button stays disabled so the same upgrade cannot be started twice.
        ' The exit button and path box are enabled again, and the package version becomes the
        ' highlighted one.
        Try
            MsgBox(CST_END_MSG)
            Me.Cursor = Cursors.Default
            Me.btn004ZALROREN010F010.Enabled = False
            Me.btn005ZALROREN010F010.Enabled = True
            Me.txt007ZALROREN010F010.Enabled = True
            ' Under Mono without a window manager the closed message box leaves the keys with no window: F12 would not reach the form
            Me.btn005ZALROREN010F010.Focus()
            setStyleVersion(Enum_StyleVersion.aftExe)
            dspPgVersion()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' エラー状態終了処理
    ''' </summary>
    Private Sub errUpdInvoker()
        ' After a failure the run button is enabled again so the user can retry; versions
        ' committed before the failure are skipped on that retry.
        Try
            MsgBox(CST_ENDERR_MSG)
            Me.Cursor = Cursors.Default
            Me.btn004ZALROREN010F010.Enabled = True
            Me.btn005ZALROREN010F010.Enabled = True
            Me.txt007ZALROREN010F010.Enabled = True
            Me.btn004ZALROREN010F010.Focus()        ' as after the run's end
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "キーイベント"

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                  ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        Dim vFnKey As Keys
        Try
            ' Handles only key-down messages. KeyData must equal F7 or F12 exactly, so a shortcut
            ' pressed with Shift, Ctrl or Alt does not match.
            If (msg.Msg = WM_KEYDOWN) OrElse (msg.Msg = WM_SYSKEYDOWN) Then
                vFnKey = (KeyData And System.Windows.Forms.Keys.KeyCode)

                Select Case True
                    Case KeyData.Equals(Keys.F7)
                        Return F7KeyProc()

                    Case KeyData.Equals(Keys.F12)
                        Return F12KeyProc()

                End Select
            End If
        Catch ex As Exception
            ' An error in a shortcut is shown, and the key then goes to the default handling.
            Call ErrorProc(ex)
        End Try

        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function

    ''' <summary>
    ''' Behaves like the run button: it acts only when no run is active and the button is enabled.
    ''' It returns True even when it does nothing, so F7 never reaches other handlers.
    ''' </summary>
    Private Function F7KeyProc() As Boolean
        Try
            If exeFlg = False AndAlso Me.btn004ZALROREN010F010.Enabled = True Then
                Call UpdProc()
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' F12 closes the form only when no run is active; during a run the key is consumed and
    ''' ignored.
    ''' </summary>
    Private Function F12KeyProc() As Boolean
        Try
            ' 終了クリック後
            If exeFlg = False Then
                Call EndProc()
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
