''' <summary>
''' Lets the logged-in user (_userID) change their own password. Load creates the user-data helper,
''' reads the password validity setting once and calls setStartStatus, and Shown fills the screen
''' through setInitForm. The change button and F7 both run ExecUpdProc, which validates through
''' ChkData, asks for confirmation, updates XTM_USER in a transaction and then calls setInitForm
''' again to clear the inputs and show the new dates. FormClosing calls delStartStatus unless
''' pbExclusive was set at load, then releases the shared fields.
''' </summary>
Public Class XSY040F010
    Inherits XSY000F010

#Region "クラス内変数宣言"
    ''' <summary>
    ''' Set to True only when setStartStatus fails at load. In every other case a close, including
    ''' one after an error, still calls delStartStatus.
    ''' </summary>
    Private pbExclusive As Boolean = False
    ''' <summary>
    ''' Raw setting text, read once at load. setInitForm treats empty, non-numeric or "0" as no
    ''' expiry and otherwise as a number of days.
    ''' </summary>
    Private ENV_PASS As String = vbNullString
    ''' <summary>
    ''' Created at load and shared by setInitForm, ChkData and ExecUpdProc. FormClosing sets it to
    ''' Nothing, so none of them may run after the form closes.
    ''' </summary>
    Private cliXTM_USER As BRIVIVEL.clsXTM_USER = Nothing
#End Region

#Region "画面項目定義"

#End Region

#Region "コントロールイベント"
    Private Sub XSY040F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームロード START")
        Try
            cliXTM_USER = New BRIVIVEL.clsXTM_USER

            'パスワード有効期間
            ENV_PASS = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00122)

            ' The order matters: pbExclusive must be True before EndProc, so that the FormClosing
            ' this triggers sees it and skips delStartStatus.
            If Not (setStartStatus(False)) Then
                setCloseFlg()
                pbExclusive = True      'フォームクロージングでの終了処理実施を抑止
                EndProc()
            End If

        Catch ex As Exception
            ' pbExclusive is still False on this path, so the resulting close will call
            ' delStartStatus.
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    Private Sub XSY040F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォーム表示 START")
        Try
            ' Screen data is loaded here rather than in Load. Errors from setInitForm are rethrown
            ' to this handler and end the form.
            setInitForm() '初期処理
        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    'フォームクロージングイベント
    Private Sub XSY040F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームクロージング START")
        Try
            '強制終了ではない場合、フォーム起動時に挿入した起動対象フォームを削除
            If Not pbExclusive Then delStartStatus()
        Catch ex As Exception
            ' A failure in delStartStatus is only reported; the Finally below still drops both
            ' fields.
            ErrorProc(ex, True)
        Finally
            ENV_PASS = Nothing
            cliXTM_USER = Nothing
        End Try
    End Sub

    '終了ボタン押下
    Private Sub btn004XSY000F010_Click(sender As Object, e As System.EventArgs) Handles btn004XSY000F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "終了ﾎﾞﾀﾝ START")
        Try
            MyBase.EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    'パスワード変更ボタン押下
    Private Sub btn001XSY040F010_Click(sender As Object, e As System.EventArgs) Handles btn001XSY040F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "更新ﾎﾞﾀﾝ START")
        Try
            ' Errors from ExecUpdProc, including database errors rethrown after rollback, are
            ' reported here, but unlike in Load the form is not ended.
            ExecUpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "汎用処理実装"

    ''' <summary>
    ''' 画面（初期表示）
    ''' </summary>
    Private Sub setInitForm()
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "画面初期化 START")

        Dim prmXTM_USER_PASS As BRIVIVEL.datXTM_USER_PASS = Nothing
        Try
            '■使用者情報（パスワード)を取得
            prmXTM_USER_PASS = New BRIVIVEL.datXTM_USER_PASS
            ' The object created on the line above is replaced by this result, which may be
            ' Nothing when the user record is gone.
            prmXTM_USER_PASS = cliXTM_USER.getOneUser_Pass(_userID)
            'パスワード項目：初期化
            txt003XSY040F010.Text = Nothing                                       '現行パスワード（入力値）
            txt005XSY040F010.Text = Nothing                                       '新パスワード（入力値）
            txt007XSY040F010.Text = Nothing                                       '確認入力（入力値）
            lbl009XSY040F010.Text = String.Empty                                  'パスワード有効期間（表示値）
            lbl011XSY040F010.Text = String.Empty                                  '最終更新日（表示値）

            ' A LASTPASSWDUPD_DT of Date.MinValue is treated as never changed: both labels stay
            ' empty and no message is shown.
            If (Not prmXTM_USER_PASS Is Nothing) AndAlso
                (Not prmXTM_USER_PASS.LASTPASSWDUPD_DT.Equals(Date.MinValue)) Then
                Dim wkActionDt As Date    'パスワード有効最終期限日（算出値）

                'パスワード有効期間
                '未設定・数値以外・「０」の場合・・・無期限。それ以外・・・最終更新日+有効期間
                If String.IsNullOrEmpty(ENV_PASS) OrElse Not IsNumeric(ENV_PASS) OrElse ENV_PASS = "0" Then
                    lbl009XSY040F010.Text = "無期限"
                Else
                    'パスワード有効最終期限日算出
                    wkActionDt = DateAdd(DateInterval.Day, CInt(ENV_PASS), prmXTM_USER_PASS.LASTPASSWDUPD_DT)
                    ' For example, ENV_PASS "90" gives a displayed date 90 days after
                    ' LASTPASSWDUPD_DT, formatted yyyy/MM/dd.
                    lbl009XSY040F010.Text = wkActionDt.ToString("yyyy/MM/dd")
                End If
                '最終更新日（表示形式：一般日付/時刻）
                lbl011XSY040F010.Text = prmXTM_USER_PASS.LASTPASSWDUPD_DT.ToString("G")
            ElseIf prmXTM_USER_PASS Is Nothing Then
                ' A deleted user record shows E0003 and ends the form.
                showMsg("E0003",
                        {"使用者情報が削除されている", "処理", Nothing})
                EndProc()
            End If

        Catch ex As Exception
            ' Rethrown to the Shown handler, or to ExecUpdProc when called after an update.
            Throw
        Finally
            prmXTM_USER_PASS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 更新処理実行
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecUpdProc()
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "パスワード更新処理 START")

        Dim chk_list As ArrayList = Nothing
        Try
            chk_list = New ArrayList
            '入力チェック
            If Not ChkData() Then Exit Sub
            '確認メッセージ
            If confMsg("Q0001",
                        {"パスワードを変更します。", Nothing}) <> MsgBoxResult.Yes Then
                ' Declining the confirmation leaves the typed inputs unchanged and writes nothing.
                Exit Sub
            End If
            '使用者パスワードの更新
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    ' The transaction is opened before chkForUpdata, which receives db, so that
                    ' check and the UPDATE run in the same transaction.
                    .ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)   'トランザクション開始
                    Try

                        '更新対象レコードの特定
                        chk_list = cliXTM_USER.chkForUpdata(db, _userID)

                        ' @LASTUPD_DT is bound once and used for both LASTPASSWDUPD_DT and
                        ' LASTUPD_DT, so both columns get the same Now value.
                        .setSQL("UPDATE XTM_USER " & _
                                "SET PASSWORD=@PASSWORD" & _
                                ",LASTPASSWDUPD_DT=@LASTUPD_DT" & _
                                ",LASTUPDUSER_CD=@LASTUPDUSER_CD" & _
                                ",LASTUPD_DT=@LASTUPD_DT " & _
                                "WHERE USER_CD=@USER_CD", False)

                        .setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)     'ログインID
                        .setParam("@PASSWORD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)  'パスワード
                        .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                        .setVal("@USER_CD", _userID)
                        ' The stored value is the SHA-1 hash of CST_PASSWORD_CHAR followed by the
                        ' new text. ChkData hashes the current password the same way, so both must
                        ' change together.
                        .setVal("@PASSWORD", TELREMEX.clsMisc.getSha1Hash(TELREMEX.clsConst.CST_PASSWORD_CHAR & txt005XSY040F010.Text))
                        .setVal("@LASTUPDUSER_CD", _userID)                  '最終更新者
                        .setVal("@LASTUPD_DT", Now)                          '最終更新日時

                        .execNonQuery(False)

                        ' The commit happens only when statTran reports an active transaction.
                        If .statTran() Then .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)
                    Catch ex As Exception
                        ' Any error inside the transaction rolls back, then propagates up through
                        ' the outer Throw to the caller.
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        Throw
                    End Try
                End With
            End Using

            ' Reloading clears the inputs and recomputes the expiry from the newly stored
            ' LASTPASSWDUPD_DT.
            setInitForm() '初期処理
            '更新終了メッセージ
            showMsg("I0006",
                    {"パスワード変更", Nothing})
            btn004XSY000F010.Focus()

        Catch ex As Exception
            Throw
        Finally
            If Not chk_list Is Nothing Then chk_list.Clear()
            chk_list = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "入力チェック START")

        Dim prmXTM_USER_PASS As BRIVIVEL.datXTM_USER_PASS = Nothing
        Try
            'フォーム入力定義StyleSheettrue設定のバリデーション処理
            If Not ValidateChildren() Then Return False

            'チェック共通
            '    Ⅰ必須入力
            If String.IsNullOrEmpty(txt003XSY040F010.Text) Then
                ' Each empty field adds its own E0001 entry, so all missing fields are reported
                ' together.
                addErrList("E0001", txt003XSY040F010.Name, lbl002XSY040F010.Text)
            End If
            If String.IsNullOrEmpty(txt005XSY040F010.Text) Then
                addErrList("E0001", txt005XSY040F010.Name, lbl004XSY040F010.Text)
            End If
            If String.IsNullOrEmpty(txt007XSY040F010.Text) Then
                addErrList("E0001", txt007XSY040F010.Name, lbl006XSY040F010.Text)
            End If
            '    Ⅱ固有チェック
            '      1項目チェック
            ' ■現行パスワード
            If Not String.IsNullOrEmpty(txt003XSY040F010.Text) Then
                ' The record is read again on every check rather than reused from setInitForm.
                prmXTM_USER_PASS = cliXTM_USER.getOneUser_Pass(_userID)
                ' A missing record is reported the same way as a wrong current password.
                If prmXTM_USER_PASS Is Nothing OrElse Not (TELREMEX.clsMisc.getSha1Hash(TELREMEX.clsConst.CST_PASSWORD_CHAR & txt003XSY040F010.Text) = prmXTM_USER_PASS.PASSWORD) Then
                    addErrList("E0032", txt003XSY040F010.Name, _
                               lbl002XSY040F010.Text, {"現行パスワードが", Nothing})
                End If
            End If

            '      2相関チェック
            ' ■新パスワードと確認入力
            If Not String.IsNullOrEmpty(txt005XSY040F010.Text) AndAlso Not String.IsNullOrEmpty(txt007XSY040F010.Text) Then
                ' The comparison runs only when both fields are filled, because empty ones are
                ' already reported as required.
                If Not (txt005XSY040F010.Text = txt007XSY040F010.Text) Then
                    addErrList("E0032", txt007XSY040F010.Name, _
                               lbl006XSY040F010.Text, {"新パスワードと確認入力が", Nothing})
                End If
            End If
            '       3ロジック
            ' ■新パスワードは現行パスワード以外の文字を設定
            If getErrCount() = 0 AndAlso txt003XSY040F010.Text = txt005XSY040F010.Text Then
                ' This check runs only when no earlier error exists, and it compares plain text.
                ' For example, a wrong current password that equals the new one yields only the
                ' E0032 error.
                addErrList("E0020", txt005XSY040F010.Name, _
                           lbl004XSY040F010.Text, {"新パスワードには現行パスワード以外の文字を設定", Nothing})
            End If

            'エラーがある場合はエラーリスト用フォームを表示する
            If getErrCount() > 0 Then
                ' The collected errors are shown together, and False stops ExecUpdProc before the
                ' confirmation.
                nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        Finally
            prmXTM_USER_PASS = Nothing
        End Try
    End Function

#End Region

#Region "ファンクションキー"
    'F7キー
    Public Overrides Function F7KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "F7キークリック START")
        Try
            ' This does the same work as the change button, but exceptions are rethrown to the
            ' base caller instead of going to ErrorProc.
            ExecUpdProc()
            ' The base result is returned even when ExecUpdProc stopped early on validation or a
            ' declined confirmation.
            Return MyBase.F7KeyProc
        Catch ex As Exception
            Throw
        End Try
    End Function

    'F12キー
    Public Overrides Function F12KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "F12キークリック START")
        Try
            ' This mirrors the end button; the base F12KeyProc result is returned after EndProc.
            MyBase.EndProc()
            Return MyBase.F12KeyProc
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
