'**********************************************************************
'　機能：バックアップ
'
'　更新日：2010/10/25　障害対応：IDXFSTKが差分バックアップされないようにする
'    更新日：2011/04/01　障害対応（ログファイルが常に権限エラーで取れていない）：msrp009
'　更新日：2011/04/04　ZIP追加
'　更新日：2011/05/20　ZIPファイル格納場所をバックアップ先へ
'
Imports TELREMEX
Imports BRIVIVEL.clsQUAVOTEC_LOG
Imports BRIVIVEL.clsBackupConfig
Imports System.Reflection
Imports Microsoft.SqlServer.Management
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.IO


''' <summary>
''' Runs a database backup from a form. After validating folders, a worker thread backs up the main
''' SQL Server database through SMO, purges old log rows, shrinks the databases and runs
''' sp_updatestats. It then copies templates and config files into a temporary folder, optionally
''' backs up one cancer-registry database, and zips everything into a timestamped folder under the
''' chosen destination. The thread never touches controls itself; it passes Enum_Status values
''' through Me.Invoke to dspProgressInvoker. setServer must run before backupDb, and the
''' cancer-registry backups reuse backupDb's wBackup. pFindBtgFlg and pFindBg2Flg, set once at load,
''' fix the layout and which extra database is included.
''' </summary>
Public Class XSY020F010
    Inherits XSY000F010

#Region "定数"
    ''' <summary>
    ''' The .bak name is the database name, a dot and this extension; for example, IC "X" gives
    ''' X.bak. backupDb builds this same name for the server-side path, the client-side path and the
    ''' temporary folder, so the later move finds the file.
    ''' </summary>
    Private Const CST_BK_EXTENSION As String = "bak"                'データベースバックアップ拡張子
    ''' <summary>
    ''' Name of the working folder under clsSysMst.getTempPath where every backup piece is gathered
    ''' before zipping. getBackupTempFolderPath builds it, and ExecProc treats an existing one as
    ''' left over from an earlier run.
    ''' </summary>
    Private Const CST_BK_TEMP As String = "backup.tmp"              'データベースバックアップ一時ファイル名

    ''' <summary>
    ''' Key compared in rcvData; the settings form's reply is taken only when its DictionaryEntry
    ''' key equals this class name.
    ''' </summary>
    Private Const CST_XSY020F020 As String = "XSY020F020"                      'クラス名：バックアップ設定
    Private Const CST_MSG_BACKUP As String = "バックアップ"                    'バックアップ文言
    Private Const CST_MSG_BACKUPFOLDER As String = "バックアップ先フォルダ"    'バックアップ先フォルダ文言
    Private Const CST_MSG_BACKUPFOLDER_CL As String = "クライアント側から見たパス"                      'バックアップ先フォルダ（クライアント側）
    Private Const CST_MSG_CFGFILE As String = "Configファイル"                 'Configファイル文言
    Private Const CST_MSG_BACKUPCFGFILE As String = "バックアップ設定"         'バックアップ設定文言

    ''' <summary>
    ''' Fourteen digits from year down to second are appended to the backup folder name. Names with
    ''' the same prefix therefore sort as text in time order, which delOldBackup relies on when it
    ''' deletes the oldest first.
    ''' </summary>
    Private Const CST_BACKUPFILE_ADD As String = "yyyyMMddHHmmss"   'ファイル名に付加する年月日時分秒の形式

    ''' <summary>
    ''' Label texts written by dspProgressInvoker for a step that is running, copying, compressing,
    ''' optimising or finished.
    ''' </summary>
    Private Const CST_EXE_DISP As String = "実行中"                   '表示文言：実行中
    Private Const CST_CPY_DISP As String = "コピー中"                 '表示文言：コピー中
    Private Const CST_ZIP_DISP As String = "圧縮中"                   '表示文言：圧縮中 #2011/04/04
    Private Const CST_OPT_DISP As String = "最適化"                   '表示文言：最適化
    Private Const CST_END_DISP As String = "完了"                     '表示文言：完了
    Private Const CST_BT4_DISP As String = "(病歴)"                   '表示文言：病歴 2012/03/30

    Private Const CST_BTG_DISP As String = "(がん)"                   '表示文言：がん 2012/03/30
#End Region

#Region "列挙体"
    ''' <summary>
    ''' 状態遷移
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum Enum_Status
        ''' <summary>
        ''' States handed to dspProgressInvoker; each value updates only the labels and pictures for
        ''' that step. Numeric order is not run order: a run goes E0 to E7, then E10 to E13 when a
        ''' cancer-registry database is backed up, then E8 and E9. E10 to E13 serve both BTGDB and
        ''' BG2DB.
        ''' </summary>
        E0_LoadScreen       'E0:画面ロード
        E1_DataBase         'E1:ＤＢ
        E2_BackUpCopy       'E2:バックアップコピー
        E3_Log              'E3:ログ
        E4_DataBaseZip      'E4:ＤＢ圧縮
        E5_DataBaseOpt      'E5:ＤＢ最適化
        E6_Template         'E6:テンプレート
        E7_Config           'E7:Configファイル
        E8_EndCopy          'E8:コピー終了
        E9_EndScreen        'E9:処理終了
        E10_BTGDataBase         'E10:がん登録：ＤＢ
        E11_BTGBackUpCopy       'E11:がん登録：バックアップコピー
        E12_BTGDataBaseZip      'E12:がん登録：ＤＢ圧縮
        E13_BTGDataBaseOpt      'E13:がん登録：ＤＢ最適化
    End Enum

#End Region
#Region "デリゲート定義"
    ''' <summary>
    ''' マウスカーソル変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub setCursorDelegate(ByVal pCursor As Cursor)
    ''' <summary>
    ''' 進行状況表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub dspProgressDelegate(ByVal pStep As Integer)

    ''' <summary>
    ''' メッセージバー表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub showMsgBarDelegate(ByVal pMsg As String, ByVal IconMode As frmBase.Enum_MsgIcon)
    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub endBackupDelegate()
    ''' <summary>
    ''' エラー終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub errBackupDelegate(ByVal pMsg As String)
#End Region

#Region "変数宣言"
    ''' <summary>
    ''' Helper used for the folder dialog, the template directory copies and locating BT3.INI;
    ''' backupToTarget creates its own instance for zipping.
    ''' </summary>
    Private cliCom As BRIVIVEL.clsCom                                    ' 共通
    ''' <summary>
    ''' Log-table access; backupLog uses it to delete rows older than the configured retention.
    ''' </summary>
    Private cliQUAVOTEC_LOG As BRIVIVEL.clsQUAVOTEC_LOG                            'ログテーブルクラス
    ''' <summary>
    ''' Reads the backup settings; Shown calls getConfig once to fill cliBackupConfigData.
    ''' </summary>
    Private cliBackupConfigClass As BRIVIVEL.clsBackupConfig             'バックアップ設定クラス
    ''' <summary>
    ''' Current backup settings, loaded in Shown and replaced in rcvData. BackupFolder fills the
    ''' destination text box, DbBkupFolderFromSv and DbBkupFolderFromCl locate the .bak work folder
    ''' from the server and client sides, and Generation limits how many backup folders are kept.
    ''' </summary>
    Private cliBackupConfigData As BRIVIVEL.datBackupConfig              'バックアップ設定データクラス
    ''' <summary>
    ''' Image provider used only in Load to set button and picture images.
    ''' </summary>
    Private cliBmp As TELREMEX.clsBmp

    ''' <summary>
    ''' Connection opened by setServer at the start of the worker thread and shared by every backup
    ''' and shrink call that follows it.
    ''' </summary>
    Private wServer As Smo.Server                   'データベースインスタンス
    ''' <summary>
    ''' Created in backupDb. backupBtgDb and backupBg2Db reuse it and change only Database and the
    ''' device, so they depend on backupDb having run first in the same thread.
    ''' </summary>
    Private wBackup As Smo.Backup                   'データベースバックアップインスタンス
    ''' <summary>
    ''' Device for the latest .bak path, replaced for each database.
    ''' </summary>
    Private wDevice As Smo.BackupDeviceItem         'データベースデバイスインスタンス

    'ロックファイルチェック時に使用
    Private pbExclusive As Boolean = False

    'がん登録だけのバックアップをサポート
    Private pFindBtgFlg As Boolean = False
    ''' <summary>
    ''' Both flags are set once in Load from sys.databases. When either is True, the form is taller,
    ''' the extra group is shown and execBackupThread backs up that database. If both are True,
    ''' BG2DB is chosen only when the BtgDir folder exists.
    ''' </summary>
    Private pFindBg2Flg As Boolean = False

    'バックアップ進捗状況
    Private DbBkUpPerInt As Integer = 0
#End Region

#Region "イベント処理"
    ''' <summary>
    ''' Form_Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XSY020F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップ＿画面ロード Start")

        Try
            '二重起動の制御
            If Not setStartStatus() Then
                ' Another instance holds the start status. Marking this form exclusive makes
                ' FormClosing skip delStartStatus, so the other instance keeps its claim.
                pbExclusive = True
                EndProc()
                Exit Sub
            End If

            '-------------------------------------------------------------------------------------------------------
            'インスタンス作成 START
            '-------------------------------------------------------------------------------------------------------
            cliCom = New BRIVIVEL.clsCom
            cliQUAVOTEC_LOG = New BRIVIVEL.clsQUAVOTEC_LOG
            cliBackupConfigClass = New BRIVIVEL.clsBackupConfig
            cliBmp = New TELREMEX.clsBmp
            '-------------------------------------------------------------------------------------------------------
            'インスタンス作成 END
            '-------------------------------------------------------------------------------------------------------

            '-------------------------------------------------------------------------------------------------------
            '画面イメージ初期化 START
            '-------------------------------------------------------------------------------------------------------
            With Me.cliBmp
                ' Picture boxes keep the images set here for the form's life; dspProgressInvoker
                ' only toggles Visible on them to show which step is active or done.
                Me.btn029XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.OpenFolder)

                'チェック用イメージ
                Me.pct004XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_DataBase)
                Me.pct020XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_DataBase)
                Me.pct031XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_DataBase)
                Me.pct036XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_DataBase)
                Me.pct022XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_DataBase)
                Me.pct032XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_DataBase)


                '個々のイメージリソース
                Me.pct008XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_LogRelease)
                Me.pct012XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_Template)

                'テンプレートイメージ
                Me.pct023XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_Template)
                Me.pct033XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_Template)

                'コピー中
                Me.pct016XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.COPY)
                Me.pct024XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.COPY)
                Me.pct034XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.COPY)

                '完了
                Me.pct006XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_Allow)
                Me.pct014XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_Allow)
                Me.pct018XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_Allow)
                Me.pct026XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_Allow)
                Me.pct038XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_Allow)

                Me.pct030XSY020F010.Image = .getBmp(clsBmp.Enum_BmpType.XSY020F010_FolderBig)
            End With
            '-------------------------------------------------------------------------------------------------------
            '画面イメージ初期化 END
            '-------------------------------------------------------------------------------------------------------

            '------------------------------------------------------------------------------
            'がん登録だけのバックアップをサポート
            '------------------------------------------------------------------------------
            pFindBtgFlg = chkBTGExists()                                                       'がん登録が存在しているかをチェック
            ' Both checks query the server at load, so a cancer-registry database created later is
            ' noticed only when the form is opened again.
            pFindBg2Flg = chkBG2Exists()                                                       'がん登録バージョン２が存在しているかをチェック
        Catch ex As Exception
            ' Any failure here, including a server the existence checks cannot reach, is reported
            ' and the form closes.
            ErrorProc(ex, True)
            EndProc()
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Form_Shown
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub XSY020F010_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップ＿画面表示 Start")

        ' Order matters: getConfig must fill cliBackupConfigData before repaint reads BackupFolder
        ' from it. The E0 state then clears the progress labels and sizes the form according to
        ' the load-time flags.
        Try
            '読込
            cliBackupConfigData = cliBackupConfigClass.getConfig()
            '表示データ処理
            repaint()
            '進行状況表示：初期画面
            dspProgressInvoker(Enum_Status.E0_LoadScreen)
            'バックアップ先にフォーカス
            Me.txt028XSY020F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XSY020F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップ＿閉じる Start")

        ' Releasing the start status is skipped only when Load found another instance running.
        ' Otherwise it is released, even if this form was opened without going through the
        ' duplicate-start screen.
        Try
            '二重起動チェックが正常の終了した場合以外は、二重起動防止を解除
            If Not pbExclusive Then
                ''startfile起動などで、二重起動チェック画面を経由しない場合を考慮
                delStartStatus()
            End If
        Catch ex As Exception
            'アプリケーションエラー
            ErrorProc(ex, True)

        Finally
            'インスタンスの解除
            cliCom = Nothing
            ' References are dropped in Finally, so they are cleared even if releasing the start
            ' status fails.
            cliQUAVOTEC_LOG = Nothing
            cliBackupConfigClass = Nothing
            cliBmp = Nothing
            wServer = Nothing
            wBackup = Nothing
            wDevice = Nothing

        End Try

    End Sub


    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004XSY000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004XSY000F010.Click

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "終了ボタン＿クリック Start")

        ' Closes the form through the base class. ExecProc disables this button while a backup
        ' thread runs.
        Try
            '終了
            EndProc()
        Catch ex As Exception
            'アプリケーションエラー
            ErrorProc(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' フォルダ選択処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004XSY020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn029XSY020F010.Click

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "フォルダ選択ボタン＿クリック Start")

        Try
            ' chkData validates this same text box, and backupToTarget, getBackupPath and
            ' delOldBackup read it at run time, so a folder picked here becomes the next run's
            ' destination.
            cliCom.setFolderDialog(txt028XSY020F010)
        Catch ex As Exception
            'アプリケーションエラー
            ErrorProc(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn001XSY020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn002XSY020F010.Click

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "実行ボタン＿クリック Start")

        ' Same path as the F7 key; failures before the thread starts surface in this Catch.
        Try
            '実行処理
            ExecProc()
        Catch ex As Exception
            'アプリケーションエラー
            ErrorProc(ex, True)
        End Try

    End Sub


    ''' <summary>
    ''' 画面遷移先：バックアップ設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn012XSY020F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001XSY020F010.Click

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップ設定ボタンクリック Start")

        Dim cliXSY020F020 As XSY020F020

        Try
            '画面遷移
            cliXSY020F020 = New XSY020F020()                '遷移先(Config)
            ' Opens the settings form. Its OK result comes back through rcvData keyed by
            ' CST_XSY020F020, which replaces the settings and repaints the destination folder.
            nextForm(cliXSY020F020)                         '画面遷移
        Catch ex As Exception
            'アプリケーションエラー
            ErrorProc(ex, True)
        Finally
            cliXSY020F020 = Nothing
        End Try

    End Sub

#End Region


#Region " 実行処理 "
    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecProc()

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "実行処理 Start")

        Try

            'データチェック処理
            If Not chkData() Then
                ' chkData has already shown the error list, so nothing more is reported here.
                Exit Sub
            End If

            '違うコンピュータで作業場所を指定し同じコンピュータで実行する場合もありえることから、再チェックする
            '前回バックアップの一時フォルダが残っている場合、削除する
            If My.Computer.FileSystem.DirectoryExists(getBackupTempFolderPath) Then
                ' The temporary folder is checked again here because the work location may have
                ' been set up from another computer. Leftover files would otherwise stay in the
                ' folder that backupToTarget zips or moves, so declining stops the run.
                log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, getMsg("Q0001", "前回の一時フォルダが残っています。削除しても", Nothing))
                If confMsg("Q0001", "前回の一時フォルダが残っています。削除しても", Nothing) = MsgBoxResult.No Then
                    Exit Sub
                End If
                log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "前回の一時フォルダ削除")
                ' DeleteAllContents removes the folder together with every file and subfolder in
                ' it.
                My.Computer.FileSystem.DeleteDirectory(getBackupTempFolderPath, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If

            'パターン　B　始端処理
            '-------------------------------------------------------------------------------------------------------
            'メッセージを表示 START
            '-------------------------------------------------------------------------------------------------------
            If confMsg("Q0005", "バックアップを開始", Nothing) = MsgBoxResult.No Then
                ' Declining leaves all controls enabled and starts nothing.
                log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップを開始しますか？⇒キャンセル")
                Exit Sub
            End If
            '-------------------------------------------------------------------------------------------------------
            'メッセージを表示 END
            '-------------------------------------------------------------------------------------------------------

            '-------------------------------------------------------------------------------------------------------
            '別スレッドで実行 START
            '-------------------------------------------------------------------------------------------------------
            '進行状況表示：初期画面
            dspProgressInvoker(Enum_Status.E0_LoadScreen)

            'ボタン制御
            btn004XSY000F010.Enabled = False
            ' Controls that could start another run, change the destination or close the form are
            ' disabled; endBackupInvoker or errBackupInvoker enable them again when the thread
            ' finishes. The worker reads txt028XSY020F010.Text later, so keeping the box fixed
            ' keeps the validated folder the one used.
            btn002XSY020F010.Enabled = False
            btn029XSY020F010.Enabled = False
            btn001XSY020F010.Enabled = False

            txt028XSY020F010.Enabled = False

            ' execBackupThread runs off the UI thread so the form keeps repainting during long SMO
            ' calls, and it reaches controls only through Me.Invoke.
            Dim wThread2 As New System.Threading.Thread(AddressOf execBackupThread)

            ' ExecProc returns right after Start. The thread's own Catch handles errors inside it,
            ' not this method's caller.
            wThread2.Start()
            '-------------------------------------------------------------------------------------------------------
            '別スレッドで実行 END
            '-------------------------------------------------------------------------------------------------------

        Catch
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データチェック処理
    ''' </summary>
    ''' <returns>チェック結果</returns>
    ''' <remarks></remarks>
    Private Function chkData() As Boolean
        '-------------------------------------------------------------------------------------------------------
        'データチェック処理 START
        '-------------------------------------------------------------------------------------------------------
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "チェック処理 Start")

        'チェック結果
        chkData = False

        ' Every check runs and adds to the shared error list instead of stopping at the first, so
        ' one error screen shows all problems. E0014 marks an empty entry and E0015 a folder that
        ' does not exist.
        Try
            '-------------------------------------------------------------------------------------------------------
            '入力項目チェック START
            '-------------------------------------------------------------------------------------------------------
            'バックアップ先フォルダ
            If String.IsNullOrEmpty(txt028XSY020F010.Text) Then
                ' An empty path skips the existence check, so the same field is not reported
                ' twice.
                addErrList("E0014", btn029XSY020F010.Name, CST_MSG_BACKUPFOLDER, CST_MSG_BACKUPFOLDER, Nothing)        '入力されていません
            Else
                '存在チェック
                If Not My.Computer.FileSystem.DirectoryExists(txt028XSY020F010.Text) Then
                    addErrList("E0015", btn029XSY020F010.Name, CST_MSG_BACKUPFOLDER, CST_MSG_BACKUPFOLDER, Nothing)        'フォルダが存在しません
                End If
            End If

            '一時フォルダ
            If Not My.Computer.FileSystem.DirectoryExists(clsSysMst.ctlConfigData.TempDir) Then
                ' These folders come from the configuration and have no control to focus, so
                ' Nothing is passed where the destination check passes the folder button's name.
                addErrList("E0015", Nothing, CST_MSG_CFGFILE, "一時フォルダ", Nothing)                               'フォルダが存在しません
            End If

            'テンプレートフォルダ
            If Not My.Computer.FileSystem.DirectoryExists(clsSysMst.getCustomizeTemplatePath) Then
                addErrList("E0015", Nothing, CST_MSG_CFGFILE, "カスタマイズテンプレートフォルダ", Nothing)           'フォルダが存在しません
            End If
            If Not My.Computer.FileSystem.DirectoryExists(clsSysMst.getCustomizeKjTemplatePath) Then
                addErrList("E0015", Nothing, CST_MSG_CFGFILE, "個別書式テンプレートフォルダ", Nothing)               'フォルダが存在しません
            End If

            'ログ格納先フォルダ(20110527 v1.6)
            If Not My.Computer.FileSystem.DirectoryExists(clsSysMst.ctlConfigData.LogDir) Then
                'ログ出力先フォルダ
                addErrList("E0015", Nothing, CST_MSG_CFGFILE, "ログ出力先フォルダ", Nothing)                         'フォルダが存在しません
            End If

            'バックアップ先フォルダ(クライアント用)
            If String.IsNullOrEmpty(cliBackupConfigData.DbBkupFolderFromCl) Then
                ' The client-side view of the server work folder must exist, because backupDb
                ' moves each .bak from there after the server writes it.
                addErrList("E0014", Nothing, CST_MSG_BACKUPCFGFILE, CST_MSG_BACKUPFOLDER_CL, Nothing)                '入力されていません
            Else
                '存在チェック
                If Not My.Computer.FileSystem.DirectoryExists(cliBackupConfigData.DbBkupFolderFromCl) Then
                    addErrList("E0015", Nothing, CST_MSG_BACKUPCFGFILE, CST_MSG_BACKUPFOLDER_CL, Nothing)          'フォルダが存在しません
                End If
            End If
            '-------------------------------------------------------------------------------------------------------
            '入力項目チェック END
            '-------------------------------------------------------------------------------------------------------

            If getErrCount() > 0 Then
                'エラーがある場合は、エラー画面の表示
                nextErrForm()
                ' nextErrForm shows the collected errors, and False stops ExecProc before any
                ' confirmation is asked.
                Return False
            End If
            Return True

        Catch
            Throw
        End Try

    End Function


    ''' <summary>
    ''' バックアップスレッド処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub execBackupThread()

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップスレッド Start")

        Dim strTempPath As String = Nothing                 'テンポラリー
        Dim strZipPath As String = Nothing                  'ZIPファイルの保存場所
        ' Copy of the system configuration, read only for BtgDir when choosing the cancer-registry
        ' branch.
        Dim cliConfigData As TELREMEX.datConfig
        Dim isBackupEnable As Boolean = False

        ' Success ends with endBackupInvoker. A step that returns False has already shown its
        ' error through errBackupInvoker and leaves with Exit Sub. Exceptions go to the Catch,
        ' which also calls errBackupInvoker. Finally restores the default cursor after each of
        ' these paths.
        Try

            '------------------------------------------------------------------------------------------------
            'マウスカーソル変更
            '------------------------------------------------------------------------------------------------
            Me.Invoke(New setCursorDelegate(AddressOf setCursorInvoker), Cursors.WaitCursor)

            '------------------------------------------------------------------------------------------------
            '進行状況表示：初期画面
            '------------------------------------------------------------------------------------------------
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E0_LoadScreen)

            '------------------------------------------------------------------------------------------------
            'サーバ接続
            '------------------------------------------------------------------------------------------------
            setServer()

            '------------------------------------------------------------------------------------------------
            'ZIP以外のファイルのテンポラリー先
            '------------------------------------------------------------------------------------------------
            strTempPath = Me.getBackupTempFolderPath()
            ' CreateDirectory also creates missing parent folders and does nothing if the folder
            ' already exists.
            System.IO.Directory.CreateDirectory(strTempPath)         '作成

            '------------------------------------------------------------------------------------------------
            'ＤＢ処理
            '------------------------------------------------------------------------------------------------
            DbBkUpPerInt = 0
            '進行状況表示：ＤＢ
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E1_DataBase)

            ' False means the .bak could not be found from the client side. The temporary folder
            ' is left in place, which is why ExecProc offers to delete it on the next run.
            If Not backupDb(strTempPath) Then
                Exit Sub
            End If

            '------------------------------------------------------------------------------------------------
            'ログ
            '------------------------------------------------------------------------------------------------
            '進行状況表示：
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E3_Log)
            ' Only deletes old log rows; it adds no files to the temporary folder.
            backupLog(strTempPath)

            '------------------------------------------------------------------------------------------------
            'ＤＢ圧縮
            '------------------------------------------------------------------------------------------------
            Call shrinkDb()

            '------------------------------------------------------------------------------------------------
            'テンプレート
            '------------------------------------------------------------------------------------------------
            '進行状況表示：
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E6_Template)
            ' Templates are copied after the database shrink, so the E6 state also marks the
            ' database label as finished.
            backupTemplate(strTempPath)

            '------------------------------------------------------------------------------------------------
            'Configファイル
            '------------------------------------------------------------------------------------------------
            'コピー進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E7_Config)
            backupConfig(strTempPath)

            'バックアップコンフィグから情報を取得する
            cliConfigData = clsSysMst.ctlConfigData.Copy

            ' With this flag True, the first branch runs only when BG2DB exists and the BtgDir
            ' folder exists. Otherwise the second branch runs only when BTGDB exists, so at most
            ' one cancer-registry database is backed up.
            isBackupEnable = True

            If isBackupEnable = (pFindBg2Flg AndAlso My.Computer.FileSystem.DirectoryExists(cliConfigData.BtgDir)) Then

                '------------------------------------------------------------------------------------------------
                '（がん登録Ｖ２）ＤＢ処理
                '------------------------------------------------------------------------------------------------
                DbBkUpPerInt = 0
                '進行状況表示：ＤＢ
                Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E10_BTGDataBase)

                ' Reuses wBackup from backupDb with DbBkUpPerInt reset just above; a False result
                ' has already shown its error.
                If Not backupBg2Db(strTempPath) Then
                    Exit Sub
                End If

                '------------------------------------------------------------------------------------------------
                '（がん登録Ｖ２）ＤＢ圧縮
                '------------------------------------------------------------------------------------------------
                Call shrinkBg2Db()
            ElseIf isBackupEnable = pFindBtgFlg Then

                '------------------------------------------------------------------------------------------------
                '（がん登録）ＤＢ処理
                '------------------------------------------------------------------------------------------------
                DbBkUpPerInt = 0
                '進行状況表示：ＤＢ
                Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E10_BTGDataBase)

                ' Same sequence as the BG2DB branch, against BTGDB.
                If Not backupBtgDb(strTempPath) Then
                    Exit Sub
                End If

                '------------------------------------------------------------------------------------------------
                '（がん登録）ＤＢ圧縮
                '------------------------------------------------------------------------------------------------
                Call shrinkBtgDb()
            End If

            '------------------------------------------------------------------------------------------------
            'バックアップ先へ移動
            '------------------------------------------------------------------------------------------------
            '進行状況表示：コピー終了
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E8_EndCopy)

            ' Runs last so the zip holds every piece gathered above; it also removes old backup
            ' folders beyond the configured generation count.
            backupToTarget(strTempPath)

            '------------------------------------------------------------------------------------------------
            '進行状況表示：画面終了
            '------------------------------------------------------------------------------------------------
            '実行終了
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E9_EndScreen)

            '------------------------------------------------------------------------------------------------
            '終了処理
            '------------------------------------------------------------------------------------------------
            Me.Invoke(New endBackupDelegate(AddressOf endBackupInvoker))

        Catch ex As Exception
            ErrorProc(ex, True)
            ' The empty message makes errBackupInvoker show its failure text without extra detail
            ' before it re-enables the controls.
            Me.Invoke(New errBackupDelegate(AddressOf errBackupInvoker), "")
        Finally
            '------------------------------------------------------------------------------------------------
            'マウスカーソル変更
            '------------------------------------------------------------------------------------------------
            Me.Invoke(New setCursorDelegate(AddressOf setCursorInvoker), Cursors.Default)

        End Try

    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub endBackupInvoker()

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップスレッド終了Invoke処理 Start")


        ' Runs on the UI thread through Invoke; it reports success and gives back the controls
        ' that ExecProc disabled.
        Try
            '-------------------------------------------------------------------------------------------------------
            'メッセージを表示 START
            '-------------------------------------------------------------------------------------------------------
            showMsg("I0006", CST_MSG_BACKUP, Nothing)

            'ボタン制御
            btn004XSY000F010.Enabled = True
            btn002XSY020F010.Enabled = True
            btn029XSY020F010.Enabled = True
            btn001XSY020F010.Enabled = True

            txt028XSY020F010.Enabled = True
        Catch
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' エラー終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub errBackupInvoker(ByVal msg As String)

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップスレッドエラーInvoke処理 Start")


        ' Restores the same controls as endBackupInvoker but with failure message I0008. A
        ' non-empty msg, as built by getMsg in the database steps, is passed as extra detail.
        Try
            '-------------------------------------------------------------------------------------------------------
            'メッセージを表示 START
            '-------------------------------------------------------------------------------------------------------
            If String.IsNullOrEmpty(msg) Then
                showMsg("I0008", CST_MSG_BACKUP, Nothing)
            Else
                showMsg("I0008", CST_MSG_BACKUP, msg)
            End If
            '-------------------------------------------------------------------------------------------------------

            'ボタン制御
            btn004XSY000F010.Enabled = True
            btn002XSY020F010.Enabled = True
            btn029XSY020F010.Enabled = True
            btn001XSY020F010.Enabled = True

            txt028XSY020F010.Enabled = True
        Catch
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 進行状況表示
    ''' </summary>
    ''' <param name="pStep">選択された状態遷移</param>
    ''' <remarks></remarks>
    Private Sub dspProgressInvoker(ByVal pStep As Enum_Status)
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "バックアップスレッド進行状況表示Invoke処理 Start")

        Try
            ' Every call shown runs this on the UI thread: directly from Shown and ExecProc, and
            ' through Me.Invoke from the worker.
            Select Case pStep
                ' E0 resets every step label and hides the progress and result pictures, so a
                ' second run starts from a clean display.
                Case Enum_Status.E0_LoadScreen
                    lbl005XSY020F010.Text = Nothing         'ＤＢ
                    lbl009XSY020F010.Text = Nothing         'ログ
                    lbl013XSY020F010.Text = Nothing         'テンプレート
                    lbl017XSY020F010.Text = Nothing         'Configファイル
                    lbl025XSY020F010.Text = Nothing         'バックアップ先
                    lbl037XSY020F010.Text = Nothing         '(がん登録)ＤＢ

                    lbl005XSY020F010.ForeColor = Color.Black
                    lbl009XSY020F010.ForeColor = Color.Black
                    lbl013XSY020F010.ForeColor = Color.Black
                    lbl017XSY020F010.ForeColor = Color.Black
                    lbl025XSY020F010.ForeColor = Color.Black
                    lbl037XSY020F010.ForeColor = Color.Black

                    pct006XSY020F010.Visible = False
                    pct014XSY020F010.Visible = False
                    pct018XSY020F010.Visible = False
                    pct026XSY020F010.Visible = False
                    pct038XSY020F010.Visible = False
                    pct020XSY020F010.Visible = False
                    pct022XSY020F010.Visible = False

                    '作業フォルダのイメージ
                    pct023XSY020F010.Visible = False
                    pct024XSY020F010.Visible = False

                    'バックアップ先フォルダのイメージ
                    pct031XSY020F010.Visible = False
                    pct032XSY020F010.Visible = False
                    pct033XSY020F010.Visible = False
                    pct034XSY020F010.Visible = False


                    '2012.03.30 Add
                    lbl039XSY020F010.Visible = False
                    lbl040XSY020F010.Visible = False

                    '2012.03.30 Add
                    lbl041XSY020F010.Visible = False
                    lbl042XSY020F010.Visible = False


                    'A) 手技・薬剤・病歴マスター、B) がんマスター (B) に対象データがある場合に表示
                    'Finding whether the target database is available or not
                    If pFindBtgFlg OrElse pFindBg2Flg Then
                        ' The form is 78 pixels taller when a cancer-registry database exists (498
                        ' instead of 420), so the extra group fits. Otherwise that group and its
                        ' label are hidden.
                        grp003XSY020F010.Text = "ﾃﾞｰﾀﾍﾞｰｽ(病歴)"
                        Me.Size = New Size(727, 498)
                    Else
                        Me.Size = New Size(727, 420)
                        grp035XSY020F010.Visible = False
                        lbl037XSY020F010.Visible = False
                    End If

                Case Enum_Status.E1_DataBase
                    ' The SMO progress handlers update DbBkUpPerInt; with a notification every 10
                    ' percent, the label steps 0, 10, 20 and so on.
                    lbl005XSY020F010.Text = String.Format("実行中（{0}％）", DbBkUpPerInt)  'ＤＢセンテンス
                    lbl005XSY020F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR       'ＤＢセンテンス

                Case Enum_Status.E2_BackUpCopy
                    lbl005XSY020F010.Text = CST_CPY_DISP          'コピー中
                    pct006XSY020F010.Visible = True        'ＤＢ

                Case Enum_Status.E3_Log            'ログ
                    ' Reaching the log step means the main database copy has finished, so its
                    ' label turns back to black with the finished text.
                    lbl005XSY020F010.Text = CST_END_DISP           'コピー完了 end
                    lbl009XSY020F010.Text = CST_EXE_DISP           'ログコピー中
                    lbl005XSY020F010.ForeColor = Color.Black
                    lbl009XSY020F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
                    pct006XSY020F010.Visible = False        'ＤＢ
                    pct020XSY020F010.Visible = True

                    '2012.03.30 Add
                    If pFindBtgFlg OrElse pFindBg2Flg Then
                        lbl039XSY020F010.Visible = True         '(病歴)
                    End If

                Case Enum_Status.E4_DataBaseZip            'ＤＢ圧縮
                    ' Shown while shrinkDb runs; E5 follows while sp_updatestats runs.
                    lbl005XSY020F010.Text = CST_ZIP_DISP           'ＤＢ圧縮中 ###2011/04/04
                    lbl009XSY020F010.Text = CST_END_DISP           'コピー完了 end
                    lbl005XSY020F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR       'ＤＢセンテンス
                    lbl009XSY020F010.ForeColor = Color.Black

                Case Enum_Status.E5_DataBaseOpt            'ＤＢ最適化
                    lbl005XSY020F010.Text = CST_OPT_DISP           'ＤＢ最適化

                Case Enum_Status.E6_Template            'テンプレート
                    lbl005XSY020F010.Text = CST_END_DISP           'コピー完了 end
                    lbl013XSY020F010.Text = CST_EXE_DISP           'テンプレート
                    lbl005XSY020F010.ForeColor = Color.Black
                    lbl013XSY020F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
                    pct014XSY020F010.Visible = True        'テンプレート

                Case Enum_Status.E7_Config            'Configファイル
                    lbl013XSY020F010.Text = CST_END_DISP           'コピー完了 end
                    lbl017XSY020F010.Text = CST_EXE_DISP           'Configファイル
                    lbl013XSY020F010.ForeColor = Color.Black
                    lbl017XSY020F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
                    pct014XSY020F010.Visible = False        'テンプレート
                    pct018XSY020F010.Visible = True         'Configファイル
                    pct023XSY020F010.Visible = True

                Case Enum_Status.E10_BTGDataBase            '(がん登録)ＤＢ
                    lbl017XSY020F010.Text = CST_END_DISP            'コピー完了 end
                    ' Uses the same DbBkUpPerInt counter as the main database, reset to zero
                    ' before this backup starts.
                    lbl037XSY020F010.Text = String.Format("実行中（{0}％）", DbBkUpPerInt)  '(がん登録)ＤＢセンテンス
                    lbl017XSY020F010.ForeColor = Color.Black
                    lbl037XSY020F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR       '(がん登録)ＤＢセンテンス
                    pct018XSY020F010.Visible = False        'Configファイル
                    pct024XSY020F010.Visible = True         '(がん登録)ＤＢ

                Case Enum_Status.E11_BTGBackUpCopy          '(がん登録)コピー処理
                    lbl037XSY020F010.Text = CST_CPY_DISP            '(がん登録)コピー中
                    pct038XSY020F010.Visible = True         '(がん登録)コピー完了

                Case Enum_Status.E12_BTGDataBaseZip         '(がん登録)ＤＢ圧縮
                    lbl037XSY020F010.Text = CST_ZIP_DISP            '(がん登録)ＤＢ圧縮中 ###2011/04/04
                    pct038XSY020F010.Visible = False         '(がん登録)コピー完了
                    pct022XSY020F010.Visible = True

                    '2012.03.30 Add
                    lbl040XSY020F010.Visible = True         '(がん)

                Case Enum_Status.E13_BTGDataBaseOpt         '(がん登録)ＤＢ最適化
                    lbl037XSY020F010.Text = CST_OPT_DISP            '(がん登録)ＤＢ最適化

                Case Enum_Status.E8_EndCopy           'コピー終了
                    ' Without a cancer-registry database, the config step is the last before the
                    ' move, so it is closed here; otherwise the cancer-registry label is the one
                    ' closed.
                    If Not pFindBtgFlg AndAlso Not pFindBg2Flg Then
                        '(病歴)のみの場合
                        lbl017XSY020F010.Text = CST_END_DISP            'コピー完了 end
                        lbl017XSY020F010.ForeColor = Color.Black            '
                        pct018XSY020F010.Visible = False        'Configファイル
                        pct024XSY020F010.Visible = True
                    Else
                        '(がん)がある場合
                        lbl037XSY020F010.Text = CST_END_DISP          '完了
                        lbl037XSY020F010.ForeColor = Color.Black            '
                    End If
                    ' The destination label stays on the running text until E9 marks it finished.
                    lbl025XSY020F010.Text = CST_EXE_DISP           'バックアップ先
                    lbl025XSY020F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
                    pct026XSY020F010.Visible = True
                Case Enum_Status.E9_EndScreen           '完了
                    lbl025XSY020F010.Text = CST_END_DISP           '完了
                    lbl025XSY020F010.ForeColor = Color.Black
                    pct026XSY020F010.Visible = False
                    pct020XSY020F010.Visible = False
                    pct023XSY020F010.Visible = False
                    pct024XSY020F010.Visible = False
                    '(がん)がある場合
                    If pFindBtgFlg OrElse pFindBg2Flg Then
                        pct022XSY020F010.Visible = False
                        lbl039XSY020F010.Visible = False        '(病歴)
                        lbl040XSY020F010.Visible = False        '(がん)
                    End If

                    ' The final pictures stand for the destination folder contents; the second
                    ' database picture and its labels appear only when a cancer-registry database
                    ' was present.
                    pct031XSY020F010.Visible = True
                    pct033XSY020F010.Visible = True
                    pct034XSY020F010.Visible = True

                    If pFindBtgFlg OrElse pFindBg2Flg Then
                        pct032XSY020F010.Visible = True
                        lbl041XSY020F010.Visible = True         '(病歴)
                        lbl042XSY020F010.Visible = True         '(がん)
                    End If

            End Select
            ' DoEvents lets the label and picture changes paint at once, because the caller may go
            ' straight into a long blocking step.
            Application.DoEvents()
        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' マウスカーソル表示
    ''' </summary>
    ''' <param name="pCursor">カーソル</param>
    ''' <remarks></remarks>
    Private Sub setCursorInvoker(ByVal pCursor As Cursor)
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "マウスカーソル変更Invoke処理 Start")

        Try
            ' Invoked from the worker: wait cursor at the start, default cursor in its Finally.
            Me.Cursor = pCursor
        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' サーバ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setServer()
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "サーバ接続 Start")

        Try
            'インスタンス生成
            wServer = New Smo.Server

            ' Uses SQL Server authentication with the configured login and password. Connect opens
            ' the session that every later SMO call in the thread uses.
            With wServer.ConnectionContext
                'サーバインスタンスを設定（DS）
                .ServerInstance = clsSysMst.ctlConfigData.DS
                'ユーザアカウントを指定して接続する
                .LoginSecure = False
                'ログインユーザを設定（UI）
                .Login = clsSysMst.ctlConfigData.UI
                'パスワードを設定（PW）
                .Password = clsSysMst.ctlConfigData.PW
                'サーバに接続する
                .Connect()

                ' Set after connecting, so the configured statement timeout applies to the later
                ' backup and shrink commands on this connection.
                .StatementTimeout = clsSysMst.ctlConfigData.STimeOut        'SQLグローバル設定
            End With

        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' 1)フォルダ作成処理：テンポラリーフォルダパスを取得
    ''' </summary>
    ''' <returns>バックアップテンポラリーパス</returns>
    ''' <remarks></remarks>
    Private Function getBackupTempFolderPath() As String
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "一時バックアップフォルダパス取得 Start")

        Dim result As String

        Try

            ' The result is a folder path even though the name ends in .tmp. ExecProc and the
            ' worker both call this, so they see the same folder.
            result = My.Computer.FileSystem.CombinePath(clsSysMst.getTempPath, CST_BK_TEMP)

            Return result

        Catch
            Throw
        End Try
    End Function


    ''' <summary>
    ''' １.データベース処理
    ''' </summary>
    ''' <param name="pPath">バックアップフォルダ名</param>
    ''' <remarks></remarks>
    Private Function backupDb(ByVal pPath As String) As Boolean

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "ＤＢバックアップ Start")

        Dim inPath As String
        Dim tmpPath As String
        Dim outPath As String
        Dim fullbackupPatn As String

        Try

            'インスタンス生成
            wBackup = New Smo.Backup

            'バックアップ設定
            wBackup.Action = Smo.BackupActionType.Database
            wBackup.Database = clsSysMst.ctlConfigData.IC
            wBackup.Incremental = False
            ' A full backup, not a differential one. Initialize overwrites existing backup sets in
            ' the file, so a .bak left from an earlier run is replaced instead of appended to.
            wBackup.Initialize = True       '上書き確約
            'ログのバックアップ動作
            wBackup.LogTruncation = Smo.BackupTruncateLogType.Truncate

            'バックアップ先フォルダの決定
            fullbackupPatn = cliBackupConfigData.DbBkupFolderFromSv
            ' The server writes the file to the server-side work folder, a path the SQL Server
            ' service must be able to reach; the client later reads it through DbBkupFolderFromCl.
            tmpPath = My.Computer.FileSystem.CombinePath(fullbackupPatn, clsSysMst.ctlConfigData.IC & "." & CST_BK_EXTENSION)


            '一時フォルダ配置
            'インスタンス生成
            wDevice = New Smo.BackupDeviceItem(tmpPath, Smo.DeviceType.File)
            '追加
            wBackup.Devices.Add(wDevice)
            ' PercentComplete fires every 10 percent; the handler adds 10 per event instead of
            ' reading the reported percent.
            wBackup.PercentCompleteNotification = 10
            'パーセント進行状況イベントハンドルの登録
            AddHandler wBackup.PercentComplete, AddressOf setSqlBackUpState
            ' Complete uses the same handler, so it adds another 10. Only PercentComplete is
            ' removed after the backup, so the Complete handler stays attached to wBackup.
            AddHandler wBackup.Complete, AddressOf setSqlBackUpState

            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップ開始")
            'バックアップ実行（サーバへバックアップ）
            wBackup.SqlBackup(wServer)
            ' SqlBackup has returned, so the server has finished writing the .bak; only now can
            ' the client side look for it.
            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "バックアップ終了→一時フォルダへコピー開始")
            'パーセント進行状況イベントハンドルの解除
            RemoveHandler wBackup.PercentComplete, AddressOf setSqlBackUpState

            'コピー進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E2_BackUpCopy)

            'バックアップしたファイルをサーバ内フォルダから一時フォルダへコピー
            inPath = My.Computer.FileSystem.CombinePath(cliBackupConfigData.DbBkupFolderFromCl, clsSysMst.ctlConfigData.IC & "." & CST_BK_EXTENSION)
            ' Both paths use the same file name, so the server-side and client-side settings must
            ' name one physical folder, or FileExists below is False.
            outPath = My.Computer.FileSystem.CombinePath(pPath, clsSysMst.ctlConfigData.IC & "." & CST_BK_EXTENSION)

            ' MoveFile with overwrite True replaces a .bak already in the temporary folder and
            ' removes the file from the work folder.
            If FileIO.FileSystem.FileExists(inPath) Then
                '移動
                My.Computer.FileSystem.MoveFile(inPath, outPath, True)
            Else
                'エラー処理ファイルが見つからない
                Invoke(New errBackupDelegate(AddressOf errBackupInvoker), getMsg("E0020", "バックアップ設定画面でバックアップ用作業フォルダの設定を確認", "補足：バックアップ用作業フォルダの設定は同じフォルダを指定する必要があります"))
                ' errBackupInvoker has already told the user and restored the controls, so the
                ' caller just stops.
                Return False
            End If
            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "一時フォルダへコピー終了")

            Return True

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パーセント進行状況イベントハンドル
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub setSqlBackUpState(ByVal sender As Object, ByVal e As PercentCompleteEventArgs)
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "ＤＢバックアップ進行状況表示 Start")

        Try
            ' A counter, not the event's percent: after three notifications the label reads 30
            ' percent. execBackupThread resets it before each database.
            DbBkUpPerInt = DbBkUpPerInt + 10

            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E1_DataBase)

        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' ２.データベース処理(BTG)
    ''' </summary>
    ''' <param name="pPath">バックアップフォルダ名</param>
    ''' <remarks></remarks>
    Private Function backupBtgDb(ByVal pPath As String) As Boolean
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "がん登録ＤＢバックアップ Start")

        Dim inPath As String
        Dim tmpPath As String
        Dim outPath As String
        Dim fullbackupPatn As String

        Try

            'バックアップ設定
            wBackup.Database = "BTGDB"

            'バックアップ先フォルダの決定
            fullbackupPatn = cliBackupConfigData.DbBkupFolderFromSv
            ' Fixed database and file name BTGDB.bak, built in the same server-side work folder as
            ' in backupDb.
            tmpPath = My.Computer.FileSystem.CombinePath(fullbackupPatn, "BTGDB.bak")


            '一時フォルダ配置
            'インスタンス生成
            wDevice = New Smo.BackupDeviceItem(tmpPath, Smo.DeviceType.File)
            ' wBackup still holds the main database's device, so the list is cleared before adding
            ' the new one. The action, full-backup, overwrite and notification settings carry over
            ' from backupDb.
            wBackup.Devices.Clear()
            '追加
            wBackup.Devices.Add(wDevice)

            'パーセント進行状況イベントハンドルの登録
            AddHandler wBackup.PercentComplete, AddressOf setSqlBackUpStateBtg
            ' A separate handler, so progress lands on the cancer-registry label through state
            ' E10.
            AddHandler wBackup.Complete, AddressOf setSqlBackUpStateBtg

            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "がん登録バックアップ開始")
            'バックアップ実行（サーバへバックアップ）
            wBackup.SqlBackup(wServer)
            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "がん登録バックアップ終了→一時フォルダへコピー開始")
            'パーセント進行状況イベントハンドルの解除
            RemoveHandler wBackup.PercentComplete, AddressOf setSqlBackUpStateBtg

            'コピー進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E11_BTGBackUpCopy)

            'バックアップしたファイルをサーバ内フォルダから一時フォルダへコピー
            inPath = My.Computer.FileSystem.CombinePath(cliBackupConfigData.DbBkupFolderFromCl, "BTGDB.bak")
            ' Same rule as the main database: the client-side folder must show the file the server
            ' just wrote.
            outPath = My.Computer.FileSystem.CombinePath(pPath, "BTGDB.bak")

            If FileIO.FileSystem.FileExists(inPath) Then
                '移動
                My.Computer.FileSystem.MoveFile(inPath, outPath, True)
            Else
                'エラー処理ファイルがない
                Invoke(New errBackupDelegate(AddressOf errBackupInvoker), getMsg("E0020", "バックアップ設定画面でバックアップ用作業フォルダの設定を確認", "補足：バックアップ用作業フォルダの設定は同じフォルダを指定する必要があります"))
                ' The error is already shown; execBackupThread stops before the shrink and the
                ' move.
                Return False
            End If
            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "がん登録一時フォルダへコピー終了")

            Return True

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パーセント進行状況イベントハンドル
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub setSqlBackUpStateBtg(ByVal sender As Object, ByVal e As PercentCompleteEventArgs)
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "（がん登録）ＤＢバックアップ進行状況表示 Start")

        Try
            ' Same counting as setSqlBackUpState, but it redraws state E10.
            DbBkUpPerInt = DbBkUpPerInt + 10

            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E10_BTGDataBase)

        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' ２.データベース処理(BG2)
    ''' </summary>
    ''' <param name="pPath">バックアップフォルダ名</param>
    ''' <remarks></remarks>
    Private Function backupBg2Db(ByVal pPath As String) As Boolean
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "がん登録Ｖ２ＤＢバックアップ Start")

        Dim inPath As String
        Dim tmpPath As String
        Dim outPath As String
        Dim fullbackupPatn As String

        Try

            'バックアップ設定
            wBackup.Database = "BG2DB"

            'バックアップ先フォルダの決定
            fullbackupPatn = cliBackupConfigData.DbBkupFolderFromSv
            ' Same steps as backupBtgDb for BG2DB; the progress display shares the E10 to E13
            ' states.
            tmpPath = My.Computer.FileSystem.CombinePath(fullbackupPatn, "BG2DB.bak")


            '一時フォルダ配置
            'インスタンス生成
            wDevice = New Smo.BackupDeviceItem(tmpPath, Smo.DeviceType.File)
            ' Clears the device left by backupDb before the BG2DB file is added.
            wBackup.Devices.Clear()
            '追加
            wBackup.Devices.Add(wDevice)

            'パーセント進行状況イベントハンドルの登録
            AddHandler wBackup.PercentComplete, AddressOf setSqlBackUpStateBtg
            AddHandler wBackup.Complete, AddressOf setSqlBackUpStateBtg

            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "がん登録バックアップ開始")
            'バックアップ実行（サーバへバックアップ）
            wBackup.SqlBackup(wServer)
            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "がん登録バックアップ終了→一時フォルダへコピー開始")
            'パーセント進行状況イベントハンドルの解除
            RemoveHandler wBackup.PercentComplete, AddressOf setSqlBackUpStateBtg

            'コピー進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E11_BTGBackUpCopy)

            'バックアップしたファイルをサーバ内フォルダから一時フォルダへコピー
            inPath = My.Computer.FileSystem.CombinePath(cliBackupConfigData.DbBkupFolderFromCl, "BG2DB.bak")
            outPath = My.Computer.FileSystem.CombinePath(pPath, "BG2DB.bak")

            If FileIO.FileSystem.FileExists(inPath) Then
                '移動
                My.Computer.FileSystem.MoveFile(inPath, outPath, True)
            Else
                'エラー処理ファイルが見つからない
                Invoke(New errBackupDelegate(AddressOf errBackupInvoker), getMsg("E0020", "バックアップ設定画面でバックアップ用作業フォルダの設定を確認", "補足：バックアップ用作業フォルダの設定は同じフォルダを指定する必要があります"))
                ' The error is already shown; execBackupThread stops before the shrink and the
                ' move.
                Return False
            End If
            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "がん登録一時フォルダへコピー終了")

            Return True

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ３.ログバックアップ処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub backupLog(ByVal pPath As String)
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "ログバックアップ Start")

        Dim zip As ArrayList = Nothing

        Try
            zip = New ArrayList

            '-------------------------------------------------------------------------------------------------------
            'データ削除処理 START
            '-------------------------------------------------------------------------------------------------------
            Dim wTime As DateTime = DateTime.Now.AddDays(clsSysMst.ctlConfigData.LogDate * -1)

            ' No file is written by this step; the log table is pruned instead. The cut-off is now
            ' minus LogDate days, so with LogDate 30, delLogdata receives the moment thirty days
            ' before this run.
            cliQUAVOTEC_LOG.delLogdata(wTime)
            '-------------------------------------------------------------------------------------------------------
            'データ削除処理 END
            '-------------------------------------------------------------------------------------------------------

        Catch

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 5.1. DB圧縮
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub shrinkDb()
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "DB圧縮 Start")
        Try

            '圧縮進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E4_DataBaseZip)

            '本体DB
            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "本体DB")
            ' Shrink with 0 percent free space asks the server to release as much unused space as
            ' it can. It runs after the main .bak has already been moved to the temporary folder.
            wServer.Databases(clsSysMst.ctlConfigData.IC).Shrink(0, Smo.ShrinkMethod.Default)

            '-------------------------------------------------------------------------------------------------------
            '起動状況DB追加(20120315 v4.21)
            '-------------------------------------------------------------------------------------------------------
            'StartStatusDB
            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "起動状況DB")
            ' The start-status database is shrunk too, though this form takes no .bak of it.
            wServer.Databases(clsConst.CST_DB_STARTSTATUS_NM).Shrink(0, Smo.ShrinkMethod.Default)

            '最適化進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E5_DataBaseOpt)

            ' clsDB is built from the main configuration, so sp_updatestats runs against the main
            ' database; Using disposes the connection afterwards.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db

                    '最適化
                    .setSQL("sp_updatestats", False)
                    .execStoredProc()
                End With
            End Using

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 5.1. DB圧縮(BTG)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub shrinkBtgDb()
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "（がん登録）DB圧縮 Start")

        Dim cliconfig As TELREMEX.datConfig = Nothing

        Try
            '圧縮進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E12_BTGDataBaseZip)

            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "（がん登録）本体DB")
            ' Shrinks BTGDB the same way as the main database, after its .bak is already in the
            ' temporary folder.
            wServer.Databases("BTGDB").Shrink(0, Smo.ShrinkMethod.Default)

            '最適化進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E13_BTGDataBaseOpt)

            ' IC is changed on the Copy result, not on clsSysMst.ctlConfigData, so clsDB connects
            ' to BTGDB while other code keeps the main database name.
            cliconfig = clsSysMst.ctlConfigData.Copy
            '固定
            cliconfig.IC = "BTGDB"

            Using db As New clsDB(cliconfig, False)
                With db

                    '最適化
                    .setSQL("sp_updatestats", False)
                    .execStoredProc()
                End With
            End Using

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 5.1. DB圧縮(BG2)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub shrinkBg2Db()
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "（がん登録Ｖ２）DB圧縮 Start")

        Dim cliconfig As TELREMEX.datConfig = Nothing

        Try
            '圧縮進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E12_BTGDataBaseZip)

            log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "（がん登録Ｖ２）本体DB")
            ' Shrinks BG2DB after its .bak is already in the temporary folder.
            wServer.Databases("BG2DB").Shrink(0, Smo.ShrinkMethod.Default)

            '最適化進行状況表示
            Me.Invoke(New dspProgressDelegate(AddressOf dspProgressInvoker), Enum_Status.E13_BTGDataBaseOpt)

            ' As in shrinkBtgDb, the changed IC on the Copy result points clsDB at BG2DB without
            ' touching the shared configuration.
            cliconfig = clsSysMst.ctlConfigData.Copy
            '固定
            cliconfig.IC = "BG2DB"

            Using db As New clsDB(cliconfig, False)
                With db

                    '最適化
                    .setSQL("sp_updatestats", False)
                    .execStoredProc()
                End With
            End Using

        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' 6.1. テンプレートバックアップ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub backupTemplate(ByVal pPath As String)

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "テンプレートバックアップ Start")

        ' Each template tree lands in a subfolder named by a constant, so the zip holds the
        ' customize and individual-format templates side by side.
        Try

            '-------------------------------------------------------------------------------------------------------
            'カスタマイズテンプレートバックアップ
            '-------------------------------------------------------------------------------------------------------
            Dim outPath As String

            'テンプレートフォルダを一時フォルダへコピー
            outPath = My.Computer.FileSystem.CombinePath(pPath, clsConst.CST_CUSTOMIZE_TEMPLATE_FDR_NM)

            'ファイルコピー
            cliCom.CopyDirectory(clsSysMst.getCustomizeTemplatePath, outPath)

            '-------------------------------------------------------------------------------------------------------
            '個別書式テンプレートバックアップ：20120911
            '-------------------------------------------------------------------------------------------------------
            outPath = My.Computer.FileSystem.CombinePath(pPath, clsConst.CST_CUSTOMIZEKJ_TEMPLATE_FDR_NM)

            'ファイルコピー
            cliCom.CopyDirectory(clsSysMst.getCustomizeKjTemplatePath, outPath)

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 7. Configファイルバックアップ処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub backupConfig(ByVal pPath As String)
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "Configファイルバックアップ Start")

        Try
            Dim inPath As String
            Dim outPath As String

            ' Both config files are read from the application's startup folder; if either is
            ' missing, CopyFile throws and the thread's Catch reports the failure.
            inPath = My.Computer.FileSystem.CombinePath(System.Windows.Forms.Application.StartupPath, "BT4.config")
            outPath = My.Computer.FileSystem.CombinePath(pPath, "BT4.config")

            My.Computer.FileSystem.CopyFile(inPath, outPath, True)

            inPath = My.Computer.FileSystem.CombinePath(System.Windows.Forms.Application.StartupPath, "BT4Backup.config")
            outPath = My.Computer.FileSystem.CombinePath(pPath, "BT4Backup.config")

            My.Computer.FileSystem.CopyFile(inPath, outPath, True)

            ' BT3.INI is optional and is copied only when the path from setReportPath points to an
            ' existing file.
            inPath = cliCom.setReportPath("BT3.INI")
            If My.Computer.FileSystem.FileExists(inPath) Then
                outPath = My.Computer.FileSystem.CombinePath(pPath, "BT3.INI")
                My.Computer.FileSystem.CopyFile(inPath, outPath, True)
            End If
        Catch
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' テンポラリーに取ったバックアップをバックアップ先へ移動
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub backupToTarget(ByVal pPath As String)
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "tempフォルダに取ったバックアップをバックアップ先へ移動 Start")

        ' Timestamped path built once from the text box and used both as the zip file name and as
        ' the result folder name. Old folders are pruned before it exists, so with Generation at
        ' least one, at most Generation backup folders remain after this run.
        Dim strZipPathServer As String = Nothing               'ZIPファイルの保存場所（サーバ用 

        Try
            '-------------------------------------------------------------------------------------------------------
            '移動 START
            '-------------------------------------------------------------------------------------------------------
            'zip上書き確認処理を追加する場合は、全てのコピー処理が終了した後でなければいけない
            '全てのコピー処理の後に、バックアップ領域の存在を確認すると領域があり、zipファイルが無い時「完了」表示になる
            '何も無い時はダイアログが出る
            'バックアップ取得完了後にデータ移動処理に変更

            strZipPathServer = Me.getBackupPath

            'バックアップ世代数を越えている古いバックアップを削除します。
            delOldBackup(txt028XSY020F010.Text, cliBackupConfigData.Generation)
            '-------------------------------------------------------------------------------------------------------
            '移動 END
            '-------------------------------------------------------------------------------------------------------
            'ファイル圧縮
            Dim cmZip As New BRIVIVEL.clsCom
            ' backToFile keeps the same path for the folder that receives the zip.
            Dim backToFile As String = strZipPathServer                 'ベース
            ' The zip is taken as made only when exeMakeZip returns True and a file is present at
            ' strZipPathServer.
            If cmZip.exeMakeZip(pPath, strZipPathServer) Then           'ファイル圧縮が成功した場合
                ' If no zip file is present, including when zipping fails, the whole temporary
                ' folder is moved uncompressed to the timestamped path instead. Either way the
                ' temporary folder no longer exists afterwards.
                If My.Computer.FileSystem.FileExists(strZipPathServer) Then
                    '-------------------------------------------------------------------------------------------------------
                    'テンポラリーフォルダを削除
                    '-------------------------------------------------------------------------------------------------------
                    'コピー処理の後に行うこと
                    My.Computer.FileSystem.DeleteDirectory(pPath, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
                    'ZIP済みバックアップ処理：削除後作成する有りなら削除する
                    If My.Computer.FileSystem.DirectoryExists(backToFile) Then
                        ' Removing a folder already using that name lets CreateDirectory below
                        ' start it empty.
                        Call My.Computer.FileSystem.DeleteDirectory(backToFile, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If

                    '-------------------------------------------------------------------------------------------------------
                    '移動
                    '-------------------------------------------------------------------------------------------------------
                    My.Computer.FileSystem.CreateDirectory(backToFile)
                    ' The zip ends up inside a folder of the same timestamped name, so
                    ' delOldBackup, which only lists folders, still counts it.
                    My.Computer.FileSystem.MoveFile(strZipPathServer, My.Computer.FileSystem.CombinePath(backToFile, System.IO.Path.GetFileName(strZipPathServer)), True)
                Else
                    '************************************************
                    'サイズが巨大になって、ZIPできない時は、この処理を行う
                    '************************************************
                    log(clsSysMst.logLevel.ERR, MethodBase.GetCurrentMethod.Name, "ZIPエラー（ZIP容量が制限を超えた為ZIP圧縮できません） Start")
                    '-------------------------------------------------------------------------------------------------------
                    'エラーの場合移動
                    '-------------------------------------------------------------------------------------------------------
                    My.Computer.FileSystem.MoveDirectory(pPath, strZipPathServer, True)
                End If
            Else
                '-------------------------------------------------------------------------------------------------------
                'エラーの場合移動
                '-------------------------------------------------------------------------------------------------------
                My.Computer.FileSystem.MoveDirectory(pPath, strZipPathServer, True)
            End If
            '-------------------------------------------------------------------------------------------------------

        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' バックアップフォルダ名（パス)取得
    ''' </summary>
    ''' <returns>フォルダ名</returns>
    ''' <remarks></remarks>
    Private Function getBackupPath() As String
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "バックアップフォルダ名取得 Start")

        Dim result As String = Nothing

        Try

            ' For destination folder D and prefix P, the result is D\P followed by fourteen digits
            ' from year to second, so two runs in the same second would produce the same name.
            result = My.Computer.FileSystem.CombinePath(txt028XSY020F010.Text, (clsConst.CST_BK_FDR_NM & Now.ToString(CST_BACKUPFILE_ADD)))

        Catch
            Throw
        End Try

        Return result
    End Function

    ''' <summary>
    ''' 保存世代数外のバックアップを削除
    ''' </summary>
    ''' <param name="pPath">バックアップ先フォルダ名</param>
    ''' <remarks></remarks>
    Private Sub delOldBackup(ByVal pPath As String, _
                                             ByVal pGene As Integer)
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "バックアップフォルダ削除 Start")

        Dim backupDirectory() As String             'カレントのバックアップファイルリスト
        Dim zipDirectory As ArrayList               '
        Dim strFolderNo As String                   '
        Dim strDirectory As String                  '
        Dim i As Integer                            'i行名


        Try
            ''一度バックアップファイルリストを取得します。
            backupDirectory = System.IO.Directory.GetDirectories(pPath)
            ''次にそれらのバックアップ対象フォルダから対象文字列に該当する者をArrayListに格納します。
            zipDirectory = New ArrayList

            ' Only folders whose names start with CST_BK_FDR_NM are collected, so other folders in
            ' the destination are not deleted here.
            For Each strDirectory In backupDirectory
                strFolderNo = My.Computer.FileSystem.GetName(strDirectory)

                ' The length check keeps Substring from failing on names shorter than the prefix.
                If strFolderNo.Length >= clsConst.CST_BK_FDR_NM.Length AndAlso _
                   strFolderNo.Substring(0, clsConst.CST_BK_FDR_NM.Length) = clsConst.CST_BK_FDR_NM Then

                    'フォルダ名称がバックアップフォルダ名で始まっていれば追加
                    zipDirectory.Add(strDirectory)
                End If
            Next

            'フォルダ名を昇順に並べ、フォルダ数-世代数から消す
            zipDirectory.Sort()

            ' Sorted ascending by full path; the paths share the parent and prefix, so the
            ' timestamp decides and index 0 is the oldest. With 5 folders and pGene 3, i runs 0 to
            ' 2, deleting three and leaving 2 before the new backup makes 3. With 2 folders and
            ' pGene 3, the bound is -1 and nothing is deleted.
            For i = 0 To (zipDirectory.Count - pGene)

                ' True deletes each folder recursively, whether it holds a zip or an uncompressed
                ' backup.
                System.IO.Directory.Delete(zipDirectory(i).ToString, True)

            Next
        Catch
            Throw
        End Try
    End Sub

#Region "BTG取得"
    '-------------------------------------------------------------------------------------------------------
    'がん登録だけのバックアップをサポート
    '-------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' がん登録ＤＢの有無が存在しているかをチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkBTGExists() As Boolean
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "がん登録の有無を確認 START")

        Try

            ' Queries the server catalogue with the main connection settings; a connection failure
            ' propagates to Load.
            Using d As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Using dt As New System.Data.DataTable
                    With d
                        .setSQLDa("SELECT NAME FROM SYS.DATABASES WHERE NAME=@DBNAME", False)
                        ' The name is passed as an nvarchar parameter, so any database name fits;
                        ' the argument is the parameter's type, not a size.
                        .setParamDa("@DBNAME", clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@DBNAME", "BTGDB")
                        Call .execQueryDa(dt)

                        ' sys.databases has one row per database, so any returned row means BTGDB
                        ' exists.
                        Return If((dt IsNot Nothing) AndAlso (dt.Rows.Count > 0), True, False)

                    End With
                End Using
            End Using

        Catch
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Same query as chkBTGExists, for BG2DB; returns True when sys.databases returns a row.
    ''' </summary>
    Private Function chkBG2Exists() As Boolean
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "がん登録Ｖ２の有無を確認 START")

        Try

            Using d As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Using dt As New System.Data.DataTable
                    With d
                        .setSQLDa("SELECT NAME FROM SYS.DATABASES WHERE NAME=@DBNAME", False)
                        .setParamDa("@DBNAME", clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@DBNAME", "BG2DB")
                        Call .execQueryDa(dt)

                        Return If((dt IsNot Nothing) AndAlso (dt.Rows.Count > 0), True, False)
                    End With
                End Using
            End Using

        Catch
            Throw
        End Try
    End Function
#End Region

#End Region

#Region "機能制御"

    ''' <summary>
    ''' Ｆ７キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "Ｆ７キー押下 Start")
        ' Runs the same ExecProc as the execute button.
        Try
            '実行処理
            ExecProc()
        Catch
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Ｆ１２キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "Ｆ１２キー押下 Start")
        Try
            ' Base handling runs first, then the form closes through EndProc.
            MyBase.F12KeyProc()
            EndProc()
        Catch
            Throw
        End Try
        Return True
    End Function

#End Region

#Region "データ受信"
    ''' <summary>
    ''' 外部フォームより情報を受け取る場合に使用
    ''' </summary>
    ''' <param name="ret">返却値</param>
    ''' <param name="de">受信データ</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "バックアップ設定画面からのデータ受信 Start")

        Try

            ' Only an OK reply whose key is CST_XSY020F020 is used; any other result or key leaves
            ' the current settings unchanged.
            Select Case ret
                Case frmBase.Enum_FormReturn.OK                       'データを受け取る
                    Select Case de.Key
                        Case CST_XSY020F020                         'バックアップ設定データ
                            ' The received value replaces the settings as a whole, and repaint
                            ' overwrites the destination text box with the new BackupFolder,
                            ' discarding any path typed before.
                            cliBackupConfigData = de.Value
                            '表示データ処理
                            repaint()
                    End Select
                Case Else
                    'これ以外の場合はデータなし
            End Select
        Catch
            Throw
        End Try

    End Sub
#End Region

#Region "データ表示"
    ''' <summary>
    ''' 画面へ表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()
        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "BackupConfigデータを画面へ表示 START")

        Try

            ' Only the destination folder is shown; a backup run reads the other settings directly
            ' from cliBackupConfigData.
            txt028XSY020F010.Text = cliBackupConfigData.BackupFolder

        Catch
            Throw
        End Try
    End Sub
#End Region

End Class
