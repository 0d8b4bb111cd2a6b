' Runs the receipt search for this form and returns lent-item rows that have no receipt date yet,
' or Nothing when there is nothing to show. It builds one SELECT over a lend-item source from
' GetSQLLendItem, joins the master tables, and keeps only the item codes whose checkboxes are on.
' It then adds filters for the mode. Normal mode reads the on-screen key, date and department
' fields, or matches a scanned barcode. Detail mode takes extra SQL and parameters from
' cliZALVANO020F020. The query runs inside a deadlock-retry loop, and a barcode search that finds
' nothing gets a second pass using the fields parsed from the barcode.
#Region "Imports"
Imports TELREMEX
Imports BRIVIVEL.clsCom

Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsExcel
Imports TELREMEX.frmBase

Imports TELREMEX.clsDB
Imports TELREMEX.clsConst

Imports ZALVANO.clsZALVANO020F020
Imports ZALVANO.ZALVANO020F020
#End Region

Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

#Region "Fields"

#End Region

#Region "Publics & Events"

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    Public Function GetReceipt(ByVal eSearchMode As clsZALVANO020F020.Enum_SelType) As DataTable

        ' Stays Nothing until a query pass assigns it; this is the value returned on success.
        Dim dtReceipt As DataTable  ''//結果のデータを格納するテーブル
        Dim strQuery As String    ''//SQL文
        ' Filters gathered while the SQL text is built; on every execution pass they are bound
        ' after the fixed parameters, so each SQL fragment and its parameter must be added
        ' together.
        Dim varReceipt_Paramlist As List(Of clsDBparam) ''//パラメータリスト
        Dim i As Integer
        Dim lstLendItem As clsDBparam
        ' Holds the pair from getFromToValue; index 0 is bound as the start date and index 1 as
        ' the end date.
        Dim varAryLendItem As String()
        Dim datBarcode As BRIVIVEL.datBARCODE
        ' Keeps the query text as it was before the barcode condition, so the barcode second pass
        ' can replace the exact-barcode match with parsed fields; it stays Nothing outside barcode
        ' mode.
        Dim strSaveStore_Query As String

        Log(clsSysMst.logLevel.DBG, "GetReceipt", "（受領）検索処理")

        ' The outer Try only rethrows; its Finally block is what adds behaviour.
        Try
            ''チェックが全て未チェックだったら何も処理しない
            If eSearchMode = Enum_SelType.DetailSelect _
                AndAlso chk003ZALVANO010F010.Checked = False AndAlso chk004ZALVANO010F010.Checked = False AndAlso chk005ZALVANO010F010.Checked = False AndAlso chk006ZALVANO010F010.Checked = False AndAlso chk007ZALVANO010F010.Checked = False Then
                ' In detail mode every branch of the item filter built below needs its own
                ' checkbox on, so with all five off no row could match; returning here skips any
                ' database work.
                Return Nothing
            End If

            dtReceipt = Nothing


            ''「貸出SQL」を取得
            strQuery = "SELECT  " & _
                       "@SELECTED AS SELECTED,  " & _
                       "LI.PATIENT_NO,  " & _
                       "'' AS SLIP_CD,  " & _
                       "CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO,  " & _
                       "LI.BYOREKI_NO,  " & _
                       "BI.PATIENT_NM,  " & _
                       "LI.DEPT_CD,  " & _
                       "DEP.DEPT_RNM,  " & _
                       "LI.START_DT,  " & _
                       "LI.END_DT,  " & _
                       "LI.DOCTOR_CD,  " & _
                       "STF.STAFF_NM AS DOCTOR_NM,  " & _
                       "STF.DSPORDER AS DOCTOR_DSPORDER,  " & _
                       "LI.WARD_CD,  " & _
                       "LI.MAIN_DPM_FLG,  " & _
                       "LI.CNT,  " & _
                       "LI.LENDITEM_CD,  " & _
                       "LIM.LENDITEM_RNM,  " & _
                       "LI.BARCODE,  " & _
                       "'' AS LENDAIM_CD,  " & _
                       "'' AS LENDAIM_RNM,  " & _
                       "'' AS EXPECTBACK_DT,  " & _
                       "LI.MNGSTATUS_CD,  " & _
                       "LIMS.MNGSTATUS1_RNM,  " & _
                       "LI.KEEPLCT_CD,  " & _
                       "LIKL.KEEPLCT_RNM,  " & _
                       "'' AS AUDIT,  " & _
                       "'' AS FINISH,  " & _
                       "'' AS INSPECT_FINISHING_DT,  " & _
                       "'' AS RECORD_MNGSTATUS_CD,  " & _
                       "'' AS RECORD_MNGSTATUS_RNM,  " & _
                       "'' AS RECORD_ARG_STATUS_CD,  " & _
                       "'' AS RECORD_ARG_STATUS_RNM,  " & _
                       "'' AS SUMMARY_MNGSTATUS_CD,  " & _
                       "'' AS SUMMARY_MNGSTATUS_RNM,  " & _
                       "@SEARCH_SEQ AS SEARCH_NO,  " & _
                       "0 AS LENDSERIAL_NO,  " & _
                       "0 AS UPDATED,  " & _
                       "LI.HSP_HISTORY_NO,  " & _
                       "LI.CH_NO,  " & _
                       "'' AS ISSUE_DT,  " & _
                       "'' AS LCT_CD,  " & _
                       "'' AS BORROWER_DIV,  " & _
                       "'' AS BORROWER_CD,  " & _
                       "'' AS BORROWER_NM,  " & _
                       "'' AS TAKER_DIV,  " & _
                       "'' AS TAKER_CD,  " & _
                       "'' AS TAKER_NM,  " & _
                       "'' AS LENDCLERK_CD,  " & _
                       "'' AS REMARKS,  " & _
                       "BI.PATIENT_KNM,  " & _
                       "BI.GENDER_CD,  " & _
                       "0 AS LENDCAP,  " & _
                       "'' AS NOTLENDBARIANCE,  " & _
                       "'' AS PRE_LENDAIM_CD,  " & _
                       "'' AS PRE_ISSUE_DT,  " & _
                       "'' AS PRE_BORROWER_CD,  " & _
                       "'' AS PRE_BORROWER_NM,  " & _
                       "'' AS PRE_BORROWER_DIV,  " & _
                       "'' AS PRE_LCT_CD,  " & _
                       "'' AS PRE_EXPECTBACK_DT,  " & _
                       "'' AS PRE_TAKER_CD,  " & _
                       "'' AS PRE_TAKER_NM,  " & _
                       "'' AS PRE_TAKER_DIV,  " & _
                       "'' AS PRE_LENDCLERK_CD,  " & _
                       "'' AS PRE_REMARKS " & _
                       "FROM ("

            ' The fragment from GetSQLLendItem must end with the alias LI, because every join and
            ' filter below refers to it; it also receives the mode and the five item checkbox
            ' states.
            strQuery &= GetSQLLendItem(eSearchMode, Me.chk003ZALVANO010F010.Checked, Me.chk004ZALVANO010F010.Checked, Me.chk005ZALVANO010F010.Checked, Me.chk006ZALVANO010F010.Checked, Me.chk007ZALVANO010F010.Checked)


            ' LEFT JOINs keep a lend row even when a master row is missing; the master's name
            ' columns then come back null.
            strQuery &= " LEFT JOIN QUAVOTEC_BASICINFO BI " & _
                        " ON " & _
                        " LI.PATIENT_NO = BI.PATIENT_NO"

            strQuery &= " LEFT JOIN MTM_DEPT DEP " & _
                        " ON " & _
                        " LI.DEPT_CD = DEP.DEPT_CD"

            strQuery &= " LEFT JOIN XTM_STAFF STF " & _
                        " ON " & _
                        " LI.DOCTOR_CD = STF.STAFF_CD"

            strQuery &= " LEFT JOIN MTM_LENDITEM LIM " & _
                        " ON " & _
                        " LI.LENDITEM_CD = LIM.LENDITEM_CD"

            ' Status and keep-location masters are keyed per lend item code, so each join matches
            ' on the item code as well as its own code.
            strQuery &= " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
                    " ON " & _
                    " LI.LENDITEM_CD = LIMS.LENDITEM_CD " & _
                    " AND" & _
                    " LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD"

            strQuery &= " LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " & _
                        " ON " & _
                        " LI.LENDITEM_CD = LIKL.LENDITEM_CD " & _
                        " AND" & _
                        " LI.KEEPLCT_CD = LIKL.KEEPLCT_CD"

            ' Only detail mode joins the history tables, under the aliases SRH_HSP and SRH_CH, so
            ' the SQL added later by SetDetailSql can filter on them.
            If eSearchMode = Enum_SelType.DetailSelect Then

                strQuery &= " LEFT JOIN LORRIRIA_HSP SRH_HSP " & _
                            " ON " & _
                            " LI.PATIENT_NO = SRH_HSP.PATIENT_NO " & _
                            " AND" & _
                            " LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO"

                strQuery &= " LEFT JOIN LORRIRIA_CH SRH_CH " & _
                            " ON " & _
                            " LI.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                            " AND" & _
                            " LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " & _
                            " AND" & _
                            " LI.CH_NO = SRH_CH.CH_NO"


            End If
            varReceipt_Paramlist = New List(Of clsDBparam)
            strSaveStore_Query = Nothing

            ' RECEIPT_DT = '' keeps only rows not yet received. Each OR branch pairs a checkbox
            ' flag with a fixed item code from 1 to 5. For example, with only chk004 on, only rows
            ' with LENDITEM_CD = 2 pass.
            strQuery &= " WHERE" & _
                        " RECEIPT_DT = ''" & _
                        " AND " & _
                        "(" & _
                         "(@CHK_LENDITEM_CD1 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD1)" & _
                         " OR " & _
                         "  (@CHK_LENDITEM_CD2 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD2)" & _
                          " OR " & _
                         "  (@CHK_LENDITEM_CD3 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD3)" & _
                          " OR " & _
                         "  (@CHK_LENDITEM_CD4 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD4)" & _
                          " OR " & _
                         "  (@CHK_LENDITEM_CD5 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD5)" & _
                        " ) "

            ' In normal mode rdo022 selects barcode search; the other filters below apply only
            ' when it is off.
            If eSearchMode = Enum_SelType.NormalSelect Then

                If Not rdo022ZALVANO010F010.Checked Then
                    ''//診療科
                    If chk012ZALVANO010F010.Checked Then
                        ' A blank department combo does not remove the filter; it matches rows
                        ' whose department is null.
                        If String.IsNullOrEmpty(cmb013ZALVANO010F010.Text) Then
                            strQuery &= " AND LI.DEPT_CD IS NULL"
                        Else
                            strQuery &= " AND LI.DEPT_CD = @DEPT_CD"
                            varReceipt_Paramlist.Add(New clsDBparam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar, cmb013ZALVANO010F010.Text))
                        End If
                    End If

                    ''//返却予定日のFromかTo
                    If chk015ZALVANO010F010.Checked Then
                        ' A date of Date.MinValue means the field is blank. Both blank matches
                        ' rows with no END_DT, only To gives <=, only From gives >=, and both give
                        ' BETWEEN.
                        If dte016ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                            If dte018ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                                strQuery &= " AND (END_DT IS NULL OR END_DT = '')"
                            Else
                                strQuery &= " AND END_DT <= @DATE_TO"
                                varReceipt_Paramlist.Add(New clsDBparam("@DATE_TO", clsDB.Enum_dbType.dbDateTime, dte018ZALVANO010F010.Text))
                            End If
                        Else
                            If dte018ZALVANO010F010.DateValue.Equals(Date.MinValue) Then
                                strQuery &= " AND END_DT >= @DATE_FROM"
                                varReceipt_Paramlist.Add(New clsDBparam("@DATE_FROM", clsDB.Enum_dbType.dbDateTime, dte016ZALVANO010F010.Text))
                            Else
                                ' The two dates go through getFromToValue before binding, and the
                                ' BETWEEN bounds come from its result rather than from the raw
                                ' text.
                                varAryLendItem = cliCom.getFromToValue(dte016ZALVANO010F010.Text, dte018ZALVANO010F010.Text)

                                ''//検索条件SQL作成
                                strQuery &= " AND END_DT BETWEEN @DATE_FROM AND @DATE_TO"
                                varReceipt_Paramlist.Add(New clsDBparam("@DATE_FROM", clsDB.Enum_dbType.dbDateTime, varAryLendItem(0)))
                                varReceipt_Paramlist.Add(New clsDBparam("@DATE_TO", clsDB.Enum_dbType.dbDateTime, varAryLendItem(1)))
                            End If
                        End If
                    Else
                        ' 返却予定日のチェックがOFF、予定済みチェックがOFFのときは、返却予定日が入っているデータのみ検索対象とする
                        If chk027ZALVANO010F010.Checked = False Then
                            ' With both the date filter and chk027 off, rows without an expected
                            ' return date are left out.
                            strQuery &= " AND (END_DT IS NOT NULL AND END_DT <> '')"
                        End If
                    End If

                    ''"患者ID""病歴管理番号""患者ID-入院履歴No"
                    If rdo019ZALVANO010F010.Checked Then
                        ''//患者ID
                        strQuery &= " AND LI.PATIENT_NO = @PATIENT_NO"
                        varReceipt_Paramlist.Add(New clsDBparam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar, msk023ZALVANO010F010.Text))
                    ElseIf rdo020ZALVANO010F010.Checked Then
                        ''//病歴管理番号
                        strQuery &= " AND BYOREKI_NO = @BYOREKI_NO"
                        varReceipt_Paramlist.Add(New clsDBparam("@BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar, msk023ZALVANO010F010.Text))
                    ElseIf rdo021ZALVANO010F010.Checked Then
                        ''//患者ID-入院履歴No
                        strQuery &= " AND LI.PATIENT_NO = @PATIENT_NO"
                        varReceipt_Paramlist.Add(New clsDBparam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar, msk023ZALVANO010F010.Text))
                        strQuery &= " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                        ' The history number comes from num024 and is bound as an integer
                        ' alongside the patient ID.
                        varReceipt_Paramlist.Add(New clsDBparam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt, num024ZALVANO010F010.Text))
                    End If
                Else
                    ' The saved text has neither the barcode condition nor the END_DT rule nor
                    ' ORDER BY; the second pass adds its own versions of these.
                    strSaveStore_Query = strQuery

                    ''//バーコード
                    strQuery &= " AND LI.BARCODE = @BARCODE"
                    varReceipt_Paramlist.Add(New clsDBparam("@BARCODE", clsDB.Enum_dbType.dbNVarChar, msk023ZALVANO010F010.Text))
                End If
            ElseIf eSearchMode = Enum_SelType.DetailSelect Then
                ' The detail SQL appended here and the parameters bound later by
                ' SetDetailParameters inside the loop must name the same placeholders.
                strQuery &= cliZALVANO020F020.SetDetailSql(Me, frmZALVANO020F020, Enum_SrchExeMode.eReceipt, Enum_SelType.DetailSelect)
            End If

            ' Within each patient and item, newer histories and higher CH numbers come first.
            strQuery &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"

            ' blnRetry drives the outer Do loop; intRecCount is the upper bound of the pass loop,
            ' 0 for one pass or 1 for two.
            Dim blnRetry As Boolean = False
            Dim intRetryCount As Integer = 0
            Dim intRecCount As Integer = 0

            Do
                Try

                    ' Each attempt, including a deadlock retry, opens a new connection and a new
                    ' result table.
                    Using dbCon As New clsDB(clsSysMst.ctlConfigData, False)

                        Using dsReceipt As New DataTable

                            With dbCon

                                ''バーコード検索時は2回目の検索を許可する
                                If rdo022ZALVANO010F010.Checked Then
                                    ' Only barcode search gets a second pass (i = 1); every other
                                    ' search runs once.
                                    intRecCount = 1
                                End If

                                ' Each pass sets the SQL again and binds the full parameter set
                                ' before executing, because the barcode pass may have changed both
                                ' the text and the list.
                                For i = 0 To intRecCount

                                    ''検索（貸出）SQL発行
                                    .setSQLDa(strQuery, False)

                                    ''//SELECTEDチェック
                                    .setParamDa("@SELECTED", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@SELECTED", IIf(chk028ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                    ' The counter goes up on every pass, including retries and the
                                    ' barcode second pass. For example, starting at 0, a barcode
                                    ' search that falls back to the second pass returns rows with
                                    ' SEARCH_NO 2.
                                    Me.piSearch_Seq_Receipt = Me.piSearch_Seq_Receipt + 1
                                    ''/// 検索順序
                                    .setParamDa("@SEARCH_SEQ", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@SEARCH_SEQ", Me.piSearch_Seq_Receipt.ToString)

                                    ''//使用品目1(チェックがONなら-1、それ以外は0)
                                    .setParamDa("@CHK_LENDITEM_CD1", clsDB.Enum_dbType.dbInt)
                                    ' The flag is CheckOn or CheckOff and is compared with
                                    ' @CHECKBOX_ON in the WHERE clause, so a checkbox left off
                                    ' turns its OR branch off.
                                    .setValDa("@CHK_LENDITEM_CD1", IIf(chk003ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD1", clsDB.Enum_dbType.dbInt)
                                    ' Item codes 1 to 5 are fixed and follow chk003 to chk007 in
                                    ' order.
                                    .setValDa("@LENDITEM_CD1", 1)

                                    ''//使用品目2
                                    .setParamDa("@CHK_LENDITEM_CD2", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD2", IIf(chk004ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD2", 2)

                                    ''//使用品目3
                                    .setParamDa("@CHK_LENDITEM_CD3", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD3", IIf(chk005ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD3", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD3", 3)

                                    ''//使用品目4
                                    .setParamDa("@CHK_LENDITEM_CD4", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD4", IIf(chk006ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD4", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD4", 4)

                                    ''//使用品目5
                                    .setParamDa("@CHK_LENDITEM_CD5", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD5", IIf(chk007ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD5", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD5", 5)

                                    .setParamDa("@CHECKBOX_ON", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHECKBOX_ON", CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn))

                                    ' Normal mode needs nothing extra here; its filters are
                                    ' already in varReceipt_Paramlist.
                                    If eSearchMode = Enum_SelType.NormalSelect Then

                                    ElseIf eSearchMode = Enum_SelType.DetailSelect Then

                                        cliZALVANO020F020.SetDetailParameters(Me, frmZALVANO020F020, dbCon, Enum_SrchExeMode.eReceipt, Enum_SelType.DetailSelect)

                                    ElseIf eSearchMode = Enum_SelType.SearchSelect Then

                                        ''//ユーザーID
                                        .setParamDa("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                                        ' SearchSelect adds no filters to the list; it binds the
                                        ' current user and search number for the query text used
                                        ' in that mode.
                                        .setValDa("@USER_CD", _userID)

                                        ''//検索No.
                                        .setParamDa("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                                        .setValDa("@SEARCH_NO", piSearch_No)
                                    End If

                                    ''//パラメータリストの中身をDBのパラメータリストに格納
                                    For Each lstLendItem In varReceipt_Paramlist
                                        ' List parameters are bound last, after the fixed ones set
                                        ' above on this pass.
                                        .setParamDa(lstLendItem.ParameterName, lstLendItem.ItemType)
                                        .setValDa(lstLendItem.ParameterName, lstLendItem.ItemValue)
                                    Next

                                    ''//SQL発行
                                    .execQueryDa(dsReceipt)

                                    ' When the summary unit is MainDpmEnd, the raw table is passed
                                    ' through updMainDpm, and that result is used from here on.
                                    If peSummaryTani = Enum_SummaryMakeRetDt.MainDpmEnd Then
                                        dtReceipt = updMainDpm(dsReceipt)
                                    Else
                                        dtReceipt = dsReceipt
                                    End If

                                    ' A null or empty result ends the search; detail mode returns
                                    ' Nothing without showing a message.
                                    If dtReceipt Is Nothing OrElse dtReceipt.Rows.Count <= 0 Then
                                        ''//件数０の場合メッセージを表示し終了する

                                        If eSearchMode <> Enum_SelType.DetailSelect Then

                                            If rdo022ZALVANO010F010.Checked AndAlso eSearchMode = Enum_SelType.NormalSelect Then
                                                ' Only the first barcode pass retries; an empty
                                                ' second pass falls through to the E0015 message.
                                                If i = 0 Then
                                                    ''保存したqueryに戻し、バーコードの内容で再検索する
                                                    strQuery = strSaveStore_Query

                                                    ''パラメータBOXをクリア
                                                    varReceipt_Paramlist.Clear()

                                                    ' getBarcode splits the scanned text into fields; if
                                                    ' it cannot, the user sees E0003 and the search ends
                                                    ' with Nothing.
                                                    datBarcode = cliBarcode.getBarcode(msk023ZALVANO010F010.Text)
                                                    If datBarcode Is Nothing Then
                                                        showMsg("E0003", "動作環境設定マスタの値、またはバーコードデータが不正の", "検索", Nothing)
                                                        Return Nothing
                                                    End If

                                                    ' Each barcode field that is present adds one
                                                    ' condition, so a barcode carrying only a patient
                                                    ' number filters on the patient alone.
                                                    If datBarcode.Patient_No Is Nothing = False Then
                                                        strQuery &= " AND LI.PATIENT_NO = @PATIENT_NO"
                                                        varReceipt_Paramlist.Add(New clsDBparam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar, datBarcode.Patient_No))
                                                    End If
                                                    If datBarcode.Dept_Cd Is Nothing = False Then
                                                        strQuery &= " AND LI.DEPT_CD = @DEPT_CD"
                                                        varReceipt_Paramlist.Add(New clsDBparam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar, datBarcode.Dept_Cd))
                                                    End If
                                                    If datBarcode.Hsp_Dt Is Nothing = False Then
                                                        ' The barcode date is matched exactly to END_DT when
                                                        ' the configured date type is OutDt, and to
                                                        ' START_DT otherwise.
                                                        If pstrBarcode_DateType = clsConst.getBarCodeInDt(clsConst.Enum_BarCodeInDt.OutDt) Then
                                                            ' The barcode date is bound as @DATE_FROM in both
                                                            ' cases, so the date type only decides which column
                                                            ' it must equal.
                                                            strQuery &= " AND END_DT = @DATE_FROM"
                                                        Else
                                                            strQuery &= " AND START_DT = @DATE_FROM"
                                                        End If
                                                        varReceipt_Paramlist.Add(New clsDBparam("@DATE_FROM", clsDB.Enum_dbType.dbDateTime, datBarcode.Hsp_Dt))

                                                    End If

                                                    ''返却予定日があるデータが問い合わせ対象ですので
                                                    If chk027ZALVANO010F010.Checked = False Then
                                                        ' The saved query came from the barcode branch,
                                                        ' which skipped the date rules, so the chk027 rule
                                                        ' is applied again here.
                                                        strQuery &= " AND (END_DT IS NOT NULL AND END_DT <> '')"
                                                    End If

                                                    If datBarcode.Byoreki_No Is Nothing = False Then
                                                        strQuery &= " AND BYOREKI_NO = @BYOREKI_NO"
                                                        varReceipt_Paramlist.Add(New clsDBparam("@BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar, datBarcode.Byoreki_No))
                                                    End If
                                                    ' ORDER BY is added again because the saved text was
                                                    ' taken before it was appended.
                                                    strQuery &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"
                                                    varReceipt_Paramlist.Add(New clsDBparam("@RSLIP_CD", clsDB.Enum_dbType.dbNVarChar, String.Empty))
                                                    ' Moves to pass i = 1, which runs the rebuilt query
                                                    ' with the new parameter list.
                                                    Continue For
                                                Else
                                                    showMsg("E0015", "バーコードで読み込まれたデータ", Nothing)
                                                End If
                                            Else
                                                ' Non-barcode normal or SearchSelect searches with
                                                ' no rows show E0004.
                                                showMsg("E0004")
                                            End If
                                        End If

                                        ' Every empty result returns Nothing here, after any
                                        ' message, without running the steps after the loop.
                                        Return Nothing
                                    End If
                                    ' A non-empty result leaves the pass loop, so a barcode match
                                    ' on the first pass never reaches the second.
                                    Exit For

                                Next

                                If chk025ZALVANO010F010.Checked Then
                                    ' With chk025 on, the result is replaced by what GetNewRecord
                                    ' returns for it.
                                    dtReceipt = GetNewRecord(dtReceipt)
                                End If

                                ''//入力項目クリア
                                msk023ZALVANO010F010.Text = Nothing
                                ' The history number box is cleared only while it is shown, which
                                ' matches the patient-plus-history key choice.
                                If num024ZALVANO010F010.Visible Then
                                    num024ZALVANO010F010.Text = Nothing
                                End If

                            End With

                        End Using

                    End Using


                    ' Success stops the retry loop.
                    blnRetry = False

                Catch ex As SqlClient.SqlException


                    ' Only a SQL deadlock is retried; any other SQL error is rethrown at once.
                    If ex.Number <> clsSysMst.sqlErrCode.DeadLock Then
                        blnRetry = False
                        Throw
                    End If

                    ' A deadlock is rethrown once C_DEADLOCK_RETRY retries have been used, so
                    ' there are at most C_DEADLOCK_RETRY + 1 attempts. For example, a limit of 3
                    ' allows 4 attempts.
                    If intRetryCount >= C_DEADLOCK_RETRY Then
                        Throw
                    End If

                    intRetryCount += 1
                    blnRetry = True
                End Try
            Loop While (blnRetry = True)

            ' --- 正常終了 ---
            Return dtReceipt

        Catch ex As Exception
            ' Rethrow keeps the original exception and stack trace for the caller.
            Throw

        Finally
            ''入力欄にフォーカスがある場合は全選択
            If Me.ActiveControl.Equals(msk023ZALVANO010F010) Then
                ' When the key box has focus, its text is selected so the next typed or scanned
                ' value replaces it; the history number box is also cleared when shown.
                msk023ZALVANO010F010.SelectAll()
                If num024ZALVANO010F010.Visible Then
                    num024ZALVANO010F010.Text = Nothing
                End If
            End If
        End Try
    End Function

#End Region

#Region "Functions"
#End Region

End Class
