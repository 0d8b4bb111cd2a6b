' Edits the backup settings (a generation count and three backup folder paths) in a dialog and
' hands the result back to the owning form. Load creates the helper objects, Shown reads the
' settings through cliBackupConfigClass.getConfig and fills the controls, and the update button or
' F7 runs UpdProc. UpdProc validates, asks for confirmation, copies the controls into the same
' data object, writes it with putConfig, marks the result OK and closes. FormClosing always calls
' pFrm.backForm with the form name and either the data object or an empty string, then releases
' the helpers.
Imports TELREMEX

Public Class XSY020F020
    '-- 内部定数 -----------------------------------------------------------------------------------
    Private Const CST_MSG_BACKUPFOLDER As String = "バックアップ先フォルダ"
    ''' <summary>
    ''' Caption for the server-side DB backup path box (txt009); it is passed to addErrList both as
    ''' the field label and as a message parameter.
    ''' </summary>
    Private Const CST_MSG_BACKUPFOLDER_SV As String = "サーバ側から見たパス"
    ''' <summary>
    ''' Caption for the client-side path box (txt011), which chkData checks for existence on this
    ''' machine as well as for emptiness.
    ''' </summary>
    Private Const CST_MSG_BACKUPFOLDER_CL As String = "クライアント側から見たパス"
    '/-- 内部定数 -----------------------------------------------------------------------------------

    '-- 内部変数 -----------------------------------------------------------------------------------
    ''' <summary>フォーム共通クラス</summary>
    Private pFrm As XSY020F010
    ''' <summary>戻り値</summary>
    Private return_FLG As Enum_FormReturn = Enum_FormReturn.CANSEL
    ''' <summary>共通描画クラス</summary>
    Private cliBmp As TELREMEX.clsBmp
    ''' <summary>共通処理クラス</summary>
    Private cliCom As BRIVIVEL.clsCom
    ''' <summary>バックアップConfigクラス</summary>
    Private cliBackupConfigClass As BRIVIVEL.clsBackupConfig
    ''' <summary>BackupConfigデータ</summary>
    Private cliBackupConfigData As BRIVIVEL.datBackupConfig
    '/-- 内部変数 -----------------------------------------------------------------------------------

    '-- コンストラクタ -----------------------------------------------------------------------------
    Public Sub New()
        ' この呼び出しは、WindowsフォームデザイナーまたはOmniFormデザイナーで必要です。
        InitializeComponent()
    End Sub
    '/-- コンストラクタ ----------------------------------------------------------------------------

    '-- フォームイベント ---------------------------------------------------------------------------
    ''' <summary>画面ロード時の処理を行う</summary>
    Private Sub XSY020F020_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, "XSY020F020_Load", "バックアップ設定＿画面ロード Start")

        Try
            '呼び元となるフォームを取得する
            pFrm = Me.Owner
            ' These helpers are created here and set to Nothing in FormClosing, so Shown, the
            ' folder buttons and UpdProc depend on Load having run first.
            cliCom = New BRIVIVEL.clsCom
            cliBackupConfigClass = New BRIVIVEL.clsBackupConfig
            cliBmp = New TELREMEX.clsBmp

            'ボタンにビットマップを設定する
            btn006XSY020F020.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.OpenFolder)
            ' Both folder picker buttons get the same icon.
            btn012XSY020F020.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.OpenFolder)


        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    ''' <summary>画面表示時の処理を行う</summary>
    Private Sub XSY020F020_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        log(clsSysMst.logLevel.NRM, "XSY020F020_Shown", "バックアップ設定＿画面表示 Start")

        Try
            'BackupConfigマスターの読込
            cliBackupConfigData = cliBackupConfigClass.getConfig
            'BackupConfig画面表示
            dspConfigData()
            ' Focus starts on the generation count once the loaded values are shown.
            nud003XSY020F020.Focus()


        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    ''' <summary>閉じる直前の処理を行う</summary>
    Private Sub XSY020F020_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.NRM, "XSY020F020_FormClosing", "バックアップ設定＿閉じる Start")

        Try
            ' Runs on every close, whether from the update path, the close button, F12 or the
            ' window frame.
            setCloseFlg()

            'Callバック処理
            Dim dEntReturn As DictionaryEntry
            ' return_FLG starts as CANSEL and is set to OK only in UpdProc after putConfig
            ' succeeds, so every other way of closing reports a cancel.
            If return_FLG = Enum_FormReturn.OK Then
                dEntReturn = New DictionaryEntry(Me.Name, cliBackupConfigData)
            Else
                ' On cancel the owner gets an empty string under the same key instead of the data
                ' object.
                dEntReturn = New DictionaryEntry(Me.Name, "")
            End If
            pFrm.backForm(False, return_FLG, dEntReturn)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' Cleared in Finally so they are released even if the callback throws;
            ' cliBackupConfigData is not cleared here.
            cliCom = Nothing
            cliBackupConfigClass = Nothing
            cliBmp = Nothing

        End Try
    End Sub
    '/-- フォームイベント ----------------------------------------------------------------------------

    '-- ボタンイベント ---------------------------------------------------------------------------
    ''' <summary>閉じるボタン押下時の処理を行う</summary>
    Private Sub btn004XSY000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004XSY000F010.Click
        log(clsSysMst.logLevel.NRM, "btn004XSY000F010_Click", "閉じるボタン＿クリック Start")

        Try
            ' Leaves return_FLG at its cancel value, so the owner receives no data.
            EndProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>更新ボタン押下時の処理を行う</summary>
    Private Sub btn001XSY020F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001XSY020F020.Click
        log(clsSysMst.logLevel.NRM, "btn001XSY020F020_Click", "更新ボタン＿クリック Start")

        Try
            ' F7KeyProc runs this same update path.
            UpdProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>バックアップ先フォルダ選択ボタン押下時の処理を行う</summary>
    Private Sub btn006XSY020F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006XSY020F020.Click
        log(clsSysMst.logLevel.NRM, "btn006XSY020F020_Click", "バックアップ先フォルダ選択ボタン＿クリック Start")

        Try
            ' Fills the box that chkData checks for emptiness and existence.
            cliCom.setFolderDialog(txt005XSY020F020)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>クライアント側からアクセス可能なＤＢバックアップ先フォルダ選択ボタン押下時の処理を行う</summary>
    Private Sub btn012XSY020F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn012XSY020F020.Click
        log(clsSysMst.logLevel.NRM, "btn012XSY020F020_Click", "クライアント側から見たＤＢバックアップ先フォルダ選択ボタン＿クリック Start")

        Try
            ' Fills the client-side path box, which chkData also checks for existence.
            cliCom.setFolderDialog(txt011XSY020F020)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    '/-- ボタンイベント -----------------------------------------------------------------------------

    '-- メソッド -----------------------------------------------------------------------------------
    ''' <summary>更新処理を行う</summary>
    Private Sub UpdProc()
        log(clsSysMst.logLevel.DBG, "UpdProc", "更新処理 Start")

        Try
            ' A failed check or a No answer leaves the form open with nothing saved.
            If chkData() = False Then
                Exit Sub
            End If
            If confMsg("Q0005", New String() {"更新", Nothing}) = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The control values are written into the object read in Shown, so any other members
            ' it has keep their loaded values when putConfig writes it back.
            setConfigData()
            cliBackupConfigClass.putConfig(cliBackupConfigData)

            ' Set only after putConfig returns; if putConfig throws, the flag stays CANSEL and the
            ' form stays open.
            return_FLG = Enum_FormReturn.OK
            ' Closing raises FormClosing, which passes the saved data to the owner.
            Me.Close()

        Catch ex As Exception
            ' Rethrown so that the click handler reports it through ErrorProc; on the F7 path,
            ' F7KeyProc passes it on to its own caller.
            Throw
        End Try
    End Sub
    ''' <summary>入力チェック処理を行う</summary>
    Private Function chkData() As Boolean
        log(clsSysMst.logLevel.DBG, "chkData", "チェック処理 Start")

        ' bRtn is never set to True, so every failing exit returns False and success returns True
        ' directly.
        Dim bRtn As Boolean = False
        Try
            ' ValidateChildren runs the child controls' validation; if it fails, the method
            ' returns before any of the checks below add entries.
            If Me.ValidateChildren() = False Then
                Return bRtn
            End If
            ' Each backup folder is checked first for emptiness (E0014), then with DirectoryExists
            ' as seen from this machine (E0015); for example, a typed path that does not exist
            ' gives E0015.
            If String.IsNullOrEmpty(txt005XSY020F020.Text) Then
                addErrList("E0014", txt005XSY020F020.Name, CST_MSG_BACKUPFOLDER, New String() {CST_MSG_BACKUPFOLDER, Nothing})
            Else
                If My.Computer.FileSystem.DirectoryExists(txt005XSY020F020.Text) = False Then
                    addErrList("E0015", txt005XSY020F020.Name, CST_MSG_BACKUPFOLDER, New String() {CST_MSG_BACKUPFOLDER, Nothing})
                End If
            End If
            ' The server-side path is only required to be non-empty, with its own code E0016; its
            ' existence is not checked.
            If String.IsNullOrEmpty(txt009XSY020F020.Text) Then
                addErrList("E0016", txt009XSY020F020.Name, CST_MSG_BACKUPFOLDER_SV, New String() {CST_MSG_BACKUPFOLDER_SV, Nothing})
            End If
            If String.IsNullOrEmpty(txt011XSY020F020.Text) Then
                addErrList("E0014", txt011XSY020F020.Name, CST_MSG_BACKUPFOLDER_CL, New String() {CST_MSG_BACKUPFOLDER_CL, Nothing})
            Else
                If My.Computer.FileSystem.DirectoryExists(txt011XSY020F020.Text) = False Then
                    addErrList("E0015", txt011XSY020F020.Name, CST_MSG_BACKUPFOLDER_CL, New String() {CST_MSG_BACKUPFOLDER_CL, Nothing})
                End If
            End If

            ' All fields are checked before this count is read, so a single pass collects every
            ' error; nextErrForm is then called before returning False.
            If getErrCount() > 0 Then
                nextErrForm()
                Return bRtn
            Else
                Return True
            End If


        Catch ex As Exception
            Throw

        End Try
    End Function
    ''' <summary>BackupConfigデータ表示を行う</summary>
    Private Sub dspConfigData()
        ' Called from Shown right after getConfig; the four members shown here are the same ones
        ' setConfigData writes back.
        log(clsSysMst.logLevel.DBG, "dspConfigData", "BackupConfigデータ表示 Start")

        Try
            '世代数
            nud003XSY020F020.Value = cliBackupConfigData.Generation
            'バックアップ先パス(サーバ)
            txt005XSY020F020.Text = cliBackupConfigData.BackupFolder
            'サーバから見たＤＢバックアップ先フォルダ
            txt009XSY020F020.Text = cliBackupConfigData.DbBkupFolderFromSv
            'クライアント側から見たＤＢバックアップ先フォルダ
            txt011XSY020F020.Text = cliBackupConfigData.DbBkupFolderFromCl

        Catch ex As Exception
            Throw

        End Try
    End Sub
    ''' <summary>BackupConfigデータセットを行う</summary>
    Private Sub setConfigData()
        ' The reverse of dspConfigData, called only from UpdProc after the checks and the
        ' confirmation.
        log(clsSysMst.logLevel.DBG, "setConfigData", "BackupConfigセット Start")

        Try
            '世代数
            cliBackupConfigData.Generation = nud003XSY020F020.Value
            'バックアップ先パス(サーバ)
            cliBackupConfigData.BackupFolder = txt005XSY020F020.Text
            'サーバから見たＤＢバックアップ先フォルダ
            cliBackupConfigData.DbBkupFolderFromSv = txt009XSY020F020.Text
            'クライアント側から見たＤＢバックアップ先フォルダ
            cliBackupConfigData.DbBkupFolderFromCl = txt011XSY020F020.Text

        Catch ex As Exception
            Throw

        End Try
    End Sub
    '/-- メソッド ----------------------------------------------------------------------------------

    '-- キーイベント -------------------------------------------------------------------------------
    ''' <summary>更新処理⇒実行可否にてつかう関数</summary>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            ' Same path as the update button; errors are rethrown to the caller instead of going
            ' to ErrorProc here.
            UpdProc()

        Catch ex As Exception
            Throw
        End Try
        ' Returns True even when validation or the confirmation stopped the update.
        Return True
    End Function
    ''' <summary>終了処理⇒実行可否にてつかう関数</summary>
    ''' <remarks>仮想関数をオーバーライドする</remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            ' The base F12 handling runs before validation is disabled and the form is closed.
            MyBase.F12KeyProc()

            '入力不備で終わりたい場合は、一旦フォーカス制御を切る
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable

            ' Same close path as the close button, leaving the result as a cancel.
            EndProc()

        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
    '/-- キーイベント ----------------------------------------------------------------------------

End Class
