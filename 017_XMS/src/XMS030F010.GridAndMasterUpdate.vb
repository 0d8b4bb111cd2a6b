Imports TELREMEX

Partial Public Class XMS030F010
    Inherits XMS.XMS000F010

#Region "フィールド"

    '権限

    '権限明細

#End Region

#Region "基本ロジック"


#Region "データ取得"

    ''' <summary>
    ''' グリッドデータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridData()
        ' Reloads the whole user list into the grid: every XTM_USER row, left-joined to XTM_STAFF
        ' so a user without a staff record still appears with an empty name, ordered by user code.
        ' ENABLED_FLG is aliased to ENABLED_FLG1 so that getCDbCol(1) names a real column when
        ' setData reads flags back from a grid row.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "使用者一覧設定 Start")

        Dim dt As DataTable = Nothing
        Try
            dt = New DataTable()
            Using cDb As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                cDb.setSQLDa("" & _
                "SELECT " & _
                " u.USER_CD" & _
                ",s.STAFF_NM" & _
                ",u.ENABLED_FLG AS ENABLED_FLG1" & _
                " ,u.ENABLED_FLG2" & _
                ", u.ENABLED_FLG3" & _
                ", u.ENABLED_FLG4" & _
                ", u.ENABLED_FLG5" & _
                ",u.ENABLED_FLG6" & _
                ", u.ENABLED_FLG7" & _
                ", u.ENABLED_FLG8" & _
                ", u.ENABLED_FLG9" & _
                ", u.ENABLED_FLG10" & _
                ",u.ENABLED_FLG11" & _
                ",u.ENABLED_FLG12" & _
                ",u.ENABLED_FLG13" & _
                ",u.ENABLED_FLG14" & _
                ",u.ENABLED_FLG15" & _
                ",u.ENABLED_FLG16" & _
                ",u.ENABLED_FLG17" & _
                ",u.ENABLED_FLG18" & _
                ",u.ENABLED_FLG19" & _
                ",u.ENABLED_FLG20" & _
                ",u.DETAIL_FLG" & _
                ",u.LASTLOGIN_DT" & _
                ",u.LASTPASSWDUPD_DT" & _
                " FROM XTM_USER AS u " & _
                " LEFT JOIN XTM_STAFF AS s ON u.USER_CD = s.STAFF_CD" & _
                " ORDER BY u.USER_CD " _
                , False)
                ' The filled table becomes the grid's DataSource. chkDataCount and setData later
                ' filter this same in-memory table, so they only see users loaded by the most
                ' recent call.
                cDb.execQueryDa(dt)
            End Using
            'DB設定
            dgv214XMS030F010.DataSource = dt
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "権限"
    ''' <summary>
    ''' 権限明細設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGrantMeisaiData(ByVal usercd As String)

        ' Loads one user's per-function detail rows (FNC_NO, ENABLED_FLG) into m_meisaiDt,
        ' replacing what the previous user left there. setData calls this before it walks the flag
        ' objects, because that loop reads m_meisaiDt; a code with no detail rows yields an empty
        ' table and so no detail flags are applied.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "権限明細一覧設定 Start")

        Dim dt As DataTable = Nothing
        Try
            dt = New DataTable()
            '権限明細Liをセット
            Using cDb As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                cDb.setSQLDa("" & _
                " SELECT " & _
                " USER_CD, FNC_NO, ENABLED_FLG " & _
                " FROM XTM_USER_DETAIL " & _
                " WHERE " & _
                " USER_CD = @USER_CD", _
                False)
                ' The user code is bound as an NVarChar parameter rather than concatenated into
                ' the SQL text.
                cDb.setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                cDb.setValDa("@USER_CD", usercd)
                cDb.execQueryDa(dt)
            End Using
            m_meisaiDt = dt
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "追加・更新処理"
    ''' <summary>
    ''' 追加・更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        ' Save sequence: validate, write, reload the grid, reset the selection, clear the form and
        ' return focus to the code combo. Nothing is written or reloaded when ChkData returns
        ' False, so the entered values stay on screen for correction.
        log(TELREMEX.clsSysMst.logLevel.DBG, "UpdProc", "使用者追加・更新処理 Start")

        Try
            ' 入力値チェック
            If ChkData() Then
                ' マスタ更新
                UpdData()
                ' 再検索
                setGridData()

                '一覧の選択情報を再設定
                selGridRow(-9)
                ' 全項目クリア
                Call setData(ENUM_DISP_TRIGGER.INIT)
                ' 先頭項目にフォーカス
                cmb002XMS030F010.Select()
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
#Region "チェック処理"
    ''' <summary>
    ''' データチェック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ChkData() As Boolean

        ' Checks run in three stages and stop at the first stage that fails: control validation,
        ' required-field checks collected into the error list, then each flag object's own detail
        ' check. Returns True only when all three pass.
        log(TELREMEX.clsSysMst.logLevel.DBG, "ChkData", "入力チェック Start")

        Try
            ' 相関チェック用
            If Not ValidateChildren() Then Return False

            'パラメータチェック
            If String.IsNullOrEmpty(cmb002XMS030F010.Text) Then
                ' The required checks add to the error list instead of returning, so a missing
                ' user code and a missing password are reported together.
                Call addErrList("E0001", cmb002XMS030F010.Name, btn001XMS030F010.Text, Nothing)
            End If

            'パラメータチェック
            If chk006XMS030F010.Checked Then
                ' A password is required only when the change-password box is ticked; setData
                ' ticks and locks that box when the code is not found in the grid, so a user being
                ' added must be given a password.
                If String.IsNullOrEmpty(txt005XMS030F010.Text) Then
                    Call addErrList("E0001", txt005XMS030F010.Name, lbl004XMS030F010.Text, Nothing)
                End If
            End If

            ' エラーがあればエラーフォームへ遷移
            If getErrCount() > 0 Then
                ' nextErrForm shows the collected errors; returning False here also skips the
                ' flag-object checks below.
                Call nextErrForm()
                Return False
            End If

            '権限の個別チェック
            For Each g As clsXMS030F010 In cliFlag
                '権限明細専用のチェック処理
                If Not g.chkFlagMeisai() Then
                    ' The first flag object whose detail check fails ends validation; the
                    ' remaining objects are not checked.
                    Return False
                End If
            Next

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function
#End Region

#Region "マスタ更新"
    ''' <summary>
    ''' マスタ更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdData()
        ' Writes the user's flag row and replaces its detail rows through one clsDB instance: lock
        ' and count the row, build either an INSERT or an UPDATE, bind parameters, then delete and
        ' re-insert XTM_USER_DETAIL before committing. Any failure rolls back an open transaction
        ' and rethrows.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "マスタ更新 Start")

        Dim arlTmp As ArrayList = Nothing
        Dim lngRecCnt As Integer
        Dim cDb As clsDB
        Dim strFlg As String

        Try
            ' DBインスタンスの取得
            cDb = New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

            Try
                ' ロックを取得しにいく
                cDb.setSQL("SELECT USER_CD FROM XTM_USER " & _
                    " WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                    " WHERE USER_CD=@USER_CD", _
                    False)
                '使用者コード
                cDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' UPDLOCK with ROWLOCK takes an update lock on only this user's row, and NOWAIT
                ' makes the statement fail at once instead of waiting when another session already
                ' holds it; that failure reaches the inner Catch and is rethrown.
                cDb.setVal("@USER_CD", cmb002XMS030F010.Text)
                arlTmp = New ArrayList()

                ' The returned row count selects the write: 0 means the code is new and is
                ' inserted, 1 means it exists and is updated.
                lngRecCnt = cDb.execQuery(GetType(datXMS030F010_Rec), arlTmp, True)

                'Insert or Update
                Select Case lngRecCnt
                    ' Columns and values pair by position, so LASTPASSWDUPD_DT, LASTUPDUSER_CD and
                    ' LASTUPD_DT receive @LASTUPD_DT, @LASTUPDUSER_CD and @LASTUPD_DT; a new
                    ' user's password date equals its creation time. An edit to one list must be
                    ' matched in the other.
                    Case 0
                        ' Insert
                        cDb.setSQL("INSERT INTO XTM_USER (" & _
                        " USER_CD" & _
                        ",PASSWORD" & _
                        ",ENABLED_FLG" & _
                        ",  ENABLED_FLG2" & _
                        ", ENABLED_FLG3" & _
                        ", ENABLED_FLG4" & _
                        ", ENABLED_FLG5" & _
                        ",ENABLED_FLG6" & _
                        ", ENABLED_FLG7" & _
                        ", ENABLED_FLG8" & _
                        ", ENABLED_FLG9" & _
                        ", ENABLED_FLG10" & _
                        ",ENABLED_FLG11" & _
                        ",ENABLED_FLG12" & _
                        ",ENABLED_FLG13" & _
                        ",ENABLED_FLG14" & _
                        ",ENABLED_FLG15" & _
                        ",ENABLED_FLG16" & _
                        ",ENABLED_FLG17" & _
                        ",ENABLED_FLG18" & _
                        ",ENABLED_FLG19" & _
                        ",ENABLED_FLG20" & _
                        ",DETAIL_FLG" & _
                        ",LASTPASSWDUPD_DT" & _
                        ",LASTUPDUSER_CD" & _
                        ",LASTUPD_DT" & _
                        ") VALUES (" & _
                        " @USER_CD" & _
                        ",@PASSWORD" & _
                        ",@ENABLED_FLG1" & _
                        ",@ENABLED_FLG2" & _
                        ",@ENABLED_FLG3" & _
                        ",@ENABLED_FLG4" & _
                        ",@ENABLED_FLG5" & _
                        ",@ENABLED_FLG6" & _
                        ",@ENABLED_FLG7" & _
                        ",@ENABLED_FLG8" & _
                        ",@ENABLED_FLG9" & _
                        ",@ENABLED_FLG10" & _
                        ",@ENABLED_FLG11" & _
                        ",@ENABLED_FLG12" & _
                        ",@ENABLED_FLG13" & _
                        ",@ENABLED_FLG14" & _
                        ",@ENABLED_FLG15" & _
                        ",@ENABLED_FLG16" & _
                        ",@ENABLED_FLG17" & _
                        ",@ENABLED_FLG18" & _
                        ",@ENABLED_FLG19" & _
                        ",@ENABLED_FLG20" & _
                        ",@DETAIL_FLG" & _
                        ",@LASTUPD_DT" & _
                        ",@LASTUPDUSER_CD" & _
                        ",@LASTUPD_DT" & _
                        ")", _
                         False)

                    ' Each flag column uses CASE WHEN parameter IS NULL to keep its stored value,
                    ' so a product whose parameter stays Nothing keeps its current flag. The
                    ' password date follows @PASSWORD: it changes to @LASTUPD_DT only when a
                    ' non-null password value is passed.
                    Case 1
                        ' Update
                        cDb.setSQL("UPDATE XTM_USER SET" & _
                        " ENABLED_FLG       = CASE WHEN @ENABLED_FLG1 IS NULL THEN ENABLED_FLG  " & _
                        " ELSE @ENABLED_FLG1 END" & _
                        ",ENABLED_FLG2      = CASE WHEN @ENABLED_FLG2 IS NULL THEN ENABLED_FLG2 " & _
                        " ELSE @ENABLED_FLG2 END" & _
                        ",ENABLED_FLG3      = CASE WHEN @ENABLED_FLG3 IS NULL THEN ENABLED_FLG3 " & _
                        " ELSE @ENABLED_FLG3 END" & _
                        ",ENABLED_FLG4      = CASE WHEN @ENABLED_FLG4 IS NULL THEN ENABLED_FLG4 " & _
                        " ELSE @ENABLED_FLG4 END" & _
                        ",ENABLED_FLG5      = CASE WHEN @ENABLED_FLG5 IS NULL THEN ENABLED_FLG5 " & _
                        " ELSE @ENABLED_FLG5 END" & _
                        ",ENABLED_FLG6      = CASE WHEN @ENABLED_FLG6 IS NULL THEN ENABLED_FLG6 " & _
                        " ELSE @ENABLED_FLG6 END" & _
                        ",ENABLED_FLG7      = CASE WHEN @ENABLED_FLG7 IS NULL THEN ENABLED_FLG7 " & _
                        " ELSE @ENABLED_FLG7 END" & _
                        ",ENABLED_FLG8      = CASE WHEN @ENABLED_FLG8 IS NULL THEN ENABLED_FLG8 " & _
                        " ELSE @ENABLED_FLG8 END" & _
                        ",ENABLED_FLG9      = CASE WHEN @ENABLED_FLG9 IS NULL THEN ENABLED_FLG9 " & _
                        " ELSE @ENABLED_FLG9 END" & _
                        ",ENABLED_FLG10     = CASE WHEN @ENABLED_FLG10 IS NULL THEN ENABLED_FLG10" & _
                        " ELSE @ENABLED_FLG10 END" & _
                        ",ENABLED_FLG11     = CASE WHEN @ENABLED_FLG11 IS NULL THEN ENABLED_FLG11" & _
                        " ELSE @ENABLED_FLG11 END" & _
                        ",ENABLED_FLG12     = CASE WHEN @ENABLED_FLG12 IS NULL THEN ENABLED_FLG12" & _
                        " ELSE @ENABLED_FLG12 END" & _
                        ",ENABLED_FLG13     = CASE WHEN @ENABLED_FLG13 IS NULL THEN ENABLED_FLG13" & _
                        " ELSE @ENABLED_FLG13 END" & _
                        ",ENABLED_FLG14     = CASE WHEN @ENABLED_FLG14 IS NULL THEN ENABLED_FLG14" & _
                        " ELSE @ENABLED_FLG14 END" & _
                        ",ENABLED_FLG15     = CASE WHEN @ENABLED_FLG15 IS NULL THEN ENABLED_FLG15" & _
                        " ELSE @ENABLED_FLG15 END" & _
                        ",ENABLED_FLG16     = CASE WHEN @ENABLED_FLG16 IS NULL THEN ENABLED_FLG16" & _
                        " ELSE @ENABLED_FLG16 END" & _
                        ",ENABLED_FLG17     = CASE WHEN @ENABLED_FLG17 IS NULL THEN ENABLED_FLG17" & _
                        " ELSE @ENABLED_FLG17 END" & _
                        ",ENABLED_FLG18     = CASE WHEN @ENABLED_FLG18 IS NULL THEN ENABLED_FLG18" & _
                        " ELSE @ENABLED_FLG18 END" & _
                        ",ENABLED_FLG19		= CASE WHEN @ENABLED_FLG19 IS NULL THEN ENABLED_FLG19" & _
                        " ELSE @ENABLED_FLG19 END" & _
                        ",ENABLED_FLG20		= CASE WHEN @ENABLED_FLG20 IS NULL THEN ENABLED_FLG20" & _
                        " ELSE @ENABLED_FLG20 END" & _
                        ",DETAIL_FLG		= CASE WHEN @DETAIL_FLG	 IS NULL THEN DETAIL_FLG	" & _
                        "ELSE @DETAIL_FLG END" & _
                        ",PASSWORD			= CASE WHEN @PASSWORD IS NULL THEN PASSWORD		 " & _
                        " ELSE @PASSWORD END" & _
                        ",LASTPASSWDUPD_DT	= CASE WHEN @PASSWORD IS NULL THEN LASTPASSWDUPD_DT" & _
                        " ELSE @LASTUPD_DT END" & _
                        ",LASTUPDUSER_CD	= @LASTUPDUSER_CD" & _
                        ",LASTUPD_DT		= @LASTUPD_DT" & _
                        " WHERE " & _
                        "USER_CD			= @USER_CD", _
                        False)

                    ' Any other count leaves the method before a statement is run or committed;
                    ' the Finally below still disposes the connection.
                    Case Else
                        '何もしない（ありえない）
                        Exit Sub

                End Select

                '追加
                '使用者コード
                cDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The same @USER_CD value serves as the inserted key or as the UPDATE's WHERE
                ' condition.
                cDb.setVal("@USER_CD", cmb002XMS030F010.Text)

                'パスワード
                cDb.setParam("@PASSWORD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                If chk006XMS030F010.Checked Then
                    ' The entered text is prefixed with "@" before hashing, so any code that
                    ' compares stored passwords must hash the same prefixed text.
                    cDb.setVal("@PASSWORD", clsMisc.getSha1Hash("@" + txt005XMS030F010.Text))
                Else
                    cDb.setVal("@PASSWORD", String.Empty)
                End If

                'プロダクトフラグ準備
                strFlg = Nothing
                ' On insert every product flag starts from getInitFlag(0), so products the loop
                ' below does not touch still get an initial value; on update strFlg stays Nothing,
                ' which the CASE expressions turn into keeping the stored column.
                If lngRecCnt = 0 Then
                    strFlg = clsXMS030F010.getInitFlag(0)
                End If

                For i As Integer = 1 To 20
                    ' All twenty ENABLED_FLG parameters are declared because both statements
                    ' reference all of them; the loop further down overwrites only those with a
                    ' matching flag object.
                    cDb.setParam(String.Format("@ENABLED_FLG{0}", i), 5)
                    cDb.setVal(String.Format("@ENABLED_FLG{0}", i), strFlg)
                Next

                cDb.setParam("@DETAIL_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                If lngRecCnt = 0 Then
                    ' DETAIL_FLG gets getInitFlag(21) on insert; on update strFlg is still Nothing
                    ' here because nothing above assigned it.
                    strFlg = clsXMS030F010.getInitFlag(21)
                End If
                cDb.setVal("@DETAIL_FLG", strFlg)

                '権限チェックボックス
                For Each g As clsXMS030F010 In cliFlag
                    ' ProductNo picks the parameter: 21 writes DETAIL_FLG, 1 gets extra handling,
                    ' and any other number writes the ENABLED_FLG of that number, e.g. ProductNo 5
                    ' fills @ENABLED_FLG5.
                    Select Case g.ProductNo
                        Case 1
                            '製品1: 機能7がONで、詳細タブの選択がrdo269かrdo270なら、機能7のフラグをOFFに書き換えて登録する

                            strFlg = g.getFlag()

                            Dim tmp_flg As Integer = 7
                            ' Function 7 of product 1 is stored as off whenever it is on and the
                            ' detail tab has rdo269 or rdo270 selected; setData mirrors this on
                            ' display by calling setDispFlag(7, True) when the tab is not on
                            ' rdo267.
                            If g.getDispFlag(tmp_flg) Then
                                Dim chk1 As Boolean = True
                                ' chk1 is a constant True, so each comparison holds exactly when
                                ' that radio button is checked; setReWriteFlag then returns the
                                ' flag string with function 7 set to False.
                                If chk1 = rdo269XMS030F010.Checked OrElse _
                                  chk1 = rdo270XMS030F010.Checked Then
                                    '（チェックが入っていれば）
                                    Dim tmp_chk As Boolean = False
                                    strFlg = g.setReWriteFlag(strFlg, 7, tmp_chk)
                                End If

                            End If
                            cDb.setVal(String.Format("@ENABLED_FLG{0}", g.ProductNo), strFlg)

                        Case 21
                            Dim detailFlg As String = g.getFlag()

                            ' The first two characters of DETAIL_FLG record the chosen radio
                            ' button (rdo267 "00", rdo268 "01", rdo269 "10", rdo270 "11"), and
                            ' setData decodes the same codes. With the group disabled, the flag
                            ' object's string is written unchanged.
                            If grp266XMS030F010.Enabled = True Then
                                Dim chk2 As Boolean = True
                                If chk2 = rdo267XMS030F010.Checked Then
                                    ' The Mid statement overwrites characters in place without
                                    ' changing the length: for "0000" with rdo269 checked the
                                    ' result is "1000".
                                    Mid(detailFlg, 1, 2) = "00"
                                ElseIf chk2 = rdo268XMS030F010.Checked Then
                                    Mid(detailFlg, 1, 2) = "01"
                                ElseIf chk2 = rdo269XMS030F010.Checked Then
                                    Mid(detailFlg, 1, 2) = "10"
                                ElseIf chk2 = rdo270XMS030F010.Checked Then
                                    Mid(detailFlg, 1, 2) = "11"
                                End If
                            End If
                            ' This replaces the initial or Nothing value bound to @DETAIL_FLG
                            ' above.
                            cDb.setVal("@DETAIL_FLG", detailFlg)

                        Case Else
                            cDb.setVal(String.Format("@ENABLED_FLG{0}", g.ProductNo), g.getFlag())

                    End Select
                Next
                cDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The last-update user and time are bound after the flag loop and are shared by
                ' the INSERT and the UPDATE.
                cDb.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                cDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                cDb.setVal("@LASTUPD_DT", Date.Now)
                ' The user row is written before the detail rows are touched.
                cDb.execNonQuery(False)

                '権限明細
                '明細を一旦すべて削除
                cDb.setSQL("DELETE FROM XTM_USER_DETAIL WHERE USER_CD=@USER_CD", False)
                cDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                cDb.setVal("@USER_CD", cmb002XMS030F010.Text)
                ' Detail rows are replaced, not merged: every row for the user is deleted, then
                ' each flag object inserts its current set, so a function dropped from the set
                ' leaves no row behind.
                cDb.execNonQuery(False)

                cDb.setSQL("INSERT INTO XTM_USER_DETAIL (" & _
                " USER_CD" & _
                ",FNC_NO" & _
                ",ENABLED_FLG" & _
                ",LASTUPDUSER_CD" & _
                ",LASTUPD_DT" & _
                ") VALUES (" & _
                " @USER_CD" & _
                ",@FNC_NO" & _
                ",@ENABLED_FLG" & _
                ",@LASTUPDUSER_CD" & _
                ",@LASTUPD_DT" & _
                ")", _
                 False)

                '追加
                '使用者コード
                cDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' USER_CD, LASTUPDUSER_CD and LASTUPD_DT are bound once here for the prepared
                ' INSERT; FNC_NO and ENABLED_FLG are not bound in this method.
                cDb.setVal("@USER_CD", cmb002XMS030F010.Text)

                cDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                cDb.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                cDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                cDb.setVal("@LASTUPD_DT", Date.Now)

                For Each j As clsXMS030F010 In cliFlag
                    ' Every flag object writes through the same cDb, so its detail rows are
                    ' covered by the single commit that follows.
                    j.updFlagMeisai(cDb)
                Next


                ' コミット
                cDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            Catch ex As Exception
                ' When statTran reports an open transaction it is rolled back before the exception
                ' is rethrown, so the user row and the detail rows are not left half-written.
                If cDb.statTran Then
                    ' ロールバック
                    cDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                End If
                Throw

            Finally
                ' The connection is disposed on both success and failure.
                If Not cDb Is Nothing Then cDb.Dispose()

            End Try

        Catch ex As Exception
            Throw

        Finally
            arlTmp = Nothing

        End Try

    End Sub
#End Region
#End Region

#Region "削除処理"
    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DelProc() As Boolean
        ' Deletion runs only for a non-empty code that chkDeletableUser accepts and that matches
        ' exactly one grid row, and only after the user answers Yes to a confirmation whose
        ' default button is No. Each rejected case shows its own message, and focus returns to the
        ' code combo in every outcome.
        log(TELREMEX.clsSysMst.logLevel.DBG, "DelProc", "使用者削除処理 Start")

        Dim itmRow As Integer
        Try
            'パラメータが存在しない
            If String.IsNullOrEmpty(cmb002XMS030F010.Text) Then
                Call showMsg("E0005")

            '業務可能ユーザー
            ElseIf chkDeletableUser(cmb002XMS030F010.Text) = False Then
                Call showMsg("E0003", "システムユーザー", "削除", Nothing)

            ElseIf chkDataCount() Then
                ' The grid row index is saved before DelData and setGridData so that the selection
                ' can be placed back at that position after the reload.
                If confMsg("Q0005", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxDefaultButton.Button2, "削除", Nothing) = MsgBoxResult.Yes Then
                    '選択行をバックアップ
                    itmRow = getGridRow()

                    ' マスタ削除
                    Call DelData()

                    ' 再検索
                    Call setGridData()

                    '一覧の選択情報を再設定
                    selGridRow(itmRow)
                    ' 全項目クリア
                    Call setData(ENUM_DISP_TRIGGER.INIT)
                End If
            Else
                ' Shown when the code is not in the loaded grid; nothing is deleted.
                showMsg("I0001")
            End If
            ' 先頭項目にフォーカス
            cmb002XMS030F010.Select()

        Catch ex As Exception
            Throw

        End Try

    End Function
#Region "マスタ削除"
    ''' <summary>
    ''' マスタ削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DelData()
        ' Removes the user from XTM_USER and from each per-user table in the list inside one
        ' transaction, all keyed by the code in the combo.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "マスタ削除 Start")

        Dim cDb As clsDB
        Dim strKey As String
        Dim strSql As String

        Try
            ' DBインスタンスの取得
            cDb = New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

            Try
                Try
                    '削除キー(テーブル１頭）
                    strKey = cmb002XMS030F010.Text

                    ' The transaction is opened before the first DELETE so that every statement in
                    ' the list commits or rolls back together.
                    cDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                    'テーブルの数だけ実行
                    For Each strSql In New String() _
                                    { _
                                        "DELETE FROM XTM_USER WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM XTM_USER WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM XTM_SELECTLIST WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM QUAVOTEC_LASTVALUE WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM LTI_MNGITEM_RETVALUE WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM LTT_RESULT_DSP WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM LTT_RESULT_DSP2 WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM LTT_RESULT_INFO WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM LTW_SEARCH_WORK WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM LTT_SEARCH_CNT_INFO WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM MTT_SEARCH_INFO WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM MTT_SEARCH_RESULT WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM MTT_SEARCH_CTRL WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM MTT_SEARCH_CND WHERE USER_CD=@USER_CD" _
                                       , "DELETE FROM XTM_USER_DETAIL WHERE USER_CD=@USER_CD" _
                                    }
                        'SQL設定
                        cDb.setSQL(strSql, False)
                        'パラメータ設定
                        cDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        'パラメータ設定
                        cDb.setVal("@USER_CD", strKey)

                        'SQL実行（DELETE）
                        cDb.execNonQuery(False)
                    Next

                    ' コミット
                    cDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                Finally
                    ' This Finally also runs after a successful commit; the rollback is guarded by
                    ' statTran so it acts only on a transaction still open, as after a failed
                    ' DELETE, and the exception then continues to the outer Catch.
                    If cDb.statTran Then
                        ' ロールバック
                        cDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    End If
                End Try

            Finally
                ' The connection is disposed whether the deletes succeeded or not.
                If Not cDb Is Nothing Then cDb.Dispose()

            End Try

        Catch ex As Exception
            Throw

        End Try

    End Sub
#End Region
#End Region


#Region "ユーティリティー"
#Region "データチェック"
    ''' <summary>
    ''' データの有無チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkDataCount() As Boolean

        ' Looks the combo's code up in the grid's bound DataTable rather than the database, so the
        ' result reflects the last setGridData load. Returns True only for exactly one match; no
        ' data source, no match or several matches give False.
        log(TELREMEX.clsSysMst.logLevel.DBG, "chkDataCount", "データの有無チェック Start")

        Dim drw() As DataRow

        Try
            With dgv214XMS030F010
                If Not .DataSource Is Nothing Then
                    ' The code passes through cliCom.getDtItmValue before being placed inside the
                    ' quoted filter expression.
                    drw = CType(.DataSource, DataTable).Select(String.Format("{0} = '{1}'", _
                                                                    "USER_CD", _
                                                                    cliCom.getDtItmValue(cmb002XMS030F010.Text) _
                                                                       ))
                    If Not drw Is Nothing AndAlso drw.Length = 1 Then
                        '１件の項目があればＯＫ
                        Return True
                    End If
                End If
            End With

            Return False

        Catch ex As Exception
            Throw
        Finally
            drw = Nothing

        End Try

    End Function
#End Region
#End Region


#Region "画面制御（画面表示時）"

#Region "設定"
    ''' <summary>
    ''' マスタ表示処理
    ''' </summary>
    ''' <param name="argTrigger">処理名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function setData(ByVal argTrigger As ENUM_DISP_TRIGGER) As Boolean

        Dim dr As DataRow
        ' Fills the edit area from a user row chosen by the trigger: GRID takes the grid's current
        ' row, CD looks up the combo's code in the grid table, INIT picks no row and so clears the
        ' form; any other trigger returns False at once. A found row loads flags and detail flags
        ' for every flag object, and no row resets them. The second tab is then enabled according
        ' to chkDeletableUser.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "マスタ表示 Start")

        Try
            dr = Nothing

            With dgv214XMS030F010

                If argTrigger = ENUM_DISP_TRIGGER.GRID Then
                    'クリックイベント用
                    If .DataSource Is Nothing OrElse .CurrentCell Is Nothing OrElse _
                        .CurrentCell.ColumnIndex < 0 OrElse _
                        .CurrentCell.RowIndex < 0 Then
                        ' Returns False without touching the form when the grid has no data or no
                        ' valid current cell.
                        Return False
                    End If
                    'データ条件設定
                    dr = CType(.Rows(.CurrentRow.Index).DataBoundItem, DataRowView).Row

                ElseIf argTrigger = ENUM_DISP_TRIGGER.CD Then
                    '使用者コードイベント用
                    If Not .DataSource Is Nothing Then

                        'データ条件設定
                        Dim drw() As DataRow = CType(.DataSource, DataTable).Select(String.Format("{0} = '{1}'", _
                                                                       "USER_CD", _
                                                                       cliCom.getDtItmValue(cmb002XMS030F010.Text) _
                                                                          ))

                        ' Exactly one match is required; with none the code is treated as new and
                        ' the clearing branch below runs, keeping the typed code in the combo.
                        If Not drw Is Nothing AndAlso drw.Length = 1 Then
                            '１件の項目があれば表示する
                            dr = drw(0)
                        End If

                    End If

                ElseIf argTrigger = ENUM_DISP_TRIGGER.INIT Then
                    '初期処理用
                Else
                    '処理なし
                    Return False
                End If

                '使用者グリッド選択時
                If Not dr Is Nothing Then

                    ' 権限チェックリストを取得
                    Call setGrantMeisaiData(dr.Item("USER_CD").ToString())

                    With cmb002XMS030F010
                        ' Only a grid click writes the code and staff name into the form, because
                        ' for CD the combo already holds the typed code. BackKeyCd and FirstValue
                        ' record the code that was loaded.
                        If argTrigger = ENUM_DISP_TRIGGER.GRID Then
                            '使用者コンボ選択時
                            .Text = dr.Item("USER_CD").ToString()
                            '最後に検索した使用者コードを退避
                            BackKeyCd = .Text
                            .FirstValue = .Text
                            lbl003XMS030F010.Text = dr.Item("STAFF_NM").ToString()
                        End If

                    End With

                    With txt005XMS030F010
                        'パスワード
                        .Text = Nothing
                    End With

                    'パスワード変更チェックボックス
                    With chk006XMS030F010
                        ' For an existing user the change-password box starts unticked and
                        ' enabled, so ChkData does not demand a password on save.
                        .Checked = False
                        .Enabled = True
                        If .LinkControls.Length > 0 Then
                            ' Focus moves to the checkbox when the active control is the first of
                            ' its LinkControls.
                            If Me.ActiveControl.Name = .LinkControls(0) Then
                                .Select()
                            End If
                        End If
                    End With

                    ' Holds the product-1 flag object so the detail radio buttons and function 7
                    ' can be set once the loop is done.
                    Dim Productflg As clsXMS030F010 = Nothing


                    '権限チェックボックス
                    For Each g As clsXMS030F010 In cliFlag
                        ' Each flag object reads its own column through getCDbCol, e.g. ProductNo
                        ' 3 reads ENABLED_FLG3 and 21 reads DETAIL_FLG.
                        g.setFlag(dr.Item(getCDbCol(g.ProductNo)).ToString())


                        If g.ProductNo = 1 Then
                            Productflg = g
                        End If

                        'クリア
                        For Each en As Integer In BRIVIVEL.clsXTM_USER.getEnums(GetType(BRIVIVEL.clsXTM_USER.Enum_Authority))
                            ' Every authority detail is reset before the detail rows are applied,
                            ' so a function absent from m_meisaiDt does not keep the previous
                            ' user's value.
                            g.setFlagMeisai(en, Nothing)

                        Next

                        ' 権限のディテールテーブルの設定
                        For Each dt As DataRow In m_meisaiDt.Rows
                            ' Every detail row is passed to every flag object; FNC_NO goes through
                            ' CInt, so it must be numeric text.
                            g.setFlagMeisai(CInt(dt.Item("FNC_NO").ToString), dt.Item("ENABLED_FLG").ToString)
                        Next

                    Next

                    If Not Productflg Is Nothing Then
                        ' Decodes the radio choice that UpdData stores in the first two characters
                        ' of DETAIL_FLG. The column must hold at least two characters for
                        ' Substring, and a code other than the four listed leaves the radio
                        ' buttons as they were.
                        Select Case dr.Item("DETAIL_FLG").ToString.Substring(0, 2)
                            Case "00"
                                rdo267XMS030F010.Checked = True
                            Case "01"
                                rdo268XMS030F010.Checked = True
                            Case "10"
                                rdo269XMS030F010.Checked = True
                            Case "11"
                                rdo270XMS030F010.Checked = True


                        End Select

                        ' Any choice other than rdo267 marks function 7 of product 1 for display,
                        ' matching UpdData, where rdo269 or rdo270 stores that function as off.
                        If rdo267XMS030F010.Checked = False Then
                            Dim tmp_flg As Integer = 7
                            Productflg.setDispFlag(tmp_flg, True)

                        End If

                    End If

                Else

                    ' Only INIT clears the code and staff name; a CD lookup that found nothing
                    ' keeps the typed code so it can be added.
                    If argTrigger = ENUM_DISP_TRIGGER.INIT Then

                        cmb002XMS030F010.Text = Nothing
                        BackKeyCd = Nothing
                        lbl003XMS030F010.Text = Nothing

                    End If

                    'パスワード
                    With txt005XMS030F010
                        'パスワード
                        .Text = Nothing
                    End With

                    'パスワード変更チェックボックス
                    With chk006XMS030F010
                        ' An empty code leaves the box unticked and editable; a code not in the
                        ' grid means a new user, so the box is forced on and locked, which makes
                        ' ChkData require a password.
                        If String.IsNullOrEmpty(cmb002XMS030F010.Text) Then
                            .Checked = False
                            .Enabled = True
                        Else
                            .Checked = True
                            .Enabled = False
                        End If
                    End With
                    '権限チェックボックス
                    For Each g As clsXMS030F010 In cliFlag
                        ' With no row, every flag object is reset to Nothing along with all of its
                        ' authority details.
                        g.setFlag(Nothing)

                        'クリア
                        For Each en As Integer In BRIVIVEL.clsXTM_USER.getEnums(GetType(BRIVIVEL.clsXTM_USER.Enum_Authority))
                            g.setFlagMeisai(en, Nothing)

                        Next

                    Next


                End If

            End With

            'TabPage2の有効無効制御
            setCtlEnable(tab008XMS030F010, chkDeletableUser(cmb002XMS030F010.Text))

            ' True means the form was refreshed for GRID, CD or INIT, whether or not a row was
            ' found.
            Return True


        Catch ex As Exception
            Throw

        End Try

    End Function
    ''' <summary>
    ''' 製品番号を元にＤＢフラグ項目を取得
    ''' </summary>
    ''' <param name="ProductNo"></param>
    ''' <remarks></remarks>
    Private Function getCDbCol(ByVal ProductNo As Integer) As String
        ' Case 21 is tested before the range 1 To 21, so 21 maps to DETAIL_FLG and the range
        ' yields ENABLED_FLG1 to ENABLED_FLG20, e.g. 12 gives "ENABLED_FLG12"; numbers outside 1
        ' to 21 return Nothing.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "製品番号を元にＤＢフラグ項目を取得 Start")

        Try
            Select Case ProductNo
                Case 21
                    Return "DETAIL_FLG"
                Case 1 To 21
                    Return String.Format("ENABLED_FLG{0}", ProductNo)
                Case Else
                    Return Nothing
            End Select
        Catch ex As Exception
            Throw
        End Try


    End Function
#End Region

#End Region


#End Region


End Class
