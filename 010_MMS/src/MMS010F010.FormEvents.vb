' Drives the main menu form. On load it sets the start status, removes tabs that the license or
' configuration does not allow, and builds two lookup tables keyed by button control Name. Buttons
' listed on btnNet_Click create a .NET form from HashNetForm and hand it to nextForm. Buttons
' listed on btnAccess_Click disable the screen and open an Access form on a worker thread. That
' thread marshals back through Invoke to re-enable the screen once the call returns, and closing
' undoes the start status only if loading got far enough to set flgStatus.
Option Explicit On

Imports TELREMEX.clsSysMst
Imports BRIVIVEL

Partial Public Class MMS010F010
    Inherits MMS.MMS000F010

    ''' <summary>
    ''' These controls sit on the later tabs and reach their handlers only through the Handles
    ''' clauses below. A new button here does nothing until it is named in one of those lists and
    ''' has a key in the matching lookup table.
    ''' </summary>
    Private WithEvents lbl122MMS010F01 As System.Windows.Forms.Label
    Private WithEvents pnl123MMS010F010 As System.Windows.Forms.Panel
    Private WithEvents btn124MMS010F010 As System.Windows.Forms.Button
    Private WithEvents lbl119MMS010F010 As System.Windows.Forms.Label
    Private WithEvents lbl116MMS010F010 As System.Windows.Forms.Label
    Private WithEvents lbl112MMS010F010 As System.Windows.Forms.Label
    Private WithEvents pnl113MMS010F010 As System.Windows.Forms.Panel
    Private WithEvents btn115MMS010F010 As System.Windows.Forms.Button
    Private WithEvents btn114MMS010F010 As System.Windows.Forms.Button
    Private WithEvents pnl120MMS010F010 As System.Windows.Forms.Panel
    Private WithEvents btn121MMS010F010 As System.Windows.Forms.Button
    Private WithEvents pnl117MMS010F010 As System.Windows.Forms.Panel
    Private WithEvents btn118MMS010F010 As System.Windows.Forms.Button
    Private WithEvents tag007MMS010F010 As System.Windows.Forms.TabPage
    Private WithEvents lbl125MMS010F010 As System.Windows.Forms.Label
    Private WithEvents pnl126MMS010F010 As System.Windows.Forms.Panel
    Private WithEvents btn130MMS010F010 As System.Windows.Forms.Button
    Private WithEvents btn129MMS010F010 As System.Windows.Forms.Button
    Private WithEvents btn128MMS010F010 As System.Windows.Forms.Button
    Private WithEvents btn127MMS010F010 As System.Windows.Forms.Button
    Private WithEvents tag008MMS010F010 As System.Windows.Forms.TabPage
    Private WithEvents lbl131MMS010F010 As System.Windows.Forms.Label
    Private WithEvents pnl132MMS010F010 As System.Windows.Forms.Panel
    Private WithEvents btn135MMS010F010 As System.Windows.Forms.Button
    Private WithEvents btn134MMS010F010 As System.Windows.Forms.Button
    Private WithEvents btn133MMS010F010 As System.Windows.Forms.Button
    Private WithEvents btn136MMS010F010 As System.Windows.Forms.Button
    Private WithEvents btn137MMS010F010 As System.Windows.Forms.Button

    '// クラスグローバル変数
    Private flgStatus As Boolean = False        '//画面遷移フラグ

    ''' <summary>
    ''' InitializeComponent must run before Load, because Load and the Handles clauses refer to the
    ''' controls it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 画面ロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MMS010F010_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        log(logLevel.DBG, "MMS010F010_Load", "画面ロード START")

        Dim com As clsCom = Nothing
        Dim envSetting As TELREMEX.clsEnv = Nothing
        Dim strEraseGrpTag As String = Nothing

        Try
            '********************************************************
            '初期化処理
            '********************************************************
            '画面クリア処理
            com = New clsCom
            '環境マスタクラス
            envSetting = New TELREMEX.clsEnv
            '初期表示処理
            If setStartStatus(False) = False Then
                ' When the start status cannot be set, the form closes before flgStatus becomes
                ' True, so FormClosing skips delStartStatus.
                setCloseFlg()
                Me.Close()
                Exit Sub
            End If
            '------------------------------------------------
            'PCサーバー構成マスタから、タブ(DPC-SRCH設定)を削除
            '------------------------------------------------
            Using cwcTPD As New clsXTM_PRODUCT
                ' Tab indexes are positional, so the higher index 6 is removed before index 5. In
                ' the reverse order, removing 5 would shift the pages down, and the second
                ' RemoveAt would hit a different page or fail when fewer pages remain.
                If cwcTPD.chkDPCLicense = False Then
                    tab001MMS010F010.TabPages.RemoveAt(6)
                End If
            End Using

            '------------------------------------------------
            'BT4.config の「btgDir」に存在するフォルダから
            '該当するタブを削除
            '------------------------------------------------
            With ctlConfigData
                ' Index 5 is dropped when BtgDir is empty or names no existing folder. An existing
                ' folder whose path contains BG2 keeps the tab but disables three of its buttons,
                ' and any other existing folder leaves the tab fully enabled.
                If String.IsNullOrEmpty(.BtgDir) OrElse Not System.IO.Directory.Exists(.BtgDir) Then
                    tab001MMS010F010.TabPages.RemoveAt(5)
                ElseIf .BtgDir.Contains("BG2") Then
                    btn127MMS010F010.Enabled = False '一覧表ファイル取込
                    btn128MMS010F010.Enabled = False 'BG2データ出力
                    btn129MMS010F010.Enabled = False '一覧表作成
                End If
            End With

            ' Set only after start-up has passed every check above. FormClosing relies on it so
            ' that delStartStatus runs only for a status this load actually set.
            flgStatus = True

            ' Focus starts on the first button. The two lookup tables built next are keyed by
            ' button Name and are read by both click handlers, so every button listed there needs
            ' an entry.
            btn011MMS010F010.Select()

            'Access呼出ハッシュの設定
            setHashAccessForm()

            '.NET呼出ハッシュの設定
            setHashNetForm()

        Catch ex As Exception
            ' A failure anywhere during load is reported, and EndProc is then called.
            ErrorProc(ex, True)
            Call EndProc()

        Finally
            envSetting = Nothing
            strEraseGrpTag = Nothing
            com = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' フォームクローズ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MMS010F010_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(logLevel.DBG, "MMS010F010_FormClosing", "フォームクローズ")

        Try
            ' delStartStatus runs only when Load reached the point of setting flgStatus.
            If flgStatus = True Then
                Call delStartStatus()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' Resetting in Finally clears the flag and both lookup tables even when delStartStatus
            ' throws, so a later FormClosing on the same instance skips delStartStatus.
            flgStatus = False
            HashAccessForm = Nothing
            HashNetForm = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' アクセスホーム .NET→ACCESS起動イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    btn013MMS010F010.Click, btn014MMS010F010.Click, _
    btn017MMS010F010.Click, btn021MMS010F010.Click, btn022MMS010F010.Click, btn023MMS010F010.Click, _
    btn026MMS010F010.Click, btn027MMS010F010.Click, btn028MMS010F010.Click, btn029MMS010F010.Click, _
    btn030MMS010F010.Click, btn031MMS010F010.Click, btn032MMS010F010.Click, btn033MMS010F010.Click, _
    btn034MMS010F010.Click, btn035MMS010F010.Click, btn036MMS010F010.Click, btn037MMS010F010.Click, _
    btn038MMS010F010.Click, btn039MMS010F010.Click, btn040MMS010F010.Click, btn041MMS010F010.Click, _
    btn042MMS010F010.Click, btn044MMS010F010.Click, btn045MMS010F010.Click, _
    btn046MMS010F010.Click, btn049MMS010F010.Click, btn050MMS010F010.Click, btn051MMS010F010.Click, _
    btn054MMS010F010.Click, btn055MMS010F010.Click, btn056MMS010F010.Click, btn059MMS010F010.Click, _
    btn060MMS010F010.Click, btn061MMS010F010.Click, btn062MMS010F010.Click, btn063MMS010F010.Click, _
    btn064MMS010F010.Click, btn065MMS010F010.Click, btn066MMS010F010.Click, btn068MMS010F010.Click, _
    btn071MMS010F010.Click, btn072MMS010F010.Click, btn075MMS010F010.Click, btn076MMS010F010.Click, _
    btn079MMS010F010.Click, btn080MMS010F010.Click, btn081MMS010F010.Click, btn082MMS010F010.Click, _
    btn085MMS010F010.Click, btn086MMS010F010.Click, btn087MMS010F010.Click, btn088MMS010F010.Click, _
    btn089MMS010F010.Click, btn092MMS010F010.Click, btn093MMS010F010.Click, btn094MMS010F010.Click, _
    btn097MMS010F010.Click, btn100MMS010F010.Click, btn101MMS010F010.Click, btn102MMS010F010.Click, _
    btn103MMS010F010.Click, btn106MMS010F010.Click, btn107MMS010F010.Click, btn108MMS010F010.Click, _
    btn109MMS010F010.Click, btn110MMS010F010.Click, btn111MMS010F010.Click, btn114MMS010F010.Click, _
    btn115MMS010F010.Click, btn118MMS010F010.Click, btn121MMS010F010.Click, _
    btn127MMS010F010.Click, btn128MMS010F010.Click, btn129MMS010F010.Click, btn130MMS010F010.Click, _
    btn133MMS010F010.Click, btn134MMS010F010.Click, btn135MMS010F010.Click, btn136MMS010F010.Click, _
    btn137MMS010F010.Click

        ' sender.text is resolved late-bound, so the log line works for any sender exposing a Text
        ' member.
        log(logLevel.DBG, "btnAccess_Click", "『" & sender.text & "』 .NET→ACCESS起動イベント")

        Try
            '画面非活性
            Call setControlEnable(False)
            'AccessForm呼出スレッド
            Dim ctlTHR As Threading.Thread = New Threading.Thread(AddressOf execAccessFormThread)
            ' The button itself is the thread argument, so execAccessFormThread can read its Name.
            ' The screen stays disabled until that thread calls back through endAccessFormInvoker.
            ctlTHR.Start(sender)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally

        End Try

    End Sub
    ''' <summary>
    ''' アクセスホーム .NET→.NET起動イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn011MMS010F010.Click, btn012MMS010F010.Click, btn043MMS010F010.Click, btn124MMS010F010.Click

        log(logLevel.DBG, "btnNet_Click", "『" & sender.text & "』.NET→.NET起動イベント")

        '-----------------------
        'PC
        '-----------------------
        'btn011MMS010F010 PC設定処理


        '-----------------------
        'サーバー
        '-----------------------
        'btn012MMS010F010 PC選択処理


        '-----------------------
        '環境 ＞ アクセプタンス設定 
        '-----------------------
        'btn043MMS010F010 Access検索設定


        Try
            ' The sender's Name selects a type from HashNetForm, and Activator.CreateInstance
            ' builds it with its parameterless constructor. DirectCast throws if the created
            ' object is not a Form.
            Dim netForm As Form = DirectCast(System.Activator.CreateInstance(HashNetForm(DirectCast(sender, Control).Name)), Form)
            nextForm(netForm)

        Catch ex As Exception
            ' Errors are rethrown to the caller instead of being reported through ErrorProc as the
            ' other handlers do.
            Throw

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' AccessForm呼出処理
    ''' </summary>
    ''' <param name="pSender"></param>
    ''' <remarks></remarks>
    Public Sub execAccessFormThread(pSender As Object)

        log(logLevel.DBG, "execAccessFormThread", "スレッド処理(フォームオープン)")
        Dim cls As BRIVIVEL.clsAccessForm = Nothing

        Try
            cls = New BRIVIVEL.clsAccessForm()
            ' Runs on the worker thread. The Access form id is this button's HashAccessForm entry
            ' converted with CInt, passed along with this form's Name and the current user's ID
            ' and name.
            cls.OpenAccessForm(Me, CInt(HashAccessForm(DirectCast(pSender, Control).Name)), Me.Name, _userID, _userName, 3, Nothing)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Try
                ' setControlEnable touches UI controls, so it is marshalled to the UI thread with
                ' Invoke. Because it sits in Finally, the screen is re-enabled whether
                ' OpenAccessForm succeeds or fails, and any error from Invoke itself is ignored.
                Me.Invoke(New endAccessFormDelegate(AddressOf endAccessFormInvoker))
                cls = Nothing
            Catch ex As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' AccessFormスレッド終了Invoke処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub endAccessFormInvoker()

        log(logLevel.DBG, "endAccessFormInvoker", "AccessFormスレッド終了Invoke処理 Start")

        Try
            ' Undoes the setControlEnable(False) done in btnAccess_Click before the worker thread
            ' started.
            Call setControlEnable(True)

        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' タブ間で、先頭ボタンを選択する（各処理遷移後、先頭から操作できる。）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tab001MMS010F010_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tab001MMS010F010.SelectedIndexChanged
        log(logLevel.DBG, "tab001MMS010F010_SelectedIndexChanged", "タブ変更時、先頭ボタンを選択")
        Try

            ' Matching by Name means tabs removed during Load never reach this code. A selected
            ' page not listed here leaves focus where it was.
            Select Case tab001MMS010F010.SelectedTab.Name
                Case tag002MMS010F010.Name
                    btn011MMS010F010.Focus()
                Case tag003MMS010F010.Name
                    btn017MMS010F010.Focus()
                Case tag004MMS010F010.Name
                    btn054MMS010F010.Focus()
                Case tag005MMS010F010.Name
                    btn085MMS010F010.Focus()
                Case tag006MMS010F010.Name
                    btn114MMS010F010.Focus()
                Case tag007MMS010F010.Name
                    btn127MMS010F010.Focus()
                Case tag008MMS010F010.Name
                    btn133MMS010F010.Focus()
            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
End Class
