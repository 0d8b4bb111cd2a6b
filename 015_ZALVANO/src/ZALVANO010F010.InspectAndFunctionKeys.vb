' Searches audit data for a tabbed form, hands the checked audit rows to another form, and routes
' the Enter and function keys. GetInspectFromReceipt runs one parameterized query per inspect item
' over a single connection. The lend item's unit decides each query's joins and filters, and the
' method merges every non-empty result into one table, rerunning the whole batch on a SQL Server
' deadlock. exeInspect collects the grid's checked rows and opens the next form, or shows errors.
' EnterProc picks a search from the focused box and its radio buttons, F7 runs the current tab's
' execute action, F10 cycles tabs and F12 ends the form.
Option Explicit On
Option Infer Off

Imports XCM.clsXCMCommon
Imports BRIVIVEL.clsCom
Imports XCM.clsReportCom
Imports TELREMEX.clsConst
Imports XCM.clsDgControl
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsMTM_LENDITEM
Imports BRIVIVEL.clsLORRIRIA_LENDITM
Imports BRIVIVEL.clsLORRIRIA_NOTLENDBARIANCE
Imports BRIVIVEL.clsMTM_BOOK
Imports BRIVIVEL.clsMTM_BOOKTYPE

Partial Public Class ZALVANO010F010
    Inherits ZALVANO.ZALVANO000F010

    '=========================================================================================
    ' 変数宣言
    '=========================================================================================
    '-----------------------------------------------------------------------------------------
    ' 他クラスインスタンス宣言
    '-----------------------------------------------------------------------------------------
    '台帳項目マスタアクセスに必要なインスタンス変数を宣言

    '-----------------------------------------------------------------------------------------
    ' 構造体宣言
    '-----------------------------------------------------------------------------------------
    '台帳項目マスタレコード構造体宣言


    '-----------------------------------------------------------------------------------------
    ' 変数宣言
    '-----------------------------------------------------------------------------------------
    '台帳項目マスタ内部項目

    '-----------------------------------------------------------------------------------------
    ' 定数宣言
    '-----------------------------------------------------------------------------------------
    'ヘッダー「バーコード(チェック)」

    '=========================================================================================
    '   共通処理
    '=========================================================================================
    '-----------------------------------------------------------------------------------------
    ' 検索処理
    '-----------------------------------------------------------------------------------------
    Public Overloads Function GetInspectFromReceipt(ByVal datIns As List(Of clsInspect)) As DataTable
        log(TELREMEX.clsSysMst.logLevel.DBG, "GetInspectFromReceipt", "（監査）受領より検索処理")

        ' Declared outside the Try so the Finally can dispose the last per-item table. The caller
        ' gets res, which Clone and Merge filled with copies, so disposing datRtn leaves the
        ' returned rows intact.
        Dim datRtn As DataTable = Nothing

        Try
            '---------------------------------------------------------------------------------
            ' DB接続 Start
            '---------------------------------------------------------------------------------
            Dim redo As Boolean = False
            ' Counts deadlock retries only; any other SQL error leaves the loop at once.
            Dim retryCount As Integer = 0
            ' Stays Nothing until some item's query returns at least one row, so an empty datIns,
            ' or results that are all empty, make the method return Nothing rather than an empty
            ' table.
            Dim res As DataTable = Nothing
            ' Each pass runs the whole batch of items. The loop repeats only when the Catch below
            ' sets redo after a deadlock.
            Do
                Try
                    ' Cleared at the start of every pass so rows merged before a deadlock are
                    ' dropped when the batch is rerun from the first item.
                    res = Nothing
                    ' One connection serves every item of a pass. The Using disposes it when the
                    ' pass ends, or when an exception leaves the block before the Catch decides
                    ' whether to retry.
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        'パラメータをDBに設定 Start
                        For Each clsCurInspect As clsInspect In datIns
                            ' Alias of db, so every item's SQL text and parameters are set, bound
                            ' and executed on the same connection object, one item after another.
                            Dim clsCurDb As TELREMEX.clsDB = db

                            '台帳項目マスタに該当する項目の見出し名を取得する
                            Dim datLendItem As BRIVIVEL.datMTM_LENDITEM = cliMTM_LendItem.getLendItem_Rec(parLendItem, CInt(clsCurInspect.strLendItem_Cd))

                            '取得SQL文のセット
                            Dim strSQL As String = _
                                "SELECT" & _
                                "  @SELECTED AS SELECTED, " & _
                                " LI.PATIENT_NO, " & _
                                " '' AS SLIP_CD, " & _
                                " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " & _
                                " SRH_CH.BYOREKI_NO, " & _
                                " BI.PATIENT_NM, " & _
                                " SRH_CH.DEPT_CD, " & _
                                " DEP.DEPT_RNM, " & _
                                " CASE WHEN SRH_CH.START_DT IS NULL " & _
                                "  THEN '' " & _
                                "  ELSE CONVERT(varchar, SRH_CH.START_DT, 111) " & _
                                " END AS START_DT, " & _
                                " CASE WHEN SRH_CH.END_DT IS NULL " & _
                                "  THEN '' " & _
                                "  ELSE CONVERT(varchar, SRH_CH.END_DT, 111) " & _
                                " END AS END_DT, " & _
                                " SRH_CH.DOCTOR_CD, " & _
                                " STF.STAFF_NM AS DOCTOR_NM, " & _
                                " STF.DSPORDER AS DOCTOR_DSPORDER, " & _
                                " '' AS WARD_CD, " & _
                                " '' AS MAIN_DPM_FLG, " & _
                                " '' AS CNT, " & _
                                " '' AS LENDITEM_CD, " & _
                                " '' AS LENDITEM_RNM, " & _
                                " '' AS BARCODE, " & _
                                " '' AS LENDAIM_CD, " & _
                                " '' AS LENDAIM_RNM, " & _
                                " '' AS EXPECTBACK_DT, " & _
                                " '' AS MNGSTATUS_CD, " & _
                                " '' AS MNGSTATUS1_RNM, " & _
                                " '' AS KEEPLCT_CD, " & _
                                " '' AS KEEPLCT_RNM, " & _
                                " CASE WHEN INS.INSPECT1_DT IS NOT NULL " & _
                                "  THEN '○' " & _
                                "  ELSE '×' " & _
                                " END AS AUDIT, " & _
                                " CASE WHEN INS.FINISHING_FLG = @FINISHING_FLG " & _
                                "  THEN '○' " & _
                                "  ELSE '×' " & _
                                " END AS FINISH, " & _
                                " CASE WHEN INS.INSPECT_FINISHING_DT IS NULL " & _
                                "  THEN '' " & _
                                "  ELSE CONVERT(varchar, INS.INSPECT_FINISHING_DT, 111) " & _
                                " END AS INSPECT_FINISHING_DT, " & _
                                " LIR.RECORD_MNGSTATUS_CD, " & _
                                " LIMSR.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_RNM, " & _
                                " LIR.RECORD_ARG_STATUS_CD, " & _
                                " LIAS.ARG_STATUS_RNM AS RECORD_ARG_STATUS_RNM, " & _
                                " LI.SUMMARY_MNGSTATUS_CD, " & _
                                " LIMS.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_RNM, " & _
                                " @SEARCH_SEQ AS SEARCH_NO, " & _
                                " '' AS LENDSERIAL_NO, " & _
                                " 0 AS UPDATED, " & _
                                " LI.HSP_HISTORY_NO, " & _
                                " LI.CH_NO, " & _
                                " '' AS ISSUE_DT, " & _
                                " '' AS LCT_CD, " & _
                                " '' AS BORROWER_DIV, " & _
                                " '' AS BORROWER_CD, " & _
                                " '' AS BORROWER_NM, " & _
                                " '' AS TAKER_DIV, " & _
                                " '' AS TAKER_CD, " & _
                                " '' AS TAKER_NM, " & _
                                " '' AS LENDCLERK_CD, " & _
                                " '' AS REMARKS, " & _
                                " BI.PATIENT_KNM, " & _
                                " BI.GENDER_CD, " & _
                                " 0 AS LENDCAP, " & _
                                " '' AS NOTLENDBARIANCE, " & _
                                " '' AS PRE_LENDAIM_CD, " & _
                                " '' AS PRE_ISSUE_DT, " & _
                                " '' AS PRE_BORROWER_CD, " & _
                                " '' AS PRE_BORROWER_NM, " & _
                                " '' AS PRE_BORROWER_DIV, " & _
                                " '' AS PRE_LCT_CD, " & _
                                " '' AS PRE_EXPECTBACK_DT, " & _
                                " '' AS PRE_TAKER_CD, " & _
                                " '' AS PRE_TAKER_NM, " & _
                                " '' AS PRE_TAKER_DIV, " & _
                                " '' AS PRE_LENDCLERK_CD, " & _
                                " '' AS PRE_REMARKS " & _
                                vbTab & " FROM LORRIRIA_LENDITM LI " & _
                                " LEFT JOIN QUAVOTEC_BASICINFO BI " & _
                                "  ON LI.PATIENT_NO = BI.PATIENT_NO " & _
                                " LEFT JOIN LORRIRIA_CH SRH_CH " & _
                                "  ON LI.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                                "  AND LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " & _
                                "  AND LI.CH_NO = SRH_CH.CH_NO " & _
                                " LEFT JOIN LORRIRIA_HSP SRH_HSP " & _
                                "  ON LI.PATIENT_NO = SRH_HSP.PATIENT_NO " & _
                                "  AND LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO " & _
                                " LEFT JOIN LORRIRIA_INSPECT INS " & _
                                "  ON LI.PATIENT_NO = INS.PATIENT_NO " & _
                                "  AND LI.HSP_HISTORY_NO = INS.HSP_HISTORY_NO " & _
                                "  AND LI.CH_NO = INS.CH_NO " & _
                                " LEFT JOIN MTM_DEPT DEP " & _
                                "  ON SRH_CH.DEPT_CD = DEP.DEPT_CD " & _
                                " LEFT JOIN XTM_STAFF STF " & _
                                "  ON SRH_CH.DOCTOR_CD = STF.STAFF_CD " & _
                                " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
                                "  ON @LENDITEM_CD2 = LIMS.LENDITEM_CD " & _
                                "  AND LI.SUMMARY_MNGSTATUS_CD = LIMS.MNGSTATUS_CD"
                            ' The unit of the lend item decides which LORRIRIA_LENDITM row LIR points
                            ' at. For Each_Patient it is the patient-wide row with HSP_HISTORY_NO and
                            ' CH_NO both 0. For Each_Hosp it is the row with CH_NO 0 for the
                            ' same hospitalization. For Each_Dept it is the row with the same
                            ' patient, hospitalization and course.
                            Select Case datLendItem.UNIT_CD
                                ' UNIT_CD is compared as text with the enum value converted by
                                ' CStr. The unit read for this item from the lend item master
                                ' therefore picks the LIR join here as well as the filters and
                                ' parameters further down.
                                Case CStr(Enum_LendUnit.Each_Patient)
                                    ' LIR is joined through SRH_CH, not LI. A lend row whose
                                    ' course has no LORRIRIA_CH row therefore gets NULL record
                                    ' status columns, and the status names from LIMSR and LIAS are
                                    ' NULL as well.
                                    strSQL = strSQL & _
                                        "  LEFT JOIN " & _
                                        " ( " & _
                                        "  SELECT " & _
                                        "   PATIENT_NO, " & _
                                        "   HSP_HISTORY_NO, " & _
                                        "   CH_NO, " & _
                                        "   RECORD_MNGSTATUS_CD, " & _
                                        "   RECORD_ARG_STATUS_CD, " & _
                                        "   RECORD_BARCODE " & _
                                        "  FROM LORRIRIA_LENDITM " & _
                                        "  WHERE HSP_HISTORY_NO = 0 " & _
                                        "    AND CH_NO = 0 " & _
                                        " ) LIR " & _
                                        " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO"
                                ' Every course of one hospitalization shares the record row of
                                ' that stay. For example, courses 1 and 2 of hospitalization 3
                                ' both read the row with HSP_HISTORY_NO 3 and CH_NO 0.
                                Case CStr(Enum_LendUnit.Each_Hosp)
                                    strSQL = strSQL & _
                                        "  LEFT JOIN " & _
                                        " ( " & _
                                        "  SELECT " & _
                                        "   PATIENT_NO, " & _
                                        "   HSP_HISTORY_NO, " & _
                                        "   CH_NO, " & _
                                        "   RECORD_MNGSTATUS_CD, " & _
                                        "   RECORD_ARG_STATUS_CD, " & _
                                        "   RECORD_BARCODE " & _
                                        "  FROM LORRIRIA_LENDITM " & _
                                        "  WHERE CH_NO = 0 " & _
                                        " ) LIR " & _
                                        " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                                        " AND LIR.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO"
                                ' The derived table has no WHERE, so the course's full key finds
                                ' the lend row of that same course.
                                Case CStr(Enum_LendUnit.Each_Dept)
                                    strSQL = strSQL & _
                                        "  LEFT JOIN " & _
                                        " ( " & _
                                        "  SELECT " & _
                                        "   PATIENT_NO, " & _
                                        "   HSP_HISTORY_NO, " & _
                                        "   CH_NO, " & _
                                        "   RECORD_MNGSTATUS_CD, " & _
                                        "   RECORD_ARG_STATUS_CD, " & _
                                        "   RECORD_BARCODE " & _
                                        "  FROM LORRIRIA_LENDITM " & _
                                        " ) LIR " & _
                                        " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                                        " AND LIR.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " & _
                                        " AND LIR.CH_NO = SRH_CH.CH_NO"
                                Case Else
                            End Select

                            ' The record status and argument status names are looked up under the
                            ' item code in @LENDITEM_CD1, while LIMS above reads the summary
                            ' status under @LENDITEM_CD2. LI.CH_NO > 0 drops the patient-wide and
                            ' hospitalization-level rows, which carry CH_NO 0, so each result row
                            ' stands for one course.
                            strSQL = strSQL & _
                                "  LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMSR " & _
                                " ON @LENDITEM_CD1 = LIMSR.LENDITEM_CD " & _
                                " AND LIR.RECORD_MNGSTATUS_CD = LIMSR.MNGSTATUS_CD " & _
                                " LEFT JOIN MTM_LENDITEM_ARG_STATUS LIAS " & _
                                " ON @LENDITEM_CD1 = LIAS.LENDITEM_CD " & _
                                " AND LIR.RECORD_ARG_STATUS_CD = LIAS.ARG_STATUS_CD " & _
                                " WHERE LI.CH_NO > 0"

                            'パラメータ
                            Dim lstDBparam As New List(Of clsDBparam)

                            ' These filters decide the scope of the search. Each_Patient gives every
                            ' course of the patient, Each_Hosp gives every course of one
                            ' hospitalization, and Each_Dept gives one course. Each placeholder added
                            ' here needs a matching setParamDa and setValDa in the Select Case at
                            ' the parameter step below.
                            Select Case datLendItem.UNIT_CD
                                Case CStr(Enum_LendUnit.Each_Patient)
                                    strSQL = strSQL & _
                                        " AND LI.PATIENT_NO = @PATIENT_NO"
                                Case CStr(Enum_LendUnit.Each_Hosp)
                                    strSQL = strSQL & _
                                        " AND LI.PATIENT_NO = @PATIENT_NO"
                                    strSQL = strSQL & _
                                        " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                                Case CStr(Enum_LendUnit.Each_Dept)
                                    strSQL = strSQL & _
                                        " AND LI.PATIENT_NO = @PATIENT_NO"
                                    strSQL = strSQL & _
                                        " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                                    strSQL = strSQL & _
                                        " AND LI.CH_NO = @CH_NO"
                                ' For any other unit code no filter is added, so LI.CH_NO > 0 is
                                ' the only condition. The parameter Select Case below binds none
                                ' of the scope placeholders in that case either.
                                Case Else
                            End Select

                            'ソート順
                            strSQL = strSQL & _
                                " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, CH_NO DESC"

                            '取得テーブルのインスタンス生成
                            datRtn = New DataTable

                            '接続先DB、SQL文の設定
                            clsCurDb.setSQLDa(strSQL, False)


                            '取得データをＤＢコンとロールにセットする =======================================================================================================
                            '未選択状態をセット
                            clsCurDb.setParamDa("@SELECTED", clsDB.Enum_dbType.dbNumeric)
                            ' The header checkbox sets the starting SELECTED value of every
                            ' returned row. When it is checked, each row arrives as CheckOn, so
                            ' exeInspect picks the row up without the user ticking it.
                            clsCurDb.setValDa("@SELECTED", IIf(chk464ZALVANO010F010.Checked, CStr(Enum_CheckBox_Flg.CheckOn), CStr(Enum_CheckBox_Flg.CheckOff)))

                            ' Incremented once per inspect item before binding, so the items of
                            ' one call get consecutive SEARCH_NO values. With the counter at 3 and
                            ' two items, their rows carry 4 and 5. The field keeps counting
                            ' between calls and across deadlock reruns.
                            piSearch_Seq_Inspect += 1
                            '検索順を設定
                            clsCurDb.setParamDa("@SEARCH_SEQ", clsDB.Enum_dbType.dbNumeric)
                            clsCurDb.setValDa("@SEARCH_SEQ", piSearch_Seq_Inspect.ToString)

                            '記録の管理状態を設定
                            clsCurDb.setParamDa("@LENDITEM_CD1", clsDB.Enum_dbType.dbNumeric)
                            ' The record status joins LIMSR and LIAS are keyed to the medical
                            ' record item code, whatever item is being searched.
                            clsCurDb.setValDa("@LENDITEM_CD1", CStr(Enum_Lenditem.MedicalRecord))
                            '要約の管理状態を設定
                            clsCurDb.setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbNumeric)
                            ' The summary status join LIMS is keyed to the summary item code.
                            clsCurDb.setValDa("@LENDITEM_CD2", CStr(Enum_Lenditem.SUMMARY))

                            clsCurDb.setParamDa("@FINISHING_FLG", clsDB.Enum_dbType.dbNumeric)
                            ' FINISH is ○ only when FINISHING_FLG equals Boolean_True. A missing
                            ' LORRIRIA_INSPECT row gives NULL, which shows ×. AUDIT is ○ whenever
                            ' INSPECT1_DT has a value.
                            clsCurDb.setValDa("@FINISHING_FLG", CStr(Enum_CheckBox_Flg.CheckOn))

                            ' Binds, per unit, the placeholders the filter step appended. The
                            ' patient number goes in as text, and the hospitalization and course
                            ' numbers are converted to strings for their dbNumeric parameters.
                            Select Case datLendItem.UNIT_CD
                                Case CStr(Enum_LendUnit.Each_Patient)
                                    clsCurDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                    clsCurDb.setValDa("@PATIENT_NO", clsCurInspect.strPatient_No)
                                Case CStr(Enum_LendUnit.Each_Hosp)
                                    clsCurDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                    clsCurDb.setValDa("@PATIENT_NO", clsCurInspect.strPatient_No)
                                    clsCurDb.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                                    clsCurDb.setValDa("@HSP_HISTORY_NO", CStr(clsCurInspect.iHsp_History_No))
                                Case CStr(Enum_LendUnit.Each_Dept)
                                    clsCurDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                                    clsCurDb.setValDa("@PATIENT_NO", clsCurInspect.strPatient_No)
                                    clsCurDb.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                                    clsCurDb.setValDa("@HSP_HISTORY_NO", CStr(clsCurInspect.iHsp_History_No))
                                    clsCurDb.setParamDa("@CH_NO", clsDB.Enum_dbType.dbNumeric)
                                    clsCurDb.setValDa("@CH_NO", CStr(clsCurInspect.iCh_No))
                                Case Else
                            End Select

                            'DB接続
                            clsCurDb.execQueryDa(datRtn)
                            ' An empty result adds nothing. The first non-empty result gives res
                            ' its columns through Clone, and each Merge then copies that item's
                            ' rows into res.
                            If datRtn IsNot Nothing AndAlso datRtn.Rows.Count <= 0 Then
                            Else
                                If res Is Nothing Then
                                    res = datRtn.Clone
                                End If
                                res.Merge(datRtn)
                            End If
                        Next
                        'パラメータをDBに設定 End
                    End Using
                    ' Reached only after every item of the pass ran without exception, which ends
                    ' the loop.
                    redo = False
                Catch ex As SqlClient.SqlException
                    ' Only deadlocks are retried; any other SQL error is rethrown unchanged.
                    If ex.Number <> clsSysMst.sqlErrCode.DeadLock Then
                        redo = False
                        Throw
                    ElseIf retryCount >= C_DEADLOCK_RETRY Then
                        ' Once C_DEADLOCK_RETRY retries are used, the deadlock goes to the caller.
                        ' If the constant were 2, the batch would run at most three times: the
                        ' first two deadlocks raise retryCount to 1 and 2, and the third finds 2
                        ' >= 2 and rethrows.
                        Throw
                    Else
                        retryCount += 1
                        ' The next pass opens a new connection and rebuilds the SQL text and
                        ' parameters of every item from scratch.
                        redo = True
                    End If
                End Try
            Loop While (redo)
            '---------------------------------------------------------------------------------
            ' DB接続 End
            '---------------------------------------------------------------------------------
            Return res
        Catch ex As Exception
            Throw
        Finally
            ' Runs on success and on failure alike. It disposes only the last per-item table,
            ' never the merged res.
            If datRtn IsNot Nothing Then
                datRtn.Dispose()
            End If
            datRtn = Nothing
        End Try
    End Function

    '=========================================================================================
    ' 各タブ独自処理(タブ０２）
    '=========================================================================================
    '-----------------------------------------------------------------------------------------
    ' ＥＸＥモード処理
    '-----------------------------------------------------------------------------------------
    Private Sub exeInspect()    'パラメータ設定
        log(TELREMEX.clsSysMst.logLevel.DBG, "exeInspect", "（監査）監査処理起動処理")

        Dim datList As List(Of BRIVIVEL.clsIN_Inspect) = Nothing
        Try
            datList = New List(Of BRIVIVEL.clsIN_Inspect)
            ' Turns False at the first checked row, so it stays True when the grid has no rows or
            ' no row is checked. That True triggers the E0005 error below.
            Dim isChecked As Boolean = True

            '一覧の状態をチェック
            If dgv474ZALVANO010F010.Rows Is Nothing OrElse _
               dgv474ZALVANO010F010.Rows.Count <= 0 Then
            Else
                Dim dtb As DataTable

                ' The grid has to be bound to a DataTable. Rows are read through DefaultView, so
                ' they follow the view's current sort, and rows hidden by a view filter are not
                ' passed on.
                dtb = CType(dgv474ZALVANO010F010.DataSource, DataTable)

                For i As Integer = 0 To dtb.DefaultView.Count - 1
                    ' A row counts as selected only when its SELECTED value, as text, equals the
                    ' CheckOn value.
                    If dtb.DefaultView.Item(i)("SELECTED").ToString = CStr(Enum_CheckBox_Flg.CheckOn) Then
                        isChecked = False

                        ' HSP_HISTORY_NO and CH_NO are read as text and converted with CInt, which
                        ' throws on empty or non-numeric text, so each checked row needs both
                        ' numbers.
                        Dim obj As New BRIVIVEL.clsIN_Inspect(dtb.DefaultView.Item(i)("PATIENT_NO").ToString, _
                                                         CInt(dtb.DefaultView.Item(i)("HSP_HISTORY_NO").ToString), _
                                                         CInt(dtb.DefaultView.Item(i)("CH_NO").ToString))
                        datList.Add(obj)
                    Else
                    End If
                Next
            End If

            If isChecked Then
                ' The error is tied to the grid control, so the error display can point at the
                ' list.
                addErrList("E0005", dgv474ZALVANO010F010.Name, "一覧", Nothing)
            End If

            'エラーリストが０件以外の場合処理中断
            If getErrCount() > 0 Then
                ' Any entry in the error list, from this check or added earlier, stops the
                ' hand-off and shows the errors instead.
                nextErrForm()
            Else
                ' Opens BRIVIVEL160F010 in updatable mode with the ZALVANO exec mode, passing the
                ' patient, hospitalization and course keys of the checked rows in grid view order.
                nextForm(New BRIVIVEL.BRIVIVEL160F010(BRIVIVEL.BRIVIVEL160F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL.BRIVIVEL160F010.Enum_ExecMode.ZALVANOMode, datList))
            End If
        Catch ex As Exception
            Throw
        Finally
            ' The list object now belongs to the next form; only this local reference is cleared.
            datList = Nothing
        End Try
    End Sub

    '共通処理======================================================================================

    '-----------------------------------------------------------------------------------------
    ' Enterキー押下処理
    '-----------------------------------------------------------------------------------------
    Public Overloads Overrides Function EnterProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, "EnterProc", "Enterキー押下処理")

        Try
            '処理中カーソルへ変更
            Cursor = Cursors.WaitCursor

            ' Each search area pairs a masked box with a numeric box. When the area's radio
            ' (rdo021 here) is checked, Enter in the masked box goes to the base handler and only
            ' Enter in the numeric box searches. Otherwise Enter in either box searches at once.
            If ActiveControl.Equals(msk023ZALVANO010F010) OrElse _
               ActiveControl.Equals(num024ZALVANO010F010) Then
                If rdo021ZALVANO010F010.Checked Then
                    If ActiveControl.Equals(num024ZALVANO010F010) Then
                        srcReceipt()
                    Else
                        ' The base call runs while the wait cursor is shown; the Finally restores
                        ' the default cursor after it returns.
                        Return MyBase.EnterProc()
                    End If
                Else
                    srcReceipt()
                End If
            ElseIf ActiveControl.Equals(msk147ZALVANO010F010) OrElse _
               ActiveControl.Equals(num148ZALVANO010F010) Then
                If rdo145ZALVANO010F010.Checked Then
                    If ActiveControl.Equals(num148ZALVANO010F010) Then
                        srcLendInfo()
                    Else
                        Return MyBase.EnterProc()
                    End If
                Else
                    ' With the barcode check option chosen, Enter in the lend tab's boxes runs the
                    ' barcode check instead of the lend search. The radio's caption must also
                    ' equal C_BARCODECHK_LABEL for this branch to apply.
                    If rdo490ZALVANO010F010.Checked AndAlso rdo490ZALVANO010F010.Text = C_BARCODECHK_LABEL Then
                        selLendBarcodeCheck()
                    Else
                        srcLendInfo()
                    End If
                End If
            ElseIf ActiveControl.Equals(msk228ZALVANO010F010) OrElse _
               ActiveControl.Equals(num229ZALVANO010F010) Then
                If rdo227ZALVANO010F010.Checked Then
                    If ActiveControl.Equals(num229ZALVANO010F010) Then
                        srcBackInfo()
                    Else
                        Return MyBase.EnterProc()
                    End If
                Else
                    srcBackInfo()
                End If
            ElseIf ActiveControl.Equals(msk278ZALVANO010F010) OrElse _
               ActiveControl.Equals(num279ZALVANO010F010) Then
                If rdo276ZALVANO010F010.Checked Then
                    If ActiveControl.Equals(num279ZALVANO010F010) Then
                        srcUpdateInfo()
                    Else
                        Return MyBase.EnterProc()
                    End If
                Else
                    srcUpdateInfo()
                End If
            ElseIf ActiveControl.Equals(msk386ZALVANO010F010) Then
                ' This area has a single masked box, and Enter there always searches.
                srcLendUpdateInfo()
            ElseIf ActiveControl.Equals(msk461ZALVANO010F010) OrElse _
               ActiveControl.Equals(num462ZALVANO010F010) Then
                If rdo459ZALVANO010F010.Checked Then
                    If ActiveControl.Equals(num462ZALVANO010F010) Then
                        srcInspectInfo()
                    Else
                        Return MyBase.EnterProc()
                    End If
                Else
                    srcInspectInfo()
                End If
            Else
                ' Skips Return True. The Finally resets the cursor, and control then reaches the
                ' base handler at the end of the method.
                Exit Try
            End If

            ' After a search, True is returned and the base handler is not called.
            Return True
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

        ' Reached only through Exit Try, when the focused control belongs to none of the search
        ' areas above.
        Return MyBase.EnterProc()
    End Function

    '-----------------------------------------------------------------------------------------
    ' Ｆ７キー押下処理
    '-----------------------------------------------------------------------------------------
    Public Overloads Overrides Function F7KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下処理")

        Try
            '処理中カーソルへ変更
            Cursor = Cursors.WaitCursor

            'マスタ登録・台帳登録・取消・変更・取消・追記・削除ＥＸＥモード処理
            If tab001ZALVANO010F010.SelectedTab.Equals(tpg002ZALVANO010F010) Then
                ' F7 runs a tab's execute action only while that tab's execute button is enabled,
                ' so the key follows the button's enabling. A disabled button, or a tab not listed
                ' here, makes F7 do nothing.
                If btn114ZALVANO010F010.Enabled Then
                    exeReceipt()
                End If
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg127ZALVANO010F010) Then
                If btn192ZALVANO010F010.Enabled Then
                    exeLend()
                End If
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg214ZALVANO010F010) Then
                If btn247ZALVANO010F010.Enabled Then
                    exeBack()
                End If
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg260ZALVANO010F010) Then
                If btn368ZALVANO010F010.Enabled Then
                    exeUpdate()
                End If
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg381ZALVANO010F010) Then
                If btn426ZALVANO010F010.Enabled Then
                    exeLendUpdate()
                End If
            ElseIf tab001ZALVANO010F010.SelectedTab.Equals(tpg448ZALVANO010F010) Then
                If btn475ZALVANO010F010.Enabled Then
                    ' The audit tab's action hands the checked grid rows to the next form.
                    exeInspect()
                End If
            End If

            ' True is returned whether or not an action ran.
            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Restores the cursor even when the execute action throws.
            Cursor = Cursors.Default
        End Try
    End Function

    '-----------------------------------------------------------------------------------------
    ' Ｆ１０キー押下処理
    '-----------------------------------------------------------------------------------------
    Public Overloads Overrides Function F10KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下処理 Start")

        Try
            '次のタブページを表示する
            If tab001ZALVANO010F010.SelectedIndex < (tab001ZALVANO010F010.TabPages.Count - 1) Then
                ' Moves to the next page. From the last page, the else branch wraps to the first,
                ' so with four pages index 3 goes to 0.
                tab001ZALVANO010F010.SelectedIndex += 1
            Else
                tab001ZALVANO010F010.SelectedIndex = 0
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    '-----------------------------------------------------------------------------------------
    ' Ｆ１２キー押下処理
    '-----------------------------------------------------------------------------------------
    Public Overloads Overrides Function F12KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下処理 Start")

        Try
            '処理中カーソルへ変更
            Cursor = Cursors.WaitCursor

            'フォームを閉じる
            EndProc()

            ' The Finally restores the default cursor even if EndProc throws.
            Return True
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
End Class
