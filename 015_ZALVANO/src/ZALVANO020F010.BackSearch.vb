' Builds and runs the return-reminder searches for this screen, and reports which reminder target
' the user picked. Each search follows the same path inside a retry loop: it opens a clsDB, sets
' the SQL from CreateSqlGetDataBack in its own search mode, binds the parameters shared by every
' search through SetSqlParmCommonBack, binds its own keys and then runs the query. The three grid
' searches merge their rows into the shared table pdtBack, remove the trailing summary row and
' bind the result to dgv120ZALVANO020F010. GetDataBackFromDetail instead returns its raw table to
' the caller. A SqlException carrying the deadlock number reruns the whole attempt until
' C_DEADLOCK_RETRY retries are used up, and any other error is rethrown.
Option Explicit On

Imports System.Data.SqlClient
Imports TELREMEX

''' -----------------------------------------------------------------------------
''' Project	 : M_Lending(ZALVANO)
''' Class	 : ZALVANO020F010
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' 返却督促／返却督促（不在理由）画面クラス
''' </summary>
Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

    '============================================================================
    ' コントロール宣言
    '============================================================================

    '============================================================================
    ' クラス変数宣言
    '============================================================================
    '----<部品クラス>-----------------------------------------------------------

    '----<汎用変数>-------------------------------------------------------------

    '----<定数用>---------------------------------------------------------------
    Private Const CST_INT_SLIPCD_LENGTH As Integer = 10      '伝票コード桁数


    '返却督促または返却督促(不在理由)取得処理
    Public Function GetBackOrder() As Enum_BackOrder

        ' Maps the reminder-target radio buttons to an Enum_BackOrder value. Select Case True
        ' takes the first Case whose Checked is True, so rdo107 is tested before rdo108, and
        ' rdo108 before rdo109.
        log(clsSysMst.logLevel.DBG, "GetBackOrder", "（返却督促）督促先の取得 Start")

        Dim retEnum_BackOrder As Enum_BackOrder = Nothing

        Try
            Select Case True
                Case rdo107ZALVANO020F010.Checked
                    retEnum_BackOrder = Enum_BackOrder.BorrowerDiv
                Case rdo108ZALVANO020F010.Checked
                    retEnum_BackOrder = Enum_BackOrder.Borrower
                Case rdo109ZALVANO020F010.Checked
                    retEnum_BackOrder = Enum_BackOrder.LendLct
                ' NoDemand is the result when none of the three target radios is checked.
                Case Else
                    retEnum_BackOrder = Enum_BackOrder.NoDemand
            End Select
        Catch ex As Exception

            ' Throw without an operand rethrows the same exception and keeps its original stack
            ' trace; the other methods here use the same pattern.
            Throw

        End Try

        Return retEnum_BackOrder

    End Function

    '返却督促検索ボタン押下時処理
    Private Function GetDataBack() As Boolean

        ' Search-button search, run in FromSearchBtn mode with only the issue-date range and
        ' passed-days keys bound. It returns True only when the new rows pass the first
        ' ChkDspCount and the merged pdtBack passes the second.
        log(clsSysMst.logLevel.DBG, "GetDataBack", "（返却督促）返却督促検索処理 Start")

        Dim ret As Boolean = False

        Try
            'ソート設定の解除
            pdtBack.DefaultView.Sort = Nothing

            ' blnTran is True only while a deadlock retry is pending, and intDLCnt counts the
            ' retries already taken.
            Dim blnTran As Boolean = False
            Dim intDLCnt As Integer = 0

            '排他４：トランザクション制御を開始
            Do
                Try
                    ' htSearchInfo is created anew on each attempt, so keys stored during a
                    ' deadlocked attempt are not carried into the retry.
                    Dim htSearchInfo As New Hashtable
                    Using db As New clsDB(clsSysMst.ctlConfigData, False)

                        'SQL文の生成
                        db.setSQLDa(CreateSqlGetDataBack(htSearchInfo, Enum_SearchModeBack.FromSearchBtn), False)
                        '共通のパラメータセット
                        SetSqlParmCommonBack(db)

                        'SQL用パラメータの設定
                        'quickSearchで必要なキーだけ取り出す
                        Dim strKeyStr As String
                        ' A key is bound only if htSearchInfo holds it after CreateSqlGetDataBack
                        ' has run, so a parameter is declared only when the SQL build supplied a
                        ' value for it.
                        strKeyStr = "@ISSUE_DTFROM"
                        If htSearchInfo.Contains(strKeyStr) = True Then
                            db.setParamDa(strKeyStr, 2)
                            db.setValDa(strKeyStr, htSearchInfo.Item(strKeyStr).ToString)
                        End If
                        strKeyStr = "@ISSUE_DTTO"
                        If htSearchInfo.Contains(strKeyStr) = True Then
                            db.setParamDa(strKeyStr, 2)
                            db.setValDa(strKeyStr, htSearchInfo.Item(strKeyStr).ToString)
                        End If
                        strKeyStr = "@PASSED_DAYS"
                        If htSearchInfo.Contains(strKeyStr) = True Then
                            db.setParamDa(strKeyStr, 0)
                            db.setValDa(strKeyStr, htSearchInfo.Item(strKeyStr).ToString)
                        End If
                        'SQL実行
                        Using dtGetDataBack As New DataTable
                            db.execQueryDa(dtGetDataBack)

                            '該当データあり
                            ret = ChkDspCount(dtGetDataBack, True)
                            ' When the first ChkDspCount returns False, nothing is merged, pdtBack
                            ' keeps its earlier rows and False is returned.
                            If ret = True Then
                                'DataTable(pdtBack)にSQLの実行結果を格納
                                pdtBack = MergeDataTable(pdtBack, dtGetDataBack)

                                'サマリーデータ行の削除(最終行に存在)
                                DelSummaryData()

                                '総行数チェック
                                ret = ChkDspCount(pdtBack, False)
                            End If
                        End Using

                    End Using

                    'グリッドに検索結果を表示
                    pdtBack.AcceptChanges()
                    ' AcceptChanges marks every row of pdtBack as Unchanged before binding, so the
                    ' grid starts with no pending row states; this step runs even when nothing was
                    ' merged.
                    dgv120ZALVANO020F010.DataSource = pdtBack

                    'トランザクション解除
                    blnTran = False
                Catch exSql As SqlException
                    ' Only the deadlock error number is retried. For example, with
                    ' C_DEADLOCK_RETRY = 3, deadlocks on attempts one to three raise intDLCnt to
                    ' 1, 2 and 3 and rerun the attempt; a fourth deadlock finds 3 >= 3 and is
                    ' rethrown, so the query runs at most four times.
                    If exSql.Number = clsSysMst.sqlErrCode.DeadLock Then
                        'デッドロック発生時

                        '最大再実行回数に達している場合
                        If intDLCnt >= C_DEADLOCK_RETRY Then
                            Throw
                        Else
                            intDLCnt += 1
                            blnTran = True
                            ' Continue Do jumps to the Loop Until test, which sees blnTran True
                            ' and starts a new attempt with a fresh clsDB.
                            Continue Do
                        End If
                    Else
                        ' blnTran is cleared before any non-deadlock SQL error is rethrown, so the
                        ' loop is left.
                        blnTran = False
                        Throw
                    End If
                End Try
            Loop Until blnTran = False

        Catch ex As Exception

            Throw

        End Try

        Return ret

    End Function

    '返却督促検索ボタン押下時処理(検索画面から起動)
    Private Function GetDataBackFromSearch() As Boolean
        ' Search launched from the search screen. It follows the same flow as GetDataBack but runs
        ' in FromMSR mode and binds the @USER_CD and @SEARCH_NO keys.
        log(clsSysMst.logLevel.DBG, "GetDataBackFromSearch", "（返却督促）検索画面からの返却督促検索処理 Start")
        Dim ret As Boolean = False

        Dim htSearchInfo As Hashtable = Nothing

        Try
            '検索情報格納Hashtable生成
            htSearchInfo = New Hashtable

            'ソート設定の解除
            pdtBack.DefaultView.Sort = Nothing

            ' htSearchInfo is created once before the loop here, so on a deadlock retry
            ' CreateSqlGetDataBack receives the same table, still holding whatever the earlier
            ' attempt put in it.
            Dim blnTran As Boolean = False
            Dim intDLCnt As Integer = 0

            '排他４：トランザクション制御を開始
            Do
                Try
                    Using db As New clsDB(clsSysMst.ctlConfigData, False)

                        'SQL文の生成
                        db.setSQLDa(CreateSqlGetDataBack(htSearchInfo, Enum_SearchModeBack.FromMSR), False)
                        '共通のパラメータセット
                        SetSqlParmCommonBack(db)

                        'SQL用パラメータの設定
                        'quickSearchで必要なキーだけ取り出す
                        Dim strKeyStr As String
                        strKeyStr = "@USER_CD"
                        If htSearchInfo.Contains(strKeyStr) = True Then
                            db.setParamDa(strKeyStr, 5)
                            db.setValDa(strKeyStr, htSearchInfo.Item(strKeyStr).ToString)
                        End If
                        strKeyStr = "@SEARCH_NO"
                        If htSearchInfo.Contains(strKeyStr) = True Then
                            db.setParamDa(strKeyStr, 0)
                            db.setValDa(strKeyStr, htSearchInfo.Item(strKeyStr).ToString)
                        End If
                        'SQL実行
                        Using dtGetDataBack As New DataTable
                            db.execQueryDa(dtGetDataBack)

                            '該当データあり
                            ret = ChkDspCount(dtGetDataBack, True)
                            If ret = True Then
                                'DataTable(pdtBack)にSQLの実行結果を格納
                                pdtBack = MergeDataTable(pdtBack, dtGetDataBack)

                                'サマリーデータ行の削除(最終行に存在)
                                DelSummaryData()

                                '総行数チェック
                                ret = ChkDspCount(pdtBack, False)
                            End If
                        End Using

                    End Using
                    'グリッドに検索結果を表示
                    pdtBack.AcceptChanges()
                    dgv120ZALVANO020F010.DataSource = pdtBack

                    'トランザクション解除
                    blnTran = False
                Catch exSql As SqlException
                    If exSql.Number = clsSysMst.sqlErrCode.DeadLock Then
                        'デッドロック発生時

                        '最大再実行回数に達している場合
                        If intDLCnt >= C_DEADLOCK_RETRY Then
                            Throw
                        Else
                            intDLCnt += 1
                            blnTran = True
                            Continue Do
                        End If
                    Else
                        blnTran = False
                        Throw
                    End If
                End Try
            Loop Until blnTran = False

        Catch ex As Exception

            Throw
        Finally
            ' Finally releases the reference to the search-key table whether the search returns or
            ' throws.
            htSearchInfo = Nothing
        End Try

        Return ret

    End Function

    '返却督促検索ボタン押下時処理(検索番号)
    Private Sub GetDataBackFromNumber()
        ' Search by a typed number. It validates msk103ZALVANO020F010 against the selected radio,
        ' handles the unupdated-grid check, runs the FromNumber query and then refreshes the grid
        ' format, the print button, the counts and the key box. Unlike the other grid searches, it
        ' does not clear the sort on pdtBack's view.
        log(clsSysMst.logLevel.DBG, "GetDataBack", "（返却督促）返却督促検索処理（番号） Start")

        Dim ret As Boolean = False

        Dim htSearchInfo As Hashtable = Nothing

        ' Finally restores the default cursor, and it also runs for the early Return after a
        ' validation error.
        Me.Cursor = Cursors.WaitCursor

        Try
            htSearchInfo = New Hashtable
            Dim strErr As String = Nothing
            Select Case True
                Case rdo100ZALVANO020F010.Checked
                    '必須チェック
                    If String.IsNullOrEmpty(msk103ZALVANO020F010.Text) = True Then
                        strErr = rdo100ZALVANO020F010.Text
                    End If
                Case rdo101ZALVANO020F010.Checked
                    '必須チェック
                    If String.IsNullOrEmpty(msk103ZALVANO020F010.Text) = True Then
                        strErr = rdo101ZALVANO020F010.Text
                    End If
                ' When neither rdo100 nor rdo101 is checked, the key must be exactly
                ' CST_INT_SLIPCD_LENGTH characters long. A 9-character entry sets strErr to
                ' rdo102's caption, while a 10-character entry passes.
                Case Else
                    '存在桁数チェック
                    If msk103ZALVANO020F010.Text.Length <> CST_INT_SLIPCD_LENGTH Then
                        strErr = rdo102ZALVANO020F010.Text
                    End If
            End Select

            ' strErr holds the caption of the radio whose check failed. E0001 is raised against
            ' the key box, nextErrForm is called and the search is skipped.
            If String.IsNullOrEmpty(strErr) = False Then
                addErrList("E0001", msk103ZALVANO020F010.Name, strErr, Nothing)
                nextErrForm()
                Return
            End If


            '未更新チェック
            pdtBack = DirectCast(dgv120ZALVANO020F010.DataSource, DataTable)
            If pdtBack IsNot Nothing Then
                ' ClearDataBack runs only when ChkUpdated returns True for column
                ' c01120ZALVANO020F010.
                If ChkUpdated(dgv120ZALVANO020F010, c01120ZALVANO020F010.Name, True) = True Then
                    '未更新
                    ClearDataBack()
                End If
            End If

            Dim blnTran As Boolean = False
            Dim intDLCnt As Integer = 0

            '排他４：トランザクション制御を開始
            Do
                Try
                    Using db As New clsDB(clsSysMst.ctlConfigData, False)

                        'SQL文の生成
                        db.setSQLDa(CreateSqlGetDataBack(htSearchInfo, Enum_SearchModeBack.FromNumber), False)
                        '共通のパラメータセット
                        SetSqlParmCommonBack(db)

                        'SQL用パラメータの設定
                        'quickSearchで必要なキーだけ取り出す
                        Dim strKeyStr As String
                        ' The input mode and input value keys are bound only if
                        ' CreateSqlGetDataBack stored them in htSearchInfo.
                        strKeyStr = "@INPUT_MODE"
                        If htSearchInfo.Contains(strKeyStr) = True Then
                            db.setParamDa(strKeyStr, 5)
                            db.setValDa(strKeyStr, htSearchInfo.Item(strKeyStr).ToString)
                        End If
                        strKeyStr = "@INPUT_VALUE"
                        If htSearchInfo.Contains(strKeyStr) = True Then
                            db.setParamDa(strKeyStr, 5)
                            db.setValDa(strKeyStr, htSearchInfo.Item(strKeyStr).ToString)
                        End If
                        'SQL実行
                        Using dtGetDataBack As New DataTable
                            db.execQueryDa(dtGetDataBack)

                            '該当データあり
                            ret = ChkDspCount(dtGetDataBack, True)
                            If ret = True Then
                                'DataTable(pdtBack)にSQLの実行結果を格納
                                pdtBack = MergeDataTable(pdtBack, dtGetDataBack)

                                'サマリーデータ行の削除(最終行に存在)
                                DelSummaryData()

                                '総行数チェック
                                ret = ChkDspCount(pdtBack, False)
                            End If
                        End Using

                    End Using
                    'グリッドに検索結果を表示
                    If pdtBack IsNot Nothing Then
                        ' pdtBack can still be Nothing at this point when no table was bound
                        ' before and the new rows failed the first ChkDspCount.
                        pdtBack.AcceptChanges()
                    End If
                    ' Grid formatting, print-button state and row counts are refreshed after every
                    ' completed attempt, whether or not rows matched.
                    dgv120ZALVANO020F010.DataSource = pdtBack

                    '一覧表の項目を整形
                    SetFormatGridRow(dgv120ZALVANO020F010, htDgvColNmBack)
                    '印刷ボタン押下可否制御
                    SetControlPrintBack()
                    '件数をセット
                    SetCount(pdtBack, lbl116ZALVANO020F010, lbl118ZALVANO020F010)

                    '該当データありの場合、検索キーをクリア
                    If ret = True Then
                        ' The key box is emptied only after a matching search, so a number that
                        ' found nothing stays in place for correction; focus returns to the box in
                        ' both cases.
                        msk103ZALVANO020F010.Text = Nothing
                    End If
                    '検索キーを選択
                    msk103ZALVANO020F010.Focus()

                    'トランザクション解除
                    blnTran = False
                Catch exSql As SqlException
                    If exSql.Number = clsSysMst.sqlErrCode.DeadLock Then
                        'デッドロック発生時

                        '最大再実行回数に達している場合
                        If intDLCnt >= C_DEADLOCK_RETRY Then
                            Throw
                        Else
                            intDLCnt += 1
                            blnTran = True
                            Continue Do
                        End If
                    Else
                        blnTran = False
                        Throw
                    End If
                End Try
            Loop Until blnTran = False

        Catch ex As Exception

            Throw
        Finally
            htSearchInfo = Nothing
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '返却督促検索処理(条件検索から起動)
    Public Function GetDataBackFromDetail() As DataTable
        ' Detail-condition search: it runs the FromDetail SQL with the common parameters plus
        ' those set by cliZALVANO020F020.SetDetailParameters. It returns the query result as is
        ' and touches neither pdtBack nor the grid.
        log(clsSysMst.logLevel.DBG, "GetDataBackFromDetail", "（返却督促）条件検索からの返却督促検索処理 Start")

        Dim retDT As DataTable

        Dim htSearchInfo As Hashtable = Nothing

        Try
            ' retDT is created once before the loop, so a deadlock retry runs the query again into
            ' the same table object.
            retDT = New DataTable

            '検索情報格納Hashtable生成
            htSearchInfo = New Hashtable

            Dim blnTran As Boolean = False
            Dim intDLCnt As Integer = 0

            '排他４：トランザクション制御を開始
            Do
                Try
                    Using db As New clsDB(clsSysMst.ctlConfigData, False)

                        'SQL文の生成
                        db.setSQLDa(CreateSqlGetDataBack(htSearchInfo, Enum_SearchModeBack.FromDetail), False)
                        '共通のパラメータセット
                        SetSqlParmCommonBack(db)

                        '明細用パラメータの設定
                        cliZALVANO020F020.SetDetailParameters(Me, frmZALVANO020F020, db, ZALVANO020F020.Enum_SrchExeMode.eUrgedBack, clsZALVANO020F020.Enum_SelType.DetailSelect)

                        'SQL実行
                        db.execQueryDa(retDT)

                    End Using

                    'トランザクション解除
                    blnTran = False
                Catch exSql As SqlException
                    If exSql.Number = clsSysMst.sqlErrCode.DeadLock Then
                        'デッドロック発生時

                        '最大再実行回数に達している場合
                        If intDLCnt >= C_DEADLOCK_RETRY Then
                            Throw
                        Else
                            intDLCnt += 1
                            blnTran = True
                            Continue Do
                        End If
                    Else
                        blnTran = False
                        Throw
                    End If
                End Try
            Loop Until blnTran = False

        Catch ex As Exception

            Throw
        Finally
            htSearchInfo = Nothing
        End Try

        ' The returned table is not disposed here; ownership passes to the caller.
        Return retDT

    End Function

    '貸出、返却共通パラメータ設定処理(返却)
    Private Sub SetSqlParmCommonBack(ByRef db As clsDB)
        ' Binds the parameters that every return-reminder query uses: @NOW_DT, plus one flag for
        ' each of the check boxes chk084 to chk088, mapped in order to @LENDITEM_CD_CHK1 to
        ' @LENDITEM_CD_CHK5. Each search method calls it right after setSQLDa and before binding
        ' its own keys.
        log(clsSysMst.logLevel.DBG, "SetSqlParmCommonBack", "（返却督促）共通の検索パラメータ設定 Start")

        Try
            '現在日付
            db.setParamDa("@NOW_DT", clsDB.Enum_dbType.dbDateTime)
            ' Only the date part of the current local time is formatted, as yyyy/MM/dd, for this
            ' DateTime parameter, so the time of day is not sent.
            db.setValDa("@NOW_DT", Now.ToString("yyyy/MM/dd"))

            db.setParamDa("@LENDITEM_CD_CHK1", clsDB.Enum_dbType.dbNVarChar)
            ' GetLendItemChkValue turns each box into "1" or "0", so each flag depends on both the
            ' visibility and the check state of its box.
            db.setValDa("@LENDITEM_CD_CHK1", GetLendItemChkValue(chk084ZALVANO020F010))
            db.setParamDa("@LENDITEM_CD_CHK2", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@LENDITEM_CD_CHK2", GetLendItemChkValue(chk085ZALVANO020F010))
            db.setParamDa("@LENDITEM_CD_CHK3", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@LENDITEM_CD_CHK3", GetLendItemChkValue(chk086ZALVANO020F010))
            db.setParamDa("@LENDITEM_CD_CHK4", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@LENDITEM_CD_CHK4", GetLendItemChkValue(chk087ZALVANO020F010))
            db.setParamDa("@LENDITEM_CD_CHK5", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@LENDITEM_CD_CHK5", GetLendItemChkValue(chk088ZALVANO020F010))

        Catch ex As Exception

            Throw
        End Try

    End Sub

    '貸出物名称チェック(貸出、返却両方)
    Private Function GetLendItemChkValue(ByRef pChk As BT_CheckBox) As String
        ' Returns "1" only for a box that is both visible and checked. For example, a checked but
        ' hidden box gives "0", and since "0" is set before the test the result is never Nothing.
        log(clsSysMst.logLevel.DBG, "GetLendItemChkValue", "（返却督促）貸出物の選択情報取得 Start")

        Dim ret As String = Nothing

        Try
            ret = "0" '0:条件外

            If pChk.Visible = True AndAlso pChk.Checked = True Then
                ret = "1"
            End If

        Catch ex As Exception

            Throw
        End Try
        Return ret
    End Function

End Class
