' Copies rows into the per-user work table MTT_SEARCH_RESULT, restores and saves the screen's date
' and checkbox settings, and handles cancel and the F7 key for the MSS010F010 screen. Each of the
' three insert functions selects rows from LORRIRIA_LENDITM or LORRIRIA_LEND whose date column
' equals a given base date. It stamps every row with the current _userID and an Enum_SearchNo
' value, so rows from different users and different counts sit in one table.
' sqlDel_MTT_SEARCH_RESULT removes rows by that same user and search number pair; the inserts
' never remove earlier rows, so repeating an insert without the delete first adds duplicate rows.
' Every SQL method drives the passed clsDB in the same order: setSQL, then setParam for each name,
' then setVal, then execNonQuery. setLastValueCtl pairs control names with values for
' SaveLastValue and getLoadLastValue, and CancelProc sets cancelFlg before EndProc runs.
Partial Public Class MSS010F010
    Inherits MSS000F010

#Region "enum"
    ''' <summary>
    ''' 処理番号列挙
    ''' </summary>
    Public Enum Enum_SearchNo
        ''' <summary>調査・検索機能Ⅱ</summary>
        HspPatient = 11
        ''' <summary>退院患者検索</summary>
        OutHspPatient = 12
        ''' <summary>死亡患者検索</summary>
        DeathPatient = 13
        ''' <summary>入院入院患者検索</summary>
        HspOutHspPatient = 14
        ''' <summary>新生児検索</summary>
        BirthPatient = 15
        ''' <summary>診療録返却遅延患者検索</summary>
        NotBackRecord = 16
        ''' <summary>未納診療録検索</summary>
        MinouRecord = 17
        ''' <summary>サマリー未作成者検索</summary>
        NotMakeSummary = 18
        ''' <summary>未登録コーディング患者検索</summary>
        NotRegCh = 19
        ''' <summary>点検率実績等検索</summary>
        NotDiseaseCh = 20
        ''' <summary>傷病名コーディング完了患者検索</summary>
        RegFinishedCh = 21
        ''' <summary>診療録受領数</summary>
        RecordReceipt = 22
        ''' <summary>サマリー作成数</summary>
        MakeSummary = 23
        ''' <summary>診療録貸出数</summary>
        RecordLend = 24
        ''' <summary>診療録返却数</summary>
        RecordBack = 25
    End Enum

    ''' <summary>
    ''' アクション列挙
    ''' </summary>
    Private Enum Enum_Action
        getCnt = 1
        insData = 2
    End Enum
#End Region

#Region "内部変数"

#End Region
#Region "SQL実行"
    ''' <summary>
    ''' サマリ作成数ワークテーブル登録
    ''' </summary>
    Private Function sqlIns_MakeSummaryCnt(ByVal pDb As TELREMEX.clsDB, ByVal basicDt As Date) As Integer
        ' The Try block only rethrows, so any failure from clsDB reaches the caller unchanged and
        ' nothing here rolls back; the caller's pDb decides whether a transaction exists.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "サマリ作成数ワークテーブル登録 Start")
        Try

            'SQL作成
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT(" & _
                            " USER_CD" & _
                            ",SEARCH_NO" & _
                            ",PATIENT_NO" & _
                            ",HSP_HISTORY_NO" & _
                            ",CH_NO" & _
                            ",LASTUPDUSER_CD" & _
                            ",LASTUPD_DT" & _
                       ") SELECT " & _
                            " @USER_CD" & _
                            ",@SEARCH_NO" & _
                            ",PATIENT_NO" & _
                            ",HSP_HISTORY_NO" & _
                            ",CH_NO" & _
                            ",@USER_CD" & _
                            ",@LASTUPD_DT" & _
                       " FROM LORRIRIA_LENDITM " & _
                       "WHERE     SUMMARY_RECEIPT_DT   = @BASIC_DT4", False)

            'パラメータ設定
            pDb.setParam("@BASIC_DT4", TELREMEX.clsDB.Enum_dbType.dbDateTime) '更新日時
            ' @USER_CD appears twice in the SELECT list, so one parameter fills both USER_CD and
            ' LASTUPDUSER_CD with the same value.
            pDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'ユーザーID
            pDb.setParam("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt) '処理番号
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '更新日時

            'パラメータ値設定
            pDb.setVal("@BASIC_DT4", basicDt)
            pDb.setVal("@USER_CD", _userID)
            ' MakeSummary is 23, so every copied row is tagged SEARCH_NO 23 and can later be
            ' deleted by passing 23 to sqlDel_MTT_SEARCH_RESULT.
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.MakeSummary)
            ' DateTime.Now is read once and bound as a parameter, so all rows written by this one
            ' INSERT ... SELECT share the same LASTUPD_DT.
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            ' The Integer from execNonQuery is handed back as the function's result; zero matching
            ' source rows simply inserts nothing.
            Return pDb.execNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 診療録貸出ワークテーブル登録
    ''' </summary>
    Private Function sqlIns_RecordLendCnt(ByVal pDb As TELREMEX.clsDB, ByVal basicDt As Date) As Integer
        ' Copies loan records of the medical-record item whose issue date equals basicDt, tagging
        ' them with search number 24 (RecordLend). LENDSERIAL_NO goes into SERIAL_NO, so one chart
        ' lent several times that day gives one row per loan.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "診療録貸出ワークテーブル登録 Start")
        Try

            'SQL作成
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT(" & _
                            " USER_CD" & _
                            ",SEARCH_NO" & _
                            ",PATIENT_NO" & _
                            ",HSP_HISTORY_NO" & _
                            ",CH_NO" & _
                            ",SERIAL_NO" & _
                            ",LASTUPDUSER_CD" & _
                            ",LASTUPD_DT" & _
                       ") SELECT " & _
                            " @USER_CD" & _
                            ",@SEARCH_NO" & _
                            ",PATIENT_NO" & _
                            ",HSP_HISTORY_NO" & _
                            ",CH_NO" & _
                            ",LENDSERIAL_NO" & _
                            ",@USER_CD" & _
                            ",@LASTUPD_DT" & _
                       " FROM LORRIRIA_LEND " & _
                       "WHERE     LENDITEM_CD     = @LENDITEM_CD " & _
                         "AND ISSUE_DT        = @BASIC_DT4", False)

            'パラメータ設定
            pDb.setParam("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '項目コード
            ' The parameter names follow the same pattern as the other inserts: @BASIC_DT4 here
            ' binds the issue date, matched by equality against ISSUE_DT.
            pDb.setParam("@BASIC_DT4", TELREMEX.clsDB.Enum_dbType.dbDateTime) '発生日
            pDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'ユーザーID
            pDb.setParam("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt) '処理番号
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '更新日時

            'パラメータ値設定
            pDb.setVal("@LENDITEM_CD", CStr(clsConst.Enum_Lenditem.MedicalRecord))
            pDb.setVal("@BASIC_DT4", basicDt)
            pDb.setVal("@USER_CD", _userID)
            ' RecordLend is 24; this and sqlIns_RecordBackCnt read the same table with the same
            ' item filter and differ only in the date column and this number.
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.RecordLend)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            Return pDb.execNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 診療録返却ワークテーブル登録
    ''' </summary>
    Private Function sqlIns_RecordBackCnt(ByVal pDb As TELREMEX.clsDB, ByVal basicDt As Date) As Integer
        ' Same shape as sqlIns_RecordLendCnt, but matches BACK_DT instead of ISSUE_DT and tags
        ' rows with search number 25 (RecordBack), so a loan issued and returned on the base date
        ' appears once under 24 and once under 25.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "診療録返却ワークテーブル登録 Start")
        Try

            'SQL作成
            pDb.setSQL(" INSERT INTO MTT_SEARCH_RESULT(" & _
                            " USER_CD" & _
                            ",SEARCH_NO" & _
                            ",PATIENT_NO" & _
                            ",HSP_HISTORY_NO" & _
                            ",CH_NO" & _
                            ",SERIAL_NO" & _
                            ",LASTUPDUSER_CD" & _
                            ",LASTUPD_DT" & _
                       ") SELECT " & _
                            " @USER_CD" & _
                            ",@SEARCH_NO" & _
                            ",PATIENT_NO" & _
                            ",HSP_HISTORY_NO" & _
                            ",CH_NO" & _
                            ",LENDSERIAL_NO" & _
                            ",@USER_CD" & _
                            ",@LASTUPD_DT" & _
                       " FROM LORRIRIA_LEND " & _
                       "WHERE     LENDITEM_CD     = @LENDITEM_CD " & _
                         "AND BACK_DT         = @BASIC_DT4", False)

            'パラメータ設定
            pDb.setParam("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) '項目コード
            pDb.setParam("@BASIC_DT4", TELREMEX.clsDB.Enum_dbType.dbDateTime) '返却日
            pDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'ユーザーID
            pDb.setParam("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt) '処理番号
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime) '更新日時

            'パラメータ値設定
            pDb.setVal("@LENDITEM_CD", CStr(clsConst.Enum_Lenditem.MedicalRecord))
            pDb.setVal("@BASIC_DT4", basicDt)
            pDb.setVal("@USER_CD", _userID)
            ' RecordBack is 25, which keeps these rows apart from the lend rows in the shared work
            ' table.
            pDb.setVal("@SEARCH_NO", Enum_SearchNo.RecordBack)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)

            Return pDb.execNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 検索処理結果ワークテーブル削除
    ''' </summary>
    Private Sub sqlDel_MTT_SEARCH_RESULT(ByVal pDb As TELREMEX.clsDB, ByVal pSearchNo As Integer)
        ' Deletes only the current user's rows for one search number, so other users' rows and
        ' this user's other counts stay in MTT_SEARCH_RESULT.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "検索処理結果ワークテーブル削除 Start")
        Try
            'SQL作成
            pDb.setSQL(" DELETE MTT_SEARCH_RESULT " & _
                       "WHERE     USER_CD     = @USER_CD " & _
                         "AND SEARCH_NO   = @SEARCH_NO", False)

            'パラメータ設定
            pDb.setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar) 'ユーザーID
            pDb.setParam("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt) '処理番号

            'パラメータ値設定
            pDb.setVal("@USER_CD", _userID)
            pDb.setVal("@SEARCH_NO", pSearchNo, False)

            ' The affected-row count is discarded; deleting when no rows match is not treated as
            ' an error.
            pDb.execNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' 画面開設中止処理
    ''' </summary>
    Private Sub CancelProc()
        ' Marks this screen as cancelled, propagates the flag to the owning form when there is
        ' one, then closes through EndProc.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "画面開設中止 Start")
        Try
            '中止フラグ設定
            cancelFlg = True
            '他画面
            If Me.Owner Is Nothing = False Then
                ' This throws InvalidCastException if the owner is not an TELREMEX.frmBase. The Finally
                ' block still runs EndProc.
                CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
            End If
        Catch ex As Exception
            Throw
        Finally
            ' EndProc sits in Finally so the screen ends even when setting the owner's flag
            ' throws; the exception is still rethrown after EndProc runs.
            Me.EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' 前回設定値保存・取得(特殊)
    ''' </summary>
    ''' <param name="save">保存フラグ False:取得 True:保存</param>
    Private Sub setLastValueCtl(ByVal save As Boolean)
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "前回設定値保存・取得(特殊) Start")
        ' Both collections are declared outside the Try so the Finally block can clear them even
        ' when building or loading fails.
        Dim wList As ArrayList = Nothing
        Dim wHashTable As Collections.Hashtable = Nothing

        Try
            wList = New ArrayList

            Dim wDate005 As Date = Nothing
            ' When saving, a date box whose text does not parse is left out of the list; when
            ' loading, AndAlso short-circuits on save = False, so each date entry is always added.
            If save AndAlso Date.TryParse(dte005MSS010F010.DisplayText, wDate005) = False Then
            Else
                ' The date is stored as a day offset from today, not as a date: today is truncated
                ' to midnight by the round trip through "yyyy/MM/dd". For example, a box showing
                ' three days after today saves 3, and on a later day loads as that day plus 3.
                wList.Add(New Collections.DictionaryEntry(Me.dte005MSS010F010.Name, DateDiff(DateInterval.Day, Date.Parse(Date.Now.ToString("yyyy/MM/dd")), wDate005)))
            End If

            Dim wDate023 As Date = Nothing
            If save AndAlso Date.TryParse(dte023MSS010F010.DisplayText, wDate023) = False Then

            Else
                ' Unlike the other three dates, dte023 is stored as an absolute "yyyy/MM/dd"
                ' string, so it restores to the same calendar day rather than shifting with today.
                wList.Add(New Collections.DictionaryEntry(Me.dte023MSS010F010.Name, wDate023.ToString("yyyy/MM/dd")))
            End If

            Dim wDate025 As Date = Nothing
            If save AndAlso Date.TryParse(dte025MSS010F010.DisplayText, wDate025) = False Then
            Else
                ' Same relative day offset as dte005: a box set two days before today saves -2.
                wList.Add(New Collections.DictionaryEntry(Me.dte025MSS010F010.Name, DateDiff(DateInterval.Day, Date.Parse(Date.Now.ToString("yyyy/MM/dd")), wDate025)))
            End If

            Dim wDate036 As Date = Nothing
            If save AndAlso Date.TryParse(dte036MSS010F010.DisplayText, wDate036) = False Then

            Else
                ' Same relative day offset as dte005 and dte025.
                wList.Add(New Collections.DictionaryEntry(Me.dte036MSS010F010.Name, DateDiff(DateInterval.Day, Date.Parse(Date.Now.ToString("yyyy/MM/dd")), wDate036)))
            End If
            ' All fifteen checkboxes are added on both save and load with their current Checked
            ' value, whatever its state.
            wList.Add(New Collections.DictionaryEntry(Me.chk006MSS010F010.Name, Me.chk006MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk008MSS010F010.Name, Me.chk008MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk010MSS010F010.Name, Me.chk010MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk015MSS010F010.Name, Me.chk015MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk017MSS010F010.Name, Me.chk017MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk019MSS010F010.Name, Me.chk019MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk026MSS010F010.Name, Me.chk026MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk028MSS010F010.Name, Me.chk028MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk030MSS010F010.Name, Me.chk030MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk032MSS010F010.Name, Me.chk032MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk037MSS010F010.Name, Me.chk037MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk039MSS010F010.Name, Me.chk039MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk041MSS010F010.Name, Me.chk041MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk043MSS010F010.Name, Me.chk043MSS010F010.Checked))
            wList.Add(New Collections.DictionaryEntry(Me.chk045MSS010F010.Name, Me.chk045MSS010F010.Checked))

            If save = True Then
                ' The third argument to SaveLastValue is True; its effect lies with that routine.
                SaveLastValue(wList, Nothing, True)
            Else
                Dim dt As Double
                Dim wDic As Collections.DictionaryEntry
                Dim wDate1 As Date
                Dim wController As Control()
                Dim check As Boolean
                Dim getCheck As Boolean

                ' getLoadLastValue is given the same name list used for saving and returns a
                ' Hashtable whose entries are matched below by key.
                wHashTable = getLoadLastValue(wList, Nothing)

                ' Hashtable order is unspecified, but each key sets only its own control, so the
                ' order of restoring has no effect.
                For Each tag As Collections.DictionaryEntry In wHashTable
                    wDic = tag

                    Select Case wDic.Key.ToString
                        Case Me.dte005MSS010F010.Name
                            ' Double.TryParse leaves dt at 0 when the stored text does not parse,
                            ' so the box is set to today. The restore adds days to Date.Now, so
                            ' the result carries the current time of day.
                            Double.TryParse(wDic.Value.ToString, dt)
                            Me.dte005MSS010F010.DateValue = Date.Now.AddDays(dt)
                        Case Me.dte023MSS010F010.Name
                            ' On a failed parse, Date.TryParse sets wDate1 to Date.MinValue, and
                            ' that value is still assigned to the box.
                            Date.TryParse(wDic.Value.ToString, wDate1)
                            Me.dte023MSS010F010.DateValue = wDate1
                        Case Me.dte025MSS010F010.Name
                            Double.TryParse(wDic.Value.ToString, dt)
                            Me.dte025MSS010F010.DateValue = Date.Now.AddDays(dt)
                        Case Me.dte036MSS010F010.Name
                            Double.TryParse(wDic.Value.ToString, dt)
                            Me.dte036MSS010F010.DateValue = Date.Now.AddDays(dt)
                        Case Else
                            'チェックの項目の処理
                            wController = Me.Controls.Find(wDic.Key.ToString, True)
                            ' A checkbox is restored only if a control of that name is found
                            ' anywhere under the form, is an TELREMEX.BT_CheckBox, and its stored value
                            ' reads as a Boolean. Otherwise the box keeps its current state.
                            If wController.Length > 0 AndAlso TypeOf (wController(0)) Is TELREMEX.BT_CheckBox Then
                                ' A stored text such as "True" or "False" parses; anything else
                                ' leaves getCheck False and the box untouched.
                                getCheck = Boolean.TryParse(wDic.Value.ToString, check)
                                If getCheck = True Then
                                    CType(wController(0), TELREMEX.BT_CheckBox).Checked = check
                                End If
                            End If
                    End Select
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Clear empties the Hashtable returned by getLoadLastValue as well as the local list,
            ' so nothing else may keep using that returned object after this method.
            If wList Is Nothing = False Then
                wList.Clear()
            End If
            wList = Nothing
            If wHashTable Is Nothing = False Then
                wHashTable.Clear()
            End If
            wHashTable = Nothing
        End Try
    End Sub

#Region "Function Key Proc"

    ''' <summary>
    ''' Ｆ７キー押下処理
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        ' F7 runs ExecProc(True) under a wait cursor.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "Ｆ７キー押下処理 START")

        Try
            ' The cursor is set before ExecProc so the user sees the wait cursor for the whole
            ' run.
            Me.Cursor = Cursors.WaitCursor

            '処理実行
            ExecProc(True)

            ' True is returned only when ExecProc completes without throwing; any exception
            ' propagates to the caller instead of returning False.
            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Restoring the cursor in Finally keeps the wait cursor from sticking after an
            ' exception from ExecProc.
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

End Class
