Imports System.Data
Imports System.Data.SqlClient
Imports System.Reflection
Imports TELREMEX

''' <summary>
''' 医療費一覧作成
''' </summary>
''' <remarks></remarks>
''' <history>
'''     2016/07/07
'''     2016/08/24
''' </history>
Partial Public Class RALMEVO020F010
    Inherits RALMEVO.RALMEVO000F010


    ''' <summary>
    ''' 従業者コンポーネント
    ''' </summary>
    ''' <remarks></remarks>
    Private cliCom As New BRIVIVEL.clsCom

    'フォームロード時処理---------------------------------------------------------------
    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RALMEVO020F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load only repaints the form. The date and radio defaults are set later in the Shown
        ' handler, which runs after Load, so a failure here closes the form before any default is
        ' filled in.
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "フォームロード START")

        Try
            '再描画
            repaint()

        Catch ex As Exception
            ' A failed load reports the error, then CancelProc flags the owner as cancelled and
            ' closes this form.
            ErrorProc(ex, True)
            CancelProc()
        End Try
    End Sub

    ''' <summary>
    ''' フォーム表示時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RALMEVO020F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs once, after Load. It fills every input group with a starting value, so whichever
        ' radio button the user picks already has something in its fields, and it then picks the
        ' default mode.
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "フォーム表示 START")

        Try
            '開始と終了の初期値設定
            dte004RALMEVO020F010.DateValue = Date.Now
            ' Both capture-date bounds start at today. The capture-date queries add one day to the
            ' end and compare with <, so by default the search covers all of today and nothing
            ' else.
            dte006RALMEVO020F010.DateValue = Date.Now

            ' The patient number starts empty. Choosing that mode and pressing run at once is
            ' therefore stopped by the required-field check in chkInput, before any database work.
            msk008RALMEVO020F010.Text = String.Empty


            Dim wDate As Object = Nothing

            '更新対象年月の初期値（先月）
            With Date.Now
                ' Start is the first day of last month. AddMonths handles January by moving back
                ' to December of the previous year.
                dte010RALMEVO020F010.DateValue = DateSerial(.AddMonths(-1).Year, .AddMonths(-1).Month, 1)
                ' Day 0 rolls back to the last day of the previous month. In March this gives the
                ' end of February, whatever its length.
                dte012RALMEVO020F010.DateValue = DateSerial(.Year, .Month, 0)

            End With


            wDate = Nothing


            '▽2016/08/24
            '既定のラジオボタン設定
            rdo009RALMEVO020F010.Checked = True
            '△2016/08/24

        Catch ex As Exception
            ' Unlike a failure in Load, a failure here is only reported; CancelProc is not called
            ' and the form stays open with whatever defaults were already set.
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' フォーム終了時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RALMEVO020F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Hands control back to the calling form. The owner is flagged as closed and selected
        ' first, so it already has focus when its backForm runs.
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "フォーム終了 START")

        Try
            ' The owner is cast to frmBase, so this form must be opened with an frmBase owner.
            If Me.Owner IsNot Nothing Then

                With CType(Me.Owner, frmBase)
                    .setCloseFlg()
                    .Select()
                    .backForm(True)
                End With
            End If

        Catch ex As Exception
            'エラー処理
            ErrorProc(ex, True)
        Finally
            ' cliCom is released in Finally, so it is dropped even when the owner calls throw.
            ' Nothing on this form may use it once closing has started.
            cliCom = Nothing
        End Try
    End Sub
    '-----------------------------------------------------------------------------------


#Region " ボタンイベント "
    '実行ボタン押下
    ''' <summary>
    ''' 実行ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005RALMEVO000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005RALMEVO000F010.Click
        ' The execute button and the F7 key both end in runProc. Both paths therefore share the
        ' same input check, confirmation prompt, transaction and messages.
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "実行ボタンクリック START")

        Try
            '処理実行
            runProc()

        Catch ex As Exception
            ' runProc hands back every exception except a SqlException, which it reports itself.
            ' What reaches here is reported and the form stays open for another try.
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ラジオボタンのチェック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo003RALMEVO020F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo003RALMEVO020F010.CheckedChanged
        ' The three radio handlers differ only in which button they listen to. Each passes on to
        ' setCtlStatus, which reads all three buttons' Checked values and not the sender, so the
        ' order in which the events fire does not change the result.
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "ラジオボタンチェック START")

        Try

            ' Unchecking a button also raises CheckedChanged. This check lets only the newly
            ' checked button run setCtlStatus.
            If Not CType(sender, BT_RadioButton).Checked Then Return
            '関連項目の使用制御
            setCtlStatus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ラジオボタンのチェック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo007RALMEVO020F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo007RALMEVO020F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "ラジオボタンチェック START")

        Try
            If Not CType(sender, BT_RadioButton).Checked Then Return
            '関連項目の使用制御
            setCtlStatus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ラジオボタンのチェック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo009RALMEVO020F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo009RALMEVO020F010.CheckedChanged
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "ラジオボタンチェック START")

        Try
            ' The Shown handler checks this button by default. That raises this event, which
            ' enables the discharge-date fields, disables the capture-date and patient-number
            ' inputs, and moves focus to the discharge start date.
            If Not CType(sender, BT_RadioButton).Checked Then Return
            '関連項目の使用制御
            setCtlStatus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ラジオボタン変更時のコントロールのEnabled設定
    ''' 　データ取込日・・・開始・終了日付
    ''' 　患者番号　　　・・患者番号
    ''' 　退院日　　　　・・開始・終了日付
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setCtlStatus()
        ' Each input is enabled only while its own radio button is checked. A disabled group keeps
        ' its old text; chkInput, getPatientList and setMTW_MED_COST_INFO ignore it because they
        ' test the checked button before reading any field.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "ラジオボタン変更時のコントロールのEnabled設定 START")

        Try
            'データ取込日
            dte004RALMEVO020F010.Enabled = rdo003RALMEVO020F010.Checked
            dte006RALMEVO020F010.Enabled = rdo003RALMEVO020F010.Checked
            ' Focus goes only to the first input of the checked group.
            If rdo003RALMEVO020F010.Checked Then dte004RALMEVO020F010.Focus()

            '患者番号
            msk008RALMEVO020F010.Enabled = rdo007RALMEVO020F010.Checked
            If rdo007RALMEVO020F010.Checked Then msk008RALMEVO020F010.Focus()

            '退院日
            dte010RALMEVO020F010.Enabled = rdo009RALMEVO020F010.Checked
            dte012RALMEVO020F010.Enabled = rdo009RALMEVO020F010.Checked
            If rdo009RALMEVO020F010.Checked Then dte010RALMEVO020F010.Focus()


        Catch ex As Exception
            ' Errors go back to the radio handler that called this, which reports them through
            ' ErrorProc.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 終了ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CancelProc()
        ' EndProc sits in the Finally block, so this form is closed even if the owner cast or
        ' setCancelFlg throws; that exception is then passed on up. Without an owner, only the
        ' close step runs.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "画面開設中止")

        Try
            '呼元フォームのキャンセルフラグを設定
            If Me.Owner IsNot Nothing Then CType(Me.Owner, frmBase).setCancelFlg(True)

        Catch ex As Exception
            Throw
        Finally

            ' 終了処理
            EndProc()
        End Try

    End Sub


#End Region


#Region " チェック処理 "

    ''' <summary>
    ''' データ入力時のチェックを行う。
    ''' </summary>
    ''' <returns>True=正常 False=エラー</returns>
    ''' <remarks></remarks>
    Private Function chkInput() As Boolean
        ' Returns False either when a control's own validation fails or after nextErrForm shows
        ' the gathered errors. Returns True when every field of the checked group has text. This
        ' method itself only checks that fields are filled; it does not compare a start date with
        ' its end date.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "入力データチェック")

        Try

            ' Each control's own validation runs first, and a failure stops before the
            ' required-field checks.
            If Not ValidateChildren() Then Return False

            'データ取込日
            If rdo003RALMEVO020F010.Checked Then
                If String.IsNullOrEmpty(dte004RALMEVO020F010.Text) Then
                    ' The control's name goes with the error, and the group label gets a start or
                    ' end suffix, so two empty date fields in one group give two separate
                    ' messages.
                    Me.addErrList("E0016", dte004RALMEVO020F010.Name, rdo003RALMEVO020F010.Text, New String() {rdo003RALMEVO020F010.Text & "(開始)", Nothing})
                End If

                If String.IsNullOrEmpty(dte006RALMEVO020F010.Text) Then
                    Me.addErrList("E0016", dte006RALMEVO020F010.Name, rdo003RALMEVO020F010.Text, New String() {rdo003RALMEVO020F010.Text & "(終了)", Nothing})
                End If
            End If


            '患者番号
            If rdo007RALMEVO020F010.Checked Then
                If String.IsNullOrEmpty(msk008RALMEVO020F010.Text) Then
                    ' The patient-number group has a single field, so its label is passed without
                    ' a suffix.
                    Me.addErrList("E0016", msk008RALMEVO020F010.Name, rdo007RALMEVO020F010.Text, New String() {rdo007RALMEVO020F010.Text, Nothing})
                End If
            End If

            '退院日
            If rdo009RALMEVO020F010.Checked Then
                If String.IsNullOrEmpty(dte010RALMEVO020F010.Text) Then
                    Me.addErrList("E0016", dte010RALMEVO020F010.Name, rdo009RALMEVO020F010.Text, New String() {rdo009RALMEVO020F010.Text & "(開始)", Nothing})
                End If

                If String.IsNullOrEmpty(dte012RALMEVO020F010.Text) Then
                    Me.addErrList("E0016", dte012RALMEVO020F010.Name, rdo009RALMEVO020F010.Text, New String() {rdo009RALMEVO020F010.Text & "(終了)", Nothing})
                End If
            End If

            ' Errors are gathered for every empty field of the checked group before any is shown.
            ' Fields of other groups are not checked.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If


            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

    ''' <summary>
    ''' 医療費更新処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' 〇2016/06/29
    '''         退院日と医療費開始日をチェックから除外 ※指定条件範囲内の入退院歴について、入院日～退院日の範囲内の医療費明細情報をM42に登録する。
    ''' 〇2016/08/24
    '''         ワーク格納情報を更新した後、ワーク削除してしまう為、処理件数のカウントを逆にした。
    ''' </history>
    Private Sub runProc()
        ' Steps run in this order: input check, confirmation, clearing the work table, building
        ' the total expression, finding patients, and copying their lines into the work table. One
        ' transaction then links the lines, prunes them, replaces the old rows, recalculates,
        ' deletes zero rows and writes the totals. Every work-table statement filters on HOST_NM
        ' equal to clsConst.CST_HOST_NM, so only rows written under that value are read or
        ' removed.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "医療費更新処理")

        Try

            ' The Finally block restores the cursor on every path, including the early returns.
            Cursor = Cursors.WaitCursor
            ' A failed input check returns before any database connection is opened, so nothing is
            ' written.
            If Not chkInput() Then Return


            '確認メッセージ
            If Me.confMsg("Q0005", New String() {"更新", Nothing}) = DialogResult.No Then Return

            '処理中表示
            Me.Refresh()

            ' Declared outside the Using block so that the completion message after it can still
            ' read the patient count.
            Dim lstPatientNo As List(Of String) = Nothing

            ' One connection serves every step. The opening delWrk and the copy into the work
            ' table run before the transaction begins, so a rollback does not undo them. The next
            ' run's opening delWrk clears what is left.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                'ワーク削除
                delWrk(db)

                ' Built once per run. It comes back as Nothing when no cost item is flagged for
                ' the total, and UpdateMedCost then writes a total of 0.
                Dim totalMedCost As String = getTotalField()
                '対象患者リスト取得
                lstPatientNo = getPatientList(db)

                ' With no patient found, nothing inside the transaction runs.
                If lstPatientNo.Count > 0 Then
                    ' The message bar is refreshed by hand after each change. The run works on the
                    ' UI thread, so without Refresh the bar would not repaint until the whole run
                    ' ended.
                    Me.showMsgBar("I0017", frmBase.Enum_MsgIcon.None, New String() {"医療費情報", Nothing})
                    Me.sst001frmBase.Refresh()

                    '医療費情報ワーク作成
                    If Not setMTW_MED_COST_INFO(db) Then
                        ' Clears the bar itself because this return comes before the inner Try,
                        ' whose Finally would otherwise do it. No transaction has begun yet at
                        ' this point.
                        Me.clearMsgBar()
                        Return
                    End If

                    Try

                        '[Transaction Start]
                        db.ctlTran(clsDB.Enum_TranMode.Begin, False)

                        ' pCount is shown against lstPatientNo.Count, so with three patients the
                        ' bar reads 1 of 3, 2 of 3, then 3 of 3.
                        Dim pCount As Integer = 0
                        '2016/08/24
                        '処理件数の向きが反対
                        For Each pNo As String In lstPatientNo
                            ' Counting starts at 1, so the bar shows "1 of N" for the first
                            ' patient.
                            pCount += 1
                            '処理件数表示
                            Me.showMsgBar("I0018", frmBase.Enum_MsgIcon.None, New String() {"医療費情報", pCount.ToString, lstPatientNo.Count.ToString, Nothing})
                            Me.sst001frmBase.Refresh()

                            '医療費内訳と入退院歴の関連付け
                            If Not detailRelation(db, pNo) Then
                                ' A failed link rolls back every link already written for earlier
                                ' patients in this run, so the work table is never left
                                ' half-linked inside the database transaction.
                                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                                Return
                            End If
                        Next

                        '関連付けの行わなかった（退院歴のない）レコードを抽出し削除。
                        If Not delDetailDataNoRel(db) Then
                            ' Runs once after the loop, not per patient, because the delete covers
                            ' every unlinked work row for this host at once.
                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            Return
                        End If


                        '関連付き医療費内訳レコード削除
                        Me.showMsgBar("I0019", frmBase.Enum_MsgIcon.None, New String() {"医療費情報", Nothing})
                        Me.sst001frmBase.Refresh()
                        ' Old totals for the affected stays are deleted before calcMedCost inserts
                        ' new ones. Without this, the old rows would stay beside the new rows.
                        If Not delMedCosPre(db) Then
                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            Return
                        End If

                        ' Message I0020 is used twice with different arguments: here for the
                        ' per-stay or per-transfer sums, and later for the totals written to the
                        ' history tables.
                        Me.showMsgBar("I0020", frmBase.Enum_MsgIcon.None, New String() {"医療費情報", Nothing})
                        Me.sst001frmBase.Refresh()
                        ' calcMedCost sums only the work rows still present. It must run after
                        ' delDetailDataNoRel, or lines that matched no stay or transfer would be
                        ' summed into a row with history number 0.
                        If Not calcMedCost(db) Then
                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            Return
                        End If

                        '医療費削除
                        If Not delMedCostZero(db) Then
                            ' Rolling back here also removes the sums calcMedCost just inserted,
                            ' since they belong to the same transaction.
                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            Return
                        End If


                        Me.showMsgBar("I0020", frmBase.Enum_MsgIcon.None, New String() {"医療費合計", Nothing})
                        Me.sst001frmBase.Refresh()
                        ' Runs last because it reads the LORRIRIA_MED_COST rows and, in transfer mode,
                        ' the LORRIRIA_CH totals written by the steps above.
                        If Not UpdateMedCost(db, totalMedCost) Then
                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            Return
                        End If


                        '[Transaction Commit]
                        db.ctlTran(clsDB.Enum_TranMode.Commit, False)

                        'ワーク削除
                        delWrk(db)


                    Catch ex As SqlException
                        ' A SqlException is rolled back and reported here and goes no further. Any
                        ' other exception is rolled back and rethrown to the caller.
                        If db.statTran() Then db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        ' The Return skips the completion message. The Finally blocks still clear
                        ' the bar and restore the cursor, and the Using block still disposes the
                        ' connection.
                        ErrorProc(ex, True)
                        Return

                    Catch
                        ' Rollback is issued only when statTran reports a transaction, and the
                        ' original exception is then rethrown unchanged.
                        If db.statTran() Then db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        Throw

                    Finally

                        ' Clears the progress bar on success, on failure and on early return.
                        Me.clearMsgBar()

                    End Try


                End If
            End Using

            ' Early returns on a failed step leave the Using before this point, so no completion
            ' message is shown for them.
            If lstPatientNo.Count = 0 Then
                ' Shown when no patient matched the chosen condition. No cost row or total was
                ' changed; only the work table was cleared.
                showMsg("I0001", New String() {})
            Else
                ' Reached only after Commit and the closing delWrk. Any early return above leaves
                ' without this message.
                Me.showMsg("I0006", New String() {"更新", Nothing})
            End If

        Catch
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' 対象患者リストを取得する
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getPatientList(ByVal pDb As clsDB) As List(Of String)
        ' Returns distinct patient numbers for the checked mode, with GROUP BY removing
        ' duplicates. The list is never Nothing; when no button is checked, no Case runs and it
        ' comes back empty, which runProc treats as no data.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "対象患者リスト作成")

        Dim lstPatientNo As List(Of String) = Nothing

        Try

            lstPatientNo = New List(Of String)

            ' The first Case whose button is checked wins, tested in this order: capture date,
            ' patient number, discharge date.
            Select Case True
                Case rdo003RALMEVO020F010.Checked
                    'データ取込日
                    pDb.setSQLDa(" SELECT  PATIENT_NO FROM LORRIRIA_MED_COST_DETAILS " &
                                 "WHERE      DATA_CAPTURE_DT >= @DATA_CAPTURE_DT_FROM " &
                                 "AND DATA_CAPTURE_DT <@DATA_CAPTURE_DT_TO " &
                                 "GROUP BY PATIENT_NO", False)
                    pDb.setParamDa("@DATA_CAPTURE_DT_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParamDa("@DATA_CAPTURE_DT_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    ' getFromToValue takes the start and end text and returns an array. The query
                    ' reads item 0 as the lower bound and item 1 as the upper bound.
                    Dim dteText As String() = cliCom.getFromToValue(dte004RALMEVO020F010.Text, dte006RALMEVO020F010.Text)

                    pDb.setValDa("@DATA_CAPTURE_DT_FROM", dteText(0))
                    ' One day is added and compared with <, so the whole end day counts even when
                    ' the capture value has a time part.
                    pDb.setValDa("@DATA_CAPTURE_DT_TO", Date.Parse(dteText(1)).AddDays(1))

                    Using dt As New DataTable

                        ' Reads go through the adapter-style calls (setSQLDa, setParamDa,
                        ' setValDa, execQueryDa). The writes elsewhere use the setSQL, setParam
                        ' and execNonQuery calls on the same object.
                        pDb.execQueryDa(dt)

                        For Each dr As DataRow In dt.Rows
                            lstPatientNo.Add(dr("PATIENT_NO").ToString)
                        Next
                    End Using

                ' This reads LORRIRIA_HSP, so a patient with cost lines but no stay record yields an
                ' empty list and nothing is updated.
                Case rdo007RALMEVO020F010.Checked
                    '患者番号
                    pDb.setSQLDa(" SELECT PATIENT_NO FROM  LORRIRIA_HSP " &
                                 "WHERE     PATIENT_NO  = @PATIENT_NO " &
                                 "GROUP BY PATIENT_NO", False)
                    pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                    ' The masked box's text is passed as it is, so it must equal a stored
                    ' PATIENT_NO exactly for the patient to be found.
                    pDb.setValDa("@PATIENT_NO", msk008RALMEVO020F010.Text)

                    Using dt As New DataTable

                        pDb.execQueryDa(dt)

                        For Each dr As DataRow In dt.Rows
                            lstPatientNo.Add(dr("PATIENT_NO").ToString)
                        Next
                    End Using

                Case rdo009RALMEVO020F010.Checked
                    '退院日
                    pDb.setSQLDa(" SELECT  PATIENT_NO FROM LORRIRIA_HSP " &
                                 "WHERE      OUT_HSP_DT BETWEEN  @OUT_HSP_DT_FROM AND @OUT_HSP_DT_TO " &
                                 "GROUP BY PATIENT_NO", False)
                    pDb.setParamDa("@OUT_HSP_DT_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParamDa("@OUT_HSP_DT_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    Dim dteText As String() = cliCom.getFromToValue(dte010RALMEVO020F010.Text, dte012RALMEVO020F010.Text)
                    pDb.setValDa("@OUT_HSP_DT_FROM", dteText(0))
                    ' BETWEEN includes both ends, and no day is added here as in the capture-date
                    ' query. If OUT_HSP_DT holds a time of day, a discharge later on the end date
                    ' falls outside the range.
                    pDb.setValDa("@OUT_HSP_DT_TO", dteText(1))

                    Using dt As New DataTable

                        pDb.execQueryDa(dt)

                        For Each dr As DataRow In dt.Rows
                            lstPatientNo.Add(dr("PATIENT_NO").ToString)
                        Next
                    End Using
            End Select


            Return lstPatientNo

        Catch
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 対象患者の医療費明細をワークテーブルに入れる
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <remarks></remarks>
    Private Function setMTW_MED_COST_INFO(ByVal pDb As clsDB) As Boolean
        ' Copies the chosen patients' detail lines into the work table under this host's name.
        ' Returns False only when execNonQuery gives -1, and True in every other case, including
        ' when no mode is checked and nothing is copied.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "対象患者リスト作成")

        Dim cRecord As Integer = -1


        Try

            '対象の患者(科)のレコードをワークテーブルに入れる
            Select Case True
                Case rdo003RALMEVO020F010.Checked
                    ' Copies every detail line of any patient who has at least one line captured
                    ' in the range, not only the lines in the range, so each stay is rebuilt from
                    ' its complete detail. The INSERT has no column list, so the select list must
                    ' stay in the work table's column order. The literals 0, 0 and '0' start each
                    ' row unlinked.
                    pDb.setSQL(" INSERT INTO MTW_MED_COST_INFO  " &
                               "SELECT @HOST_NM," &
                               "PATIENT_NO,MED_COST_DATE,SERIAL_NO,DEPT_CD,MNG_NO," &
                               "MED_COST01,MED_COST02,MED_COST03,MED_COST04,MED_COST05,MED_COST06,MED_COST07,MED_COST08,MED_COST09,MED_COST10," &
                               "MED_COST11,MED_COST12,MED_COST13,MED_COST14,MED_COST15,MED_COST16,MED_COST17,MED_COST18,MED_COST19,MED_COST20," &
                               "MED_COST21,MED_COST22,MED_COST23,MED_COST24,MED_COST25,MED_COST26,MED_COST27,MED_COST28,MED_COST29,MED_COST30," &
                               "MED_COST31,MED_COST32,MED_COST33,MED_COST34,MED_COST35,MED_COST36,MED_COST37,MED_COST38,MED_COST39,MED_COST40," &
                               "MED_COST41,MED_COST42,MED_COST43,MED_COST44,MED_COST45,OTHER_DEPT_INFO,DATA_CAPTURE_DT,NEW_REG_DT,0,0,'0',@LASTUPDUSER_CD,@LASTUPD_DT " &
                               "FROM LORRIRIA_MED_COST_DETAILS " &
                               "WHERE EXISTS ( " &
                               "SELECT  PATIENT_NO FROM LORRIRIA_MED_COST_DETAILS AS A WHERE     A.PATIENT_NO        = LORRIRIA_MED_COST_DETAILS.PATIENT_NO " &
                               "AND A.DATA_CAPTURE_DT	>=  @DATA_CAPTURE_DT_FROM AND A.DATA_CAPTURE_DT	<	@DATA_CAPTURE_DT_TO" &
                               ")", False)

                    pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@DATA_CAPTURE_DT_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@DATA_CAPTURE_DT_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    Dim dteText() As String

                    ' Every copied row carries this host value. All later steps and delWrk select
                    ' work rows by it.
                    pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
                    ' The owner cast means this form must also have an frmBase owner while
                    ' running. The owner's _userID is stamped on each copied row.
                    pDb.setVal("@LASTUPDUSER_CD", CType(Me.Owner, frmBase)._userID)
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)


                    '2016/08/11
                    dteText = cliCom.getFromToValue(dte004RALMEVO020F010.Text, dte006RALMEVO020F010.Text)
                    pDb.setVal("@DATA_CAPTURE_DT_FROM", dteText(0))
                    ' The upper bound is the end date plus one day, compared with <, so lines
                    ' captured at any time on the end day are included.
                    pDb.setVal("@DATA_CAPTURE_DT_TO", Date.Parse(dteText(1)).AddDays(1))

                    ' Copying zero rows is not a failure. The method still returns True, and the
                    ' later steps simply find no work rows.
                    cRecord = pDb.execNonQuery()

                    If cRecord = -1 Then Return False


                Case rdo007RALMEVO020F010.Checked

                    '患者番号
                    pDb.setSQL(" INSERT INTO MTW_MED_COST_INFO  " &
                               "SELECT @HOST_NM," &
                               "PATIENT_NO,MED_COST_DATE,SERIAL_NO,DEPT_CD,MNG_NO," &
                               "MED_COST01,MED_COST02,MED_COST03,MED_COST04,MED_COST05,MED_COST06,MED_COST07,MED_COST08,MED_COST09,MED_COST10," &
                               "MED_COST11,MED_COST12,MED_COST13,MED_COST14,MED_COST15,MED_COST16,MED_COST17,MED_COST18,MED_COST19,MED_COST20," &
                               "MED_COST21,MED_COST22,MED_COST23,MED_COST24,MED_COST25,MED_COST26,MED_COST27,MED_COST28,MED_COST29,MED_COST30," &
                               "MED_COST31,MED_COST32,MED_COST33,MED_COST34,MED_COST35,MED_COST36,MED_COST37,MED_COST38,MED_COST39,MED_COST40," &
                               "MED_COST41,MED_COST42,MED_COST43,MED_COST44,MED_COST45,OTHER_DEPT_INFO,DATA_CAPTURE_DT,NEW_REG_DT,0,0,'0',@LASTUPDUSER_CD,@LASTUPD_DT " &
                               "FROM LORRIRIA_MED_COST_DETAILS " &
                               "WHERE PATIENT_NO   = @PATIENT_NO", False)
                    ' Patient mode copies every detail line of the one patient, whatever its date.
                    ' detailRelation then decides which stay or transfer each line belongs to.
                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    pDb.setVal("@PATIENT_NO", msk008RALMEVO020F010.Text)
                    pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
                    pDb.setVal("@LASTUPDUSER_CD", CType(Me.Owner, frmBase)._userID)
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)


                    cRecord = pDb.execNonQuery()

                    If cRecord = -1 Then Return False


                Case rdo009RALMEVO020F010.Checked

                    '退院日
                    pDb.setSQL(" INSERT INTO MTW_MED_COST_INFO  " &
                               "SELECT @HOST_NM," &
                               "PATIENT_NO,MED_COST_DATE,SERIAL_NO,DEPT_CD,MNG_NO," &
                               "MED_COST01,MED_COST02,MED_COST03,MED_COST04,MED_COST05,MED_COST06,MED_COST07,MED_COST08,MED_COST09,MED_COST10," &
                               "MED_COST11,MED_COST12,MED_COST13,MED_COST14,MED_COST15,MED_COST16,MED_COST17,MED_COST18,MED_COST19,MED_COST20," &
                               "MED_COST21,MED_COST22,MED_COST23,MED_COST24,MED_COST25,MED_COST26,MED_COST27,MED_COST28,MED_COST29,MED_COST30," &
                               "MED_COST31,MED_COST32,MED_COST33,MED_COST34,MED_COST35,MED_COST36,MED_COST37,MED_COST38,MED_COST39,MED_COST40," &
                               "MED_COST41,MED_COST42,MED_COST43,MED_COST44,MED_COST45,OTHER_DEPT_INFO,DATA_CAPTURE_DT,NEW_REG_DT,0,0,'0',@LASTUPDUSER_CD,@LASTUPD_DT " &
                               "FROM LORRIRIA_MED_COST_DETAILS " &
                               "WHERE EXISTS ( " &
                               "SELECT  PATIENT_NO FROM  LORRIRIA_HSP WHERE     LORRIRIA_HSP.PATIENT_NO = LORRIRIA_MED_COST_DETAILS.PATIENT_NO " &
                               "AND OUT_HSP_DT BETWEEN  @OUT_HSP_DT_FROM AND @OUT_HSP_DT_TO" &
                               ")", False)
                    pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@OUT_HSP_DT_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@OUT_HSP_DT_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
                    pDb.setVal("@LASTUPDUSER_CD", CType(Me.Owner, frmBase)._userID)
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

                    Dim dteText() As String
                    dteText = cliCom.getFromToValue(dte010RALMEVO020F010.Text, dte012RALMEVO020F010.Text)
                    pDb.setVal("@OUT_HSP_DT_FROM", dteText(0))
                    pDb.setVal("@OUT_HSP_DT_TO", dteText(1))

                    cRecord = pDb.execNonQuery()

                    If cRecord = -1 Then Return False

            End Select

            Return True

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 医療費情報と入退院歴の関連付け
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' 〇2016/06/29
    '''         M40医療費内訳の取り込む範囲を入院日、退院日に関係なく、入院日、もしくは入院日～退院日
    '''         WHERE MTW_MED_COST_INFO.MED_COST_DATE >= LORRIRIA_HSP.HSP_DT をわずかにもかすっていればM42に取り込む
    '''         WHERE MTW_MED_COST_INFO.MED_COST_DATE < LORRIRIA_HSP.HSP_DT　AND 退院日 を除外
    ''' </history>
    Private Function detailRelation(ByVal pDb As clsDB, ByVal patientNo As String) As Boolean
        ' Called once per patient inside the transaction. Loads that patient's stays or transfers
        ' and their work lines as typed objects, then gives each work line the history and
        ' transfer numbers of the first record whose dates cover the line's date. Lines that no
        ' record covers are left unmarked.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "医療費明細の関連付け Start")

#Region "処理概要"
        '処理概要
        '①患者を入退院歴及び転科歴の値を配列に取得する
        '②取得した配列数分以下の処理を繰り返す
        '　②-１　入退院歴か転科歴かを判定する
        '　②-２　対象の医療費内訳情報（ワーク項目）を取得する
        '　②-３　入退院歴の退院日が0ではない　かつ　医療費内訳日付＜入院日　の場合
        '　　　　　　　　　　　　　　　　　　　かつ　医療費内訳日付＞退院日　の場合
        '　　　　　　対象外
        '　②-４　入退院歴の退院日が0である　かつ　医療費内訳日付＜入院日　の場合
        '　　　　　　対象外
        '　②-５　①で配列の要素に入退院歴があれば、対象の医療費内訳レコード（ワークのレコード）に入退院歴与え、
        '　　　　　転科歴の場合は、転科の情報カラム値を更新
        '　　　　　入退院歴の場合は、入院歴の情報カラム値を更新

#End Region

        ' alRecord1 holds the patient's stay or transfer records, and alRecord2 holds the
        ' patient's work lines. Both are filled by execQuery as typed objects of the classes named
        ' in each call.
        Dim alRecord1 As ArrayList = Nothing
        Dim alRecord2 As ArrayList = Nothing

        Try

            Dim sql As String
            Dim cRecord As Integer = -1 '取得件数
            Dim serialNo As String = Nothing '診療科コード
            Dim mngNo As String = Nothing '管理番号

            alRecord1 = New ArrayList

            '①患者を入退院歴及び転科歴の値を配列に取得
            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00141)
                ' Setting values 1 and 2 link lines to stays in LORRIRIA_HSP, and values 0, 3 and 4
                ' link them to transfers in LORRIRIA_CH. Any other value leaves the list empty, so no
                ' line is linked and delDetailDataNoRel later removes every work row.
                Case 1, 2

                    '入退院歴
                    sql = " SELECT  PATIENT_NO,HSP_HISTORY_NO,HSP_DT,HSP_TIME,OUT_HSP_DT,OUT_HSP_TIME FROM LORRIRIA_HSP " &
                          "WHERE  PATIENT_NO  = @PATIENT_NO " &
                          "ORDER BY PATIENT_NO,HSP_HISTORY_NO"

                    pDb.setSQL(sql, False)

                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setVal("@PATIENT_NO", patientNo)

                    ' A patient with no stay records gives an empty list here. None of its lines
                    ' link, and delDetailDataNoRel later deletes them all.
                    cRecord = pDb.execQuery(GetType(datRALMEVO020F010_HSP), alRecord1, True)

                    If cRecord = -1 Then Return False

                Case 0, 3, 4

                    '転科歴
                    sql = " SELECT  PATIENT_NO,HSP_HISTORY_NO,CH_NO,START_DT,START_TIME,END_DT,END_TIME FROM LORRIRIA_CH " &
                          "WHERE PATIENT_NO  = @PATIENT_NO " &
                          "ORDER BY PATIENT_NO,HSP_HISTORY_NO,CH_NO"

                    pDb.setSQL(sql, False)

                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setVal("@PATIENT_NO", patientNo)

                    ' Only each transfer's own START_DT and END_DT are compared later, not the
                    ' dates of the stay the transfer belongs to.
                    cRecord = pDb.execQuery(GetType(datRALMEVO020F010_CH), alRecord1, True)

                    If cRecord = -1 Then Return False

            End Select

            '総費用データのM40総医療費はカラム数が足りない（更新時に変換される）
            '速度重視の為、先にロードし、関連付き更新データのみを抽出し更新する

            '②取得した配列数分以下の処理を繰り返す
            pDb.setSQL(" SELECT  PATIENT_NO,MED_COST_DATE,SERIAL_NO FROM MTW_MED_COST_INFO WHERE      HOST_NM       = @HOST_NM " &
                       "AND PATIENT_NO    = @PATIENT_NO " &
                       "ORDER BY  MED_COST_DATE,SERIAL_NO ", False)
            ' Reads only the key columns, which are all that is needed to test dates and to
            ' address the UPDATE that follows.
            pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
            pDb.setVal("@PATIENT_NO", patientNo)

            alRecord2 = New ArrayList

            ' Lines come ordered by date and serial number, so when runProc shows progress, each
            ' patient's lines are linked from earliest to latest.
            cRecord = pDb.execQuery(GetType(datRALMEVO020F010_MED_COST_INFO), alRecord2, True)

            If cRecord = -1 Then Return False
            ' Lines are visited in date and serial order, and each is checked against every record
            ' until one matches.
            For Each medItem As datRALMEVO020F010_MED_COST_INFO In alRecord2


                ' With an empty record list this loop does nothing, and the line keeps the '0'
                ' flag it was copied with.
                For i As Integer = 0 To alRecord1.Count - 1

                    ' Default values are Date.MinValue, which the test below treats as an open
                    ' end.
                    Dim pDateFrom As Date = Nothing
                    Dim pDateTo As Date = Nothing
                    Dim pHspNo As Integer = 0
                    Dim pChNo As Integer = 0


                    Select Case True
                        ' TypeOf picks the record kind. Both kinds fill the same four locals, so
                        ' the one date test below serves both modes.
                        Case TypeOf alRecord1.Item(i) Is datRALMEVO020F010_HSP
                            pDateFrom = CType(alRecord1.Item(i), datRALMEVO020F010_HSP).HSP_DT
                            pDateTo = CType(alRecord1.Item(i), datRALMEVO020F010_HSP).OUT_HSP_DT
                            pHspNo = CType(alRecord1.Item(i), datRALMEVO020F010_HSP).HSP_HISTORY_NO
                            ' Stay records link with transfer number 0, which is the key the
                            ' stay-level cost rows use.
                            pChNo = 0
                        Case TypeOf alRecord1.Item(i) Is datRALMEVO020F010_CH
                            pDateFrom = CType(alRecord1.Item(i), datRALMEVO020F010_CH).START_DT
                            pDateTo = CType(alRecord1.Item(i), datRALMEVO020F010_CH).END_DT
                            pHspNo = CType(alRecord1.Item(i), datRALMEVO020F010_CH).HSP_HISTORY_NO
                            pChNo = CType(alRecord1.Item(i), datRALMEVO020F010_CH).CH_NO
                    End Select


                    'OBJECT_FLGを1でセット
                    '入退院歴範囲内の場合
                    If pDateTo = Date.MinValue AndAlso pDateFrom <= medItem.MED_COST_DATE OrElse (pDateFrom <= medItem.MED_COST_DATE AndAlso medItem.MED_COST_DATE <= pDateTo) Then

                        ' AndAlso binds tighter than OrElse in the test above. A stay from day 1
                        ' with no discharge takes a line dated day 3 through the first part. A
                        ' stay from day 1 to day 10 takes a day-10 line through the second part,
                        ' but not a day-11 line, which moves on to the next record. A line dated
                        ' before a record's start never matches that record.
                        sql = " UPDATE MTW_MED_COST_INFO " &
                              "SET  HSP_HISTORY_NO      = @HSP_HISTORY_NO," &
                              "CH_NO               = @CH_NO," &
                              "OBJECT_FLG          = @OBJECT_FLG " &
                              "WHERE     HOST_NM         = @HOST_NM" &
                              " AND PATIENT_NO      = @PATIENT_NO" &
                              " AND MED_COST_DATE   = @MED_COST_DATE" &
                              " AND SERIAL_NO       = @SERIAL_NO"

                        pDb.setSQL(sql, False)

                        pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@MED_COST_DATE", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                        pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        pDb.setParam("@OBJECT_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                        pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
                        pDb.setVal("@PATIENT_NO", medItem.PATIENT_NO)
                        pDb.setVal("@MED_COST_DATE", medItem.MED_COST_DATE)
                        pDb.setVal("@SERIAL_NO", medItem.SERIAL_NO, False)
                        ' Rows marked 1 survive delDetailDataNoRel, and rows left at 0 or NULL are
                        ' deleted there.
                        pDb.setVal("@OBJECT_FLG", "1")
                        ' Stay mode writes the history number with CH_NO 0, and transfer mode
                        ' writes both numbers. calcMedCost groups the work rows on exactly these
                        ' columns.
                        pDb.setVal("@HSP_HISTORY_NO", pHspNo, False)
                        pDb.setVal("@CH_NO", pChNo, False)

                        cRecord = pDb.execNonQuery(False)

                        ' Returning False here makes runProc roll back the transaction, including
                        ' every link written for earlier lines and earlier patients.
                        If cRecord = -1 Then Return False

                        ' Only the first matching record receives the line. Records come sorted by
                        ' history number, and then by transfer number, so where ranges overlap the
                        ' earliest one takes the line and no line is linked twice.
                        Exit For
                    End If
                Next


            Next

            Return True

        Catch
            Throw
        Finally

            ' Clears both lists on every exit path, including failure.
            If alRecord1 IsNot Nothing Then alRecord1.Clear()
            alRecord1 = Nothing
            If alRecord2 IsNot Nothing Then alRecord2.Clear()
            alRecord2 = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 関連付けがない医療費内訳ワークデータの削除
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function delDetailDataNoRel(ByRef pDb As clsDB) As Boolean
        ' Removes this host's work rows still marked '0' or NULL, which are the lines no stay or
        ' transfer covered. The old-row delete, the sums and the totals therefore see only linked
        ' lines.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "対象外の医療費明細ワーク削除 Start")

        Dim cRecord As Integer = -1

        Try

            Dim sql As String =
                " DELETE FROM MTW_MED_COST_INFO  " &
                "WHERE      HOST_NM = @HOST_NM " &
                "AND (OBJECT_FLG = @OBJECT_FLG OR OBJECT_FLG IS NULL) "

            pDb.setSQL(sql, False)

            pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@OBJECT_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
            pDb.setVal("@OBJECT_FLG", "0")


            cRecord = pDb.execNonQuery(False)

            ' Deleting zero rows counts as success; only a result of -1 counts as failure.
            If cRecord = -1 Then Return False

            Return True

        Catch
            Throw
        End Try

    End Function


    ''' <summary>
    ''' 関連付き医療費内訳テーブルレコード削除
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function delMedCosPre(ByRef pDb As clsDB) As Boolean
        ' Only stays reached by at least one linked work row lose their old rows. Other stays of
        ' the same patient keep their rows and totals unchanged.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "医療費の削除 Start")

        Dim cRecord As Integer = -1

        Try

            '入院歴（CH_NO = 0）の医療費レコード旧データを削除する
            Dim sql As String =
                " DELETE FROM LORRIRIA_MED_COST " &
                "WHERE EXISTS ( " &
                "SELECT  PATIENT_NO FROM MTW_MED_COST_INFO WHERE     MTW_MED_COST_INFO.HOST_NM   = @HOST_NM " &
                "AND LORRIRIA_MED_COST.PATIENT_NO     = MTW_MED_COST_INFO.PATIENT_NO " &
                "AND LORRIRIA_MED_COST.HSP_HISTORY_NO = MTW_MED_COST_INFO.HSP_HISTORY_NO " &
                "AND LORRIRIA_MED_COST.CH_NO          = 0)"

            ' This first delete runs in every mode. In transfer mode it clears the stay-level
            ' CH_NO 0 row before calcMedCost rebuilds that row from the transfer rows.
            pDb.setSQL(sql, False)

            pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)

            cRecord = pDb.execNonQuery(False)

            If cRecord = -1 Then Return False


            '転科分も削除する : 2017/1/5
            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00141)
                ' In transfer mode, the per-transfer rows matching each work row's CH_NO are
                ' removed as well.
                Case 0, 3, 4

                    ' Only transfers that received a linked line this run are deleted. The stay's
                    ' other transfer rows remain, and calcMedCost sums them into the rebuilt stay
                    ' row.
                    sql = " DELETE FROM LORRIRIA_MED_COST " &
                       "WHERE EXISTS ( " &
                       "SELECT  PATIENT_NO FROM MTW_MED_COST_INFO WHERE     MTW_MED_COST_INFO.HOST_NM   = @HOST_NM " &
                       "AND LORRIRIA_MED_COST.PATIENT_NO     = MTW_MED_COST_INFO.PATIENT_NO " &
                       "AND LORRIRIA_MED_COST.HSP_HISTORY_NO = MTW_MED_COST_INFO.HSP_HISTORY_NO " &
                       "AND LORRIRIA_MED_COST.CH_NO          = MTW_MED_COST_INFO.CH_NO)"

                    pDb.setSQL(sql, False)

                    pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                    pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)


                    cRecord = pDb.execNonQuery(False)

                    If cRecord = -1 Then Return False

            End Select
            Return True

        Catch
            Throw
        End Try

    End Function


    ''' <summary>
    ''' 医療費情報の計算
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 〇2016/08/24
    '''         更新の前計算処理のタイミングをワーク格納前に修正
    ''' </history>
    Private Function calcMedCost(ByVal pDb As clsDB) As Boolean
        ' Inserts one row per group of this host's linked work rows. The later steps
        ' delMedCostZero and UpdateMedCost find these rows by matching the work table's keys
        ' again, not by anything this method returns.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "医療費情報計算 Start")

        Dim cRecord As Integer = -1

        Try

            ' Groups work rows by patient, history and transfer number. In stay mode CH_NO is
            ' always 0, which gives one row per stay. The INSERT is positional, so the select list
            ' must follow LORRIRIA_MED_COST's column order.
            Dim sql As String =
                " INSERT INTO LORRIRIA_MED_COST  " &
                "SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,SUM(MED_COST01),SUM(MED_COST02),SUM(MED_COST03),SUM(MED_COST04)," &
                "SUM(MED_COST05),SUM(MED_COST06),SUM(MED_COST07),SUM(MED_COST08),SUM(MED_COST09),SUM(MED_COST10),SUM(MED_COST11)," &
                "SUM(MED_COST12),SUM(MED_COST13),SUM(MED_COST14),SUM(MED_COST15),SUM(MED_COST16),SUM(MED_COST17),SUM(MED_COST18)," &
                "SUM(MED_COST19),SUM(MED_COST20),SUM(MED_COST21),SUM(MED_COST22),SUM(MED_COST23),SUM(MED_COST24),SUM(MED_COST25)," &
                "SUM(MED_COST26),SUM(MED_COST27),SUM(MED_COST28),SUM(MED_COST29),SUM(MED_COST30),SUM(MED_COST31),SUM(MED_COST32)," &
                "SUM(MED_COST33),SUM(MED_COST34),SUM(MED_COST35),SUM(MED_COST36),SUM(MED_COST37),SUM(MED_COST38),SUM(MED_COST39)," &
                "SUM(MED_COST40),SUM(MED_COST41),SUM(MED_COST42),SUM(MED_COST43),SUM(MED_COST44),SUM(MED_COST45),@DATA_CAPTURE_DT,@NEW_REG_DT,@LASTUPDUSER_CD,@LASTUPD_DT " &
                "FROM  MTW_MED_COST_INFO  WHERE  HOST_NM = @HOST_NM " &
                "GROUP BY  PATIENT_NO,HSP_HISTORY_NO,CH_NO "

            pDb.setSQL(sql, False)

            pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@NEW_REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
            ' The capture and registration stamps on each summary row are the time of this run,
            ' not the capture time of any detail line.
            pDb.setVal("@DATA_CAPTURE_DT", System.DateTime.Now)
            pDb.setVal("@NEW_REG_DT", System.DateTime.Now)
            pDb.setVal("@LASTUPDUSER_CD", CType(Me.Owner, frmBase)._userID)
            pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

            cRecord = pDb.execNonQuery(False)

            If cRecord = -1 Then Return False


            '転科分も計算する : 2017/1/5
            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00141)
                Case 0, 3, 4

                    ' Rolls the per-transfer rows just inserted up into one stay-level row with
                    ' CH_NO 0. It sums every transfer row the stay has in LORRIRIA_MED_COST, including
                    ' transfers that got no line this run. For example, transfers holding 100 and
                    ' 50 in MED_COST01 give 150 on the stay row. This relies on delMedCosPre
                    ' having removed the old CH_NO 0 row, which would otherwise be summed in as
                    ' well.
                    sql = " INSERT INTO LORRIRIA_MED_COST  " &
                   "SELECT PATIENT_NO,HSP_HISTORY_NO,0,SUM(MED_COST01),SUM(MED_COST02),SUM(MED_COST03),SUM(MED_COST04)," &
                   "SUM(MED_COST05),SUM(MED_COST06),SUM(MED_COST07),SUM(MED_COST08),SUM(MED_COST09),SUM(MED_COST10),SUM(MED_COST11)," &
                   "SUM(MED_COST12),SUM(MED_COST13),SUM(MED_COST14),SUM(MED_COST15),SUM(MED_COST16),SUM(MED_COST17),SUM(MED_COST18)," &
                   "SUM(MED_COST19),SUM(MED_COST20),SUM(MED_COST21),SUM(MED_COST22),SUM(MED_COST23),SUM(MED_COST24),SUM(MED_COST25)," &
                   "SUM(MED_COST26),SUM(MED_COST27),SUM(MED_COST28),SUM(MED_COST29),SUM(MED_COST30),SUM(MED_COST31),SUM(MED_COST32)," &
                   "SUM(MED_COST33),SUM(MED_COST34),SUM(MED_COST35),SUM(MED_COST36),SUM(MED_COST37),SUM(MED_COST38),SUM(MED_COST39)," &
                   "SUM(MED_COST40),SUM(MED_COST41),SUM(MED_COST42),SUM(MED_COST43),SUM(MED_COST44),SUM(MED_COST45),@DATA_CAPTURE_DT,@NEW_REG_DT,@LASTUPDUSER_CD,@LASTUPD_DT " &
                   "FROM  LORRIRIA_MED_COST  WHERE  EXISTS ( " &
                   "SELECT  PATIENT_NO,HSP_HISTORY_NO FROM  MTW_MED_COST_INFO WHERE " &
                   "     HOST_NM = @HOST_NM AND MTW_MED_COST_INFO.PATIENT_NO        = LORRIRIA_MED_COST.PATIENT_NO  " &
                   "AND MTW_MED_COST_INFO.HSP_HISTORY_NO    = LORRIRIA_MED_COST.HSP_HISTORY_NO " &
                   " )	" &
                   "GROUP BY  LORRIRIA_MED_COST.PATIENT_NO,LORRIRIA_MED_COST.HSP_HISTORY_NO"

                    pDb.setSQL(sql, False)

                    pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@NEW_REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
                    pDb.setVal("@DATA_CAPTURE_DT", System.DateTime.Now)
                    pDb.setVal("@NEW_REG_DT", System.DateTime.Now)
                    pDb.setVal("@LASTUPDUSER_CD", CType(Me.Owner, frmBase)._userID)
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

                    cRecord = pDb.execNonQuery(False)

                    If cRecord = -1 Then Return False
            End Select
            Return True

        Catch
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 合計、件数が0の医療費レコードを削除
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function delMedCostZero(ByRef pDb As clsDB) As Boolean
        ' Deletes rows whose 45 item columns are all zero, but only for the stays and transfers
        ' this run touched. The first statement covers stay rows with CH_NO 0, and the second
        ' covers the exact keys found in the work table. An item holding NULL makes its comparison
        ' unknown, so such a row is kept.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "医療費情報の削除（医療費無しのもの） Start")

        Dim cRecord As Integer = -1

        Try

            '入院の医療費

            Dim sql As String =
    " DELETE FROM LORRIRIA_MED_COST " &
    "WHERE EXISTS " &
    "(SELECT PATIENT_NO, HSP_HISTORY_NO FROM MTW_MED_COST_INFO WHERE     MTW_MED_COST_INFO.HOST_NM           = @HOST_NM " &
    "AND MTW_MED_COST_INFO.PATIENT_NO        = LORRIRIA_MED_COST.PATIENT_NO " &
    "AND MTW_MED_COST_INFO.HSP_HISTORY_NO    = LORRIRIA_MED_COST.HSP_HISTORY_NO) " &
    "AND CH_NO      = 0 " &
    "AND MED_COST01 = 0 AND MED_COST02 = 0 AND MED_COST03 = 0 AND MED_COST04 = 0 AND MED_COST05 = 0 AND MED_COST06 = 0 AND MED_COST07 = 0 " &
    "AND MED_COST08 = 0 AND MED_COST09 = 0 AND MED_COST10 = 0 AND MED_COST11 = 0 AND MED_COST12 = 0 AND MED_COST13 = 0 AND MED_COST14 = 0 " &
    "AND MED_COST15 = 0 AND MED_COST16 = 0 AND MED_COST17 = 0 AND MED_COST18 = 0 AND MED_COST19 = 0 AND MED_COST20 = 0 AND MED_COST21 = 0 " &
    "AND MED_COST22 = 0 AND MED_COST23 = 0 AND MED_COST24 = 0 AND MED_COST25 = 0 AND MED_COST26 = 0 AND MED_COST27 = 0 AND MED_COST28 = 0 " &
    "AND MED_COST29 = 0 AND MED_COST30 = 0 AND MED_COST31 = 0 AND MED_COST32 = 0 AND MED_COST33 = 0 AND MED_COST34 = 0 AND MED_COST35 = 0 " &
    "AND MED_COST36 = 0 AND MED_COST37 = 0 AND MED_COST38 = 0 AND MED_COST39 = 0 AND MED_COST40 = 0 AND MED_COST41 = 0 AND MED_COST42 = 0 " &
    "AND MED_COST43 = 0 AND MED_COST44 = 0 AND MED_COST45 = 0"


            pDb.setSQL(sql, False)

            pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)

            cRecord = pDb.execNonQuery(False)

            If cRecord = -1 Then Return False


            '転科の医療費
            sql =
                " DELETE FROM LORRIRIA_MED_COST" &
                " WHERE EXISTS" &
                " (SELECT PATIENT_NO, HSP_HISTORY_NO FROM MTW_MED_COST_INFO WHERE     MTW_MED_COST_INFO.HOST_NM           = @HOST_NM" &
                " AND MTW_MED_COST_INFO.PATIENT_NO        = LORRIRIA_MED_COST.PATIENT_NO" &
                " AND MTW_MED_COST_INFO.HSP_HISTORY_NO    = LORRIRIA_MED_COST.HSP_HISTORY_NO" &
                " AND MTW_MED_COST_INFO.CH_NO             = LORRIRIA_MED_COST.CH_NO)" &
                " AND MED_COST01 = 0 AND MED_COST02 = 0 AND MED_COST03 = 0 AND MED_COST04 = 0 AND MED_COST05 = 0 AND MED_COST06 = 0 AND MED_COST07 = 0" &
                " AND MED_COST08 = 0 AND MED_COST09 = 0 AND MED_COST10 = 0 AND MED_COST11 = 0 AND MED_COST12 = 0 AND MED_COST13 = 0 AND MED_COST14 = 0" &
                " AND MED_COST15 = 0 AND MED_COST16 = 0 AND MED_COST17 = 0 AND MED_COST18 = 0 AND MED_COST19 = 0 AND MED_COST20 = 0 AND MED_COST21 = 0" &
                " AND MED_COST22 = 0 AND MED_COST23 = 0 AND MED_COST24 = 0 AND MED_COST25 = 0 AND MED_COST26 = 0 AND MED_COST27 = 0 AND MED_COST28 = 0" &
                " AND MED_COST29 = 0 AND MED_COST30 = 0 AND MED_COST31 = 0 AND MED_COST32 = 0 AND MED_COST33 = 0 AND MED_COST34 = 0 AND MED_COST35 = 0" &
                " AND MED_COST36 = 0 AND MED_COST37 = 0 AND MED_COST38 = 0 AND MED_COST39 = 0 AND MED_COST40 = 0 AND MED_COST41 = 0 AND MED_COST42 = 0" &
                " AND MED_COST43 = 0 AND MED_COST44 = 0 AND MED_COST45 = 0"

            ' In stay mode every work row has CH_NO 0, so this statement matches the same rows the
            ' first one already removed and deletes nothing more.
            pDb.setSQL(sql, False)

            pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)

            cRecord = pDb.execNonQuery(False)

            If cRecord = -1 Then Return False


            Return True

        Catch
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 医療費合計、医療費数の更新
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function UpdateMedCost(ByRef pDb As clsDB, ByVal totalMedCost As String) As Boolean
        ' Writes TOTAL_MED_COST and MED_COST_COUNT back to the stay or transfer records touched
        ' this run. It reads the cost rows left after the zero-row delete, so a record whose row
        ' was deleted gets a count of 0 from the left join.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "医療費合計、医療費数の更新 Start")

        Dim cRecord As Integer = -1

        Try

            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00141)
                Case 1, 2

                    ' With no item flagged for the total, this statement sets COST to 0 for each
                    ' touched stay, while CNT still shows whether a CH_NO 0 cost row exists.
                    If String.IsNullOrEmpty(totalMedCost) Then
                        pDb.setSQL(" UPDATE LORRIRIA_HSP SET " &
           " TOTAL_MED_COST  = A.COST," &
           "MED_COST_COUNT  = A.CNT," &
           "DATA_CAPTURE_DT = @DATA_CAPTURE_DT," &
           "LASTUPDUSER_CD  = @LASTUPDUSER_CD," &
           "LASTUPD_DT      = @LASTUPD_DT" &
           " FROM " &
           " LORRIRIA_HSP" &
           " INNER JOIN" &
           " ( SELECT LORRIRIA_HSP.PATIENT_NO,LORRIRIA_HSP.HSP_HISTORY_NO,0 AS COST,CASE WHEN LORRIRIA_MED_COST.PATIENT_NO IS NULL THEN 0 ELSE 1 END AS CNT " &
           " FROM LORRIRIA_HSP " &
           " LEFT JOIN LORRIRIA_MED_COST ON      LORRIRIA_HSP.PATIENT_NO = LORRIRIA_MED_COST.PATIENT_NO " &
           " AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_MED_COST.HSP_HISTORY_NO " &
           " AND LORRIRIA_MED_COST.CH_NO = 0 " &
                        "	WHERE EXISTS (SELECT  PATIENT_NO,HSP_HISTORY_NO  FROM  MTW_MED_COST_INFO  WHERE      HOST_NM                             = @HOST_NM" &
                        " AND MTW_MED_COST_INFO.PATIENT_NO        = LORRIRIA_HSP.PATIENT_NO " &
           " AND MTW_MED_COST_INFO.HSP_HISTORY_NO    = LORRIRIA_HSP.HSP_HISTORY_NO )" &
           " ) " &
            "AS A" &
           " ON      LORRIRIA_HSP.PATIENT_NO      = A.PATIENT_NO " &
           " AND LORRIRIA_HSP.HSP_HISTORY_NO  = A.HSP_HISTORY_NO", False)
                    Else

                        ' totalMedCost is a sum of ISNULL terms, so a stay with no cost row gets
                        ' COST 0 because every left-joined column is NULL.
                        pDb.setSQL(String.Format(" UPDATE LORRIRIA_HSP SET " &
            " TOTAL_MED_COST  = A.COST," &
            "MED_COST_COUNT  = A.CNT," &
            "DATA_CAPTURE_DT = @DATA_CAPTURE_DT," &
            "LASTUPDUSER_CD  = @LASTUPDUSER_CD," &
            "LASTUPD_DT      = @LASTUPD_DT" &
            " FROM " &
            " LORRIRIA_HSP" &
            " INNER JOIN" &
            " ( SELECT LORRIRIA_HSP.PATIENT_NO,LORRIRIA_HSP.HSP_HISTORY_NO,({0}) AS COST,CASE WHEN LORRIRIA_MED_COST.PATIENT_NO IS NULL THEN 0 ELSE 1 END AS CNT " &
            " FROM LORRIRIA_HSP " &
            " LEFT JOIN LORRIRIA_MED_COST ON      LORRIRIA_HSP.PATIENT_NO = LORRIRIA_MED_COST.PATIENT_NO " &
            " AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_MED_COST.HSP_HISTORY_NO " &
            " AND LORRIRIA_MED_COST.CH_NO = 0 " &
                        "	WHERE EXISTS (SELECT  PATIENT_NO,HSP_HISTORY_NO  FROM  MTW_MED_COST_INFO  WHERE      HOST_NM                             = @HOST_NM" &
                        " AND MTW_MED_COST_INFO.PATIENT_NO        = LORRIRIA_HSP.PATIENT_NO " &
            " AND MTW_MED_COST_INFO.HSP_HISTORY_NO    = LORRIRIA_HSP.HSP_HISTORY_NO )" &
            " ) " &
             "AS A" &
            " ON      LORRIRIA_HSP.PATIENT_NO      = A.PATIENT_NO " &
            " AND LORRIRIA_HSP.HSP_HISTORY_NO  = A.HSP_HISTORY_NO", totalMedCost), False)

                    End If

                    ' String.Format only places the total expression into the SQL text. The host
                    ' name and the stamps are passed as parameters in both branches.
                    pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
                    pDb.setVal("@DATA_CAPTURE_DT", System.DateTime.Now)
                    pDb.setVal("@LASTUPDUSER_CD", CType(Me.Owner, frmBase)._userID)
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

                    cRecord = pDb.execNonQuery(False)

                    If cRecord = -1 Then Return False

                ' Transfer mode updates LORRIRIA_CH first and then rolls those totals up into
                ' LORRIRIA_HSP. The order matters because the second statement reads what the
                ' first one wrote.
                Case 0, 3, 4

                    If String.IsNullOrEmpty(totalMedCost) Then
                        pDb.setSQL(" UPDATE LORRIRIA_CH SET " &
           " TOTAL_MED_COST  = A.COST," &
           "MED_COST_COUNT  = A.CNT," &
           "DATA_CAPTURE_DT    = @DATA_CAPTURE_DT," &
           "LASTUPDUSER_CD     = @LASTUPDUSER_CD," &
           "LASTUPD_DT         = @LASTUPD_DT" &
           " FROM " &
           " LORRIRIA_CH" &
           " INNER JOIN" &
           " ( SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO,0 AS COST,CASE WHEN LORRIRIA_MED_COST.PATIENT_NO IS NULL THEN 0 ELSE 1 END AS CNT " &
           " FROM LORRIRIA_CH " &
           " LEFT JOIN LORRIRIA_MED_COST ON      LORRIRIA_CH.PATIENT_NO       = LORRIRIA_MED_COST.PATIENT_NO" &
           " AND LORRIRIA_CH.HSP_HISTORY_NO   = LORRIRIA_MED_COST.HSP_HISTORY_NO" &
           " AND LORRIRIA_CH.CH_NO            = LORRIRIA_MED_COST.CH_NO" &
                        "	WHERE EXISTS (SELECT  PATIENT_NO,HSP_HISTORY_NO ,CH_NO FROM  MTW_MED_COST_INFO  WHERE      HOST_NM                             = @HOST_NM" &
                        " AND MTW_MED_COST_INFO.PATIENT_NO        = LORRIRIA_CH.PATIENT_NO " &
           " AND MTW_MED_COST_INFO.HSP_HISTORY_NO    = LORRIRIA_CH.HSP_HISTORY_NO " &
           " AND MTW_MED_COST_INFO.CH_NO             = LORRIRIA_CH.CH_NO" &
           ")" &
            " ) " &
            "AS A" &
           " ON      LORRIRIA_CH.PATIENT_NO       = A.PATIENT_NO " &
           " AND LORRIRIA_CH.HSP_HISTORY_NO   = A.HSP_HISTORY_NO" &
           " AND LORRIRIA_CH.CH_NO            = A.CH_NO", False)
                    Else

                        ' Same as the stay version, but joined on all three keys, so each transfer
                        ' reads only its own cost row.
                        pDb.setSQL(String.Format(" UPDATE LORRIRIA_CH SET " &
            " TOTAL_MED_COST  = A.COST," &
            "MED_COST_COUNT  = A.CNT," &
            "DATA_CAPTURE_DT = @DATA_CAPTURE_DT," &
            "LASTUPDUSER_CD  = @LASTUPDUSER_CD," &
            "LASTUPD_DT      = @LASTUPD_DT" &
            " FROM " &
            " LORRIRIA_CH" &
            " INNER JOIN" &
            " ( SELECT LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO,LORRIRIA_CH.CH_NO,({0}) AS COST,CASE WHEN LORRIRIA_MED_COST.PATIENT_NO IS NULL THEN 0 ELSE 1 END AS CNT " &
            " FROM LORRIRIA_CH " &
            " LEFT JOIN LORRIRIA_MED_COST ON      LORRIRIA_CH.PATIENT_NO       = LORRIRIA_MED_COST.PATIENT_NO" &
            " AND LORRIRIA_CH.HSP_HISTORY_NO   = LORRIRIA_MED_COST.HSP_HISTORY_NO" &
            " AND LORRIRIA_CH.CH_NO            = LORRIRIA_MED_COST.CH_NO" &
            "	WHERE EXISTS (SELECT  PATIENT_NO,HSP_HISTORY_NO ,CH_NO FROM  MTW_MED_COST_INFO  WHERE      HOST_NM                             = @HOST_NM" &
            " AND MTW_MED_COST_INFO.PATIENT_NO        = LORRIRIA_CH.PATIENT_NO " &
            " AND MTW_MED_COST_INFO.HSP_HISTORY_NO    = LORRIRIA_CH.HSP_HISTORY_NO " &
            " AND MTW_MED_COST_INFO.CH_NO             = LORRIRIA_CH.CH_NO" &
            ")" &
            " ) " &
            "AS A" &
            " ON      LORRIRIA_CH.PATIENT_NO       = A.PATIENT_NO " &
            " AND LORRIRIA_CH.HSP_HISTORY_NO   = A.HSP_HISTORY_NO" &
            " AND LORRIRIA_CH.CH_NO            = A.CH_NO", totalMedCost), False)

                    End If

                    pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
                    pDb.setVal("@DATA_CAPTURE_DT", System.DateTime.Now)
                    pDb.setVal("@LASTUPDUSER_CD", CType(Me.Owner, frmBase)._userID)
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

                    cRecord = pDb.execNonQuery(False)

                    If cRecord = -1 Then Return False


                    '転科の合計を入退院歴に集計
                    pDb.setSQL(" UPDATE LORRIRIA_HSP SET " &
           " TOTAL_MED_COST = A.COST,MED_COST_COUNT = CASE WHEN A.CNT > 0 THEN 1 ELSE 0 END," &
           "DATA_CAPTURE_DT    = @DATA_CAPTURE_DT," &
           "LASTUPDUSER_CD     = @LASTUPDUSER_CD," &
           "LASTUPD_DT         = @LASTUPD_DT" &
           " FROM LORRIRIA_HSP" &
           " INNER JOIN" &
           " ( SELECT PATIENT_NO,HSP_HISTORY_NO,SUM(TOTAL_MED_COST) AS COST,SUM(MED_COST_COUNT) AS CNT FROM LORRIRIA_CH " &
                    "	WHERE EXISTS (SELECT  PATIENT_NO,HSP_HISTORY_NO  FROM  MTW_MED_COST_INFO  WHERE      HOST_NM                             = @HOST_NM" &
                    " AND MTW_MED_COST_INFO.PATIENT_NO        = LORRIRIA_CH.PATIENT_NO " &
           " AND MTW_MED_COST_INFO.HSP_HISTORY_NO    = LORRIRIA_CH.HSP_HISTORY_NO" &
           " ) GROUP BY  LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO" &
           " )" &
           " AS A" &
           " ON      LORRIRIA_HSP.PATIENT_NO       = A.PATIENT_NO " &
           " AND LORRIRIA_HSP.HSP_HISTORY_NO   = A.HSP_HISTORY_NO", False)

                    ' For each touched stay, COST becomes the sum of all its transfers' totals,
                    ' including transfers not touched this run. The count is capped at 1: transfer
                    ' counts of 1, 1 and 0 sum to 2, and the stay gets 1.
                    pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
                    pDb.setVal("@DATA_CAPTURE_DT", System.DateTime.Now)
                    pDb.setVal("@LASTUPDUSER_CD", CType(Me.Owner, frmBase)._userID)
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)

                    cRecord = pDb.execNonQuery(False)

                    If cRecord = -1 Then Return False

            End Select

            Return True

        Catch
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ワークテーブルの削除
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <remarks></remarks>
    Private Function delWrk(ByRef pDb As clsDB) As Boolean
        ' Removes every work row for this host. runProc calls it before any work and again right
        ' after Commit, both times outside the transaction.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "ワークテーブルの削除 Start")

        Try

            Dim cRecord As Integer = -1


            pDb.setSQL(" DELETE FROM MTW_MED_COST_INFO WHERE HOST_NM   =@HOST_NM", False)

            pDb.setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setVal("@HOST_NM", clsConst.CST_HOST_NM)
            cRecord = pDb.execNonQuery(False)

            If cRecord = -1 Then Return False

            Return True

        Catch
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 合計フィールド文字列取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getTotalField() As String
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "医療費の合計フィールド文字列取得")

        ' Stays Nothing until the first qualifying item. Concatenating onto Nothing in VB gives
        ' just the new term.
        Dim totalString As String = Nothing

        Try

            ' Opens its own connection, so this read runs outside the update transaction.
            Using pDb As New clsDB(clsSysMst.ctlConfigData, False)


                ' Reads every item row with no SQL filter; the check on TOTAL_OBJECT_FLG is done
                ' below, on the parsed value.
                pDb.setSQLDa(" SElECT  MED_COST_CD ,TOTAL_OBJECT_FLG  FROM MTM_MED_COST_ITM ", False)


                Using dt As New DataTable

                    ' An empty result skips the loop and leaves totalString as Nothing.
                    pDb.execQueryDa(dt)


                    '結果判定
                    If dt.Rows.Count <> 0 Then

                        For Each dr As DataRow In dt.Rows

                            Dim flgNum As Integer = 0
                            Dim medNum As Integer = 0
                            If Integer.TryParse(dr("TOTAL_OBJECT_FLG").ToString, flgNum) Then

                                If flgNum = -1 AndAlso Integer.TryParse(dr("MED_COST_CD").ToString, medNum) Then

                                    ' Builds one term per item whose flag parses to -1, with the
                                    ' code padded to two digits. Codes 1 and 12 give "+
                                    ' ISNULL(MED_COST01,0)+ ISNULL(MED_COST12,0)". Rows whose flag
                                    ' or code does not parse are skipped.
                                    totalString = totalString & "+ ISNULL(MED_COST" & medNum.ToString("00") & ",0)"

                                End If
                            End If

                        Next

                    End If
                End Using


                If Not String.IsNullOrEmpty(totalString) Then
                    ' Drops the leading plus sign so the string can be used as a single
                    ' expression. When no item qualifies, Nothing is returned and UpdateMedCost
                    ' uses 0 instead.
                    totalString = totalString.Remove(0, 1)
                End If

            End Using


            Return totalString


        Catch
            Throw
        End Try

    End Function

#Region "終了前の処理"
    '-----------------------------------------------------------------------------------------------------
    ' 終了前の処理
    '-----------------------------------------------------------------------------------------------------
    Protected Overrides Sub EndProc()
        ' Sets this form's close flag before the base close step runs. CancelProc reaches here
        ' through its Finally block.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "終了処理 Start")

        Try
            'クロース - 本画面のフラグを設定
            setCloseFlg()
            MyBase.EndProc()

        Catch
            Throw
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' F7キー押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        ' Returns True whenever runProc finishes without throwing, whether it updated data, found
        ' no patient, or stopped at the input check or the confirmation. Any exception goes to the
        ' caller.
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "Ｆ７キー押下処理 START")

        Try
            'No1. 更新
            runProc()

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function


End Class
