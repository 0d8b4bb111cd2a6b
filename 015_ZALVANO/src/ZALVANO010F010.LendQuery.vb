' Runs the lend-screen search for lendable items and narrows the staff lists behind the borrower
' and taker combo boxes. GetLend builds one SQL statement from three parts: fixed select text, the
' item subquery returned by GetSQLLendItem, and conditions picked by search mode and screen
' controls. Values that depend on those choices are collected in a parameter list. It then runs
' the statement through TELREMEX.clsDB, retries on deadlock, and in barcode mode may rerun it once
' with conditions parsed from the barcode. The two narrowing methods filter the shared staff table
' pdtStaff by the staff division picked in a combo box, rebind the staff combo and restore what
' was typed.
Imports System.Data.SqlClient
Partial Public Class ZALVANO010F010
    Inherits ZALVANO000F010

    '-------------------------------------------------
    ' モジュール変数定義
    '-------------------------------------------------
    '20200826 Append Start 検索区分の取得に必要
    '20200826 Append End 検索区分の取得に必要

#Region "(貸出)検索"
    ''' <summary>
    ''' 貸出検索
    ''' </summary>
    ''' <param name="eSearchMode">[IN]検索区分</param>
    ''' <returns>データテーブル</returns>
    ''' <remarks></remarks>
    Public Function GetLend(ByVal eSearchMode As clsZALVANO020F020.Enum_SelType) As DataTable


        ' Builds and runs the lendable-item search for the given mode. It returns Nothing when the
        ' input check fails, the barcode is invalid or no row matches. Otherwise it returns the
        ' result table, passed through GetNewRecord when chk149ZALVANO010F010 is ticked.
        log(TELREMEX.clsSysMst.logLevel.DBG, "GetLend", "（貸出）検索処理")

        Try

            Dim strSql As String

            Dim aryPrms As List(Of clsDBparam)

            Dim prm As clsDBparam

            Dim aryDate() As String

            '入力チェック
            '変更前(通常検索以外は診療内容選択は許容しない)
            '変更後(通常検索の場合は診療内容選択については必須入力にしない)
            If eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then
                ' Detail search needs at least one of the five item check boxes, and with none
                ' ticked it returns Nothing without a message. In the other modes the query still
                ' runs, but with no box ticked the item clause of the WHERE below matches no row.
                If chk128ZALVANO010F010.Checked = False AndAlso chk129ZALVANO010F010.Checked = False AndAlso chk130ZALVANO010F010.Checked = False _
                   AndAlso chk131ZALVANO010F010.Checked = False AndAlso chk132ZALVANO010F010.Checked = False Then
                    Return Nothing
                End If

            End If


            ' Stays Nothing until a pass of the query loop runs, and is the value finally
            ' returned.
            Dim dtLend As DataTable = Nothing

            '診療内容選択集計用オリジナルSQL文の生成
            strSql = "SELECT " _
              & " @SELECTED AS SELECTED, " _
              & " LI.PATIENT_NO, " _
              & " L.SLIP_CD, " _
              & " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " _
              & " LI.BYOREKI_NO, " _
              & " BI.PATIENT_NM, " _
              & " LI.DEPT_CD, " _
              & " DEP.DEPT_RNM, " _
              & " LI.START_DT, " _
              & " LI.END_DT, " _
              & " LI.DOCTOR_CD, " _
              & " STF.STAFF_NM AS DOCTOR_NM, " _
              & " STF.DSPORDER AS DOCTOR_DSPORDER, " _
              & " LI.WARD_CD, " _
              & " LI.MAIN_DPM_FLG, " _
              & " LI.CNT, " _
              & " LI.LENDITEM_CD, " _
              & " LIM.LENDITEM_RNM, " _
              & " LI.BARCODE, " _
              & " '' AS LENDAIM_CD, " _
              & " '' AS LENDAIM_RNM, " _
              & " '' AS EXPECTBACK_DT, " _
              & " LI.MNGSTATUS_CD, " _
              & " LIMS.MNGSTATUS1_RNM, " _
              & " LI.KEEPLCT_CD, " _
              & " LIKL.KEEPLCT_RNM, " _
              & " '' AS AUDIT, " _
              & " '' AS FINISH, " _
              & " '' AS INSPECT_FINISHING_DT, " _
              & " '' AS RECORD_MNGSTATUS_CD, " _
              & " '' AS RECORD_MNGSTATUS_RNM, " _
              & " LI.ARG_STATUS_CD AS RECORD_ARG_STATUS_CD, " _
              & " '' AS RECORD_ARG_STATUS_RNM, " _
              & " '' AS SUMMARY_MNGSTATUS_CD, " _
              & " '' AS SUMMARY_MNGSTATUS_RNM, " _
              & " @SEARCH_SEQ AS SEARCH_NO, " _
              & " L.LENDSERIAL_NO, " _
              & " 0 AS UPDATED, " _
              & " LI.HSP_HISTORY_NO, " _
              & " LI.CH_NO, " _
              & " '' AS ISSUE_DT, " _
              & " L.LCT_CD, " _
              & " L.BORROWER_DIV, " _
              & " L.BORROWER_CD, " _
              & " L.BORROWER_NM, " _
              & " L.TAKER_DIV, " _
              & " L.TAKER_CD, " _
              & " L.TAKER_NM, " _
              & " L.LENDCLERK_CD, " _
              & " L.REMARKS, " _
              & " BI.PATIENT_KNM, " _
              & " BI.GENDER_CD, " _
              & " CASE WHEN LI.RECEIPT_DT <> '' AND ISNULL(LIMS.FIXED_CD2, '0') <> @FIXED_CD2 AND L.PATIENT_NO IS NULL  " _
              & " THEN 1  " _
              & " ELSE 0 " _
              & " END AS LENDCAP, " _
              & " '' AS NOTLENDBARIANCE, " _
              & " LP.LENDAIM_CD AS PRE_LENDAIM_CD, " _
              & " CASE WHEN LP.ISSUE_DT IS NULL  " _
              & " THEN ''  " _
              & " ELSE CONVERT(varchar, LP.ISSUE_DT, 111) " _
              & " END AS PRE_ISSUE_DT, " _
              & " LP.BORROWER_CD AS PRE_BORROWER_CD, " _
              & " LP.BORROWER_NM AS PRE_BORROWER_NM, " _
              & " LP.BORROWER_DIV AS PRE_BORROWER_DIV, " _
              & " LP.LCT_CD AS PRE_LCT_CD, " _
              & " CASE WHEN LP.EXPECTBACK_DT IS NULL  " _
              & " THEN ''  " _
              & " ELSE CONVERT(varchar, LP.EXPECTBACK_DT, 111) " _
              & " END AS PRE_EXPECTBACK_DT, " _
              & " LP.TAKER_CD AS PRE_TAKER_CD, " _
              & " LP.TAKER_NM AS PRE_TAKER_NM, " _
              & " LP.TAKER_DIV AS PRE_TAKER_DIV, " _
              & " LP.LENDCLERK_CD AS PRE_LENDCLERK_CD, " _
              & " LP.REMARKS AS PRE_REMARKS " _
              & "FROM ("

            'リテラルに書き込まれている診療内容選択分ループ
            strSql &= GetSQLLendItem(eSearchMode _
              , chk128ZALVANO010F010.Checked _
              , chk129ZALVANO010F010.Checked _
              , chk130ZALVANO010F010.Checked _
              , chk131ZALVANO010F010.Checked _
              , chk132ZALVANO010F010.Checked)

            'SQL文 LORRIRIA_LENDITEM LI以降 の生成
            strSql &= " LEFT JOIN QUAVOTEC_BASICINFO BI " _
                    & " ON " _
                    & " LI.PATIENT_NO = BI.PATIENT_NO LEFT JOIN MTM_DEPT DEP " _
                    & " ON " _
                    & " LI.DEPT_CD = DEP.DEPT_CD LEFT JOIN XTM_STAFF STF " _
                    & " ON " _
                    & " LI.DOCTOR_CD = STF.STAFF_CD LEFT JOIN MTM_LENDITEM LIM " _
                    & " ON " _
                    & " LI.LENDITEM_CD = LIM.LENDITEM_CD LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " _
                    & " ON " _
                    & " LI.LENDITEM_CD = LIMS.LENDITEM_CD " _
                    & " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " _
                    & " ON " _
                    & " LI.LENDITEM_CD = LIKL.LENDITEM_CD " _
                    & " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD"


            'LEFT JOIN (LORRIRIA_LEND)
            strSql &= " LEFT JOIN LORRIRIA_LEND L " _
                   & " ON " _
                   & " LI.PATIENT_NO = L.PATIENT_NO " _
                   & " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " _
                   & " AND LI.CH_NO = L.CH_NO " _
                   & " AND LI.LENDITEM_CD = L.LENDITEM_CD " _
                   & " AND ISNULL(L.ISSUE_DT, '') <> '' " _
                   & " AND ISNULL(L.BACK_DT, '') = ''"

            'LEFT JOIN (LORRIRIA_LENDPREPARE)
            strSql &= " LEFT JOIN ( SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD, " _
                    & "       SLIP_CD,LENDAIM_CD,ISSUE_DT,BORROWER_CD,BORROWER_NM,BORROWER_DIV, " _
                    & "       LCT_CD,EXPECTBACK_DT,TAKER_CD,TAKER_NM,TAKER_DIV,LENDCLERK_CD,REMARKS" _
                    & " FROM LORRIRIA_LENDPREPARE WHERE ISNULL(@RSLIP_CD,'')<>'' AND SLIP_CD=@RSLIP_CD ) LP " _
                   & " ON " _
                   & " LI.PATIENT_NO = LP.PATIENT_NO " _
                   & " AND LI.HSP_HISTORY_NO = LP.HSP_HISTORY_NO " _
                   & " AND LI.CH_NO = LP.CH_NO " _
                   & " AND LI.LENDITEM_CD = LP.LENDITEM_CD"

            'LEFT JOIN (LORRIRIA_HSP  ＆ LORRIRIA_CH)
            If eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then
                ' Only detail search joins the hospital-history and CH tables under the SRH_
                ' aliases, so conditions that name those aliases are valid only in that mode.
                strSql &= " LEFT JOIN LORRIRIA_HSP SRH_HSP " _
                        & " ON " _
                        & " LI.PATIENT_NO = SRH_HSP.PATIENT_NO " _
                        & " AND LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO LEFT JOIN LORRIRIA_CH SRH_CH " _
                        & " ON " _
                        & " LI.PATIENT_NO = SRH_CH.PATIENT_NO " _
                        & " AND LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " _
                        & " AND LI.CH_NO = SRH_CH.CH_NO"
            End If
            ' Holds only the parameters whose presence depends on the chosen conditions. The fixed
            ' parameters are set again inside the query loop.
            aryPrms = New List(Of clsDBparam)

            ' Sent as @RSLIP_CD for every mode. While it is empty, the LP subquery filter
            ' ISNULL(@RSLIP_CD,'')<>'' returns no rows, so LP joins nothing.
            Dim strSlipCd As String = String.Empty '除外伝票

            ' Keeps the SQL as it stood before the barcode condition was added, with no ORDER BY
            ' yet. It is Nothing unless the barcode branch runs, and the fallback pass builds on
            ' it.
            Dim strSql_BarCodeNo As String = Nothing

            'リテラルに書き込まれている診療内容選択分ループ
            strSql &= " WHERE " & _
                        "     ((@CHK_LENDITEM_CD1 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD1) OR  " _
                    & " (@CHK_LENDITEM_CD2 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD2) OR  " _
                    & " (@CHK_LENDITEM_CD3 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD3) OR  " _
                    & " (@CHK_LENDITEM_CD4 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD4) OR  " _
                    & " (@CHK_LENDITEM_CD5 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD5) ) "


            If chk151ZALVANO010F010.Checked Then
                ' Repeats the LENDCAP = 1 condition of the select list. A receipt date is set,
                ' FIXED_CD2 is not 1 (NULL counts as '0'), and the LORRIRIA_LEND join found no issued,
                ' unreturned loan. Keep both copies in step.
                strSql &= " AND RECEIPT_DT <> '' AND ISNULL(LIMS.FIXED_CD2, '0') <> @FIXED_CD2 AND L.PATIENT_NO IS NULL"
            End If

            ' In normal search, the department, date and key conditions apply only when neither
            ' rdo146ZALVANO010F010 (the barcode case) nor rdo490ZALVANO010F010 (the slip case) is
            ' checked. Otherwise only the barcode or slip condition is added.
            If eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then

                If rdo146ZALVANO010F010.Checked = False AndAlso rdo490ZALVANO010F010.Checked = False Then
                    If chk136ZALVANO010F010.Checked Then
                        ' With the department box ticked but the combo empty, the search asks for
                        ' rows with no department rather than dropping the filter.
                        If String.IsNullOrEmpty(cmb137ZALVANO010F010.Text) Then
                            strSql &= " AND LI.DEPT_CD IS NULL"
                        Else
                            strSql &= " AND LI.DEPT_CD = @DEPT_CD"
                            aryPrms.Add(New clsDBparam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, cmb137ZALVANO010F010.Text))
                        End If
                    End If

                    'System.DateTime型を返却するのでデフォルト値と比較
                    If chk139ZALVANO010F010.Checked Then
                        ' Example: FROM empty and TO empty keeps rows with no END_DT. FROM empty
                        ' and TO set gives END_DT <= TO. FROM set and TO empty gives END_DT >=
                        ' FROM. Both set gives BETWEEN, with the bounds passed through
                        ' getFromToValue.
                        If dte140ZALVANO010F010.DateValue.Equals(Nothing) Then

                            If dte142ZALVANO010F010.DateValue.Equals(Nothing) Then
                                strSql &= " AND (END_DT IS NULL OR END_DT = '')"
                            Else
                                strSql &= " AND END_DT <= @DATE_TO"
                                aryPrms.Add(New clsDBparam("@DATE_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime, dte142ZALVANO010F010.Text))
                            End If
                        Else '― 5-1-2-B．入院日のFROM以降指定時 ―
                            If dte142ZALVANO010F010.DateValue.Equals(Nothing) Then
                                strSql &= " AND END_DT >= @DATE_FROM"
                                aryPrms.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, dte140ZALVANO010F010.Text))
                            Else
                                strSql &= " AND END_DT BETWEEN @DATE_FROM AND @DATE_TO"
                                aryDate = cliCom.getFromToValue(dte140ZALVANO010F010.Text, dte142ZALVANO010F010.Text)
                                aryPrms.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, aryDate(0)))
                                aryPrms.Add(New clsDBparam("@DATE_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime, aryDate(1)))
                            End If
                        End If
                    End If

                    ' msk147ZALVANO010F010 holds whichever key the selected radio button names:
                    ' patient number, history number, patient number with hospital history number,
                    ' barcode or slip code.
                    If rdo143ZALVANO010F010.Checked Then
                        '――――――――――――――――――――――――――――
                        ' 患者番号
                        '（指定された場合）
                        '――――――――――――――――――――――――――――
                        strSql &= " AND LI.PATIENT_NO = @PATIENT_NO"
                        aryPrms.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk147ZALVANO010F010.Text))
                    ElseIf rdo144ZALVANO010F010.Checked Then
                        '――――――――――――――――――――――――――――
                        ' 病歴番号
                        '（指定された場合）
                        '――――――――――――――――――――――――――――
                        strSql &= " AND BYOREKI_NO = @BYOREKI_NO"
                        aryPrms.Add(New clsDBparam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk147ZALVANO010F010.Text))

                    ElseIf rdo145ZALVANO010F010.Checked Then
                        '――――――――――――――――――――――――――――
                        ' 入院履歴番号
                        '（指定された場合）
                        '――――――――――――――――――――――――――――
                        strSql &= " AND LI.PATIENT_NO = @PATIENT_NO"
                        aryPrms.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk147ZALVANO010F010.Text))
                        strSql &= " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
                        ' The patient number comes from msk147ZALVANO010F010, while the hospital
                        ' history number comes from num148ZALVANO010F010 and is bound as an int.
                        aryPrms.Add(New clsDBparam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt, num148ZALVANO010F010.Text))
                    End If
                Else
                    If rdo490ZALVANO010F010.Checked Then
                        ' The slip code goes into strSlipCd rather than aryPrms because @RSLIP_CD
                        ' is added once for every mode below. This keeps only items the LP
                        ' subquery found on that slip.
                        strSql &= " AND LP.SLIP_CD = @RSLIP_CD"
                        strSlipCd = msk147ZALVANO010F010.Text
                    Else
                        ' The snapshot is taken before @BARCODE is appended, so the fallback pass
                        ' can drop the literal barcode match and use the parsed fields instead.
                        strSql_BarCodeNo = strSql
                        strSql &= " AND LI.BARCODE = @BARCODE"
                        aryPrms.Add(New clsDBparam("@BARCODE", TELREMEX.clsDB.Enum_dbType.dbNVarChar, msk147ZALVANO010F010.Text))
                    End If
                End If
            ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then

                '　SQL文生成
                strSql &= cliZALVANO020F020.SetDetailSql(Me, frmZALVANO020F020, ZALVANO020F020.Enum_SrchExeMode.eLend, clsZALVANO020F020.Enum_SelType.DetailSelect)

            End If

            ' Added after every branch, so exactly one @RSLIP_CD is in aryPrms for the first pass.
            aryPrms.Add(New clsDBparam("@RSLIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, strSlipCd))

            'ORDER BY句を生成
            strSql &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"

            ' bRetry drives the outer Do loop, which repeats only after a deadlock.
            ' iRetryLmtOvCounter counts those retries. iSELECTNO is the last pass index of the
            ' inner For loop.
            Dim bRetry As Boolean = False
            Dim iRetryLmtOvCounter As Integer = 0
            Dim iSELECTNO = 0

            Do

                Try

                    ' A new clsDB and result table are made for each attempt, so a retried attempt
                    ' starts with a fresh connection object and table.
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        Using dtTmp As New DataTable

                            With db

                                If rdo146ZALVANO010F010.Checked = True Then
                                    iSELECTNO = 1
                                End If

                                ' Runs once (i = 0) normally. In barcode mode it allows a second
                                ' pass (i = 1) that uses conditions parsed from the barcode when
                                ' the literal barcode matched nothing.
                                For i As Integer = 0 To iSELECTNO

                                    .setSQLDa(strSql, False)
                                    .setParamDa("@SELECTED", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@SELECTED", IIf(chk152ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    ' Bumped on every pass, including fallback passes and deadlock
                                    ' retries, so each execution stamps its rows with a new
                                    ' SEARCH_NO.
                                    piSearch_Seq_Lend = piSearch_Seq_Lend + 1
                                    .setParamDa("@SEARCH_SEQ", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@SEARCH_SEQ", piSearch_Seq_Lend.ToString)        '検索に合致した時、登録する

                                    ' The WHERE clause keeps an item code only when its flag
                                    ' parameter equals @CHECKBOX_ON, which is -1. Example: ticking
                                    ' chk128 and chk130 sets flags 1 and 3 to CheckOn, so rows
                                    ' with LENDITEM_CD 1 or 3 pass, provided CheckOn equals -1.
                                    .setParamDa("@CHK_LENDITEM_CD1", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD1", IIf(chk128ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD1", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD1", 1)
                                    .setParamDa("@CHK_LENDITEM_CD2", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD2", IIf(chk129ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD2", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD2", 2)
                                    .setParamDa("@CHK_LENDITEM_CD3", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD3", IIf(chk130ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD3", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD3", 3)
                                    .setParamDa("@CHK_LENDITEM_CD4", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD4", IIf(chk131ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD4", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD4", 4)
                                    .setParamDa("@CHK_LENDITEM_CD5", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHK_LENDITEM_CD5", IIf(chk132ZALVANO010F010.Checked = True, CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn), CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff)))
                                    .setParamDa("@LENDITEM_CD5", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@LENDITEM_CD5", 5)

                                    .setParamDa("@FIXED_CD2", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    ' Compared with ISNULL(LIMS.FIXED_CD2,'0') both in the LENDCAP
                                    ' column and in the optional filter above, so a status whose
                                    ' FIXED_CD2 is 1 never yields LENDCAP = 1.
                                    .setValDa("@FIXED_CD2", 1)

                                    .setParamDa("@CHECKBOX_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                                    .setValDa("@CHECKBOX_ON", -1)

                                    If eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then

                                        '(通常検索)
                                    ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then

                                        '(詳細検索)パラメタ情報設定
                                        cliZALVANO020F020.SetDetailParameters(Me, frmZALVANO020F020, db, ZALVANO020F020.Enum_SrchExeMode.eLend, clsZALVANO020F020.Enum_SelType.DetailSelect)

                                    ElseIf eSearchMode = clsZALVANO020F020.Enum_SelType.SearchSelect Then

                                        ' These two parameters are bound only in this mode.
                                        ' Neither name appears in the SQL text built in this
                                        ' method, so they serve the text returned by
                                        ' GetSQLLendItem.
                                        .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                        .setValDa("@USER_CD", _userID)

                                        '検索中データ検索条件
                                        .setParamDa("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                        .setValDa("@SEARCH_NO", piSearch_No)

                                    End If

                                    ' The condition-specific parameters are bound after the fixed
                                    ' ones, on every pass, from whatever aryPrms holds at that
                                    ' moment.
                                    For Each prm In aryPrms
                                        .setParamDa(prm.ParameterName, prm.ItemType)
                                        .setValDa(prm.ParameterName, prm.ItemValue)
                                    Next

                                    .execQueryDa(dtTmp)
                                    dtLend = dtTmp

                                    ' In detail mode an empty result returns Nothing without a
                                    ' message. Other modes show a message first. Only the first
                                    ' empty pass of a barcode search goes on to the fallback.
                                    If dtLend Is Nothing OrElse dtLend.Rows.Count = 0 Then
                                        If Not eSearchMode = clsZALVANO020F020.Enum_SelType.DetailSelect Then
                                            If rdo146ZALVANO010F010.Checked = True AndAlso eSearchMode = clsZALVANO020F020.Enum_SelType.NormalSelect Then
                                                If i = 0 Then
                                                    ' Restores the SQL saved before the barcode
                                                    ' condition and clears every parameter, including
                                                    ' @RSLIP_CD. Conditions are then added only for
                                                    ' barcode fields that are not Nothing.
                                                    strSql = strSql_BarCodeNo
                                                    aryPrms.Clear()
                                                    Dim BarcodeDate As BRIVIVEL.datBARCODE = cliBarcode.getBarcode(msk147ZALVANO010F010.Text)

                                                    ' When getBarcode returns Nothing, the search ends
                                                    ' with an error message and no second pass.
                                                    If BarcodeDate Is Nothing Then
                                                        showMsg("E0003", "動作環境設定マスタの値、またはバーコードデータが不正の", "検索", Nothing)
                                                        Return Nothing
                                                    End If
                                                    If Not BarcodeDate.Patient_No Is Nothing Then
                                                        strSql = strSql & " AND LI.PATIENT_NO = @PATIENT_NO"
                                                        aryPrms.Add(New clsDBparam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, BarcodeDate.Patient_No))
                                                    End If
                                                    If Not BarcodeDate.Dept_Cd Is Nothing Then
                                                        strSql = strSql & " AND LI.DEPT_CD = @DEPT_CD"
                                                        aryPrms.Add(New clsDBparam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, BarcodeDate.Dept_Cd))
                                                    End If

                                                    If Not BarcodeDate.Hsp_Dt Is Nothing Then
                                                        ' The parsed date is matched against END_DT or
                                                        ' START_DT according to pstrBarcode_DateType, and
                                                        ' the same @DATE_FROM name is used for either
                                                        ' column.
                                                        If pstrBarcode_DateType = TELREMEX.clsConst.getBarCodeInDt(TELREMEX.clsConst.Enum_BarCodeInDt.OutDt) Then
                                                            strSql = strSql & " AND END_DT = @DATE_FROM"
                                                        Else
                                                            strSql = strSql & " AND START_DT = @DATE_FROM"
                                                        End If
                                                        aryPrms.Add(New clsDBparam("@DATE_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime, BarcodeDate.Hsp_Dt))
                                                    End If
                                                    If Not BarcodeDate.Byoreki_No Is Nothing Then
                                                        strSql = strSql & " AND BYOREKI_NO = @BYOREKI_NO"
                                                        aryPrms.Add(New clsDBparam("@BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar, BarcodeDate.Byoreki_No))
                                                    End If

                                                    'ORDER BY句を生成
                                                    strSql &= " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"

                                                    'RSLIP_CD
                                                    aryPrms.Add(New clsDBparam("@RSLIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, String.Empty))
                                                    ' Sends control to i = 1, which binds the rebuilt
                                                    ' parameter list and runs the rebuilt SQL.
                                                    Continue For
                                                Else
                                                    ' Reached when the parsed-barcode pass also returned
                                                    ' no rows.
                                                    showMsg("E0015", "バーコードで読み込まれたデータ", Nothing)
                                                End If
                                            Else
                                                showMsg("E0004")                  '対象データがありません
                                            End If

                                        End If
                                        ' Any empty result ends the whole method with Nothing,
                                        ' skipping GetNewRecord and the clearing of the key
                                        ' fields.
                                        Return Nothing
                                    End If
                                    ' The first pass that returns rows leaves the For loop, so the
                                    ' fallback pass runs only after an empty first pass.
                                    Exit For
                                Next

                                '抽出矛盾チェック処理
                                If chk149ZALVANO010F010.Checked Then
                                    ' Runs only on a non-empty result, and its return value
                                    ' replaces the table given back to the caller.
                                    dtLend = GetNewRecord(dtLend)
                                End If

                                ' The key entry is cleared only after a successful search. History
                                ' number is cleared too when its field is shown.
                                msk147ZALVANO010F010.Text = Nothing
                                If Me.num148ZALVANO010F010.Visible = True Then
                                    Me.num148ZALVANO010F010.Text = Nothing
                                End If

                            End With
                        End Using
                    End Using

                    ' Reached only when a pass returned rows; this ends the retry loop.
                    bRetry = False
                Catch ex As SqlClient.SqlException

                    '1205(Deadlock)でない場合
                    If Not ex.Number = clsSysMst.sqlErrCode.DeadLock Then
                        'リトライ無しで Throw する
                        bRetry = False
                        ' Any SQL error other than a deadlock leaves the loop at once and
                        ' propagates to the caller.
                        Throw
                        'リトライ回数をオーバーした場合
                    ElseIf iRetryLmtOvCounter >= C_DEADLOCK_RETRY Then
                        'リトライ回数をオーバーした場合
                        Throw
                    Else
                        ' With a retry limit of N, the statement can run up to N + 1 times before
                        ' the deadlock is rethrown.
                        iRetryLmtOvCounter += 1
                        bRetry = True
                    End If

                    ' In a Do ... Loop While, this jumps to the bRetry test, so the next attempt
                    ' rebuilds the database object and runs the passes again.
                    Continue Do
                End Try

            Loop While bRetry

            ' Reached only after a pass returned rows.
            Return dtLend

        Catch ex As Exception
            Throw
        Finally
            ' Runs on success, on empty results and on errors alike. If focus is in the key entry,
            ' its text is selected so the next key can be typed over it.
            If Me.ActiveControl.Equals(msk147ZALVANO010F010) Then
                '機能要件：患者ID等を入力した際、内容が選択された状態とする
                msk147ZALVANO010F010.SelectAll()
                If Me.num148ZALVANO010F010.Visible = True Then
                    Me.num148ZALVANO010F010.Text = Nothing
                End If
            End If
        End Try
    End Function
#End Region
#Region "職員(借用者)の絞込み"
    ''' <summary>
    ''' 職員(借用者)の絞込み（共通部品で依存関係が出来るまでだして下さい）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBorrower_Cd_Lend()
        log(TELREMEX.clsSysMst.logLevel.DBG, "setBorrower_Cd_Lend", "（貸出）借用者コード絞り込み処理")

        Try
            ' Leaves the borrower list untouched when no staff table has been loaded.
            If pdtStaff Is Nothing OrElse pdtStaff.Rows.Count <= -1 Then Exit Sub
            '借用者変更(A)による職員マスタ絞り
            If String.IsNullOrEmpty(cmb172ZALVANO010F010.Text) Then
                ' With no division chosen, the borrower list is a full copy of pdtStaff, so later
                ' changes to it do not reach the shared table.
                pdtStaff_Borrower_Lend = pdtStaff.Copy
            Else
                ' Keeps staff whose STAFFDIV_CD equals the code taken from the division combo by
                ' getDtItmValue. The matched rows are turned into the table used as the combo's
                ' data source.
                Dim rows() As DataRow = pdtStaff.Select("STAFFDIV_CD = '" & cliCom.getDtItmValue(cmb172ZALVANO010F010.Text) & "'")
                pdtStaff_Borrower_Lend = cliCom.getTableFromRows(pdtStaff_Borrower_Lend, rows)
            End If

            '職員マスタデータ
            Dim strBorrowerCd As String = cmb169ZALVANO010F010.Text
            ' Replacing the DataSource resets the combo's displayed value, which is why the text
            ' was saved on the line before.
            cmb169ZALVANO010F010.DataSource = pdtStaff_Borrower_Lend
            If Not String.IsNullOrEmpty(strBorrowerCd) Then
                ' The typed value is re-applied after the data source is replaced.
                cliCom.setComboValue(cmb169ZALVANO010F010, strBorrowerCd)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 職員(帯出者)の絞込み（共通部品で依存関係が出来るまでだして下さい）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setTaker_Cd_Lend()
        log(TELREMEX.clsSysMst.logLevel.DBG, "setTaker_Cd_Lend", "（貸出）帯出者コード絞り込み処理")

        Try
            ' Same guard as in the borrower method, applied to the taker list.
            If pdtStaff Is Nothing OrElse pdtStaff.Rows.Count <= -1 Then Exit Sub
            '帯出者変更(B)による職員マスタ絞り
            If String.IsNullOrEmpty(cmb184ZALVANO010F010.Text) Then
                ' With no division chosen, the taker list is a full copy of pdtStaff rather than
                ' the shared table itself.
                pdtStaff_Taker_Lend = pdtStaff.Copy
            Else
                ' Filters on the division chosen in cmb184ZALVANO010F010. Apart from that, this is
                ' the same STAFFDIV_CD filter the borrower method uses.
                Dim rows() As DataRow = pdtStaff.Select("STAFFDIV_CD = '" & cliCom.getDtItmValue(cmb184ZALVANO010F010.Text) & "'")
                pdtStaff_Taker_Lend = cliCom.getTableFromRows(pdtStaff_Taker_Lend, rows)
            End If

            '職員マスタデータ
            Dim strTakerCd As String = cmb181ZALVANO010F010.Text
            ' Binding the filtered table resets the taker combo, so the saved text is reapplied
            ' below when it was not empty.
            cmb181ZALVANO010F010.DataSource = pdtStaff_Taker_Lend
            If Not String.IsNullOrEmpty(strTakerCd) Then
                cliCom.setComboValue(cmb181ZALVANO010F010, strTakerCd)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
