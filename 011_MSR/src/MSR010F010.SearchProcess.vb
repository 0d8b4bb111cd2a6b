' Runs searches for five numbered result slots and records their results and history in per-user
' search tables, keyed by USER_CD and SEARCH_NO. SearchProc is the main path. It takes the
' condition-input control held in ctlMSR000C010, validates its input and gets the generated SQL.
' Inside one transaction it then clears the slot, runs the SQL, checks the result against a
' configured maximum, stores the control values, conditions and summary counts, and commits before
' refreshing the display. chkSearchControl, getSearchNo, chkExist and getSearchCtlName map between
' control names, slot numbers and slot labels. cpySearchData clears slot 0 and copies a slot's
' rows to another slot number.
Imports TELREMEX
Imports XCM.clsUtility

Partial Public Class MSR010F010
    Inherits MSR.MSR000F010

    ''' <summary>
    ''' This holds the current condition-input control. It stays Nothing until one is set, and
    ''' chkSearchControl and SearchProc treat Nothing as "no control loaded yet".
    ''' </summary>
    'Private ctlMSR000C010 As MSR000C010

    ''' <summary>
    ''' Slot n, from 1 to 5, uses button btn0n4 and labels lbl0n1 and lbl0n9. chkExist and
    ''' SearchProc choose among them by slot number.
    ''' </summary>
    'Friend WithEvents btn024MSR010F010 As System.Windows.Forms.Button
    'Friend WithEvents lbl021MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents lbl019MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents btn034MSR010F010 As System.Windows.Forms.Button
    'Friend WithEvents lbl031MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents lbl029MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents btn054MSR010F010 As System.Windows.Forms.Button
    'Friend WithEvents lbl051MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents lbl049MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents btn044MSR010F010 As System.Windows.Forms.Button
    'Friend WithEvents lbl041MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents lbl039MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents btn064MSR010F010 As System.Windows.Forms.Button
    'Friend WithEvents lbl061MSR010F010 As System.Windows.Forms.Label
    'Friend WithEvents lbl059MSR010F010 As System.Windows.Forms.Label

    '******************************************************************************
    '* 機能概要 * 検索条件入力操作の際にコントロールが変わるためのライン処理.
    '* 戻り値   * TRUE:コントロールが入れ替わる 
    '*          * FALSE:検索したコントロールとプレ設定されているコントロールが同一
    '******************************************************************************
    Private Function chkSearchControl(ByVal CtlName As String) As Boolean

        log(clsSysMst.logLevel.DBG, "chkSearchControl", "検索条件画面切り替えチェック START")

        Try

            '初回ロードの場合(本画面起動直後)
            If ctlMSR000C010 Is Nothing = True Then

                ' When no condition control has been loaded yet, the caller must always load one,
                ' so True is returned without looking at the name.
                Return True

            End If

            '設定されているコントロールと同じ場合
            If ctlMSR000C010.Name = CtlName = True Then

                ' The loaded control already has the requested name, so the caller can keep it
                ' rather than replacing it.
                Return False

            End If

            ' A control is loaded but under a different name, so the caller must swap it for the
            ' requested one.
            Return True

        Catch ex As Exception

            ' Rethrows with the original stack trace so the caller's handler sees where the
            ' failure happened.
            Throw

        End Try

    End Function

    '******************************************************************************
    '* 機能概要 * 検索番号をコントロール名より取得
    '* 戻り値   * 検索番号(該当なし:0)
    '******************************************************************************
    Private Function getSearchNo(ByVal name As String) As Integer

        log(clsSysMst.logLevel.DBG, "getSearchNo", "検索番号をコントロール名より取得 START")

        Try

            '検索結果コントロールインデックス
            Select Case CInt(name.Substring(3, 3))

                ' The three characters after the three-letter prefix are read as the control id.
                ' For example, "btn024MSR010F010" gives "024", which is 24 and slot 1, and
                ' "lbl073..." gives 73, which is slot 2. Each slot n owns ids n4 to n7 plus three
                ' ids in the 70–84 range. A name shorter than six characters, or one whose id part
                ' is not numeric, throws instead of returning 0.
                Case 24, 25, 26, 27, 70, 71, 72 : Return 1
                Case 34, 35, 36, 37, 73, 74, 75 : Return 2
                Case 44, 45, 46, 47, 76, 77, 78 : Return 3
                Case 54, 55, 56, 57, 79, 80, 81 : Return 4
                Case 64, 65, 66, 67, 82, 83, 84 : Return 5

            End Select

            ' A numeric id that belongs to no slot, such as 28 or 99, returns 0, which callers
            ' treat as "no slot".
            Return 0

        Catch ex As Exception

            ' Exceptions from Substring or CInt on a malformed name reach the caller unchanged.
            Throw

        End Try

    End Function

    '******************************************************************************
    '* 機能概要 * 検索処理
    '* 戻り値   * TRUE:検索対象有
    '*          * FALSE:検索対象無
    '******************************************************************************
    Public Function chkExist(ByVal searchNo As Integer, Optional ByVal chkCnt As Boolean = True, Optional msg As Boolean = True) As Boolean

        ' Decides whether slot searchNo holds data by reading the text of one of its labels.
        ' chkCnt True reads the lbl0n1 label and False reads the lbl0n9 label. msg controls
        ' whether the user is told when the slot is empty.
        log(clsSysMst.logLevel.DBG, "chkExist", "検索結果の存在確認 START")

        ' 対象件数テキストボックス文字列確認変数
        Dim NumText As String = String.Empty

        Try

            '対象件数の場合
            If chkCnt = True Then

                ' A searchNo outside 1–5 matches no case and leaves NumText empty, so the method
                ' reports "no data" for it.
                Select Case searchNo

                    Case 1 : NumText = lbl021MSR010F010.Text
                    Case 2 : NumText = lbl031MSR010F010.Text
                    Case 3 : NumText = lbl041MSR010F010.Text
                    Case 4 : NumText = lbl051MSR010F010.Text
                    Case 5 : NumText = lbl061MSR010F010.Text

                End Select

            Else

                Select Case searchNo

                    Case 1 : NumText = lbl019MSR010F010.Text
                    Case 2 : NumText = lbl029MSR010F010.Text
                    Case 3 : NumText = lbl039MSR010F010.Text
                    Case 4 : NumText = lbl049MSR010F010.Text
                    Case 5 : NumText = lbl059MSR010F010.Text

                End Select

            End If

            '検索情報無しの場合
            If NumText = "0" OrElse NumText = String.Empty Then

                'メッセージ設定
                If msg = True Then
                    ' E0010 is shown only when the caller asked for messages. Passing msg False
                    ' lets a caller test several slots silently.
                    showMsg("E0010")
                End If

                ' Only the exact text "0" or an empty label counts as empty. The comparison is on
                ' strings, so text such as "00" or " 0" is treated as existing data.
                Return False

            End If

            ' Any other label text, for example "125", means the slot has results.
            Return True

        Catch ex As Exception

            Throw

        Finally

            NumText = Nothing

        End Try

    End Function

    '******************************************************************************
    '* 機能概要 * 検索結果情報クリア
    '******************************************************************************
    Private Sub clnSeachData(ByRef SearchNo As Integer)

        ' Standalone form of the clear, used when no caller transaction exists. It opens its own
        ' connection and transaction and delegates to the overload that takes a clsDB, always with
        ' the default NORMAL_SEARCH type.
        log(clsSysMst.logLevel.DBG, "clnSeachData", "検索結果情報クリア START")

        Try

            Using db = New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    ' The deletes in the overload run on this transaction, so either all of the
                    ' slot's tables are cleared or none are.
                    db.ctlTran(clsDB.Enum_TranMode.Begin)

                    '検索結果情報削除
                    clnSeachData(db, SearchNo)

                    ' Commit happens only if every delete succeeded. An exception skips it and
                    ' leaves the rollback below to undo partial deletes.
                    db.ctlTran(clsDB.Enum_TranMode.Commit)

                Finally

                    ' If an exception skipped the Commit, the transaction is still open and is
                    ' rolled back here before the Using block disposes the connection.
                    If db.statTran() = True Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If

                End Try

            End Using

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Sub

    '******************************************************************************
    '* 機能概要 * 検索結果情報クリア
    '******************************************************************************
    Private Sub clnSeachData(ByRef db As clsDB _
                           , ByRef SearchNo As Integer _
                           , Optional ByVal type As MSR000C010.ENUM_SEARCH_TYPE = MSR000C010.ENUM_SEARCH_TYPE.NORMAL_SEARCH)

        ' Deletes a user's rows for one slot inside the caller's transaction; it neither begins
        ' nor commits one. The type decides whether the stored result rows are deleted too.
        log(clsSysMst.logLevel.DBG, "clnSeachData", "検索結果情報クリア START")

        Try

            '処理区分:通常検索(新規)の場合
            If type = MSR000C010.ENUM_SEARCH_TYPE.NORMAL_SEARCH = True Then


                ' NORMAL_SEARCH starts a fresh search, so all four tables are cleared for the user
                ' and slot, including MTT_SEARCH_RESULT.
                Dim SqlList() As String = {"DELETE FROM MTT_SEARCH_INFO" _
                                                & " WHERE USER_CD   = @USER_CD" _
                                                & "   AND SEARCH_NO = @SEARCH_NO" _
                                                , "DELETE FROM MTT_SEARCH_RESULT" _
                                                & " WHERE USER_CD   = @USER_CD" _
                                                & "   AND SEARCH_NO = @SEARCH_NO" _
                                                , "DELETE FROM MTT_SEARCH_CTRL" _
                                                & " WHERE USER_CD   = @USER_CD" _
                                                & "   AND SEARCH_NO = @SEARCH_NO" _
                                                , "DELETE FROM MTT_SEARCH_CND" _
                                                & " WHERE USER_CD   = @USER_CD" _
                                                & "   AND SEARCH_NO = @SEARCH_NO"
                                            }

                ' Each statement gets its SQL text and then its slot parameters again. The DELETE
                ' texts reference @USER_CD and @SEARCH_NO, which the PARAM_ONLY call must supply
                ' before every execution.
                For Each Sql As String In SqlList

                    db.setSQL(Sql)
                    setSql(db, ENUM_SQL.PARAM_ONLY, SearchNo)
                    db.execNonQuery(False)

                Next Sql

            Else

                ' For every other search type, only the info, control and condition rows are
                ' deleted. MTT_SEARCH_RESULT rows for the slot stay in place for the new search
                ' SQL to work against.
                Dim SqlTypeList() As String = {"DELETE FROM MTT_SEARCH_INFO" _
                                                & " WHERE USER_CD   = @USER_CD" _
                                                & "   AND SEARCH_NO = @SEARCH_NO" _
                                                , "DELETE FROM MTT_SEARCH_CTRL" _
                                                & " WHERE USER_CD   = @USER_CD" _
                                                & "   AND SEARCH_NO = @SEARCH_NO" _
                                                , "DELETE FROM MTT_SEARCH_CND" _
                                                & " WHERE USER_CD   = @USER_CD" _
                                                & "   AND SEARCH_NO = @SEARCH_NO"
                                            }

                ' Same per-statement binding as the normal branch, applied to the three-table
                ' list.
                For Each Sql As String In SqlTypeList

                    db.setSQL(Sql)
                    setSql(db, ENUM_SQL.PARAM_ONLY, SearchNo)
                    db.execNonQuery(False)

                Next Sql

            End If

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Sub

    '******************************************************************************
    '* 機能概要 * コピー元 → MST 検索情報コピー
    '******************************************************************************
    Private Sub cpySearchData(ByRef searchNo As Integer)

        ' Runs the copy and its preparatory clear in a single transaction, so slot 0 is never left
        ' cleared without the copy also being written.
        log(clsSysMst.logLevel.DBG, "cpySearchData", "検索結果情報コピー START")

        Try

            Using db = New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    ' A failure in any INSERT rolls back the clear as well, leaving slot 0 as it
                    ' was before the call.
                    db.ctlTran(clsDB.Enum_TranMode.Begin)

                    '検索結果情報削除
                    clnSeachData(db, 0)

                    ' Each INSERT…SELECT reads the rows of the source slot and writes them under
                    ' @SEARCH_NO_MST, with LASTUPDUSER_CD taken from the row's USER_CD and
                    ' LASTUPD_DT from a parameter. MTT_SEARCH_CTRL is cleared by the earlier call
                    ' but has no copy statement here.
                    Dim SqlList() As String = {"INSERT INTO MTT_SEARCH_INFO ( USER_CD" _
                                                            & ",SEARCH_NO" _
                                                            & ",START_DT" _
                                                            & ",END_DT" _
                                                            & ",PATIENT_NUM" _
                                                            & ",HSP_HISTORY_NUM" _
                                                            & ",CH_NUM" _
                                                            & ",MAIN_TABLE_CD" _
                                                            & ",CND_NM" _
                                                            & ",CTRL_CD" _
                                                            & ",TITLE" _
                                                            & ",EXPLANATION" _
                                                            & ",LASTUPDUSER_CD" _
                                                            & ",LASTUPD_DT" _
                                                            & ")" _
                                               & " SELECT  USER_CD" _
                                                         & ",@SEARCH_NO_MST" _
                                                         & ",START_DT" _
                                                         & ",END_DT" _
                                                         & ",PATIENT_NUM" _
                                                         & ",HSP_HISTORY_NUM" _
                                                         & ",CH_NUM" _
                                                         & ",MAIN_TABLE_CD" _
                                                         & ",CND_NM" _
                                                         & ",CTRL_CD" _
                                                         & ",TITLE" _
                                                         & ",EXPLANATION" _
                                                         & ",USER_CD" _
                                                         & ",@LASTUPD_DT" _
                                                 & " FROM MTT_SEARCH_INFO" _
                                                & " WHERE USER_CD   =@USER_CD" _
                                                  & "   AND SEARCH_NO =@SEARCH_NO" _
                                                , "INSERT INTO MTT_SEARCH_RESULT ( USER_CD" _
                                                            & ",SEARCH_NO" _
                                                            & ",PATIENT_NO" _
                                                            & ",HSP_HISTORY_NO" _
                                                            & ",CH_NO" _
                                                            & ",SERIAL_NO" _
                                                            & ",LASTUPDUSER_CD" _
                                                            & ",LASTUPD_DT" _
                                                            & ")" _
                                               & " SELECT USER_CD" _
                                                      & ",@SEARCH_NO_MST" _
                                                      & ",PATIENT_NO" _
                                                      & ",HSP_HISTORY_NO" _
                                                      & ",CH_NO" _
                                                      & ",SERIAL_NO" _
                                                      & ",USER_CD" _
                                                      & ",@LASTUPD_DT" _
                                               & " FROM MTT_SEARCH_RESULT" _
                                              & " WHERE USER_CD   =@USER_CD" _
                                                & "   AND SEARCH_NO =@SEARCH_NO" _
                                              , "INSERT INTO MTT_SEARCH_CND ( USER_CD" _
                                                            & ",SEARCH_NO" _
                                                            & ",SERIAL_NO" _
                                                            & ",TABLE_CD" _
                                                            & ",SQL_SNT" _
                                                            & ",TAB_NM" _
                                                            & ",ITEM_NM" _
                                                            & ",SQL_NM" _
                                                            & ",SQL_PLUS_NM" _
                                                            & ",LASTUPDUSER_CD" _
                                                            & ",LASTUPD_DT" _
                                                            & ")" _
                                               & " SELECT USER_CD" _
                                                      & ",@SEARCH_NO_MST" _
                                                      & ",SERIAL_NO" _
                                                      & ",TABLE_CD" _
                                                      & ",SQL_SNT" _
                                                      & ",TAB_NM" _
                                                      & ",ITEM_NM" _
                                                      & ",SQL_NM" _
                                                      & ",SQL_PLUS_NM" _
                                                      & ",USER_CD" _
                                                      & ",@LASTUPD_DT" _
                                               & " FROM MTT_SEARCH_CND" _
                                              & " WHERE USER_CD   =@USER_CD" _
                                                & "   AND SEARCH_NO =@SEARCH_NO"
                                                }

                    ' COPY_MST binding is redone for each statement after setSQL, so every INSERT
                    ' gets its own source slot, target slot, user and timestamp parameters.
                    For Each sql As String In SqlList

                        db.setSQL(sql)
                        setSql(db, ENUM_SQL.COPY_MST, searchNo)
                        db.execNonQuery(False)

                    Next sql

                    ' Commits the clear of slot 0 together with all three copies.
                    db.ctlTran(clsDB.Enum_TranMode.Commit)

                Finally

                    ' Same rollback-on-exception rule as the clear: a transaction still open here
                    ' means the Commit was not reached.
                    If db.statTran() = True Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If

                End Try

            End Using

        Catch ex As Exception

            Throw

        End Try

    End Sub

    '******************************************************************************
    '* 機能概要 * 検索番号よりコントロール名を取得する
    '******************************************************************************
    Private Function getSearchCtlName(ByVal searchNo As Integer) As String

        log(clsSysMst.logLevel.DBG, "setDispResult", "検索結果情報取得 START")

        Try

            Using db = New clsDB(clsSysMst.ctlConfigData, False)

                ' Binds SEL_INFO for the slot, passing searchNo twice. The query then reads
                ' MTT_SEARCH_INFO, where SearchProc stored the control name in CTRL_CD.
                setSql(db, ENUM_SQL.SEL_INFO, searchNo, searchNo)

                Using dt = New DataTable

                    db.execQueryDa(dt)
                    ' Only the first row is used. Returning from inside the Using blocks still
                    ' disposes the DataTable and the connection.
                    If dt.Rows.Count > 0 = True Then
                        'コントロールコードを返す
                        Return dt.Rows(0).Item("CTRL_CD").ToString()
                    End If

                End Using

            End Using

            ' No info row for the slot gives Nothing, which a caller can pass to chkSearchControl
            ' to force a control load.
            Return Nothing

        Catch ex As Exception

            Throw

        End Try

    End Function

    '******************************************************************************
    '* 機能概要 * 検索処理実行
    '******************************************************************************
    Private Sub SearchProc(ByVal type As MSR000C010.ENUM_SEARCH_TYPE _
                         , ByVal SearchNo As Integer)

        log(clsSysMst.logLevel.DBG, "SearchProc", "検索処理実行 START")

        ' Filled from the loaded condition control. It carries the search SQL, its parameters,
        ' optional work-table instructions and the control and condition lists that are saved
        ' afterwards.
        Dim local As clsMSRSearchOut

        '開始日時
        Dim dtStartDt = DateTime.Now

        Try

            ' 抽出条件コントロールが存在しない場合
            If ctlMSR000C010 Is Nothing = True Then
                ' Without a condition control there is nothing to search, so the method leaves
                ' without a message.
                Return
            End If


            ' Input validation is left to the control. A False result stops the search before
            ' anything in the database is touched.
            If Not ctlMSR000C010.chkInput(SearchNo) Then
                Return
            End If


            '検索処理用情報取得
            local = ctlMSR000C010.getSearchInfo(type)

            ' 対象データ無しの場合
            If local Is Nothing Then
                ' getSearchInfo returned no data, so the user is told to pick a search condition
                ' from the list, and the slot is left unchanged.
                showMsg("E0020", "検索条件を一覧より選択", Nothing)
                Return
            End If

            ' A single connection and transaction cover the slot clear, the work-table build, the
            ' search SQL and all bookkeeping inserts. A later rollback therefore restores the
            ' slot's previous contents.
            Using db = New clsDB(clsSysMst.ctlConfigData, False)

                Try

                    db.ctlTran(clsDB.Enum_TranMode.Begin)

                    '検索結果情報削除
                    clnSeachData(db, SearchNo, type)

                    ' MakeWork tells whether the search SQL needs a prepared work table first.
                    ' Only MSR010C0110_WARD builds one, using WorkSql and WorkParam; NONE, and any
                    ' other value, skips this step.
                    Select Case local.MakeWork

                        Case clsMSRSearchOut.ENUM_MAKE_WORK.NONE

                            '処理なし

                        Case clsMSRSearchOut.ENUM_MAKE_WORK.MSR010C0110_WARD

                            setWork_MSR010C0110_WARD(db, local.WorkSql, local.WorkParam)

                    End Select

#If DEBUG Then
                    ' Prints the generated SQL only in Debug builds and only while a debugger is
                    ' attached.
                    If Debugger.IsAttached = True Then
                        Debug.Print(local.Sql)
                    End If
#End If

                    'SQLパラメータセット
                    db.setSQL(local.Sql)
                    ' Slot parameters are bound first and then each named parameter from the
                    ' control. Entries with an empty ParamNm are skipped, so they never create a
                    ' parameter.
                    setSql(db, ENUM_SQL.PARAM_ONLY, SearchNo)
                    For Each dbParam In local.DbParam
                        If String.IsNullOrEmpty(dbParam.ParamNm) = False Then
                            db.setParam(dbParam.ParamNm, dbParam.DbType)
                            db.setVal(dbParam.ParamNm, dbParam.Value)
                        End If
                    Next

                    ' iRet is the number of rows affected by the search SQL, and the limit check
                    ' below compares it with the maximum.
                    Dim iRet = db.execNonQuery(False)

                    ' The result limit comes from environment setting ENV_00055. A value of 0 or
                    ' less turns both limit checks off. A non-numeric setting makes CInt throw,
                    ' and the Finally block then rolls back.
                    Dim maxCnt As Integer = CInt(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00055))

                    ' For example, with maxCnt 1000, a NORMAL_SEARCH that affects 1200 rows is
                    ' rejected. AND_SEARCH is exempt from this row-count check.
                    If iRet > maxCnt _
                        AndAlso maxCnt > 0 _
                        AndAlso type <> MSR000C010.ENUM_SEARCH_TYPE.AND_SEARCH = True Then

                        ' Rolling back explicitly also undoes the earlier clnSeachData, so the
                        ' slot keeps its previous results after the warning.
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                        showMsg("W0003", "対象件数を検索画面にて", Nothing)
                        Return

                    End If

                    ' Control values and conditions are saved under the same slot and transaction,
                    ' each numbered from 1 in list order.
                    setDataContorl(db, SearchNo, local.Control)
                    setDataCondition(db, SearchNo, local.Condition)

                    ' SEL_CNT prepares the count query whose rows supply the patient, admission
                    ' and slip counts stored below.
                    setSql(db, ENUM_SQL.SEL_CNT, SearchNo) '該当件数取得

                    'HITレコードが複数存在するかもしれない
                    Dim dbCntList = New ArrayList()

                    Try

                        If db.execQuery(GetType(sqlMSR010F010.datResultCnt) _
                                      , dbCntList _
                                      , True) < 3 = True Then

                            ' The count query may return fewer than three rows. The list is padded
                            ' with default datResultCnt objects up to three entries, so indexes
                            ' 0–2 below always exist. For example, with Count 1 the loop runs for
                            ' index 1 and 2 and adds two entries.
                            For index As Integer = dbCntList.Count To 2

                                dbCntList.Add(New sqlMSR010F010.datResultCnt)

                            Next index

                        End If

                        ' For OR_SEARCH only, every count row is checked against maxCnt, and a
                        ' single row over the limit rolls back the whole search with the same
                        ' warning.
                        If maxCnt > 0 _
                            AndAlso type = MSR000C010.ENUM_SEARCH_TYPE.OR_SEARCH = True Then

                            For Each dbCnt As sqlMSR010F010.datResultCnt In dbCntList
                                If dbCnt.CNT > maxCnt = True Then
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack)
                                    showMsg("W0003", "対象件数を検索画面にて", Nothing)
                                    Return
                                End If
                            Next dbCnt

                        End If

                        'メインテーブルのレコード件数の取得
                        setSql(db, ENUM_SQL.INS_INFO, SearchNo)
                        ' INS_INFO writes the slot's summary row. The three counts come from list
                        ' positions 0, 1 and 2, and padded positions give a default datResultCnt's
                        ' CNT.
                        With db
                            .setVal("@START_DT", dtStartDt) '開始日時
                            .setVal("@END_DT", DateTime.Now) '終了日時
                            .setVal("@PATIENT_NUM", CType(dbCntList(0), sqlMSR010F010.datResultCnt).CNT, False) '患者数
                            .setVal("@HSP_NUM", CType(dbCntList(1), sqlMSR010F010.datResultCnt).CNT, False) '入院数
                            .setVal("@CH_NUM", CType(dbCntList(2), sqlMSR010F010.datResultCnt).CNT, False) '伝票数
                            ' TableCd goes through CInt, so a non-numeric table code throws and
                            ' the transaction is rolled back.
                            .setVal("@MAIN_TABLE_CD", CInt(local.Info.TableCd)) 'MAIN_TABLE_CD
                            .setVal("@CND_NM", local.Info.Title) '検索情報名
                            ' The loaded control's Name is stored as CTRL_CD, and getSearchCtlName
                            ' later reads it back for the slot.
                            .setVal("@CTRL_CD", ctlMSR000C010.Name) 'コントロール名
                            .execNonQuery(False)
                        End With

                    Finally

                        ' Runs even when the OR-limit check returns early, so the count list is
                        ' emptied on every path out of the block.
                        dbCntList.Clear()
                        dbCntList = Nothing

                    End Try

                    ' Commit happens only after every insert succeeded. The display refresh and
                    ' focus change below run after the data is saved.
                    db.ctlTran(clsDB.Enum_TranMode.Commit)

                    '検索条件(オフライン)の一覧表示
                    setDispResult(SearchNo, 0)

                    ' Focus moves to the button of the slot just searched. A slot number outside
                    ' 1–5 changes no focus.
                    Select Case SearchNo

                        Case 1 : btn024MSR010F010.Select()
                        Case 2 : btn034MSR010F010.Select()
                        Case 3 : btn044MSR010F010.Select()
                        Case 4 : btn054MSR010F010.Select()
                        Case 5 : btn064MSR010F010.Select()

                    End Select

                    showMsg("I0006", "検索", Nothing) '2015-01-01 MSR000F010メッセージ仕様_事前

                Finally

                    ' Catches every exit where the transaction is still open, for example an
                    ' exception from the search SQL or an insert, and rolls it back so the slot's
                    ' earlier data survives.
                    If db.statTran() = True Then
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    End If

                End Try

            End Using

        Catch ex As Exception

            Throw

        End Try

    End Sub

    '******************************************************************************
    '* 機能概要 * 検索処理結果コントロール登録
    '******************************************************************************
    Private Sub setDataContorl(ByRef db As clsDB _
                             , ByVal SearchNo As Integer _
                             , ByVal list As List(Of clsMSRSearchOut.clsControl))

        log(clsSysMst.logLevel.DBG, "setDataContorl", "検索処理結果コントロール登録 START")

        ' Serial numbers restart at 1 for each call, so a slot's control rows are numbered 1..n in
        ' list order.
        Dim Serial = 0

        Try

            ' The insert statement is prepared once, and each pass through the loop only rebinds
            ' the values and executes again. An empty list inserts nothing.
            setSql(db, ENUM_SQL.INS_CTRL, SearchNo)
            With db
                For Each Ctrl As clsMSRSearchOut.clsControl In list

                    ' For example, a list of three controls gives SERIAL_NO 1, 2 and 3.
                    Serial = Serial + 1
                    .setVal("@SERIAL_NO", Serial)
                    .setVal("@CTRL_CD", Ctrl.Ctrl_Cd)
                    .setVal("@CTRL_VAL", Ctrl.Ctrl_Val)
                    .execNonQuery(False)

                Next
            End With

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Sub

    '******************************************************************************
    '* 機能概要 * 検索処理結果条件登録
    '******************************************************************************
    Private Sub setDataCondition(ByRef db As clsDB _
                               , ByVal SearchNo As Integer _
                               , ByVal list As List(Of clsMSRSearchOut.clsCondition))

        log(clsSysMst.logLevel.DBG, "setDataContorl", "検索処理結果コントロール登録 START")
        ' Condition rows use their own counter starting at 1, independent of the control rows'
        ' numbering.
        Dim Serial = 0

        Try

            ' As with the control rows, INS_CND is prepared once and each condition rebinds its
            ' values before executing.
            setSql(db, ENUM_SQL.INS_CND, SearchNo)

            With db

                For Each Con As clsMSRSearchOut.clsCondition In list

                    Serial = Serial + 1
                    .setVal("@SERIAL_NO", Serial)
                    ' TableCd is converted with CInt, so a non-numeric code throws and the
                    ' caller's transaction is rolled back.
                    .setVal("@TABLE_CD", CInt(Con.TableCd))
                    .setVal("@SQL_SNT", Con.SqlSnt)
                    .setVal("@TAB_NM", Con.TabName)
                    .setVal("@ITEM_NM", Con.ItemName)
                    .setVal("@SQL_NM", Con.SqlCnd)
                    .setVal("@SQL_PLUS_NM", Con.SqlPlus)
                    .execNonQuery(False)

                Next
            End With

        Catch ex As Exception

            Throw

        Finally

        End Try

    End Sub

End Class
