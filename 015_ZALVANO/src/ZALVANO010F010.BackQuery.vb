' Builds and runs the query that lists lent items still waiting to be returned, and carries out
' the return for the rows picked in that list. GetBack assembles the SQL in stages. It starts from
' a lending-item subquery, joins the master tables and the lend record limited to issued but
' unreturned loans, and filters by the five category check boxes. It then narrows by a key field,
' a barcode, or the detail conditions from cliZALVANO020F020, and runs everything inside a
' deadlock retry loop. A barcode that matches nothing is searched once more using the fields
' decoded from it. exeBack runs the return in order: chkUpdateBack validates, the user confirms,
' updBack writes, and then the grid, counts and control styles are refreshed.
Imports TELREMEX
Imports BRIVIVEL
Imports BRIVIVEL.clsBarcode
Imports TELREMEX.clsDB

Partial Public Class ZALVANO010F010
    Inherits ZALVANO.ZALVANO000F010

#Region "定数宣言"

#End Region

#Region "部品定義"

#End Region

#Region "メソッド"

    ''' <summary>
    ''' （返却）一覧取得
    ''' </summary>
    ''' <returns>返却一覧</returns>
    Public Function GetBack(ByVal eSearchMode As clsZALVANO020F020.Enum_SelType) As DataTable

        log(clsSysMst.logLevel.DBG, "GetBack", "（返却）検索処理")

        ' The outer Try only rethrows. Its Finally runs on every exit, including the Return
        ' Nothing paths inside the loops, so the key field is handled there however the search
        ' ends.
        Try

            ' In detail mode, a call with none of the five category boxes ticked returns Nothing
            ' at once, with no query and no message. Normal and search-select modes skip this
            ' check and always run the query.
            If eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then
                If _
                chk215ZALVANO010F010.Checked = False AndAlso _
                chk216ZALVANO010F010.Checked = False AndAlso _
                chk217ZALVANO010F010.Checked = False AndAlso _
                chk218ZALVANO010F010.Checked = False AndAlso _
                chk219ZALVANO010F010.Checked = False Then
                    Return Nothing
                End If
            End If

            ' dtResult stays Nothing until a pass fills it. Many SELECT columns below are constant
            ' '' or 0 placeholders, so the table always carries the full column set. The SELECT
            ' ends with "FROM (", and the GetSQLLendItem text completes it, giving the rows
            ' referenced as LI.
            Dim dtResult As DataTable = Nothing
            Dim strSQL As String

            '-----------------------------
            'SQL文の作成
            '-----------------------------
            'SQL文の基部を作成
            strSQL = "SELECT " & _
                     " @SELECTED AS SELECTED, " & _
                     " LI.PATIENT_NO, " & _
                     " L.SLIP_CD, " & _
                     " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " & _
                     " LI.BYOREKI_NO, " & _
                     " BI.PATIENT_NM, " & _
                     " LI.DEPT_CD, " & _
                     " DEP.DEPT_RNM, " & _
                     " '' AS START_DT, " & _
                     " LI.END_DT, " & _
                     " LI.DOCTOR_CD, " & _
                     " STF.STAFF_NM AS DOCTOR_NM, " & _
                     " STF.DSPORDER AS DOCTOR_DSPORDER, " & _
                     " LI.WARD_CD, " & _
                     " LI.MAIN_DPM_FLG, " & _
                     " LI.CNT, " & _
                     " LI.LENDITEM_CD, " & _
                     " LIM.LENDITEM_RNM, " & _
                     " LI.BARCODE, " & _
                     " L.LENDAIM_CD, " & _
                     " LA.LENDAIM_RNM, " & _
                     " CASE WHEN L.EXPECTBACK_DT IS NULL " & _
                     "  THEN '' " & _
                     "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " & _
                     " END AS EXPECTBACK_DT, " & _
                     " LI.MNGSTATUS_CD, " & _
                     " LIMS.MNGSTATUS1_RNM, " & _
                     " LI.KEEPLCT_CD, " & _
                     " LIKL.KEEPLCT_RNM, " & _
                     " '' AS AUDIT, " & _
                     " '' AS FINISH, " & _
                     " '' AS INSPECT_FINISHING_DT, " & _
                     " '' AS RECORD_MNGSTATUS_CD, " & _
                     " '' AS RECORD_MNGSTATUS_RNM, " & _
                     " LI.ARG_STATUS_CD AS RECORD_ARG_STATUS_CD, " & _
                     " '' AS RECORD_ARG_STATUS_RNM, " & _
                     " '' AS SUMMARY_MNGSTATUS_CD, " & _
                     " '' AS SUMMARY_MNGSTATUS_RNM, " & _
                     " @SEARCH_SEQ AS SEARCH_NO, " & _
                     " L.LENDSERIAL_NO, " & _
                     " 0 AS UPDATED, " & _
                     " LI.HSP_HISTORY_NO, " & _
                     " LI.CH_NO, " & _
                     " CASE WHEN L.ISSUE_DT IS NULL " & _
                     "  THEN '' " & _
                     "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) " & _
                     " END AS ISSUE_DT, " & _
                     " L.LCT_CD, " & _
                     " L.BORROWER_DIV, " & _
                     " L.BORROWER_CD, " & _
                     " L.BORROWER_NM, " & _
                     " L.TAKER_DIV, " & _
                     " L.TAKER_CD, " & _
                     " L.TAKER_NM, " & _
                     " L.LENDCLERK_CD, " & _
                     " L.REMARKS, " & _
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
                     "FROM ("

            'カテゴリ範囲指定SQL作成
            strSQL = strSQL & _
                     GetSQLLendItem _
                      ( _
                        eSearchMode, _
                        chk215ZALVANO010F010.Checked, _
                        chk216ZALVANO010F010.Checked, _
                        chk217ZALVANO010F010.Checked, _
                        chk218ZALVANO010F010.Checked, _
                        chk219ZALVANO010F010.Checked _
                      ) 'カテゴリ範囲指定 取得SQLエクステンション

            ' The master tables are LEFT joined, so a lent item with no matching patient,
            ' department, staff, item, status or keep-location row still appears, with those name
            ' columns null.
            strSQL = strSQL & _
                     " LEFT JOIN QUAVOTEC_BASICINFO BI " & _
                     " ON " & _
                     " LI.PATIENT_NO = BI.PATIENT_NO " & _
                     "LEFT JOIN MTM_DEPT DEP " & _
                     " ON " & _
                     " LI.DEPT_CD = DEP.DEPT_CD " & _
                     "LEFT JOIN XTM_STAFF STF " & _
                     " ON " & _
                     " LI.DOCTOR_CD = STF.STAFF_CD " & _
                     "LEFT JOIN MTM_LENDITEM LIM " & _
                     " ON  LI.LENDITEM_CD = LIM.LENDITEM_CD " & _
                     "LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
                     " ON  LI.LENDITEM_CD = LIMS.LENDITEM_CD " & _
                     " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD " & _
                     "LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " & _
                     " ON  LI.LENDITEM_CD = LIKL.LENDITEM_CD " & _
                     " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD"

            ' This INNER JOIN is what limits the list to returns. A row survives only when a loan
            ' with the same PATIENT_NO, HSP_HISTORY_NO, CH_NO and LENDITEM_CD has ISSUE_DT set and
            ' BACK_DT null. An item with several such open loans yields one row per loan.
            strSQL = strSQL & _
                     " INNER JOIN LORRIRIA_LEND L " & _
                     " ON  LI.PATIENT_NO = L.PATIENT_NO " & _
                     " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " & _
                     " AND LI.CH_NO = L.CH_NO " & _
                     " AND LI.LENDITEM_CD = L.LENDITEM_CD " & _
                     " AND L.ISSUE_DT IS NOT NULL " & _
                     " AND L.BACK_DT IS NULL " & _
                     "LEFT JOIN MTM_LENDAIM LA " & _
                     " ON " & _
                     " L.LENDAIM_CD = LA.LENDAIM_CD"

            ' The SRH_ aliases are joined only in detail mode, the same mode in which SetDetailSql
            ' appends its conditions further down.
            If eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then

                strSQL = strSQL & _
                        " LEFT JOIN LORRIRIA_HSP SRH_HSP " & _
                        " ON " & _
                        " LI.PATIENT_NO = SRH_HSP.PATIENT_NO " & _
                        " AND LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO " & _
                        "LEFT JOIN LORRIRIA_CH SRH_CH " & _
                        " ON " & _
                        " LI.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                        " AND LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " & _
                        " AND LI.CH_NO = SRH_CH.CH_NO " & _
                        "LEFT JOIN LORRIRIA_LEND SRH_LI " & _
                        " ON " & _
                        " LI.PATIENT_NO = SRH_LI.PATIENT_NO " & _
                        " AND LI.HSP_HISTORY_NO = SRH_LI.HSP_HISTORY_NO " & _
                        " AND LI.CH_NO = SRH_LI.CH_NO " & _
                        " AND LI.LENDITEM_CD = SRH_LI.LENDITEM_CD " & _
                        " AND L.LENDSERIAL_NO = SRH_LI.LENDSERIAL_NO"

            End If

            ' These are parameters gathered while the WHERE conditions are built. They are bound
            ' after the fixed parameters on every pass, and the barcode fallback clears and
            ' refills this list.
            Dim lstParam As New List(Of clsDBparam)

            ' This holds a copy of the SQL taken before the barcode condition and the ORDER BY are
            ' appended, and the fallback pass rebuilds its query from it. It stays Nothing in
            ' every other kind of search.
            Dim strNextSQL As String = Nothing

            'WHEREの基部
            strSQL = strSQL & _
                     " WHERE " & _
                     "     ((@CHK_LENDITEM_CD1 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD1) OR " & _
                     "  (@CHK_LENDITEM_CD2 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD2) OR " & _
                     "  (@CHK_LENDITEM_CD3 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD3) OR " & _
                     "  (@CHK_LENDITEM_CD4 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD4) OR " & _
                     "  (@CHK_LENDITEM_CD5 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD5) ) "

            ' The WHERE base keeps a row when its LENDITEM_CD equals the code of a category whose
            ' flag parameter is -1. The flags and codes are bound inside the loop. Normal mode
            ' then adds one key condition, taking its value from msk228ZALVANO010F010.
            If eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then

                ' With the barcode radio off, the first checked key radio chooses the condition.
                ' If rdo223, rdo224, rdo225 and rdo227 are all unchecked, no key condition is
                ' added and only the category filter applies.
                If rdo226ZALVANO010F010.Checked = False Then

                    'バーコード以外

                    If rdo223ZALVANO010F010.Checked = True Then

                        '院内IDの場合は患者IDに事前変換しておく

                        strSQL = strSQL & " AND LI.PATIENT_NO = @PATIENT_NO"
                        lstParam.Add(New clsDBparam("@PATIENT_NO", Enum_dbType.dbNVarChar, msk228ZALVANO010F010.Text))

                    ElseIf rdo224ZALVANO010F010.Checked = True Then

                        '病歴の場合は退院計画レコードに事前変換しておく

                        strSQL = strSQL & " AND BYOREKI_NO = @BYOREKI_NO"
                        ' BYOREKI_NO and SLIP_CD are written without an alias, so each must
                        ' resolve to a single joined source or the server rejects the statement as
                        ' ambiguous.
                        lstParam.Add(New clsDBparam("@BYOREKI_NO", Enum_dbType.dbNVarChar, msk228ZALVANO010F010.Text))

                    ElseIf rdo225ZALVANO010F010.Checked = True Then

                        strSQL = strSQL & " AND SLIP_CD = @SLIP_CD"
                        lstParam.Add(New clsDBparam("@SLIP_CD", Enum_dbType.dbNVarChar, msk228ZALVANO010F010.Text))

                    ElseIf rdo227ZALVANO010F010.Checked = True Then

                        strSQL = strSQL & " AND LI.PATIENT_NO = @PATIENT_NO"
                        ' The patient-plus-history search needs two inputs. The patient number
                        ' comes from msk228ZALVANO010F010, and the history number comes from
                        ' num229ZALVANO010F010, typed as dbInt.
                        lstParam.Add(New clsDBparam("@PATIENT_NO", Enum_dbType.dbNVarChar, msk228ZALVANO010F010.Text))

                        strSQL = strSQL & " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                        lstParam.Add(New clsDBparam("@HSP_HISTORY_NO", Enum_dbType.dbInt, num229ZALVANO010F010.Text))

                    End If
                Else
                    'バーコードの場合
                    '条件追加
                    strNextSQL = strSQL
                    ' The first barcode pass compares the scanned text exactly with LI.BARCODE. If
                    ' it returns no rows, the loop falls back to the fields decoded from the same
                    ' text.
                    strSQL = strSQL & " AND LI.BARCODE = @BARCODE"
                    lstParam.Add(New clsDBparam("@BARCODE", Enum_dbType.dbNVarChar, msk228ZALVANO010F010.Text))
                End If

            ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then

                ' Detail conditions come from SetDetailSql for the eBack mode, and their values
                ' are bound by SetDetailParameters inside the loop, so the two calls must stay
                ' matched.
                strSQL = strSQL & cliZALVANO020F020.SetDetailSql _
                                    (Me, frmZALVANO020F020, ZALVANO020F020.Enum_SrchExeMode.eBack, clsZALVANO020F020.Enum_SelType.DetailSelect)

            End If

            '貸出種類が優先されたため、Search_InfoテーブルのNO列をORDER BY句の固定列として使用
            strSQL = strSQL & " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"

            ' bolRetry keeps the outer loop running after a deadlock, and intRetry counts those
            ' retries. The pass sequence therefore runs at most C_DEADLOCK_RETRY + 1 times before
            ' the exception propagates.
            Dim bolRetry As Boolean = False
            Dim intRetry As Integer = 0
            ' intMaxCnt is the last index of the inner pass loop. A value of 0 gives one pass, and
            ' 1 allows the exact-barcode pass plus one decoded-field pass.
            Dim intMaxCnt As Integer = 0

            'デッドロック対策用ループ
            Do
                Try

                    'SQL実行
                    Using cmd As New clsDB(clsSysMst.ctlConfigData, False)

                        ' One table and one clsDB instance are created per deadlock attempt, and
                        ' both inner passes share them.
                        Using dtResultTmp As New DataTable
                            With cmd

                                'バーコードの場合は再検索を行う
                                If rdo226ZALVANO010F010.Checked Then
                                    ' Only the radio is tested here. The second pass is still
                                    ' reached only through Continue For, which happens just in
                                    ' normal mode after an empty barcode result.
                                    intMaxCnt = 1
                                End If

                                ' Each pass resets the SQL text and rebinds every parameter,
                                ' because the fallback pass changes both strSQL and lstParam.
                                For intRetryCnt As Integer = 0 To intMaxCnt

                                    'SQL文
                                    .setSQLDa(strSQL, False)

                                    'パラメータ設定
                                    .setParamDa("@SELECTED", clsDB.Enum_dbType.dbInt)
                                    ' @SELECTED fills the SELECTED column of every row with the
                                    ' state of chk231ZALVANO010F010, so all rows arrive either
                                    ' ticked or unticked together.
                                    .setValDa("@SELECTED", IIf(chk231ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                    ' This form-level counter goes up before every pass, including
                                    ' fallback passes and deadlock retries. For example, a scan
                                    ' that misses and then hits on the fallback uses two numbers,
                                    ' and its rows carry the second one as SEARCH_NO.
                                    piSearch_Seq_Back = piSearch_Seq_Back + 1
                                    .setParamDa("@SEARCH_SEQ", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@SEARCH_SEQ", piSearch_Seq_Back.ToString)

                                    ' Each category binds a flag and code pair for the WHERE base.
                                    ' The flag comes from its check box (chk215 to chk219), and
                                    ' the code comes from Enum_Lenditem: MedicalRecord, Summary,
                                    ' LendItem3, LendItem4 and LendItem5, in that order.
                                    .setParamDa("@CHK_LENDITEM_CD1", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD1", IIf(chk215ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                    .setParamDa("@LENDITEM_CD1", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD1", CStr(TELREMEX.clsConst.Enum_Lenditem.MedicalRecord))

                                    .setParamDa("@CHK_LENDITEM_CD2", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD2", IIf(chk216ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                    .setParamDa("@LENDITEM_CD2", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD2", CStr(TELREMEX.clsConst.Enum_Lenditem.Summary))

                                    .setParamDa("@CHK_LENDITEM_CD3", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD3", IIf(chk217ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                    .setParamDa("@LENDITEM_CD3", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD3", CStr(TELREMEX.clsConst.Enum_Lenditem.LendItem3))

                                    .setParamDa("@CHK_LENDITEM_CD4", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD4", IIf(chk218ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                    .setParamDa("@LENDITEM_CD4", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD4", CStr(TELREMEX.clsConst.Enum_Lenditem.LendItem4))

                                    .setParamDa("@CHK_LENDITEM_CD5", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD5", IIf(chk219ZALVANO010F010.Checked, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))

                                    .setParamDa("@LENDITEM_CD5", clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD5", CStr(TELREMEX.clsConst.Enum_Lenditem.LendItem5))

                                    ' Normal mode binds nothing extra here, because its key values
                                    ' travel in lstParam.
                                    If eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then

                                    ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then

                                        cliZALVANO020F020.SetDetailParameters(Me, frmZALVANO020F020, _
                                            cmd, ZALVANO020F020.Enum_SrchExeMode.eBack, clsZALVANO020F020.Enum_SelType.DetailSelect)

                                    ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.SearchSelect Then

                                        ' In search-select mode, the current user ID and
                                        ' piSearch_No are bound as well.
                                        .setParamDa("@USER_CD", Enum_dbType.dbNVarChar)
                                        .setValDa("@USER_CD", _userID)

                                        .setParamDa("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                                        .setValDa("@SEARCH_NO", CStr(piSearch_No))

                                    End If

                                    'パラメータ設定
                                    For Each pm As clsDBparam In lstParam
                                        ' On the fallback pass, this list holds the decoded-field
                                        ' parameters plus @RSLIP_CD with an empty value. @BARCODE
                                        ' went away when the list was cleared.
                                        .setParamDa(pm.ParameterName, pm.ItemType)
                                        .setValDa(pm.ParameterName, pm.ItemValue)
                                    Next

                                    ' Runs the current pass into the shared table, and dtResult
                                    ' then refers to that table.
                                    .execQueryDa(dtResultTmp)

                                    dtResult = dtResultTmp

                                    ' An empty result ends the method with Nothing unless the
                                    ' barcode fallback applies. In detail mode it returns without
                                    ' any message.
                                    If (dtResult Is Nothing) OrElse (dtResult.Rows.Count <= 0) Then

                                        If eSearchMode <> clsZALVANO020F020.Enum_SelType.DetailSelect Then

                                            'バーコードの場合

                                            If rdo226ZALVANO010F010.Checked = True AndAlso eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then
                                                ' Only the first empty pass falls back. An empty
                                                ' second pass shows E0015 and returns.
                                                If intRetryCnt = 0 Then
                                                    '再検索時に前回のバーコードが残ってしまう不具合を解消する
                                                    strSQL = strNextSQL
                                                    ' Restoring the pre-barcode copy and emptying the
                                                    ' list keeps the barcode condition and its value out
                                                    ' of the fallback query.
                                                    lstParam.Clear()

                                                    ' cliBarcode.getBarcode turns the scanned text into
                                                    ' a datBARCODE. A Nothing result aborts the search
                                                    ' with E0003 before any second query runs.
                                                    Dim barcode As datBARCODE = cliBarcode.getBarcode(msk228ZALVANO010F010.Text)
                                                    If barcode Is Nothing Then
                                                        '異常
                                                        showMsg("E0003", "動作環境設定マスタの値、またはバーコードデータが不正の", "検索", Nothing)
                                                        Return Nothing
                                                    End If

                                                    '患者IDが取得できた場合
                                                    If barcode.Patient_No IsNot Nothing Then
                                                        ' Each decoded field that is present adds one AND
                                                        ' condition. A barcode that yields only a patient
                                                        ' number, for example, lists every open loan for
                                                        ' that patient.
                                                        strSQL = strSQL & " AND LI.PATIENT_NO = @PATIENT_NO"
                                                        lstParam.Add(New clsDBparam("@PATIENT_NO", Enum_dbType.dbNVarChar, barcode.Patient_No))
                                                    End If

                                                    '診療科コードが取得できた場合
                                                    If barcode.Dept_Cd IsNot Nothing Then
                                                        strSQL = strSQL & " AND LI.DEPT_CD = @DEPT_CD"
                                                        lstParam.Add(New clsDBparam("@DEPT_CD", Enum_dbType.dbNVarChar, barcode.Dept_Cd))
                                                    End If

                                                    '入院日が取得できた場合
                                                    If barcode.Hsp_Dt IsNot Nothing Then

                                                        ' pstrBarcode_DateType chooses the column compared
                                                        ' with the decoded date: END_DT when it equals the
                                                        ' OutDt setting, otherwise START_DT. Either way, the
                                                        ' single @DATE_FROM parameter carries the value.
                                                        If pstrBarcode_DateType = clsConst.getBarCodeInDt(clsConst.Enum_BarCodeInDt.OutDt) Then
                                                            '入院日
                                                            strSQL = strSQL & " AND END_DT = @DATE_FROM"
                                                        Else
                                                            '入退院期間の入院日
                                                            strSQL = strSQL & " AND START_DT = @DATE_FROM"
                                                        End If
                                                        lstParam.Add(New clsDBparam("@DATE_FROM", Enum_dbType.dbDateTime, barcode.Hsp_Dt))
                                                    End If

                                                    '病歴Noが取得できた場合
                                                    If barcode.Byoreki_No IsNot Nothing Then
                                                        strSQL = strSQL & " AND BYOREKI_NO = @BYOREKI_NO"
                                                        lstParam.Add(New clsDBparam("@BYOREKI_NO", Enum_dbType.dbNVarChar, barcode.Byoreki_No))
                                                    End If
                                                    '並び順の変更
                                                    strSQL = strSQL & " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"
                                                    ' The ORDER BY must be appended again because
                                                    ' strNextSQL was copied before it was added.
                                                    ' @RSLIP_CD is bound with an empty string on this
                                                    ' pass.
                                                    lstParam.Add(New clsDBparam("@RSLIP_CD", Enum_dbType.dbNVarChar, String.Empty))
                                                    ' Continue For moves on to pass 1, which runs the
                                                    ' rebuilt query. Rows found there are returned just
                                                    ' as an exact-barcode hit would be.
                                                    Continue For
                                                Else
                                                    showMsg("E0015", "バーコードで読み込まれたデータ", Nothing)
                                                End If

                                            Else
                                                ' Non-barcode searches, and barcode searches outside
                                                ' normal mode, report E0004 when nothing is found.
                                                showMsg("E0004")
                                            End If

                                        End If

                                        ' Returning here leaves the Using blocks, which disposes
                                        ' the command and the table, and the outer Finally still
                                        ' runs.
                                        Return Nothing

                                    End If
                                    ' A pass that finds rows ends the inner loop, so the fallback
                                    ' never runs after a hit.
                                    Exit For
                                Next

                                '20170615 
                                msk228ZALVANO010F010.Text = Nothing
                                ' After a successful search the key fields are emptied for the
                                ' next entry. num229ZALVANO010F010 is cleared only while it is
                                ' visible.
                                If num229ZALVANO010F010.Visible Then
                                    num229ZALVANO010F010.Text = Nothing
                                End If

                            End With

                        End Using

                    End Using
                    ' This is reached only after a pass completed without a SQL error, and
                    ' clearing bolRetry ends the deadlock loop.
                    bolRetry = False

                Catch ex As SqlClient.SqlException
                    ' Only the deadlock error code is retried. The next attempt reuses strSQL and
                    ' lstParam as they stand, so after a fallback pass it restarts from the
                    ' decoded-field query, and an empty result there rebuilds it again from
                    ' strNextSQL.
                    If ex.Number = clsSysMst.sqlErrCode.DeadLock Then
                        If intRetry >= C_DEADLOCK_RETRY Then
                            Throw
                        Else
                            intRetry = intRetry + 1
                            bolRetry = True
                        End If
                    Else
                        'デッドロック以外の場合、リトライを行わない
                        bolRetry = False
                        Throw
                    End If
                End Try
            Loop While bolRetry = True

            ' Returns the table filled by the last executed pass.
            Return dtResult

        Catch ex As Exception
            Throw

        Finally
            ' This runs on success, on empty results and on exceptions. If the key field has
            ' focus, its text is selected so the next scan or entry replaces it.
            If Me.ActiveControl.Equals(msk228ZALVANO010F010) Then
                '2016/04/26 標準改訂 st
                'バーコードを選択された場合、テキストを選択状態にする
                msk228ZALVANO010F010.SelectAll()

                '20170615 
                If num229ZALVANO010F010.Visible Then
                    num229ZALVANO010F010.Text = Nothing
                End If
                '2016/04/26 標準改訂 ed
            End If
        End Try

    End Function

    ''' <summary>
    ''' （返却）処理
    ''' </summary>
    ''' <remarks>選択された件数分、処理を繰り返す</remarks>
    Private Sub exeBack()

        ' Each step can stop the return. A validation failure, a No answer to Q0005, or a False
        ' result from updBack exits without refreshing the grid or showing the completion message.
        log(clsSysMst.logLevel.DBG, "exeBack", "（返却）返却処理")

        Try

            '入力チェック
            If Not chkUpdateBack() Then
                Exit Sub
            End If

            '確認メッセージの表示
            If confMsg("Q0005", MsgBoxStyle.YesNo, C_MSG_BACK, Nothing) = MsgBoxResult.No Then
                Exit Sub
            End If

            '更新
            If Not updBack() Then
                Exit Sub
            End If

            '一覧の表示を更新
            setGridStyle(C_COL_BACK_SELECTED, dgv241ZALVANO010F010)
            ' After the update, the grid style and the two count labels are recomputed from the
            ' C_COL_BACK_SELECTED column, and then setControlStyleBack resets the controls.
            updDisplayCount(C_COL_BACK_SELECTED, dgv241ZALVANO010F010, lbl237ZALVANO010F010, lbl239ZALVANO010F010)
            setControlStyleBack()

            '追加完了メッセージの表示
            'エラーが発生しなかった場合
            If getZALVANO_ErrCount() <= 0 Then
                ' The completion message I0006 appears only when getZALVANO_ErrCount returns zero
                ' or less.
                showMsg("I0006", "更新", Nothing)
            End If

            'フォーカスをバーコードへ移す
            msk228ZALVANO010F010.Focus()

            'カーソルを先頭に移動する場合
            If rdo225ZALVANO010F010.Checked = True Then
                ' With the rdo225 key chosen, the caret is placed at character index 1 with
                ' nothing selected.
                msk228ZALVANO010F010.Select(1, 0)
            End If

        Catch ex As System.Exception
            Throw

        End Try

    End Sub
    ''' <summary>
    ''' Collects input errors before reporting them. A failed visible-control validation returns
    ''' False at once, but an empty selection and a missing return date are both added to the error
    ''' list, and nextErrForm then moves focus to the first error.
    ''' </summary>
    Private Function chkUpdateBack() As Boolean
        log(clsSysMst.logLevel.DBG, "chkUpdateBack", "（返却）入力チェック処理")

        Try
            '画面の全入力チェック処理の実行
            If Not ValidateChildren(ValidationConstraints.Visible) Then
                ' ValidateChildren with Visible checks only the visible child controls. A failure
                ' here skips the selection and date checks entirely.
                Return False
            End If

            '選択チェック処理
            If Not chkSelected(dgv241ZALVANO010F010, C_COL_BACK_SELECTED) Then
                '一覧で1件も選択されていない場合
                addErrList("E0005", dgv241ZALVANO010F010.Name, "一覧", Nothing)
            End If

            '返却日,必須チェック
            If String.IsNullOrEmpty(dte243ZALVANO010F010.Text) Then
                '値が入力されていない場合
                addErrList("E0016", dte243ZALVANO010F010.Name, lbl242ZALVANO010F010.Text, lbl242ZALVANO010F010.Text, Nothing)

            End If

            'エラー件数が0件でない場合、最初のエラーの場所にフォーカスを移動する
            If getErrCount() > 0 Then

                'エラーがあるフォームへ移動
                nextErrForm()
                Return False

            End If

            ' True means getErrCount was zero after both the selection check and the date check.
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function
#End Region

End Class
