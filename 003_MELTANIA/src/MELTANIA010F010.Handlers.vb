' Collects a customer name, an output folder and a set of product check boxes, then writes one
' license configuration file per checked product. The back button, F12 and the window close all
' end the form. The create button and F7 run ExecCreate, which first lets ChkData validate the
' inputs and confirm, then walks chkCtl and calls putConfig for each checked box. putConfig looks
' up the box's product number and Act number by its Name in chkCtl_PrdNo and chkCtl_ReqAct, and
' asks cliMELTANIA010F010 for the count before handing the data to cliLicConfig. Helpers rethrow;
' the button, focus, check-box and key handlers pass the exception to ErrorProc, which shows it in
' a message box.
Partial Public Class MELTANIA010F010
    Inherits System.Windows.Forms.Form

#Region " 変数定義 "

    ' チェックボックスコントロール配列
    ' チェックボックス連携用ハッシュテーブル
    '  キーにCheckのオブジェクト、要素にコントロールの連番を格納
    ' チェックボックス連携用ハッシュテーブル
    '  キーにCheckのオブジェクト、要素にAct番号を格納

#End Region

#Region "   フォームイベント"
    ''' <summary>
    ''' Runs however the form closes, whether through EndProc or the window's own close, and the
    ''' Finally releases every shared helper and lookup table the other handlers read.
    ''' </summary>
    Private Sub MELTANIA010F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            '=== 終了 ===

        Catch ex As Exception
            Throw
        Finally
            '変数開放
            cliCom = Nothing
            cliMELTANIA010F010 = Nothing
            cliLicConfig = Nothing
            ' ExecCreate, ChkData and putConfig all read chkCtl and its two lookup tables, so no
            ' create step can run once these are cleared.
            chkCtl = Nothing
            chkCtl_PrdNo = Nothing
            chkCtl_ReqAct = Nothing
        End Try
    End Sub
#End Region

#Region "　　ボタンイベント"
    ''' <summary>
    ''' Any failure in validation, file building or writing is shown by ErrorProc and the form stays
    ''' open; files written before the failure are not removed.
    ''' </summary>
    Private Sub btn004MELTANIA010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004MELTANIA010F010.Click

        Try

            '=== 作成処理 ===
            ExecCreate()

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same path as F12 through F12KeyProc, so the two must stay in step.
    ''' </summary>
    Private Sub btn005MELTANIA010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005MELTANIA010F010.Click

        Try

            '=== 戻る処理 ===
            EndProc()

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    ''' <summary>
    ''' cliCom.setFolderDialog is given txt009MELTANIA010F010, the same box that ChkData checks as
    ''' the output folder and putConfig writes into.
    ''' </summary>
    Private Sub btn010MELTANIA010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn010MELTANIA010F010.Click

        Try

            '=== フォルダダイアログ処理 ===
            cliCom.setFolderDialog(txt009MELTANIA010F010)

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

#End Region

#Region "　　コントロールイベント"
    ''' <summary>
    ''' Every masked input shares this one handler, so setControlGetFocus is the single place for
    ''' behaviour on entry; a new masked box needs adding here and to msk_LostFocus.
    ''' </summary>
    Private Sub msk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            msk016MELTANIA010F010.GotFocus, _
            msk018MELTANIA010F010.GotFocus, msk021MELTANIA010F010.GotFocus, msk023MELTANIA010F010.GotFocus, _
            msk026MELTANIA010F010.GotFocus, msk028MELTANIA010F010.GotFocus, msk031MELTANIA010F010.GotFocus, _
            msk033MELTANIA010F010.GotFocus, msk036MELTANIA010F010.GotFocus, msk038MELTANIA010F010.GotFocus, _
            msk041MELTANIA010F010.GotFocus, msk043MELTANIA010F010.GotFocus, msk046MELTANIA010F010.GotFocus, _
            msk048MELTANIA010F010.GotFocus, msk051MELTANIA010F010.GotFocus, msk053MELTANIA010F010.GotFocus, _
            msk056MELTANIA010F010.GotFocus, msk058MELTANIA010F010.GotFocus, msk061MELTANIA010F010.GotFocus, _
            msk063MELTANIA010F010.GotFocus, msk066MELTANIA010F010.GotFocus, msk068MELTANIA010F010.GotFocus, _
            msk071MELTANIA010F010.GotFocus, msk073MELTANIA010F010.GotFocus, msk076MELTANIA010F010.GotFocus, _
            msk078MELTANIA010F010.GotFocus, msk081MELTANIA010F010.GotFocus, msk083MELTANIA010F010.GotFocus, _
            msk086MELTANIA010F010.GotFocus, msk088MELTANIA010F010.GotFocus, msk091MELTANIA010F010.GotFocus, _
            msk093MELTANIA010F010.GotFocus, msk096MELTANIA010F010.GotFocus, msk098MELTANIA010F010.GotFocus, _
            msk101MELTANIA010F010.GotFocus, msk103MELTANIA010F010.GotFocus, msk106MELTANIA010F010.GotFocus, _
            msk108MELTANIA010F010.GotFocus, msk111MELTANIA010F010.GotFocus, msk113MELTANIA010F010.GotFocus

        Try
            setControlGetFocus(CType(sender, Control))

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    ''' <summary>
    ''' This Handles list must name the same controls as msk_GotFocus so entry and exit processing
    ''' stay paired.
    ''' </summary>
    Private Sub msk_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            msk016MELTANIA010F010.LostFocus, _
            msk018MELTANIA010F010.LostFocus, msk021MELTANIA010F010.LostFocus, msk023MELTANIA010F010.LostFocus, _
            msk026MELTANIA010F010.LostFocus, msk028MELTANIA010F010.LostFocus, msk031MELTANIA010F010.LostFocus, _
            msk033MELTANIA010F010.LostFocus, msk036MELTANIA010F010.LostFocus, msk038MELTANIA010F010.LostFocus, _
            msk041MELTANIA010F010.LostFocus, msk043MELTANIA010F010.LostFocus, msk046MELTANIA010F010.LostFocus, _
            msk048MELTANIA010F010.LostFocus, msk051MELTANIA010F010.LostFocus, msk053MELTANIA010F010.LostFocus, _
            msk056MELTANIA010F010.LostFocus, msk058MELTANIA010F010.LostFocus, msk061MELTANIA010F010.LostFocus, _
            msk063MELTANIA010F010.LostFocus, msk066MELTANIA010F010.LostFocus, msk068MELTANIA010F010.LostFocus, _
            msk071MELTANIA010F010.LostFocus, msk073MELTANIA010F010.LostFocus, msk076MELTANIA010F010.LostFocus, _
            msk078MELTANIA010F010.LostFocus, msk081MELTANIA010F010.LostFocus, msk083MELTANIA010F010.LostFocus, _
            msk086MELTANIA010F010.LostFocus, msk088MELTANIA010F010.LostFocus, msk091MELTANIA010F010.LostFocus, _
            msk093MELTANIA010F010.LostFocus, msk096MELTANIA010F010.LostFocus, msk098MELTANIA010F010.LostFocus, _
            msk101MELTANIA010F010.LostFocus, msk103MELTANIA010F010.LostFocus, msk106MELTANIA010F010.LostFocus, _
            msk108MELTANIA010F010.LostFocus, msk111MELTANIA010F010.LostFocus, msk113MELTANIA010F010.LostFocus

        Try
            setControlLostFocus(CType(sender, Control))

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The numeric inputs are numbered in steps of five alongside the check boxes (chk014, num015,
    ''' msk016, msk018, then chk019), and all route to the shared focus routine.
    ''' </summary>
    Private Sub num_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            num015MELTANIA010F010.GotFocus, num020MELTANIA010F010.GotFocus, num025MELTANIA010F010.GotFocus, _
            num030MELTANIA010F010.GotFocus, num035MELTANIA010F010.GotFocus, num040MELTANIA010F010.GotFocus, _
            num045MELTANIA010F010.GotFocus, num050MELTANIA010F010.GotFocus, num055MELTANIA010F010.GotFocus, _
            num060MELTANIA010F010.GotFocus, num065MELTANIA010F010.GotFocus, num070MELTANIA010F010.GotFocus, _
            num075MELTANIA010F010.GotFocus, num080MELTANIA010F010.GotFocus, num085MELTANIA010F010.GotFocus, _
            num090MELTANIA010F010.GotFocus, num095MELTANIA010F010.GotFocus, num100MELTANIA010F010.GotFocus, _
            num105MELTANIA010F010.GotFocus, num110MELTANIA010F010.GotFocus

        Try
            setControlGetFocus(CType(sender, Control))

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    Private Sub num_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            num015MELTANIA010F010.LostFocus, num020MELTANIA010F010.LostFocus, num025MELTANIA010F010.LostFocus, _
            num030MELTANIA010F010.LostFocus, num035MELTANIA010F010.LostFocus, num040MELTANIA010F010.LostFocus, _
            num045MELTANIA010F010.LostFocus, num050MELTANIA010F010.LostFocus, num055MELTANIA010F010.LostFocus, _
            num060MELTANIA010F010.LostFocus, num065MELTANIA010F010.LostFocus, num070MELTANIA010F010.LostFocus, _
            num075MELTANIA010F010.LostFocus, num080MELTANIA010F010.LostFocus, num085MELTANIA010F010.LostFocus, _
            num090MELTANIA010F010.LostFocus, num095MELTANIA010F010.LostFocus, num100MELTANIA010F010.LostFocus, _
            num105MELTANIA010F010.LostFocus, num110MELTANIA010F010.LostFocus

        Try
            setControlLostFocus(CType(sender, Control))

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    ''' <summary>
    ''' txt007MELTANIA010F010 holds the customer name and txt009MELTANIA010F010 the output folder,
    ''' as ChkData's error messages show.
    ''' </summary>
    Private Sub txt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            txt007MELTANIA010F010.GotFocus, txt009MELTANIA010F010.GotFocus

        Try
            setControlGetFocus(CType(sender, Control))

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    Private Sub txt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            txt007MELTANIA010F010.LostFocus, txt009MELTANIA010F010.LostFocus

        Try
            setControlLostFocus(CType(sender, Control))

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub

    ''' <summary>
    ''' All twenty product check boxes share this handler; CheckedChanged fires for changes made in
    ''' code as well as by the user, so each one passes through setCheckBoxLink.
    ''' </summary>
    Private Sub chk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                    chk014MELTANIA010F010.CheckedChanged, chk019MELTANIA010F010.CheckedChanged, chk024MELTANIA010F010.CheckedChanged, _
                    chk029MELTANIA010F010.CheckedChanged, chk034MELTANIA010F010.CheckedChanged, chk039MELTANIA010F010.CheckedChanged, _
                    chk044MELTANIA010F010.CheckedChanged, chk049MELTANIA010F010.CheckedChanged, chk054MELTANIA010F010.CheckedChanged, _
                    chk059MELTANIA010F010.CheckedChanged, chk064MELTANIA010F010.CheckedChanged, chk069MELTANIA010F010.CheckedChanged, _
                    chk074MELTANIA010F010.CheckedChanged, chk079MELTANIA010F010.CheckedChanged, chk084MELTANIA010F010.CheckedChanged, _
                    chk089MELTANIA010F010.CheckedChanged, chk094MELTANIA010F010.CheckedChanged, chk099MELTANIA010F010.CheckedChanged, _
                    chk104MELTANIA010F010.CheckedChanged, chk109MELTANIA010F010.CheckedChanged

        Try

            ' The cast holds for every sender listed above, since each is a CheckBox.
            setCheckBoxLink(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub
#End Region

#Region "イベントでない関数"

    ''' <summary>
    ''' Copies the form caption into the title label and sizes the picture box to match, shifted 3
    ''' pixels right and down; a label at (10, 8) puts the picture box at (13, 11).
    ''' </summary>
    Private Sub setTitle()
        Try

            'タイトルラベル設定
            ' The program's Main (VB application framework) turns compatible text rendering off; Mono then measures this
            ' bordered label as tall as its text and draws none of it. Setting the text below measures it again.
            lbl002MELTANIA010F010.UseCompatibleTextRendering = True
            lbl002MELTANIA010F010.Text = Me.Text
            lbl002MELTANIA010F010.Invalidate()

            'タイトルラベルサイズ設定
            pct003MELTANIA010F010.Height = lbl002MELTANIA010F010.Height
            pct003MELTANIA010F010.Width = lbl002MELTANIA010F010.Width
            pct003MELTANIA010F010.Location = New Point(lbl002MELTANIA010F010.Location.X + 3, lbl002MELTANIA010F010.Location.Y + 3)

            pct003MELTANIA010F010.Invalidate()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' コントロールフォーカス取得処理
    ''' </summary>
    ''' <param name="ctl">対象コントロール</param>
    ''' <remarks></remarks>
    Private Sub setControlGetFocus(ByVal ctl As Control)
        Try

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' コントロールフォーカス喪失処理
    ''' </summary>
    ''' <param name="ctl">対象コントロール</param>
    ''' <remarks></remarks>
    Private Sub setControlLostFocus(ByVal ctl As Control)
        Try
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 制御する機能を切り替えます
    ''' </summary>
    ''' <param name="chk">対象チェックボックスオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub setCheckBoxLink(ByVal chk As CheckBox)
        ' Passes the changed box to cliMELTANIA010F010.setEnabled, which decides what to switch;
        ' an exception rises to chk_CheckedChanged, which shows it.
        Try
            'チェックボックスの制御を実施する
            cliMELTANIA010F010.setEnabled(chk)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' エラー操作を共通的に行います
    ''' </summary>
    ''' <param name="pEx">捕捉した例外</param>
    ''' <remarks></remarks>
    Private Sub ErrorProc(ByVal pEx As Exception)

        ' Builds a two-part message: a bracketed type tag on the first line and the text below it.
        Dim _Msg As String = ""
        Dim _MsgTitle As String = ""
        Dim _MsgSupport As String = ""
        Try

            ' Select Case True takes the first Case whose TypeOf test matches, so any more
            ' specific exception type must be placed above Case Else.
            Select Case True
                Case TypeOf pEx Is SqlClient.SqlException
                    Dim _SqlEx As SqlClient.SqlException = CType(pEx, System.Data.SqlClient.SqlException)

                    ' For a SQL error with an inner exception both messages are shown, separated
                    ' by a blank line, for example "[SqlException]", then the outer message, a
                    ' blank line and the inner message.
                    If _SqlEx.InnerException IsNot Nothing Then
                        _Msg = _SqlEx.Message & vbNewLine & vbNewLine & _SqlEx.InnerException.Message
                    Else
                        _Msg = _SqlEx.Message
                    End If
                    _MsgSupport = "SqlException"

                    _SqlEx = Nothing
                Case Else
                    _Msg = pEx.Message
                    _MsgSupport = "Exception"

            End Select
            ' The surrounding empty Catch swallows any failure while showing the box, so ErrorProc
            ' never throws back into the handler that called it.
            MsgBox("[" + _MsgSupport + "]" + vbNewLine + _Msg, , "エラー")
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub EndProc()
        Try
            ' With validation disabled, a focused control's Validating handler cannot block the
            ' close; Close then raises FormClosing, which releases the shared fields.
            AutoValidate = Windows.Forms.AutoValidate.Disable

            Me.Close()

        Catch ex As Exception

            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 作成処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecCreate()
        ' Builds the completion message while files are written; strMsg collects one line per file
        ' written, and flg records whether any was.
        Dim strMsg As String = ""
        Dim flg As Boolean = False
        Dim chk As CheckBox

        Try

            '=== チェック処理 ===
            If ChkData() = True Then

                '=== 作成処理 ===

                strMsg = strMsg & "下記の通りライセンスファイルを作成しました。" & vbNewLine & vbNewLine
                strMsg = strMsg & Space(2) & "出力先：" & txt009MELTANIA010F010.Text & vbNewLine
                strMsg = strMsg & Space(2) & "出力ファイル" & vbNewLine

                ' Each summary line is added just before putConfig; if a write throws, the loop
                ' stops, files already written stay on disk and no completion message appears.
                For Each chk In chkCtl

                    If chk.Checked Then
                        ' Each file line combines the product number from chkCtl_PrdNo with the
                        ' box's caption in full-width brackets.
                        strMsg = strMsg & Space(4) & "BT4License" & chkCtl_PrdNo(chk.Name).ToString & ".XML（" & chk.Text & "）" & vbNewLine

                        putConfig(chk)

                        flg = True

                    End If
                Next

                ' ChkData has already refused a run with no checked box, so flg guards only the
                ' completion box and focus move.
                If flg Then
                    MsgBox(strMsg, , "完了メッセージ")

                    ' After a successful run focus rests on the back button.
                    btn005MELTANIA010F010.Focus()

                End If

            Else
                ' Under Mono without a window manager the closed message box leaves the keys with no window
                Me.ActiveControl?.Focus()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 作成処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub putConfig(ByVal chk As CheckBox)

        ' Builds one license record for one checked product: customer name, count, Act number,
        ' empty start and end dates, and a hash over these values.
        Dim ContentsData As datLicConfContents = Nothing
        Dim datLicConfData As datLicConf = Nothing

        Try
            '==============================
            ' コンフィグデータ作成
            '==============================

            ContentsData = New datLicConfContents
            datLicConfData = New datLicConf()
            With ContentsData

                .END_DT = String.Empty
                .HSP_NM = txt007MELTANIA010F010.Text
                ' LIC_NUM is set before HASH_CD because the hash call reads it back through
                ' .LIC_NUM.
                .LIC_NUM = cliMELTANIA010F010.getCnt(chk)
                .STR_DT = String.Empty
                .REQ_ACT = chkCtl_ReqAct(chk.Name).ToString
                ' The hash takes the product number, Act number and count with two empty strings;
                ' each CInt throws if its value is not numeric, which stops this file and the rest
                ' of the run.
                .HASH_CD = clsLicense.getHash(chkCtl_PrdNo(chk.Name).ToString, _
                                              CInt(chkCtl_ReqAct(chk.Name).ToString), _
                                              CInt(.LIC_NUM), _
                                              String.Empty, String.Empty)
            End With

            With datLicConfData
                .CONF = ContentsData
                ' PRDNO is the same product number used in the hash and in the completion
                ' message's file name.
                .PRDNO = CInt(chkCtl_PrdNo(chk.Name).ToString)
            End With

            ' The folder text is passed as typed; ChkData has checked only that it is non-empty
            ' and that the directory exists.
            cliLicConfig.putConfig(txt009MELTANIA010F010.Text, datLicConfData)

        Catch ex As Exception
            Throw
        Finally
            ContentsData = Nothing
            datLicConfData = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 作成前チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean
        ' Runs its checks in a fixed order: customer name, output folder filled in, folder exists,
        ' at least one product checked, then a confirmation; the first failure shows its own
        ' message and returns False without running the later checks.
        Dim strMsg As String = ""
        Dim flg As Boolean = False
        Dim chk As CheckBox

        Try

            '' 顧客名
            If String.IsNullOrEmpty(txt007MELTANIA010F010.Text) Then
                MsgBox("顧客名を入力してください", , "エラー")
                Return False
            End If

            '' 出力先
            If String.IsNullOrEmpty(txt009MELTANIA010F010.Text) Then
                MsgBox("出力先を入力してください", , "エラー")
                Return False
            End If

            '' あるかどうか
            If FileIO.FileSystem.DirectoryExists(txt009MELTANIA010F010.Text) = False Then
                MsgBox("出力先が存在しません", , "エラー")
                Return False
            End If

            '============================
            ''3. チェック内容
            ''ｴﾗｰﾒｯｾｰｼﾞ
            ''「下記に記す製品のライセンスファイルを作成します。よろしいですか？」[OK][CANCEL]
            '============================
            strMsg = strMsg & "下記に記す製品のライセンスファイルを作成します。よろしいですか？" & vbNewLine & vbNewLine
            ' Lists the caption of each checked box under the question, in chkCtl order, and notes
            ' whether any was checked.
            For Each chk In chkCtl
                If chk.Checked Then
                    strMsg = strMsg & Space(2) & chk.Text & vbNewLine

                    flg = True

                End If
            Next

            If Not flg Then
                '' ErrMsg
                '' 出力製品が選択されていません。
                MsgBox("出力製品が選択されていません。", , "エラー")
                Return False

            End If

            ' Pressing Cancel or Esc on the OK/Cancel box returns False, so nothing is written.
            If MsgBox(strMsg, MsgBoxStyle.OkCancel, "確認") = MsgBoxResult.Cancel Then Return False

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "Enter Shift Function Key 制御"
    ''' <summary>
    ''' Sees key-downs before the focused control; returning True consumes the key, while False lets
    ''' it fall through to MyBase.ProcessCmdKey.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                               ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        '押されたキーが何であるか調べる
        Dim key As Keys
        Try
            If msg.Msg = WM_KEYDOWN OrElse _
               msg.Msg = WM_SYSKEYDOWN Then
                key = KeyData And Keys.KeyCode
                ' Each case compares the whole KeyData including modifiers, so Ctrl+F7 or Shift+F1
                ' match no case and go straight to base processing.
                Select Case True

                    Case KeyData.Equals(Keys.F1)
                        ' キー］のキー処理
                        Return F1KeyProc()

                    Case KeyData.Equals(Keys.F2)
                        ' キー］のキー処理
                        Return F2KeyProc()

                    Case KeyData.Equals(Keys.F3)
                        ' キー］のキー処理
                        Return F3KeyProc()

                    ' Alt+F4 matches only this case, not F4, because the comparison is exact.
                    Case KeyData.Equals(Keys.Alt Or Keys.F4)
                        ' キー］のキー処理
                        Return AltF4KeyProc()

                    Case KeyData.Equals(Keys.F4)
                        ' キー］のキー処理
                        Return F4KeyProc()

                    Case KeyData.Equals(Keys.F5)
                        ' キー］のキー処理
                        Return F5KeyProc()

                    Case KeyData.Equals(Keys.F6)
                        ' キー］のキー処理
                        Return F6KeyProc()

                    Case KeyData.Equals(Keys.F7)
                        ' キー］のキー処理
                        Return F7KeyProc()

                    Case KeyData.Equals(Keys.F8)
                        ' キー］のキー処理
                        Return F8KeyProc()

                    Case KeyData.Equals(Keys.F9)
                        ' キー］のキー処理
                        Return F9KeyProc()

                    Case KeyData.Equals(Keys.F10)
                        ' キー］のキー処理
                        Return F10KeyProc()

                    Case KeyData.Equals(Keys.F11)
                        ' キー］のキー処理
                        Return F11KeyProc()

                    Case KeyData.Equals(Keys.F12)
                        ' キー］のキー処理
                        Return F12KeyProc()

                    Case KeyData.Equals(Keys.Shift Or Keys.F12)
                        ' キー］のキー処理
                        Return ShiftF12KeyProc()

                    ' Enter and Shift+Enter move focus through the tab order instead of reaching
                    ' the control.
                    Case KeyData.Equals(Keys.Enter)
                        ' キー］のキー処理
                        Return EnterProc()

                    Case KeyData.Equals(Keys.Shift Or Keys.Enter)
                        ' キー］のキー処理
                        Return ShiftEnterProc()

                End Select
            End If
        Catch ex As Exception
            ' After an error is shown, control falls through and the same key still goes to base
            ' processing.
            ErrorProc(ex)

        End Try
        Return MyBase.ProcessCmdKey(msg, KeyData)

    End Function

    ''' <summary>
    ''' Staff を完結させる処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function StaffFormProc() As Boolean

        ' Returns False, the default value of ret.
        Dim ret As Boolean
        '' ある程度共通のもの

        Return ret

    End Function

    ''' <summary>
    ''' Returning False hands Alt+F4 on to MyBase.ProcessCmdKey for default handling; the other
    ''' procedures returning False do the same for their keys.
    ''' </summary>
    Private Function AltF4KeyProc() As Boolean

        Return False

    End Function

    Private Function F1KeyProc() As Boolean
        '' JOB 
        Return False

    End Function

    Private Function F2KeyProc() As Boolean
        '' MASTER
        Return False

    End Function

    Private Function F3KeyProc() As Boolean
        '' TEST
        Return False

    End Function

    Private Function F4KeyProc() As Boolean

        Return False

    End Function

    Private Function F5KeyProc() As Boolean
        '' ALL SELECT
        Return False

    End Function

    Private Function F6KeyProc() As Boolean
        '' ALL RESET
        Return False

    End Function

    ''' <summary>
    ''' Returns True once ExecCreate finishes, so F7 is consumed whether the user confirmed,
    ''' cancelled or failed validation.
    ''' </summary>
    Private Function F7KeyProc() As Boolean
        '' CREATE
        Try

            '=== 作成処理 ===
            ExecCreate()

            Return True

        Catch ex As Exception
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
    ''' Same path as the back button; True consumes F12 after the form has begun closing.
    ''' </summary>
    Private Function F12KeyProc() As Boolean

        Try

            '=== 戻る処理 ===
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

            ' Arguments are forward, tab stops only, nested controls included and wrap, so Enter
            ' on the last control moves to the first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    Private Function ShiftEnterProc() As Boolean

        Try

            ' Same as EnterProc but backward, so Shift+Enter on the first control wraps to the
            ' last.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

End Class
