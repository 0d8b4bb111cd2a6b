Option Explicit On

Imports BCD.StwFunc
Imports SCREEN_ITEMS = ZALVANO.clsZALVANO020F010.Screen_Items
Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010

#Region "SQLの作成"
#Region "返却督促"
    ''' -------------------------------------------------------------------------------
    ''' <summary>
    '''     （返却督促）返却督促検索用SQL生成 </summary>
    ''' -------------------------------------------------------------------------------
    ''' <param name="htParm">   (OUT)Hashtable型のパラメータコレクション </param>
    ''' <returns>   生成したSQL </returns>
    ''' -------------------------------------------------------------------------------
    Private Function CreateSqlGetDataBack(ByRef htParm As Hashtable, ByVal eSearchMode As Enum_SearchModeBack) As String

        ' The method only assembles SQL text; it runs no query and reads no table. Its inputs are
        ' eSearchMode, the fields _userID and pSearch_No, the filter controls chk091, nud092,
        ' chk094, dte095, dte097, rdo100 to rdo102 and msk103, the fragments from
        ' cliZALVANO020F020.SetDetailSqlByTbl, and the column list from GetSqlOrderBack. The start
        ' entry is logged before Try, so it is written even when building throws. Every mode's
        ' text uses @NOW_DT and @LENDITEM_CD_CHK1 to @LENDITEM_CD_CHK5, but no branch adds them to
        ' htParm, so the code that runs the SQL must bind those six itself.
        log(TELREMEX.clsSysMst.logLevel.DBG, "CreateSqlGetDataBack", "（返却督促）返却督促検索用SQL生成 Start")

        ' Every mode builds the same layers from the inside out. The innermost UNION ALL turns one
        ' LORRIRIA_LENDITM row into up to five item rows, with codes '1' to '5', each carrying its
        ' own receipt date and status columns. An item code with no MTM_LENDITEM row holding a
        ' name yields no rows. That set is joined to open loans in LORRIRIA_LEND and to the item
        ' switches to form LORRIRIA_STAT. It is then joined to hospitalisation and chapter data as
        ' HSP_CH, reduced by DISTINCT in MHC, given computed columns in MHC_GRP, and exposed as
        ' MHC_M to the outer SELECT.
        Try
            ' An initial capacity of 0 is only a starting size: the builder grows as the text is
            ' appended.
            Dim sql As New Text.StringBuilder(0)
            ' htParm is passed ByRef and replaced with a new table before anything else happens.
            ' Entries the caller put in beforehand are lost, and even when an exception escapes,
            ' the caller's variable already points at this new, partly filled table. Hashtable.Add
            ' throws on a duplicate key, so each parameter name may be added only once on any path
            ' through the Select Case.
            htParm = New Hashtable

            ' Each mode adds only the parameters its own text uses. The default mode adds @USER_CD
            ' and @SEARCH_NO, eSearch adds the @PASSED_DAYS and @ISSUE_DT entries it writes,
            ' eSearchedByOther adds @INPUT_MODE and @INPUT_VALUE, and eUrgedBack adds none. A mode
            ' not listed here leaves sql empty, and the text returned then starts with ORDER BY.
            Select Case eSearchMode
                ' All four modes build the same query body, then differ only in how they narrow
                ' it: this mode joins the user's saved search, eSearch adds a WHERE from this
                ' screen's filters, eSearchedByOther matches one typed value, and eUrgedBack
                ' splices in fragments built for another screen. The SELECT and FROM text is
                ' repeated in full in each branch. A column, alias or join changed in one branch
                ' has to be changed the same way in the other three, or the modes stop returning
                ' the same columns.
                Case Enum_SearchModeBack.FromMSR          'デフォルト検索結果呼出

                    '--------------------------------------
                    ' SELECT句の作成
                    '--------------------------------------
                    sql.AppendLine("SELECT " & _
                                   " '1' AS SELECTED " & _
                                   " ,'0' AS UPDFLG " & _
                                   " ,MHC_M.PATIENT_NO " & _
                                   " ,MHC_M.HSP_HISTORY_NO " & _
                                   " ,MHC_M.CH_NO " & _
                                   " ,MHC_M.LENDITEM_CD " & _
                                   " ,MHC_M.RECEIPT_DT " & _
                                   " ,MHC_M.MNGSTATUS_CD " & _
                                   " ,MHC_M.SUMMARY_MAKER_CD " & _
                                   " ,MHC_M.SUMMARY_APPROVAL_DT " & _
                                   " ,MHC_M.UNIT_CD " & _
                                   " ,MHC_M.MNGSTATUS1_RNM " & _
                                   " ,MHC_M.MNGSTATUS_DSPORDER " & _
                                   " ,MHC_M.LENDSERIAL_NO " & _
                                   " ,MHC_M.SLIP_CD " & _
                                   " ,MHC_M.LENDAIM_CD " & _
                                   " ,MHC_M.LCT_CD " & _
                                   " ,MHC_M.ISSUE_DT " & _
                                   " ,MHC_M.EXPECTBACK_DT " & _
                                   " ,MHC_M.URGEDBACK_DT " & _
                                   " ,MHC_M.BACK_DT " & _
                                   " ,MHC_M.BORROWER_DIV " & _
                                   " ,MHC_M.BORROWER_CD " & _
                                   " ,MHC_M.BORROWER_NM " & _
                                   " ,MHC_M.TAKER_DIV " & _
                                   " ,MHC_M.TAKER_CD " & _
                                   " ,MHC_M.TAKER_NM " & _
                                   " ,MHC_M.LENDCLERK_CD " & _
                                   " ,MHC_M.REMARKS " & _
                                   " ,MHC_M.BYOREKI_NO " & _
                                   " ,MHC_M.MAIN_DPM_FLG " & _
                                   " ,MHC_M.START_DT " & _
                                   " ,MHC_M.END_DT " & _
                                   " ,MHC_M.HSP_DAYS " & _
                                   " ,MHC_M.DOCTOR_CD " & _
                                   " ,MHC_M.DEPT_CD " & _
                                   " ,MHC_M.WARD_CD " & _
                                   " ,MHC_M.HSP_START_CNL_CD " & _
                                   " ,MHC_M.OUT_HSP_END_CNL_CD " & _
                                   " ,MHC_M.OUT_HSP_END_OUTCOME_CD " & _
                                   " ,MHC_M.HISTORY_NO " & _
                                   " ,MHC_M.PASSEDDAYS " & _
                                   " ,BI.PATIENT_NM " & _
                                   " ,BI.PATIENT_KNM " & _
                                   " ,CASE WHEN BI.BIRTH_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, BI.BIRTH_DT, 111)  " & _
                                     "  END AS BIRTH_DT " & _
                                   " ,BI.GENDER_CD " & _
                                   " ,XTM_GENDER.GENDER_NM " & _
                                   " ,MTM_LENDITEM.LENDITEM_RNM " & _
                                   " ,MTM_LENDAIM.LENDAIM_RNM " & _
                                   " ,MTM_LENDAIM.DSPORDER AS LENDAIM_DSPORDER " & _
                                   " ,MTM_LENDITEM_LCT.LCT_RNM " & _
                                   " ,MTM_LENDITEM_LCT.DSPORDER AS LCT_DSPORDER " & _
                                   " ,STAFF_M.DSPORDER AS BORROWER_DSPORDER " & _
                                   " ,STAFFDIV_M.STAFFDIV_RNM AS BORROWERDIV_RNM " & _
                                   " ,STAFFDIV_M.DSPORDER AS BORROWERDIV_DSPORDER " & _
                                   " ,STAFF_LC.STAFF_NM AS LENDCLERK_NM " & _
                                   " ,STAFFDIV_TD.STAFFDIV_RNM AS TAKER_DIV_RNM " & _
                                   " ,DEPT_M.DEPT_RNM " & _
                                   " ,DEPT_M.DSPORDER AS DEPT_DSPORDER " & _
                                   " ,WARD_M.WARD_RNM " & _
                                   " ,WARD_M.DSPORDER AS WARD_DSPORDER " & _
                                   " ,STAFF_DOCTOR.STAFF_NM AS DOCTOR_NM " & _
                                   " ,MTM_HSP_CNL.HSP_CNL_RNM AS HSP_START_CNL_RNM " & _
                                   " ,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM AS OUT_HSP_END_CNL_RNM " & _
                                   " ,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM AS OUT_HSP_END_OUTCOME_RNM " & _
                                   " ,CASE " & _
                                    "    WHEN MHC_M.BORROWER_DIV IS NULL AND MHC_M.BORROWER_NM IS NULL " & _
                                    "   THEN ' ' " & _
                                    "   WHEN MHC_M.BORROWER_DIV IS NULL AND MHC_M.BORROWER_NM IS NOT NULL " & _
                                    "   THEN ' ' + MHC_M.BORROWER_NM " & _
                                    "    WHEN MHC_M.BORROWER_DIV IS NOT NULL AND MHC_M.BORROWER_NM IS NULL " & _
                                    "   THEN MHC_M.BORROWER_DIV + ' ' " & _
                                    "    ELSE MHC_M.BORROWER_DIV + ' ' + MHC_M.BORROWER_NM " & _
                                    "   END AS BORROWERDIV_GRP " & _
                                   " ,CASE " & _
                                    "    WHEN MHC_M.BORROWER_NM IS NULL " & _
                                    "   THEN STAFFDIV_M.STAFFDIV_RNM " & _
                                    "   WHEN MHC_M.BORROWER_DIV IS NOT NULL AND STAFFDIV_M.STAFFDIV_RNM IS NULL " & _
                                    "   THEN MHC_M.BORROWER_DIV " & _
                                    "    ELSE STAFFDIV_M.STAFFDIV_RNM + MHC_M.BORROWER_DIV " & _
                                    "   END AS BORROWER_NM_DIV " & _
                                   " ,'0' AS ERR_FLG " & _
                                    "FROM ( SELECT " & _
                                    " MHC_GRP.PATIENT_NO " & _
                                    " ,MHC_GRP.HSP_HISTORY_NO " & _
                                    " ,MHC_GRP.CH_NO " & _
                                    " ,MHC_GRP.LENDITEM_CD " & _
                                    " ,MHC_GRP.RECEIPT_DT " & _
                                    " ,MHC_GRP.MNGSTATUS_CD " & _
                                    " ,MHC_GRP.SUMMARY_MAKER_CD " & _
                                    " ,MHC_GRP.SUMMARY_APPROVAL_DT " & _
                                    " ,MHC_GRP.UNIT_CD " & _
                                    " ,MHC_GRP.MNGSTATUS1_RNM " & _
                                    " ,MHC_GRP.MNGSTATUS_DSPORDER " & _
                                    " ,MHC_GRP.LENDSERIAL_NO " & _
                                    " ,MHC_GRP.SLIP_CD " & _
                                    " ,MHC_GRP.LENDAIM_CD " & _
                                    " ,MHC_GRP.LCT_CD " & _
                                    " ,MHC_GRP.ISSUE_DT " & _
                                    " ,MHC_GRP.EXPECTBACK_DT " & _
                                    " ,MHC_GRP.URGEDBACK_DT " & _
                                    " ,MHC_GRP.BACK_DT " & _
                                    " ,MHC_GRP.BORROWER_DIV " & _
                                    " ,MHC_GRP.BORROWER_CD " & _
                                    " ,MHC_GRP.BORROWER_NM " & _
                                    " ,MHC_GRP.TAKER_DIV " & _
                                    " ,MHC_GRP.TAKER_CD " & _
                                    " ,MHC_GRP.TAKER_NM " & _
                                    " ,MHC_GRP.LENDCLERK_CD " & _
                                    " ,MHC_GRP.REMARKS " & _
                                    " ,CASE " & _
                                    "     WHEN MHC_GRP.UNIT_CD = '0' " & _
                                    "    THEN MHC_GRP.CH_BYOREKI_NO " & _
                                    "    ELSE MHC_GRP.HSP_BYOREKI_NO " & _
                                    "   END AS BYOREKI_NO " & _
                                    " ,MHC_GRP.MAIN_DPM_FLG " & _
                                    " ,MHC_GRP.START_DT " & _
                                    " ,MHC_GRP.END_DT " & _
                                    " ,MHC_GRP.HSP_DAYS " & _
                                    " ,MHC_GRP.DOCTOR_CD " & _
                                    " ,MHC_GRP.DEPT_CD " & _
                                    " ,MHC_GRP.WARD_CD " & _
                                    " ,MHC_GRP.HSP_START_CNL_CD " & _
                                    " ,MHC_GRP.OUT_HSP_END_CNL_CD " & _
                                    " ,MHC_GRP.OUT_HSP_END_OUTCOME_CD " & _
                                    " ,CONVERT(varchar, MHC_GRP.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, MHC_GRP.CH_NO) AS HISTORY_NO " & _
                                    " ,CASE WHEN MHC_GRP.EXPECTBACK_DT = '' " & _
                                     "    THEN 0 " & _
                                     "    ELSE DATEDIFF(day,MHC_GRP.EXPECTBACK_DT,@NOW_DT) " & _
                                     "   END AS PASSEDDAYS  " & _
                                    "FROM ( SELECT " & _
                                    " DISTINCT " & _
                                    " MHC.PATIENT_NO " & _
                                    " ,MHC.HSP_HISTORY_NO " & _
                                    " ,MHC.CH_NO " & _
                                    " ,MHC.LENDITEM_CD " & _
                                    " ,MHC.RECEIPT_DT " & _
                                    " ,MHC.MNGSTATUS_CD " & _
                                    " ,MHC.SUMMARY_MAKER_CD " & _
                                    " ,MHC.SUMMARY_APPROVAL_DT " & _
                                    " ,MHC.UNIT_CD " & _
                                    " ,MHC.MNGSTATUS1_RNM " & _
                                    " ,MHC.MNGSTATUS_DSPORDER " & _
                                    " ,MHC.LENDSERIAL_NO " & _
                                    " ,MHC.SLIP_CD " & _
                                    " ,MHC.LENDAIM_CD " & _
                                    " ,MHC.LCT_CD " & _
                                    " ,MHC.ISSUE_DT " & _
                                    " ,MHC.EXPECTBACK_DT " & _
                                    " ,MHC.URGEDBACK_DT " & _
                                    " ,MHC.BACK_DT " & _
                                    " ,MHC.BORROWER_DIV " & _
                                    " ,MHC.BORROWER_CD " & _
                                    " ,MHC.BORROWER_NM " & _
                                    " ,MHC.TAKER_DIV " & _
                                    " ,MHC.TAKER_CD " & _
                                    " ,MHC.TAKER_NM " & _
                                    " ,MHC.LENDCLERK_CD " & _
                                    " ,MHC.REMARKS " & _
                                    " ,MHC.HSP_BYOREKI_NO " & _
                                    " ,MHC.CH_BYOREKI_NO " & _
                                    " ,MHC.MAIN_DPM_FLG " & _
                                    " ,MHC.START_DT " & _
                                    " ,MHC.END_DT " & _
                                    " ,MHC.HSP_DAYS " & _
                                    " ,MHC.DOCTOR_CD " & _
                                    " ,MHC.DEPT_CD " & _
                                    " ,MHC.WARD_CD " & _
                                    " ,MHC.HSP_START_CNL_CD " & _
                                    " ,MHC.OUT_HSP_END_CNL_CD " & _
                                    " ,MHC.OUT_HSP_END_OUTCOME_CD " & _
                                    "FROM ( SELECT  " & _
                                    " LORRIRIA_STAT.PATIENT_NO  " & _
                                    " ,LORRIRIA_STAT.HSP_HISTORY_NO  " & _
                                    " ,LORRIRIA_STAT.CH_NO  " & _
                                    " ,LORRIRIA_STAT.LENDITEM_CD  " & _
                                    " ,LORRIRIA_STAT.RECEIPT_DT  " & _
                                    " ,LORRIRIA_STAT.MNGSTATUS_CD  " & _
                                    " ,LORRIRIA_STAT.SUMMARY_MAKER_CD  " & _
                                    " ,LORRIRIA_STAT.SUMMARY_APPROVAL_DT  " & _
                                    " ,LORRIRIA_STAT.UNIT_CD  " & _
                                    " ,LORRIRIA_STAT.MNGSTATUS1_RNM  " & _
                                    " ,LORRIRIA_STAT.MNGSTATUS_DSPORDER  " & _
                                    " ,LORRIRIA_STAT.LENDSERIAL_NO  " & _
                                    " ,LORRIRIA_STAT.SLIP_CD  " & _
                                    " ,LORRIRIA_STAT.LENDAIM_CD  " & _
                                    " ,LORRIRIA_STAT.LCT_CD  " & _
                                    " ,LORRIRIA_STAT.ISSUE_DT  " & _
                                    " ,LORRIRIA_STAT.EXPECTBACK_DT  " & _
                                    " ,LORRIRIA_STAT.URGEDBACK_DT  " & _
                                    " ,LORRIRIA_STAT.BACK_DT  " & _
                                    " ,LORRIRIA_STAT.BORROWER_DIV  " & _
                                    " ,LORRIRIA_STAT.BORROWER_CD  " & _
                                    " ,LORRIRIA_STAT.BORROWER_NM  " & _
                                    " ,LORRIRIA_STAT.TAKER_DIV  " & _
                                    " ,LORRIRIA_STAT.TAKER_CD  " & _
                                    " ,LORRIRIA_STAT.TAKER_NM  " & _
                                    " ,LORRIRIA_STAT.LENDCLERK_CD  " & _
                                    " ,LORRIRIA_STAT.REMARKS " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    ELSE HSP_CH.HSP_BYOREKI_NO " & _
                                     "   END AS HSP_BYOREKI_NO " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_BYOREKI_NO " & _
                                     "    ELSE NULL " & _
                                     "   END AS CH_BYOREKI_NO " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' AND HSP_CH.MAIN_DPM_FLG IS NOT NULL " & _
                                     "    THEN HSP_CH.MAIN_DPM_FLG " & _
                                     "    ELSE 0 " & _
                                     "  END AS MAIN_DPM_FLG " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN '' " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.START_DT " & _
                                     "    ELSE HSP_CH.HSP_DT " & _
                                     "  END AS START_DT " & _
                                    " ,CASE " & _
                                     "   WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "   THEN '' " & _
                                     "   WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "   THEN HSP_CH.END_DT " & _
                                     "   ELSE HSP_CH.OUT_HSP_DT " & _
                                     "  END AS END_DT " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN 0 " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_HSP_DAYS " & _
                                     "    ELSE HSP_CH.HSP_HSP_DAYS " & _
                                     "   END AS HSP_DAYS " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_DOCTOR_CD " & _
                                     "    ELSE HSP_CH.HSP_DOCTOR_CD " & _
                                     "   END AS DOCTOR_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_DEPT_CD " & _
                                     "    ELSE HSP_CH.HSP_DEPT_CD " & _
                                     "   END AS DEPT_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_WARD_CD " & _
                                     "    ELSE HSP_CH.HSP_WARD_CD " & _
                                     "   END AS WARD_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.START_CNL_CD " & _
                                     "    ELSE HSP_CH.HSP_CNL_CD " & _
                                     "   END AS HSP_START_CNL_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.END_CNL_CD " & _
                                     "    ELSE HSP_CH.OUT_HSP_CNL_CD " & _
                                     "   END AS OUT_HSP_END_CNL_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.END_OUTCOME_CD " & _
                                     "    ELSE HSP_CH.OUT_HSP_OUTCOME_CD " & _
                                     "   END AS OUT_HSP_END_OUTCOME_CD " & _
                                    "FROM ( SELECT  " & _
                                    " LORRIRIA.PATIENT_NO  " & _
                                    " ,LORRIRIA.HSP_HISTORY_NO  " & _
                                    " ,LORRIRIA.CH_NO  " & _
                                    " ,LORRIRIA.LENDITEM_CD  " & _
                                    " ,LORRIRIA.RECEIPT_DT  " & _
                                    " ,LORRIRIA.MNGSTATUS_CD  " & _
                                    " ,LORRIRIA.SUMMARY_MAKER_CD  " & _
                                    " ,LORRIRIA.SUMMARY_APPROVAL_DT  " & _
                                    " ,LORRIRIA.UNIT_CD  " & _
                                    " ,MTM_LENDITEM_MNGSTATUS.MNGSTATUS1_RNM  " & _
                                    " ,MTM_LENDITEM_MNGSTATUS.DSPORDER AS MNGSTATUS_DSPORDER  " & _
                                    " ,SRH_LI.LENDSERIAL_NO  " & _
                                    " ,SRH_LI.SLIP_CD  " & _
                                    " ,SRH_LI.LENDAIM_CD  " & _
                                    " ,SRH_LI.LCT_CD " & _
                                    " ,CASE WHEN SRH_LI.ISSUE_DT IS NULL" & _
                                     "    THEN ''" & _
                                     "    ELSE CONVERT(varchar, SRH_LI.ISSUE_DT, 111)" & _
                                     "   END AS ISSUE_DT " & _
                                    " ,CASE WHEN SRH_LI.EXPECTBACK_DT IS NULL" & _
                                     "    THEN ''" & _
                                     "    ELSE CONVERT(varchar, SRH_LI.EXPECTBACK_DT, 111)" & _
                                     "   END AS EXPECTBACK_DT " & _
                                    " ,CASE WHEN SRH_LI.URGEDBACK_DT IS NULL" & _
                                     "    THEN ''" & _
                                     "    ELSE CONVERT(varchar, SRH_LI.URGEDBACK_DT, 111)" & _
                                     "   END AS URGEDBACK_DT " & _
                                    " ,CASE WHEN SRH_LI.BACK_DT IS NULL" & _
                                     "    THEN ''" & _
                                     "    ELSE CONVERT(varchar, SRH_LI.BACK_DT, 111)" & _
                                     "   END AS BACK_DT " & _
                                    " ,SRH_LI.BORROWER_DIV  " & _
                                    " ,SRH_LI.BORROWER_CD  " & _
                                    " ,SRH_LI.BORROWER_NM  " & _
                                    " ,SRH_LI.TAKER_DIV  " & _
                                    " ,SRH_LI.TAKER_CD  " & _
                                    " ,SRH_LI.TAKER_NM  " & _
                                    " ,SRH_LI.LENDCLERK_CD  " & _
                                    " ,SRH_LI.REMARKS " & _
                                    "FROM ( SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '1' AS LENDITEM_CD, " & _
                                    " CASE WHEN RECORD_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " '' AS SUMMARY_MAKER_CD, " & _
                                    " '' AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '1'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " UNION ALL " & _
                                    "SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '2' AS LENDITEM_CD, " & _
                                    " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " SUMMARY_MAKER_CD, " & _
                                    " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & _
                                     "   END AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '2'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " UNION ALL  " & _
                                    "SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '3' AS LENDITEM_CD, " & _
                                    " CASE WHEN OTHER1_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " '' AS SUMMARY_MAKER_CD, " & _
                                    " '' AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '3'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " UNION ALL  " & _
                                    "SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '4' AS LENDITEM_CD, " & _
                                    " CASE WHEN OTHER2_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " '' AS SUMMARY_MAKER_CD, " & _
                                    " '' AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '4'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " UNION ALL  " & _
                                    "SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '5' AS LENDITEM_CD, " & _
                                    " CASE WHEN OTHER3_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " '' AS SUMMARY_MAKER_CD, " & _
                                    " '' AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '5'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " ) LORRIRIA " & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  " & _
                                    "  ON LORRIRIA.LENDITEM_CD = MTM_LENDITEM_MNGSTATUS.LENDITEM_CD AND LORRIRIA.MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD  " & _
                                    " INNER JOIN LORRIRIA_LEND SRH_LI " & _
                                    "   ON LORRIRIA.PATIENT_NO = SRH_LI.PATIENT_NO " & _
                                    "  AND LORRIRIA.HSP_HISTORY_NO = SRH_LI.HSP_HISTORY_NO " & _
                                    "  AND LORRIRIA.CH_NO = SRH_LI.CH_NO " & _
                                    "  AND LORRIRIA.LENDITEM_CD = SRH_LI.LENDITEM_CD " & _
                                    "  AND SRH_LI.BACK_DT IS NULL " & _
                                    "  AND ( " & _
                                    "  ('1' = @LENDITEM_CD_CHK1 AND LORRIRIA.LENDITEM_CD = '1') " & _
                                    "  OR ('1' = @LENDITEM_CD_CHK2 AND LORRIRIA.LENDITEM_CD = '2') " & _
                                    "  OR ('1' = @LENDITEM_CD_CHK3 AND LORRIRIA.LENDITEM_CD = '3') " & _
                                    "  OR ('1' = @LENDITEM_CD_CHK4 AND LORRIRIA.LENDITEM_CD = '4') " & _
                                    "  OR ('1' = @LENDITEM_CD_CHK5 AND LORRIRIA.LENDITEM_CD = '5') " & _
                                    "  )")
                    ' This join sits inside the LORRIRIA_STAT derived table, so it removes loans of
                    ' patients outside the saved search before the join on unit code. The subquery
                    ' is DISTINCT on PATIENT_NO, so a patient who appears on many result rows
                    ' still matches each loan once. Only rows with SERIAL_NO 0 count. @USER_CD and
                    ' @SEARCH_NO appear only in this mode, which is why only this branch adds them
                    ' to htParm.
                    sql.AppendLine(" INNER JOIN " & _
                                    " (SELECT DISTINCT PATIENT_NO FROM MTT_SEARCH_RESULT WHERE  " & _
                                    "  MTT_SEARCH_RESULT.USER_CD = @USER_CD  " & _
                                    "  AND MTT_SEARCH_RESULT.SEARCH_NO = @SEARCH_NO " & _
                                    "  AND MTT_SEARCH_RESULT.SERIAL_NO = 0 " & _
                                    " ) MTT_PATIENT_NO " & _
                                    " ON MTT_PATIENT_NO.PATIENT_NO = LORRIRIA.PATIENT_NO")
                    ' HSP_CH pairs each hospitalisation in LORRIRIA_HSP with its chapters in
                    ' LORRIRIA_CH through an inner join, so a hospitalisation with no chapter row
                    ' never appears in it. A loan whose stay or patient has no such pair finds no
                    ' partner in the join on unit code and drops out, even with unit '1' or '2'.
                    ' Dates become yyyy/mm/dd text or '' in the same way as the loan dates.
                    ' Chapter and hospitalisation values get separate names so the CASE columns
                    ' above can pick between them.
                    sql.AppendLine(" ) LORRIRIA_STAT " & _
                                    "INNER JOIN  " & _
                                    "( SELECT  " & _
                                    "  SRH_HSP.PATIENT_NO " & _
                                    " ,SRH_HSP.HSP_HISTORY_NO " & _
                                    " ,SRH_CH.CH_NO " & _
                                    " ,SRH_HSP.BYOREKI_NO AS HSP_BYOREKI_NO " & _
                                    " ,SRH_CH.BYOREKI_NO AS CH_BYOREKI_NO " & _
                                    " ,CASE WHEN SRH_CH.MAIN_DPM_FLG IS NULL " & _
                                     "   THEN 0 " & _
                                     "   ELSE SRH_CH.MAIN_DPM_FLG " & _
                                     "  END AS MAIN_DPM_FLG " & _
                                    " ,CASE WHEN SRH_HSP.HSP_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_HSP.HSP_DT, 111)  " & _
                                     "  END AS HSP_DT " & _
                                    " ,CASE WHEN SRH_HSP.OUT_HSP_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_HSP.OUT_HSP_DT, 111)  " & _
                                     "  END AS OUT_HSP_DT " & _
                                    " ,SRH_HSP.HSP_DAYS AS HSP_HSP_DAYS " & _
                                    " ,SRH_HSP.DOCTOR_CD AS HSP_DOCTOR_CD " & _
                                    " ,SRH_HSP.DEPT_CD AS HSP_DEPT_CD " & _
                                    " ,SRH_HSP.WARD_CD AS HSP_WARD_CD " & _
                                    " ,SRH_HSP.HSP_CNL_CD " & _
                                    " ,SRH_HSP.OUT_HSP_CNL_CD " & _
                                    " ,SRH_HSP.OUT_HSP_OUTCOME_CD " & _
                                    " ,CASE WHEN SRH_CH.START_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_CH.START_DT, 111)  " & _
                                     "  END AS START_DT " & _
                                    " ,CASE WHEN SRH_CH.END_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_CH.END_DT, 111)  " & _
                                     "  END AS END_DT " & _
                                    " ,SRH_CH.HSP_DAYS AS CH_HSP_DAYS " & _
                                    " ,SRH_CH.DOCTOR_CD AS CH_DOCTOR_CD " & _
                                    " ,SRH_CH.DEPT_CD AS CH_DEPT_CD " & _
                                    " ,SRH_CH.WARD_CD AS CH_WARD_CD " & _
                                    " ,SRH_CH.START_CNL_CD " & _
                                    " ,SRH_CH.END_CNL_CD " & _
                                    " ,SRH_CH.END_OUTCOME_CD " & _
                                    "FROM " & _
                                    " LORRIRIA_HSP SRH_HSP " & _
                                    "INNER JOIN LORRIRIA_CH SRH_CH" & _
                                    " ON " & _
                                    " SRH_HSP.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                                    " AND SRH_HSP.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO")
                    ' This second use of the saved search keeps only chapters listed under the
                    ' same user, search number and SERIAL_NO 0, matched on patient,
                    ' hospitalisation and CH_NO. It trims the fan-out of the join on unit code
                    ' below. A unit '1' loan on a stay with 3 chapters, of which 1 is in the saved
                    ' search, arrives once. If none of them is there, the loan is dropped even
                    ' though its patient passed the first search join. A duplicated search row
                    ' would repeat chapters, and the DISTINCT in MHC absorbs that.
                    sql.AppendLine(" INNER JOIN MTT_SEARCH_RESULT ON  " & _
                                    "  MTT_SEARCH_RESULT.USER_CD = @USER_CD " & _
                                    " AND MTT_SEARCH_RESULT.SEARCH_NO = @SEARCH_NO " & _
                                    " AND MTT_SEARCH_RESULT.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                                    " AND MTT_SEARCH_RESULT.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " & _
                                    " AND MTT_SEARCH_RESULT.CH_NO = SRH_CH.CH_NO " & _
                                    " AND MTT_SEARCH_RESULT.SERIAL_NO = 0")
                    ' This ON clause decides how many HSP_CH rows each loan meets. Unit '0'
                    ' matches one chapter by patient, hospitalisation and CH_NO. Unit '1' matches
                    ' every chapter of its hospitalisation. Unit '2' matches every chapter of
                    ' every hospitalisation of the patient. So a unit '1' loan on a stay with 3
                    ' chapters arrives here 3 times, and a unit '2' loan for a patient with 2
                    ' stays of 2 chapters each arrives 4 times.
                    sql.AppendLine(" ) HSP_CH " & _
                                    "ON  " & _
                                    "((  " & _
                                    " LORRIRIA_STAT.UNIT_CD = '0'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                                    " AND LORRIRIA_STAT.CH_NO = HSP_CH.CH_NO " & _
                                    ") OR ( " & _
                                    " LORRIRIA_STAT.UNIT_CD = '1'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                                    ") OR ( " & _
                                    " LORRIRIA_STAT.UNIT_CD = '2'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    ")) " & _
                                    ") MHC " & _
                                    ") MHC_GRP " & _
                                    ") MHC_M " & _
                                    "INNER JOIN QUAVOTEC_BASICINFO BI " & _
                                    " ON MHC_M.PATIENT_NO = BI.PATIENT_NO ")
                    ' Every lookup here is a LEFT JOIN on a single code, so a missing master row
                    ' leaves names and display orders NULL without dropping the loan. A master
                    ' holding more than one row for a code would repeat the loan, because the
                    ' DISTINCT steps are further in.
                    sql.AppendLine(" LEFT JOIN MTM_LENDITEM  " & _
                                   " ON MHC_M.LENDITEM_CD = MTM_LENDITEM.LENDITEM_CD " & _
                                   " LEFT JOIN MTM_LENDAIM  " & _
                                   " ON MHC_M.LENDAIM_CD = MTM_LENDAIM.LENDAIM_CD" & _
                                   " LEFT JOIN MTM_LENDITEM_LCT " & _
                                   " ON MHC_M.LCT_CD = MTM_LENDITEM_LCT.LCT_CD" & _
                                   " LEFT JOIN XTM_STAFF STAFF_M" & _
                                   " ON MHC_M.BORROWER_CD = STAFF_M.STAFF_CD " & _
                                   " LEFT JOIN XTM_STAFFDIV STAFFDIV_M " & _
                                   " ON MHC_M.BORROWER_DIV = STAFFDIV_M.STAFFDIV_CD " & _
                                   " LEFT JOIN XTM_GENDER " & _
                                   " ON BI.GENDER_CD = XTM_GENDER.GENDER_CD " & _
                                   " LEFT JOIN XTM_STAFF STAFF_LC " & _
                                   " ON MHC_M.LENDCLERK_CD = STAFF_LC.STAFF_CD " & _
                                   " LEFT JOIN XTM_STAFFDIV STAFFDIV_TD " & _
                                   " ON MHC_M.TAKER_DIV = STAFFDIV_TD.STAFFDIV_CD " & _
                                   " LEFT JOIN MTM_WARD WARD_M " & _
                                   " ON MHC_M.WARD_CD = WARD_M.WARD_CD " & _
                                   " LEFT JOIN MTM_DEPT DEPT_M " & _
                                   " ON MHC_M.DEPT_CD = DEPT_M.DEPT_CD " & _
                                   " LEFT JOIN XTM_STAFF STAFF_DOCTOR " & _
                                   " ON MHC_M.DOCTOR_CD = STAFF_DOCTOR.STAFF_CD " & _
                                   " LEFT JOIN MTM_HSP_CNL " & _
                                   " ON MHC_M.HSP_START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_CNL " & _
                                   " ON MHC_M.OUT_HSP_END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                                   " ON MHC_M.OUT_HSP_END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD")

                    ' _userID and pSearch_No have to match the key under which the saved search
                    ' was written to MTT_SEARCH_RESULT. If either differs, both search joins find
                    ' nothing and the result is empty rather than an error.
                    htParm.Add("@USER_CD", _userID)
                    ' Each of these placeholders appears twice in this branch, once in each search
                    ' join, and a single named entry serves both occurrences. No other entry is
                    ' added in this mode, so htParm holds exactly these two when the branch ends.
                    ' A patient must pass both joins: the first screens patients before the join
                    ' on unit code, and the second screens the chapters a loan can meet.
                    htParm.Add("@SEARCH_NO", pSearch_No)

                ' This mode starts from every open loan that passes the item switches, with no
                ' saved-search restriction. It then applies up to two optional filters from this
                ' screen. If neither check box is ticked, no WHERE is written and every open loan
                ' is listed.
                Case Enum_SearchModeBack.FromSearchBtn           '検索結果を検索

                    '--------------------------------------
                    ' SELECT句の作成
                    '--------------------------------------
                    sql.AppendLine("SELECT " & _
                                   " '1' AS SELECTED " & _
                                   " ,'0' AS UPDFLG " & _
                                   " ,MHC_M.PATIENT_NO " & _
                                   " ,MHC_M.HSP_HISTORY_NO " & _
                                   " ,MHC_M.CH_NO " & _
                                   " ,MHC_M.LENDITEM_CD " & _
                                   " ,MHC_M.RECEIPT_DT " & _
                                   " ,MHC_M.MNGSTATUS_CD " & _
                                   " ,MHC_M.SUMMARY_MAKER_CD " & _
                                   " ,MHC_M.SUMMARY_APPROVAL_DT " & _
                                   " ,MHC_M.UNIT_CD " & _
                                   " ,MHC_M.MNGSTATUS1_RNM " & _
                                   " ,MHC_M.MNGSTATUS_DSPORDER " & _
                                   " ,MHC_M.LENDSERIAL_NO " & _
                                   " ,MHC_M.SLIP_CD " & _
                                   " ,MHC_M.LENDAIM_CD " & _
                                   " ,MHC_M.LCT_CD " & _
                                   " ,MHC_M.ISSUE_DT " & _
                                   " ,MHC_M.EXPECTBACK_DT " & _
                                   " ,MHC_M.URGEDBACK_DT " & _
                                   " ,MHC_M.BACK_DT " & _
                                   " ,MHC_M.BORROWER_DIV " & _
                                   " ,MHC_M.BORROWER_CD " & _
                                   " ,MHC_M.BORROWER_NM " & _
                                   " ,MHC_M.TAKER_DIV " & _
                                   " ,MHC_M.TAKER_CD " & _
                                   " ,MHC_M.TAKER_NM " & _
                                   " ,MHC_M.LENDCLERK_CD " & _
                                   " ,MHC_M.REMARKS " & _
                                   " ,MHC_M.BYOREKI_NO " & _
                                   " ,MHC_M.MAIN_DPM_FLG " & _
                                   " ,MHC_M.START_DT " & _
                                   " ,MHC_M.END_DT " & _
                                   " ,MHC_M.HSP_DAYS " & _
                                   " ,MHC_M.DOCTOR_CD " & _
                                   " ,MHC_M.DEPT_CD " & _
                                   " ,MHC_M.WARD_CD " & _
                                   " ,MHC_M.HSP_START_CNL_CD " & _
                                   " ,MHC_M.OUT_HSP_END_CNL_CD " & _
                                   " ,MHC_M.OUT_HSP_END_OUTCOME_CD " & _
                                   " ,MHC_M.HISTORY_NO " & _
                                   " ,MHC_M.PASSEDDAYS " & _
                                   " ,BI.PATIENT_NM " & _
                                   " ,BI.PATIENT_KNM " & _
                                   " ,CASE WHEN BI.BIRTH_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, BI.BIRTH_DT, 111)  " & _
                                     "  END AS BIRTH_DT " & _
                                   " ,BI.GENDER_CD " & _
                                   " ,XTM_GENDER.GENDER_NM " & _
                                   " ,MTM_LENDITEM.LENDITEM_RNM " & _
                                   " ,MTM_LENDAIM.LENDAIM_RNM " & _
                                   " ,MTM_LENDAIM.DSPORDER AS LENDAIM_DSPORDER " & _
                                   " ,MTM_LENDITEM_LCT.LCT_RNM " & _
                                   " ,MTM_LENDITEM_LCT.DSPORDER AS LCT_DSPORDER " & _
                                   " ,STAFF_M.DSPORDER AS BORROWER_DSPORDER " & _
                                   " ,STAFFDIV_M.STAFFDIV_RNM AS BORROWERDIV_RNM " & _
                                   " ,STAFFDIV_M.DSPORDER AS BORROWERDIV_DSPORDER " & _
                                   " ,STAFF_LC.STAFF_NM AS LENDCLERK_NM " & _
                                   " ,STAFFDIV_TD.STAFFDIV_RNM AS TAKER_DIV_RNM " & _
                                   " ,DEPT_M.DEPT_RNM " & _
                                   " ,DEPT_M.DSPORDER AS DEPT_DSPORDER " & _
                                   " ,WARD_M.WARD_RNM " & _
                                   " ,WARD_M.DSPORDER AS WARD_DSPORDER " & _
                                   " ,STAFF_DOCTOR.STAFF_NM AS DOCTOR_NM " & _
                                   " ,MTM_HSP_CNL.HSP_CNL_RNM AS HSP_START_CNL_RNM " & _
                                   " ,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM AS OUT_HSP_END_CNL_RNM " & _
                                   " ,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM AS OUT_HSP_END_OUTCOME_RNM " & _
                                   " ,CASE " & _
                                    "    WHEN MHC_M.BORROWER_DIV IS NULL AND MHC_M.BORROWER_NM IS NULL " & _
                                    "   THEN ' ' " & _
                                    "   WHEN MHC_M.BORROWER_DIV IS NULL AND MHC_M.BORROWER_NM IS NOT NULL " & _
                                    "   THEN ' ' + MHC_M.BORROWER_NM " & _
                                    "    WHEN MHC_M.BORROWER_DIV IS NOT NULL AND MHC_M.BORROWER_NM IS NULL " & _
                                    "   THEN MHC_M.BORROWER_DIV + ' ' " & _
                                    "    ELSE MHC_M.BORROWER_DIV + ' ' + MHC_M.BORROWER_NM " & _
                                    "   END AS BORROWERDIV_GRP " & _
                                   " ,CASE " & _
                                    "    WHEN MHC_M.BORROWER_NM IS NULL " & _
                                    "   THEN STAFFDIV_M.STAFFDIV_RNM " & _
                                    "   WHEN MHC_M.BORROWER_DIV IS NOT NULL AND STAFFDIV_M.STAFFDIV_RNM IS NULL " & _
                                    "   THEN MHC_M.BORROWER_DIV " & _
                                    "    ELSE STAFFDIV_M.STAFFDIV_RNM + MHC_M.BORROWER_DIV " & _
                                    "   END AS BORROWER_NM_DIV " & _
                                   " ,'0' AS ERR_FLG " & _
                                    "FROM ( SELECT " & _
                                    " MHC_GRP.PATIENT_NO " & _
                                    " ,MHC_GRP.HSP_HISTORY_NO " & _
                                    " ,MHC_GRP.CH_NO " & _
                                    " ,MHC_GRP.LENDITEM_CD " & _
                                    " ,MHC_GRP.RECEIPT_DT " & _
                                    " ,MHC_GRP.MNGSTATUS_CD " & _
                                    " ,MHC_GRP.SUMMARY_MAKER_CD " & _
                                    " ,MHC_GRP.SUMMARY_APPROVAL_DT " & _
                                    " ,MHC_GRP.UNIT_CD " & _
                                    " ,MHC_GRP.MNGSTATUS1_RNM " & _
                                    " ,MHC_GRP.MNGSTATUS_DSPORDER " & _
                                    " ,MHC_GRP.LENDSERIAL_NO " & _
                                    " ,MHC_GRP.SLIP_CD " & _
                                    " ,MHC_GRP.LENDAIM_CD " & _
                                    " ,MHC_GRP.LCT_CD " & _
                                    " ,MHC_GRP.ISSUE_DT " & _
                                    " ,MHC_GRP.EXPECTBACK_DT " & _
                                    " ,MHC_GRP.URGEDBACK_DT " & _
                                    " ,MHC_GRP.BACK_DT " & _
                                    " ,MHC_GRP.BORROWER_DIV " & _
                                    " ,MHC_GRP.BORROWER_CD " & _
                                    " ,MHC_GRP.BORROWER_NM " & _
                                    " ,MHC_GRP.TAKER_DIV " & _
                                    " ,MHC_GRP.TAKER_CD " & _
                                    " ,MHC_GRP.TAKER_NM " & _
                                    " ,MHC_GRP.LENDCLERK_CD " & _
                                    " ,MHC_GRP.REMARKS " & _
                                    " ,CASE " & _
                                    "     WHEN MHC_GRP.UNIT_CD = '0' " & _
                                    "    THEN MHC_GRP.CH_BYOREKI_NO " & _
                                    "    ELSE MHC_GRP.HSP_BYOREKI_NO " & _
                                    "   END AS BYOREKI_NO " & _
                                    " ,MHC_GRP.MAIN_DPM_FLG " & _
                                    " ,MHC_GRP.START_DT " & _
                                    " ,MHC_GRP.END_DT " & _
                                    " ,MHC_GRP.HSP_DAYS " & _
                                    " ,MHC_GRP.DOCTOR_CD " & _
                                    " ,MHC_GRP.DEPT_CD " & _
                                    " ,MHC_GRP.WARD_CD " & _
                                    " ,MHC_GRP.HSP_START_CNL_CD " & _
                                    " ,MHC_GRP.OUT_HSP_END_CNL_CD " & _
                                    " ,MHC_GRP.OUT_HSP_END_OUTCOME_CD " & _
                                    " ,CONVERT(varchar, MHC_GRP.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, MHC_GRP.CH_NO) AS HISTORY_NO " & _
                                    " ,CASE WHEN MHC_GRP.EXPECTBACK_DT = '' " & _
                                     "    THEN 0 " & _
                                     "    ELSE DATEDIFF(day,MHC_GRP.EXPECTBACK_DT,@NOW_DT) " & _
                                     "   END AS PASSEDDAYS  " & _
                                    "FROM ( SELECT " & _
                                    " DISTINCT " & _
                                    " MHC.PATIENT_NO " & _
                                    " ,MHC.HSP_HISTORY_NO " & _
                                    " ,MHC.CH_NO " & _
                                    " ,MHC.LENDITEM_CD " & _
                                    " ,MHC.RECEIPT_DT " & _
                                    " ,MHC.MNGSTATUS_CD " & _
                                    " ,MHC.SUMMARY_MAKER_CD " & _
                                    " ,MHC.SUMMARY_APPROVAL_DT " & _
                                    " ,MHC.UNIT_CD " & _
                                    " ,MHC.MNGSTATUS1_RNM " & _
                                    " ,MHC.MNGSTATUS_DSPORDER " & _
                                    " ,MHC.LENDSERIAL_NO " & _
                                    " ,MHC.SLIP_CD " & _
                                    " ,MHC.LENDAIM_CD " & _
                                    " ,MHC.LCT_CD " & _
                                    " ,MHC.ISSUE_DT " & _
                                    " ,MHC.EXPECTBACK_DT " & _
                                    " ,MHC.URGEDBACK_DT " & _
                                    " ,MHC.BACK_DT " & _
                                    " ,MHC.BORROWER_DIV " & _
                                    " ,MHC.BORROWER_CD " & _
                                    " ,MHC.BORROWER_NM " & _
                                    " ,MHC.TAKER_DIV " & _
                                    " ,MHC.TAKER_CD " & _
                                    " ,MHC.TAKER_NM " & _
                                    " ,MHC.LENDCLERK_CD " & _
                                    " ,MHC.REMARKS " & _
                                    " ,MHC.HSP_BYOREKI_NO " & _
                                    " ,MHC.CH_BYOREKI_NO " & _
                                    " ,MHC.MAIN_DPM_FLG " & _
                                    " ,MHC.START_DT " & _
                                    " ,MHC.END_DT " & _
                                    " ,MHC.HSP_DAYS " & _
                                    " ,MHC.DOCTOR_CD " & _
                                    " ,MHC.DEPT_CD " & _
                                    " ,MHC.WARD_CD " & _
                                    " ,MHC.HSP_START_CNL_CD " & _
                                    " ,MHC.OUT_HSP_END_CNL_CD " & _
                                    " ,MHC.OUT_HSP_END_OUTCOME_CD " & _
                                    "FROM ( SELECT  " & _
                                    " LORRIRIA_STAT.PATIENT_NO  " & _
                                    " ,LORRIRIA_STAT.HSP_HISTORY_NO  " & _
                                    " ,LORRIRIA_STAT.CH_NO  " & _
                                    " ,LORRIRIA_STAT.LENDITEM_CD  " & _
                                    " ,LORRIRIA_STAT.RECEIPT_DT  " & _
                                    " ,LORRIRIA_STAT.MNGSTATUS_CD  " & _
                                    " ,LORRIRIA_STAT.SUMMARY_MAKER_CD  " & _
                                    " ,LORRIRIA_STAT.SUMMARY_APPROVAL_DT  " & _
                                    " ,LORRIRIA_STAT.UNIT_CD  " & _
                                    " ,LORRIRIA_STAT.MNGSTATUS1_RNM  " & _
                                    " ,LORRIRIA_STAT.MNGSTATUS_DSPORDER  " & _
                                    " ,LORRIRIA_STAT.LENDSERIAL_NO  " & _
                                    " ,LORRIRIA_STAT.SLIP_CD  " & _
                                    " ,LORRIRIA_STAT.LENDAIM_CD  " & _
                                    " ,LORRIRIA_STAT.LCT_CD  " & _
                                    " ,LORRIRIA_STAT.ISSUE_DT  " & _
                                    " ,LORRIRIA_STAT.EXPECTBACK_DT  " & _
                                    " ,LORRIRIA_STAT.URGEDBACK_DT  " & _
                                    " ,LORRIRIA_STAT.BACK_DT  " & _
                                    " ,LORRIRIA_STAT.BORROWER_DIV  " & _
                                    " ,LORRIRIA_STAT.BORROWER_CD  " & _
                                    " ,LORRIRIA_STAT.BORROWER_NM  " & _
                                    " ,LORRIRIA_STAT.TAKER_DIV  " & _
                                    " ,LORRIRIA_STAT.TAKER_CD  " & _
                                    " ,LORRIRIA_STAT.TAKER_NM  " & _
                                    " ,LORRIRIA_STAT.LENDCLERK_CD  " & _
                                    " ,LORRIRIA_STAT.REMARKS " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    ELSE HSP_CH.HSP_BYOREKI_NO " & _
                                     "   END AS HSP_BYOREKI_NO " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_BYOREKI_NO " & _
                                     "    ELSE NULL " & _
                                     "   END AS CH_BYOREKI_NO " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' AND HSP_CH.MAIN_DPM_FLG IS NOT NULL " & _
                                     "    THEN HSP_CH.MAIN_DPM_FLG " & _
                                     "    ELSE 0 " & _
                                     "  END AS MAIN_DPM_FLG " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN '' " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.START_DT " & _
                                     "    ELSE HSP_CH.HSP_DT " & _
                                     "  END AS START_DT " & _
                                    " ,CASE " & _
                                     "   WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "   THEN '' " & _
                                     "   WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "   THEN HSP_CH.END_DT " & _
                                     "   ELSE HSP_CH.OUT_HSP_DT " & _
                                     "  END AS END_DT " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN 0 " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_HSP_DAYS " & _
                                     "    ELSE HSP_CH.HSP_HSP_DAYS " & _
                                     "   END AS HSP_DAYS " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_DOCTOR_CD " & _
                                     "    ELSE HSP_CH.HSP_DOCTOR_CD " & _
                                     "   END AS DOCTOR_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_DEPT_CD " & _
                                     "    ELSE HSP_CH.HSP_DEPT_CD " & _
                                     "   END AS DEPT_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.CH_WARD_CD " & _
                                     "    ELSE HSP_CH.HSP_WARD_CD " & _
                                     "   END AS WARD_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.START_CNL_CD " & _
                                     "    ELSE HSP_CH.HSP_CNL_CD " & _
                                     "   END AS HSP_START_CNL_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.END_CNL_CD " & _
                                     "    ELSE HSP_CH.OUT_HSP_CNL_CD " & _
                                     "   END AS OUT_HSP_END_CNL_CD " & _
                                    " ,CASE " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                     "    THEN NULL " & _
                                     "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                     "    THEN HSP_CH.END_OUTCOME_CD " & _
                                     "    ELSE HSP_CH.OUT_HSP_OUTCOME_CD " & _
                                     "   END AS OUT_HSP_END_OUTCOME_CD " & _
                                    "FROM ( SELECT  " & _
                                    " LORRIRIA.PATIENT_NO  " & _
                                    " ,LORRIRIA.HSP_HISTORY_NO  " & _
                                    " ,LORRIRIA.CH_NO  " & _
                                    " ,LORRIRIA.LENDITEM_CD  " & _
                                    " ,LORRIRIA.RECEIPT_DT  " & _
                                    " ,LORRIRIA.MNGSTATUS_CD  " & _
                                    " ,LORRIRIA.SUMMARY_MAKER_CD  " & _
                                    " ,LORRIRIA.SUMMARY_APPROVAL_DT  " & _
                                    " ,LORRIRIA.UNIT_CD  " & _
                                    " ,MTM_LENDITEM_MNGSTATUS.MNGSTATUS1_RNM  " & _
                                    " ,MTM_LENDITEM_MNGSTATUS.DSPORDER AS MNGSTATUS_DSPORDER  " & _
                                    " ,SRH_LI.LENDSERIAL_NO  " & _
                                    " ,SRH_LI.SLIP_CD  " & _
                                    " ,SRH_LI.LENDAIM_CD  " & _
                                    " ,SRH_LI.LCT_CD " & _
                                    " ,CASE WHEN SRH_LI.ISSUE_DT IS NULL" & _
                                     "    THEN ''" & _
                                     "    ELSE CONVERT(varchar, SRH_LI.ISSUE_DT, 111)" & _
                                     "   END AS ISSUE_DT " & _
                                    " ,CASE WHEN SRH_LI.EXPECTBACK_DT IS NULL" & _
                                     "    THEN ''" & _
                                     "    ELSE CONVERT(varchar, SRH_LI.EXPECTBACK_DT, 111)" & _
                                     "   END AS EXPECTBACK_DT " & _
                                    " ,CASE WHEN SRH_LI.URGEDBACK_DT IS NULL" & _
                                     "    THEN ''" & _
                                     "    ELSE CONVERT(varchar, SRH_LI.URGEDBACK_DT, 111)" & _
                                     "   END AS URGEDBACK_DT " & _
                                    " ,CASE WHEN SRH_LI.BACK_DT IS NULL" & _
                                     "    THEN ''" & _
                                     "    ELSE CONVERT(varchar, SRH_LI.BACK_DT, 111)" & _
                                     "   END AS BACK_DT " & _
                                    " ,SRH_LI.BORROWER_DIV  " & _
                                    " ,SRH_LI.BORROWER_CD  " & _
                                    " ,SRH_LI.BORROWER_NM  " & _
                                    " ,SRH_LI.TAKER_DIV  " & _
                                    " ,SRH_LI.TAKER_CD  " & _
                                    " ,SRH_LI.TAKER_NM  " & _
                                    " ,SRH_LI.LENDCLERK_CD  " & _
                                    " ,SRH_LI.REMARKS " & _
                                    "FROM ( SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '1' AS LENDITEM_CD, " & _
                                    " CASE WHEN RECORD_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " '' AS SUMMARY_MAKER_CD, " & _
                                    " '' AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '1'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " UNION ALL " & _
                                    "SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '2' AS LENDITEM_CD, " & _
                                    " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " SUMMARY_MAKER_CD, " & _
                                    " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & _
                                     "   END AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '2'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " UNION ALL  " & _
                                    "SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '3' AS LENDITEM_CD, " & _
                                    " CASE WHEN OTHER1_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " '' AS SUMMARY_MAKER_CD, " & _
                                    " '' AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '3'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " UNION ALL  " & _
                                    "SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '4' AS LENDITEM_CD, " & _
                                    " CASE WHEN OTHER2_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " '' AS SUMMARY_MAKER_CD, " & _
                                    " '' AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '4'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " UNION ALL  " & _
                                    "SELECT  " & _
                                    " PATIENT_NO, " & _
                                    " HSP_HISTORY_NO, " & _
                                    " CH_NO, " & _
                                    " '5' AS LENDITEM_CD, " & _
                                    " CASE WHEN OTHER3_RECEIPT_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111)  " & _
                                     "  END AS RECEIPT_DT, " & _
                                    " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                    " '' AS SUMMARY_MAKER_CD, " & _
                                    " '' AS SUMMARY_APPROVAL_DT  " & _
                                    " ,UNIT_CD " & _
                                    "FROM LORRIRIA_LENDITM " & _
                                    " INNER JOIN MTM_LENDITEM  " & _
                                    "  ON MTM_LENDITEM.LENDITEM_CD = '5'  " & _
                                    "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                    "WHERE  " & _
                                    "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                    " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                    " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                    " ) LORRIRIA " & _
                                    " LEFT JOIN MTM_LENDITEM_MNGSTATUS  " & _
                                    "  ON LORRIRIA.LENDITEM_CD = MTM_LENDITEM_MNGSTATUS.LENDITEM_CD AND LORRIRIA.MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD  " & _
                                    " INNER JOIN LORRIRIA_LEND SRH_LI " & _
                                    "   ON LORRIRIA.PATIENT_NO = SRH_LI.PATIENT_NO " & _
                                    "  AND LORRIRIA.HSP_HISTORY_NO = SRH_LI.HSP_HISTORY_NO " & _
                                    "  AND LORRIRIA.CH_NO = SRH_LI.CH_NO " & _
                                    "  AND LORRIRIA.LENDITEM_CD = SRH_LI.LENDITEM_CD " & _
                                    "  AND SRH_LI.BACK_DT IS NULL " & _
                                    "  AND ( " & _
                                    "  ('1' = @LENDITEM_CD_CHK1 AND LORRIRIA.LENDITEM_CD = '1') " & _
                                    "  OR ('1' = @LENDITEM_CD_CHK2 AND LORRIRIA.LENDITEM_CD = '2') " & _
                                    "  OR ('1' = @LENDITEM_CD_CHK3 AND LORRIRIA.LENDITEM_CD = '3') " & _
                                    "  OR ('1' = @LENDITEM_CD_CHK4 AND LORRIRIA.LENDITEM_CD = '4') " & _
                                    "  OR ('1' = @LENDITEM_CD_CHK5 AND LORRIRIA.LENDITEM_CD = '5') " & _
                                    "  )")
                    ' Here LORRIRIA_STAT closes straight after the loan join, so no patient restriction
                    ' applies in this mode. Every open loan of every patient reaches the join on
                    ' unit code.
                    sql.AppendLine(" ) LORRIRIA_STAT " & _
                                    "INNER JOIN  " & _
                                    "( SELECT  " & _
                                    "  SRH_HSP.PATIENT_NO " & _
                                    " ,SRH_HSP.HSP_HISTORY_NO " & _
                                    " ,SRH_CH.CH_NO " & _
                                    " ,SRH_HSP.BYOREKI_NO AS HSP_BYOREKI_NO " & _
                                    " ,SRH_CH.BYOREKI_NO AS CH_BYOREKI_NO " & _
                                    " ,CASE WHEN SRH_CH.MAIN_DPM_FLG IS NULL " & _
                                     "   THEN 0 " & _
                                     "   ELSE SRH_CH.MAIN_DPM_FLG " & _
                                     "  END AS MAIN_DPM_FLG " & _
                                    " ,CASE WHEN SRH_HSP.HSP_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_HSP.HSP_DT, 111)  " & _
                                     "  END AS HSP_DT " & _
                                    " ,CASE WHEN SRH_HSP.OUT_HSP_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_HSP.OUT_HSP_DT, 111)  " & _
                                     "  END AS OUT_HSP_DT " & _
                                    " ,SRH_HSP.HSP_DAYS AS HSP_HSP_DAYS " & _
                                    " ,SRH_HSP.DOCTOR_CD AS HSP_DOCTOR_CD " & _
                                    " ,SRH_HSP.DEPT_CD AS HSP_DEPT_CD " & _
                                    " ,SRH_HSP.WARD_CD AS HSP_WARD_CD " & _
                                    " ,SRH_HSP.HSP_CNL_CD " & _
                                    " ,SRH_HSP.OUT_HSP_CNL_CD " & _
                                    " ,SRH_HSP.OUT_HSP_OUTCOME_CD " & _
                                    " ,CASE WHEN SRH_CH.START_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_CH.START_DT, 111)  " & _
                                     "  END AS START_DT " & _
                                    " ,CASE WHEN SRH_CH.END_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_CH.END_DT, 111)  " & _
                                     "  END AS END_DT " & _
                                    " ,SRH_CH.HSP_DAYS AS CH_HSP_DAYS " & _
                                    " ,SRH_CH.DOCTOR_CD AS CH_DOCTOR_CD " & _
                                    " ,SRH_CH.DEPT_CD AS CH_DEPT_CD " & _
                                    " ,SRH_CH.WARD_CD AS CH_WARD_CD " & _
                                    " ,SRH_CH.START_CNL_CD " & _
                                    " ,SRH_CH.END_CNL_CD " & _
                                    " ,SRH_CH.END_OUTCOME_CD " & _
                                    "FROM " & _
                                    " LORRIRIA_HSP SRH_HSP " & _
                                    "INNER JOIN LORRIRIA_CH SRH_CH" & _
                                    " ON " & _
                                    " SRH_HSP.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                                    " AND SRH_HSP.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO")
                    ' Unlike the saved-search mode, nothing limits the chapters here, so a loan
                    ' meets every chapter its unit code allows. The repeats collapse in MHC. For
                    ' unit '1', the CASE columns above take only hospitalisation values and set
                    ' CH_BYOREKI_NO to NULL and MAIN_DPM_FLG to 0. For unit '2', they take fixed
                    ' NULL, '' or 0 values. All copies of one loan are therefore identical, and
                    ' DISTINCT leaves one. A unit '1' loan on a stay with 3 chapters still ends as
                    ' one row.
                    sql.AppendLine(" ) HSP_CH " & _
                                    "ON  " & _
                                    "((  " & _
                                    " LORRIRIA_STAT.UNIT_CD = '0'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                                    " AND LORRIRIA_STAT.CH_NO = HSP_CH.CH_NO " & _
                                    ") OR ( " & _
                                    " LORRIRIA_STAT.UNIT_CD = '1'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                                    ") OR ( " & _
                                    " LORRIRIA_STAT.UNIT_CD = '2'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    ")) " & _
                                    ") MHC " & _
                                    ") MHC_GRP " & _
                                    ") MHC_M " & _
                                    "INNER JOIN QUAVOTEC_BASICINFO BI " & _
                                    " ON MHC_M.PATIENT_NO = BI.PATIENT_NO ")
                    ' The lookups are LEFT JOINs, so a code with no master row leaves its name and
                    ' display-order columns NULL but keeps the loan. A master holding two rows for
                    ' one code would repeat the loan row, and nothing after this point removes
                    ' duplicates. The optional WHERE below has to come after these joins.
                    sql.AppendLine(" LEFT JOIN MTM_LENDITEM  " & _
                                   " ON MHC_M.LENDITEM_CD = MTM_LENDITEM.LENDITEM_CD " & _
                                   " LEFT JOIN MTM_LENDAIM  " & _
                                   " ON MHC_M.LENDAIM_CD = MTM_LENDAIM.LENDAIM_CD" & _
                                   " LEFT JOIN MTM_LENDITEM_LCT " & _
                                   " ON MHC_M.LCT_CD = MTM_LENDITEM_LCT.LCT_CD" & _
                                   " LEFT JOIN XTM_STAFF STAFF_M" & _
                                   " ON MHC_M.BORROWER_CD = STAFF_M.STAFF_CD " & _
                                   " LEFT JOIN XTM_STAFFDIV STAFFDIV_M " & _
                                   " ON MHC_M.BORROWER_DIV = STAFFDIV_M.STAFFDIV_CD " & _
                                   " LEFT JOIN XTM_GENDER " & _
                                   " ON BI.GENDER_CD = XTM_GENDER.GENDER_CD " & _
                                   " LEFT JOIN XTM_STAFF STAFF_LC " & _
                                   " ON MHC_M.LENDCLERK_CD = STAFF_LC.STAFF_CD " & _
                                   " LEFT JOIN XTM_STAFFDIV STAFFDIV_TD " & _
                                   " ON MHC_M.TAKER_DIV = STAFFDIV_TD.STAFFDIV_CD " & _
                                   " LEFT JOIN MTM_WARD WARD_M " & _
                                   " ON MHC_M.WARD_CD = WARD_M.WARD_CD " & _
                                   " LEFT JOIN MTM_DEPT DEPT_M " & _
                                   " ON MHC_M.DEPT_CD = DEPT_M.DEPT_CD " & _
                                   " LEFT JOIN XTM_STAFF STAFF_DOCTOR " & _
                                   " ON MHC_M.DOCTOR_CD = STAFF_DOCTOR.STAFF_CD " & _
                                   " LEFT JOIN MTM_HSP_CNL " & _
                                   " ON MHC_M.HSP_START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_CNL " & _
                                   " ON MHC_M.OUT_HSP_END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                                   " ON MHC_M.OUT_HSP_END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD")

                    '--------------------------------------
                    ' WHERE句作成
                    '--------------------------------------
                    Dim blnAddFlg As Boolean = False

                    '返却猶予日
                    If chk091ZALVANO020F010.Checked Then
                        ' MHC_M is a derived table, so its computed PASSEDDAYS can be tested
                        ' directly in this WHERE. With @PASSED_DAYS 7, loans 7 or more days past
                        ' their expected return date are kept. Loans not yet due have a negative
                        ' count and are left out. A loan with no expected return date counts as 0,
                        ' so it passes only when the threshold is 0 or less.
                        sql.AppendLine(" WHERE MHC_M.PASSEDDAYS IS NOT NULL AND MHC_M.PASSEDDAYS >= @PASSED_DAYS")
                        ' The value is taken from the control's Text, so it is bound as text
                        ' rather than as a number.
                        htParm.Add("@PASSED_DAYS", nud092ZALVANO020F010.Text())
                        ' The flag tells the issue-date filter that WHERE is already written, so
                        ' it must continue with AND.
                        blnAddFlg = True
                    End If

                    '貸出日
                    If chk094ZALVANO020F010.Checked Then
                        ' Exactly one keyword may come before each condition. WHERE goes before
                        ' the first one and AND before any later one, and this choice keeps the
                        ' two filters independent of which one is ticked.
                        If blnAddFlg Then
                            ' With both boxes ticked, the text reads WHERE MHC_M.PASSEDDAYS IS NOT
                            ' NULL AND MHC_M.PASSEDDAYS >= @PASSED_DAYS, then AND on its own line,
                            ' then the issue-date condition, so a row must pass both filters.
                            ' AppendLine puts each piece on a new line, and that line break is
                            ' enough to separate the keywords.
                            sql.AppendLine(" AND")
                        Else
                            ' With only the issue-date box ticked, this WHERE opens the clause. It
                            ' comes after the LEFT JOIN lookups, so it filters the finished rows.
                            ' It can name MHC_M, BI and lookup columns, but not inner aliases such
                            ' as LORRIRIA_STAT or SRH_LI, which are out of scope outside their
                            ' derived tables.
                            sql.AppendLine(" WHERE")
                        End If

                        ' There are four cases, depending on which date boxes hold text: both
                        ' empty, only From, only To, or both. Each case writes exactly one
                        ' condition, so the WHERE or AND written above is never left without one.
                        ' An empty box adds no parameter.
                        If String.IsNullOrEmpty(dte095ZALVANO020F010.Text) AndAlso String.IsNullOrEmpty(dte097ZALVANO020F010.Text) Then
                            ' Both boxes empty still writes a condition, so that the keyword
                            ' written above is always followed by one.
                            sql.AppendLine(" MHC_M.ISSUE_DT = '' ")

                        Else
                            ' This Else is reached only when at least one box has text, because
                            ' the both-empty case was taken first. If the To box is the empty one,
                            ' the From box must hold text, and only a lower bound is written. With
                            ' From alone, every loan issued on or after that day is kept, however
                            ' recent.
                            If String.IsNullOrEmpty(dte097ZALVANO020F010.Text) Then
                                ' ISSUE_DT here is yyyy/mm/dd text, or '' for a loan with no issue
                                ' date. Year first and zero-padded, the text sorts in date order,
                                ' so the comparison holds when the bound value uses the same
                                ' layout. '' sorts before any date and is excluded by this lower
                                ' bound.
                                sql.AppendLine(" MHC_M.ISSUE_DT >= @ISSUE_DTFROM")
                                ' Only @ISSUE_DTFROM is added in this case. The name is added at
                                ' most once on each path, which keeps Hashtable.Add from throwing
                                ' on a duplicate key.
                                htParm.Add("@ISSUE_DTFROM", dte095ZALVANO020F010.Text)

                            Else
                                ' Reaching here means the To box has text. Two tests in turn
                                ' separate the three remaining cases: To empty gives From only,
                                ' From empty gives To only, and neither empty gives both. On each
                                ' path the condition reads only the boxes known to hold text, so
                                ' no parameter is ever bound to an empty string.
                                If String.IsNullOrEmpty(dte095ZALVANO020F010.Text) Then
                                    ' A loan with no issue date carries '', which sorts before any
                                    ' date. It therefore passes this upper-bound-only test, while
                                    ' the lower-bound and BETWEEN forms exclude it.
                                    sql.AppendLine(" MHC_M.ISSUE_DT <= @ISSUE_DTTO")
                                    ' As with the lower bound, the value is the control's Text
                                    ' passed as a string, and SQL compares it with the ISSUE_DT
                                    ' text character by character. With To alone, a loan issued on
                                    ' the To day itself is kept, since <= includes the bound. The
                                    ' both-empty case above is the only path that keeps just the
                                    ' undated loans.
                                    htParm.Add("@ISSUE_DTTO", dte097ZALVANO020F010.Text)
                                Else
                                    ' BETWEEN includes both ends. A From date later than the To
                                    ' date matches nothing rather than swapping the two.
                                    sql.AppendLine(" MHC_M.ISSUE_DT BETWEEN @ISSUE_DTFROM AND @ISSUE_DTTO")
                                    ' Both bounds are added here, and neither line above runs on
                                    ' this path, so neither name is added twice.
                                    htParm.Add("@ISSUE_DTFROM", dte095ZALVANO020F010.Text)
                                    ' When both boxes are ticked and both dates are entered,
                                    ' htParm ends this branch with exactly @PASSED_DAYS,
                                    ' @ISSUE_DTFROM and @ISSUE_DTTO. The WHERE then joins three
                                    ' tests with AND: PASSEDDAYS not NULL, PASSEDDAYS at or above
                                    ' the threshold, and ISSUE_DT between the bounds. The branch
                                    ' ends here, and the ORDER BY written after the Select Case
                                    ' follows the last condition directly.
                                    htParm.Add("@ISSUE_DTTO", dte097ZALVANO020F010.Text)
                                End If
                            End If
                        End If
                    End If

                ' This mode reads open loans of all patients and keeps those where one typed value
                ' matches one chosen column. The rows are not narrowed by the saved search or by
                ' the overdue and issue-date filters.
                Case Enum_SearchModeBack.FromNumber  '他画面検索結果呼出

                    '--------------------------------------
                    ' SELECT句の作成
                    '--------------------------------------
                    sql.AppendLine("SELECT " & _
                                  " '1' AS SELECTED " & _
                                  " ,'0' AS UPDFLG " & _
                                  " ,MHC_M.PATIENT_NO " & _
                                  " ,MHC_M.HSP_HISTORY_NO " & _
                                  " ,MHC_M.CH_NO " & _
                                  " ,MHC_M.LENDITEM_CD " & _
                                  " ,MHC_M.RECEIPT_DT " & _
                                  " ,MHC_M.MNGSTATUS_CD " & _
                                  " ,MHC_M.SUMMARY_MAKER_CD " & _
                                  " ,MHC_M.SUMMARY_APPROVAL_DT " & _
                                  " ,MHC_M.UNIT_CD " & _
                                  " ,MHC_M.MNGSTATUS1_RNM " & _
                                  " ,MHC_M.MNGSTATUS_DSPORDER " & _
                                  " ,MHC_M.LENDSERIAL_NO " & _
                                  " ,MHC_M.SLIP_CD " & _
                                  " ,MHC_M.LENDAIM_CD " & _
                                  " ,MHC_M.LCT_CD " & _
                                  " ,MHC_M.ISSUE_DT " & _
                                  " ,MHC_M.EXPECTBACK_DT " & _
                                  " ,MHC_M.URGEDBACK_DT " & _
                                  " ,MHC_M.BACK_DT " & _
                                  " ,MHC_M.BORROWER_DIV " & _
                                  " ,MHC_M.BORROWER_CD " & _
                                  " ,MHC_M.BORROWER_NM " & _
                                  " ,MHC_M.TAKER_DIV " & _
                                  " ,MHC_M.TAKER_CD " & _
                                  " ,MHC_M.TAKER_NM " & _
                                  " ,MHC_M.LENDCLERK_CD " & _
                                  " ,MHC_M.REMARKS " & _
                                  " ,MHC_M.BYOREKI_NO " & _
                                  " ,MHC_M.MAIN_DPM_FLG " & _
                                  " ,MHC_M.START_DT " & _
                                  " ,MHC_M.END_DT " & _
                                  " ,MHC_M.HSP_DAYS " & _
                                  " ,MHC_M.DOCTOR_CD " & _
                                  " ,MHC_M.DEPT_CD " & _
                                  " ,MHC_M.WARD_CD " & _
                                  " ,MHC_M.HSP_START_CNL_CD " & _
                                  " ,MHC_M.OUT_HSP_END_CNL_CD " & _
                                  " ,MHC_M.OUT_HSP_END_OUTCOME_CD " & _
                                  " ,MHC_M.HISTORY_NO " & _
                                  " ,MHC_M.PASSEDDAYS " & _
                                  " ,BI.PATIENT_NM " & _
                                  " ,BI.PATIENT_KNM " & _
                                  " ,CASE WHEN BI.BIRTH_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, BI.BIRTH_DT, 111)  " & _
                                    "  END AS BIRTH_DT " & _
                                  " ,BI.GENDER_CD " & _
                                  " ,XTM_GENDER.GENDER_NM " & _
                                  " ,MTM_LENDITEM.LENDITEM_RNM " & _
                                  " ,MTM_LENDAIM.LENDAIM_RNM " & _
                                  " ,MTM_LENDAIM.DSPORDER AS LENDAIM_DSPORDER " & _
                                  " ,MTM_LENDITEM_LCT.LCT_RNM " & _
                                  " ,MTM_LENDITEM_LCT.DSPORDER AS LCT_DSPORDER " & _
                                  " ,STAFF_M.DSPORDER AS BORROWER_DSPORDER " & _
                                  " ,STAFFDIV_M.STAFFDIV_RNM AS BORROWERDIV_RNM " & _
                                  " ,STAFFDIV_M.DSPORDER AS BORROWERDIV_DSPORDER " & _
                                  " ,STAFF_LC.STAFF_NM AS LENDCLERK_NM " & _
                                  " ,STAFFDIV_TD.STAFFDIV_RNM AS TAKER_DIV_RNM " & _
                                  " ,DEPT_M.DEPT_RNM " & _
                                  " ,DEPT_M.DSPORDER AS DEPT_DSPORDER " & _
                                  " ,WARD_M.WARD_RNM " & _
                                  " ,WARD_M.DSPORDER AS WARD_DSPORDER " & _
                                  " ,STAFF_DOCTOR.STAFF_NM AS DOCTOR_NM " & _
                                  " ,MTM_HSP_CNL.HSP_CNL_RNM AS HSP_START_CNL_RNM " & _
                                  " ,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM AS OUT_HSP_END_CNL_RNM " & _
                                  " ,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM AS OUT_HSP_END_OUTCOME_RNM " & _
                                  " ,CASE " & _
                                   "    WHEN MHC_M.BORROWER_DIV IS NULL AND MHC_M.BORROWER_NM IS NULL " & _
                                   "   THEN ' ' " & _
                                   "   WHEN MHC_M.BORROWER_DIV IS NULL AND MHC_M.BORROWER_NM IS NOT NULL " & _
                                   "   THEN ' ' + MHC_M.BORROWER_NM " & _
                                   "    WHEN MHC_M.BORROWER_DIV IS NOT NULL AND MHC_M.BORROWER_NM IS NULL " & _
                                   "   THEN MHC_M.BORROWER_DIV + ' ' " & _
                                   "    ELSE MHC_M.BORROWER_DIV + ' ' + MHC_M.BORROWER_NM " & _
                                   "   END AS BORROWERDIV_GRP " & _
                                   " ,CASE " & _
                                   "    WHEN MHC_M.BORROWER_NM IS NULL " & _
                                   "   THEN STAFFDIV_M.STAFFDIV_RNM " & _
                                   "   WHEN MHC_M.BORROWER_DIV IS NOT NULL AND STAFFDIV_M.STAFFDIV_RNM IS NULL " & _
                                   "   THEN MHC_M.BORROWER_DIV " & _
                                   "    ELSE STAFFDIV_M.STAFFDIV_RNM + MHC_M.BORROWER_DIV " & _
                                   "   END AS BORROWER_NM_DIV " & _
                                  " ,'0' AS ERR_FLG " & _
                                   "FROM ( SELECT " & _
                                   " MHC_GRP.PATIENT_NO " & _
                                   " ,MHC_GRP.HSP_HISTORY_NO " & _
                                   " ,MHC_GRP.CH_NO " & _
                                   " ,MHC_GRP.LENDITEM_CD " & _
                                   " ,MHC_GRP.RECEIPT_DT " & _
                                   " ,MHC_GRP.MNGSTATUS_CD " & _
                                   " ,MHC_GRP.SUMMARY_MAKER_CD " & _
                                   " ,MHC_GRP.SUMMARY_APPROVAL_DT " & _
                                   " ,MHC_GRP.UNIT_CD " & _
                                   " ,MHC_GRP.MNGSTATUS1_RNM " & _
                                   " ,MHC_GRP.MNGSTATUS_DSPORDER " & _
                                   " ,MHC_GRP.LENDSERIAL_NO " & _
                                   " ,MHC_GRP.SLIP_CD " & _
                                   " ,MHC_GRP.LENDAIM_CD " & _
                                   " ,MHC_GRP.LCT_CD " & _
                                   " ,MHC_GRP.ISSUE_DT " & _
                                   " ,MHC_GRP.EXPECTBACK_DT " & _
                                   " ,MHC_GRP.URGEDBACK_DT " & _
                                   " ,MHC_GRP.BACK_DT " & _
                                   " ,MHC_GRP.BORROWER_DIV " & _
                                   " ,MHC_GRP.BORROWER_CD " & _
                                   " ,MHC_GRP.BORROWER_NM " & _
                                   " ,MHC_GRP.TAKER_DIV " & _
                                   " ,MHC_GRP.TAKER_CD " & _
                                   " ,MHC_GRP.TAKER_NM " & _
                                   " ,MHC_GRP.LENDCLERK_CD " & _
                                   " ,MHC_GRP.REMARKS " & _
                                   " ,CASE " & _
                                   "     WHEN MHC_GRP.UNIT_CD = '0' " & _
                                   "    THEN MHC_GRP.CH_BYOREKI_NO " & _
                                   "    ELSE MHC_GRP.HSP_BYOREKI_NO " & _
                                   "   END AS BYOREKI_NO " & _
                                   " ,MHC_GRP.MAIN_DPM_FLG " & _
                                   " ,MHC_GRP.START_DT " & _
                                   " ,MHC_GRP.END_DT " & _
                                   " ,MHC_GRP.HSP_DAYS " & _
                                   " ,MHC_GRP.DOCTOR_CD " & _
                                   " ,MHC_GRP.DEPT_CD " & _
                                   " ,MHC_GRP.WARD_CD " & _
                                   " ,MHC_GRP.HSP_START_CNL_CD " & _
                                   " ,MHC_GRP.OUT_HSP_END_CNL_CD " & _
                                   " ,MHC_GRP.OUT_HSP_END_OUTCOME_CD " & _
                                   " ,CONVERT(varchar, MHC_GRP.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, MHC_GRP.CH_NO) AS HISTORY_NO " & _
                                   " ,CASE WHEN MHC_GRP.EXPECTBACK_DT = '' " & _
                                    "    THEN 0 " & _
                                    "    ELSE DATEDIFF(day,MHC_GRP.EXPECTBACK_DT,@NOW_DT) " & _
                                    "   END AS PASSEDDAYS  " & _
                                   "FROM ( SELECT " & _
                                   " DISTINCT " & _
                                   " MHC.PATIENT_NO " & _
                                   " ,MHC.HSP_HISTORY_NO " & _
                                   " ,MHC.CH_NO " & _
                                   " ,MHC.LENDITEM_CD " & _
                                   " ,MHC.RECEIPT_DT " & _
                                   " ,MHC.MNGSTATUS_CD " & _
                                   " ,MHC.SUMMARY_MAKER_CD " & _
                                   " ,MHC.SUMMARY_APPROVAL_DT " & _
                                   " ,MHC.UNIT_CD " & _
                                   " ,MHC.MNGSTATUS1_RNM " & _
                                   " ,MHC.MNGSTATUS_DSPORDER " & _
                                   " ,MHC.LENDSERIAL_NO " & _
                                   " ,MHC.SLIP_CD " & _
                                   " ,MHC.LENDAIM_CD " & _
                                   " ,MHC.LCT_CD " & _
                                   " ,MHC.ISSUE_DT " & _
                                   " ,MHC.EXPECTBACK_DT " & _
                                   " ,MHC.URGEDBACK_DT " & _
                                   " ,MHC.BACK_DT " & _
                                   " ,MHC.BORROWER_DIV " & _
                                   " ,MHC.BORROWER_CD " & _
                                   " ,MHC.BORROWER_NM " & _
                                   " ,MHC.TAKER_DIV " & _
                                   " ,MHC.TAKER_CD " & _
                                   " ,MHC.TAKER_NM " & _
                                   " ,MHC.LENDCLERK_CD " & _
                                   " ,MHC.REMARKS " & _
                                   " ,MHC.HSP_BYOREKI_NO " & _
                                   " ,MHC.CH_BYOREKI_NO " & _
                                   " ,MHC.MAIN_DPM_FLG " & _
                                   " ,MHC.START_DT " & _
                                   " ,MHC.END_DT " & _
                                   " ,MHC.HSP_DAYS " & _
                                   " ,MHC.DOCTOR_CD " & _
                                   " ,MHC.DEPT_CD " & _
                                   " ,MHC.WARD_CD " & _
                                   " ,MHC.HSP_START_CNL_CD " & _
                                   " ,MHC.OUT_HSP_END_CNL_CD " & _
                                   " ,MHC.OUT_HSP_END_OUTCOME_CD " & _
                                   "FROM ( SELECT  " & _
                                   " LORRIRIA_STAT.PATIENT_NO  " & _
                                   " ,LORRIRIA_STAT.HSP_HISTORY_NO  " & _
                                   " ,LORRIRIA_STAT.CH_NO  " & _
                                   " ,LORRIRIA_STAT.LENDITEM_CD  " & _
                                   " ,LORRIRIA_STAT.RECEIPT_DT  " & _
                                   " ,LORRIRIA_STAT.MNGSTATUS_CD  " & _
                                   " ,LORRIRIA_STAT.SUMMARY_MAKER_CD  " & _
                                   " ,LORRIRIA_STAT.SUMMARY_APPROVAL_DT  " & _
                                   " ,LORRIRIA_STAT.UNIT_CD  " & _
                                   " ,LORRIRIA_STAT.MNGSTATUS1_RNM  " & _
                                   " ,LORRIRIA_STAT.MNGSTATUS_DSPORDER  " & _
                                   " ,LORRIRIA_STAT.LENDSERIAL_NO  " & _
                                   " ,LORRIRIA_STAT.SLIP_CD  " & _
                                   " ,LORRIRIA_STAT.LENDAIM_CD  " & _
                                   " ,LORRIRIA_STAT.LCT_CD  " & _
                                   " ,LORRIRIA_STAT.ISSUE_DT  " & _
                                   " ,LORRIRIA_STAT.EXPECTBACK_DT  " & _
                                   " ,LORRIRIA_STAT.URGEDBACK_DT  " & _
                                   " ,LORRIRIA_STAT.BACK_DT  " & _
                                   " ,LORRIRIA_STAT.BORROWER_DIV  " & _
                                   " ,LORRIRIA_STAT.BORROWER_CD  " & _
                                   " ,LORRIRIA_STAT.BORROWER_NM  " & _
                                   " ,LORRIRIA_STAT.TAKER_DIV  " & _
                                   " ,LORRIRIA_STAT.TAKER_CD  " & _
                                   " ,LORRIRIA_STAT.TAKER_NM  " & _
                                   " ,LORRIRIA_STAT.LENDCLERK_CD  " & _
                                   " ,LORRIRIA_STAT.REMARKS " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    ELSE HSP_CH.HSP_BYOREKI_NO " & _
                                    "   END AS HSP_BYOREKI_NO " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_BYOREKI_NO " & _
                                    "    ELSE NULL " & _
                                    "   END AS CH_BYOREKI_NO " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' AND HSP_CH.MAIN_DPM_FLG IS NOT NULL " & _
                                    "    THEN HSP_CH.MAIN_DPM_FLG " & _
                                    "    ELSE 0 " & _
                                    "  END AS MAIN_DPM_FLG " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN '' " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.START_DT " & _
                                    "    ELSE HSP_CH.HSP_DT " & _
                                    "  END AS START_DT " & _
                                   " ,CASE " & _
                                    "   WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "   THEN '' " & _
                                    "   WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "   THEN HSP_CH.END_DT " & _
                                    "   ELSE HSP_CH.OUT_HSP_DT " & _
                                    "  END AS END_DT " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN 0 " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_HSP_DAYS " & _
                                    "    ELSE HSP_CH.HSP_HSP_DAYS " & _
                                    "   END AS HSP_DAYS " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_DOCTOR_CD " & _
                                    "    ELSE HSP_CH.HSP_DOCTOR_CD " & _
                                    "   END AS DOCTOR_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_DEPT_CD " & _
                                    "    ELSE HSP_CH.HSP_DEPT_CD " & _
                                    "   END AS DEPT_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_WARD_CD " & _
                                    "    ELSE HSP_CH.HSP_WARD_CD " & _
                                    "   END AS WARD_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.START_CNL_CD " & _
                                    "    ELSE HSP_CH.HSP_CNL_CD " & _
                                    "   END AS HSP_START_CNL_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.END_CNL_CD " & _
                                    "    ELSE HSP_CH.OUT_HSP_CNL_CD " & _
                                    "   END AS OUT_HSP_END_CNL_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.END_OUTCOME_CD " & _
                                    "    ELSE HSP_CH.OUT_HSP_OUTCOME_CD " & _
                                    "   END AS OUT_HSP_END_OUTCOME_CD " & _
                                   "FROM ( SELECT  " & _
                                   " LORRIRIA.PATIENT_NO  " & _
                                   " ,LORRIRIA.HSP_HISTORY_NO  " & _
                                   " ,LORRIRIA.CH_NO  " & _
                                   " ,LORRIRIA.LENDITEM_CD  " & _
                                   " ,LORRIRIA.RECEIPT_DT  " & _
                                   " ,LORRIRIA.MNGSTATUS_CD  " & _
                                   " ,LORRIRIA.SUMMARY_MAKER_CD  " & _
                                   " ,LORRIRIA.SUMMARY_APPROVAL_DT  " & _
                                   " ,LORRIRIA.UNIT_CD  " & _
                                   " ,MTM_LENDITEM_MNGSTATUS.MNGSTATUS1_RNM  " & _
                                   " ,MTM_LENDITEM_MNGSTATUS.DSPORDER AS MNGSTATUS_DSPORDER  " & _
                                   " ,SRH_LI.LENDSERIAL_NO  " & _
                                   " ,SRH_LI.SLIP_CD  " & _
                                   " ,SRH_LI.LENDAIM_CD  " & _
                                   " ,SRH_LI.LCT_CD " & _
                                   " ,CASE WHEN SRH_LI.ISSUE_DT IS NULL" & _
                                    "    THEN ''" & _
                                    "    ELSE CONVERT(varchar, SRH_LI.ISSUE_DT, 111)" & _
                                    "   END AS ISSUE_DT " & _
                                   " ,CASE WHEN SRH_LI.EXPECTBACK_DT IS NULL" & _
                                    "    THEN ''" & _
                                    "    ELSE CONVERT(varchar, SRH_LI.EXPECTBACK_DT, 111)" & _
                                    "   END AS EXPECTBACK_DT " & _
                                   " ,CASE WHEN SRH_LI.URGEDBACK_DT IS NULL" & _
                                    "    THEN ''" & _
                                    "    ELSE CONVERT(varchar, SRH_LI.URGEDBACK_DT, 111)" & _
                                    "   END AS URGEDBACK_DT " & _
                                   " ,CASE WHEN SRH_LI.BACK_DT IS NULL" & _
                                    "    THEN ''" & _
                                    "    ELSE CONVERT(varchar, SRH_LI.BACK_DT, 111)" & _
                                    "   END AS BACK_DT " & _
                                   " ,SRH_LI.BORROWER_DIV  " & _
                                   " ,SRH_LI.BORROWER_CD  " & _
                                   " ,SRH_LI.BORROWER_NM  " & _
                                   " ,SRH_LI.TAKER_DIV  " & _
                                   " ,SRH_LI.TAKER_CD  " & _
                                   " ,SRH_LI.TAKER_NM  " & _
                                   " ,SRH_LI.LENDCLERK_CD  " & _
                                   " ,SRH_LI.REMARKS " & _
                                   "FROM ( SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '1' AS LENDITEM_CD, " & _
                                   " CASE WHEN RECORD_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MAKER_CD, " & _
                                   " '' AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '1'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " UNION ALL " & _
                                   "SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '2' AS LENDITEM_CD, " & _
                                   " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " SUMMARY_MAKER_CD, " & _
                                   " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & _
                                    "   END AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '2'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " UNION ALL  " & _
                                   "SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '3' AS LENDITEM_CD, " & _
                                   " CASE WHEN OTHER1_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MAKER_CD, " & _
                                   " '' AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '3'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " UNION ALL  " & _
                                   "SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '4' AS LENDITEM_CD, " & _
                                   " CASE WHEN OTHER2_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MAKER_CD, " & _
                                   " '' AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '4'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " UNION ALL  " & _
                                   "SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '5' AS LENDITEM_CD, " & _
                                   " CASE WHEN OTHER3_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MAKER_CD, " & _
                                   " '' AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '5'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " ) LORRIRIA " & _
                                   " LEFT JOIN MTM_LENDITEM_MNGSTATUS  " & _
                                   "  ON LORRIRIA.LENDITEM_CD = MTM_LENDITEM_MNGSTATUS.LENDITEM_CD AND LORRIRIA.MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD  " & _
                                   " INNER JOIN LORRIRIA_LEND SRH_LI " & _
                                   "   ON LORRIRIA.PATIENT_NO = SRH_LI.PATIENT_NO " & _
                                   "  AND LORRIRIA.HSP_HISTORY_NO = SRH_LI.HSP_HISTORY_NO " & _
                                   "  AND LORRIRIA.CH_NO = SRH_LI.CH_NO " & _
                                   "  AND LORRIRIA.LENDITEM_CD = SRH_LI.LENDITEM_CD " & _
                                   "  AND SRH_LI.BACK_DT IS NULL " & _
                                   "  AND ( " & _
                                   "  ('1' = @LENDITEM_CD_CHK1 AND LORRIRIA.LENDITEM_CD = '1') " & _
                                   "  OR ('1' = @LENDITEM_CD_CHK2 AND LORRIRIA.LENDITEM_CD = '2') " & _
                                   "  OR ('1' = @LENDITEM_CD_CHK3 AND LORRIRIA.LENDITEM_CD = '3') " & _
                                   "  OR ('1' = @LENDITEM_CD_CHK4 AND LORRIRIA.LENDITEM_CD = '4') " & _
                                   "  OR ('1' = @LENDITEM_CD_CHK5 AND LORRIRIA.LENDITEM_CD = '5') " & _
                                   "  )")
                    ' As in the other modes, this closes LORRIRIA_STAT straight after the loan join;
                    ' the only narrowing is the input match written after the lookups.
                    sql.AppendLine(" ) LORRIRIA_STAT " & _
                                    "INNER JOIN  " & _
                                    "( SELECT  " & _
                                    "  SRH_HSP.PATIENT_NO " & _
                                    " ,SRH_HSP.HSP_HISTORY_NO " & _
                                    " ,SRH_CH.CH_NO " & _
                                    " ,SRH_HSP.BYOREKI_NO AS HSP_BYOREKI_NO " & _
                                    " ,SRH_CH.BYOREKI_NO AS CH_BYOREKI_NO " & _
                                    " ,CASE WHEN SRH_CH.MAIN_DPM_FLG IS NULL " & _
                                     "   THEN 0 " & _
                                     "   ELSE SRH_CH.MAIN_DPM_FLG " & _
                                     "  END AS MAIN_DPM_FLG " & _
                                    " ,CASE WHEN SRH_HSP.HSP_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_HSP.HSP_DT, 111)  " & _
                                     "  END AS HSP_DT " & _
                                    " ,CASE WHEN SRH_HSP.OUT_HSP_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_HSP.OUT_HSP_DT, 111)  " & _
                                     "  END AS OUT_HSP_DT " & _
                                    " ,SRH_HSP.HSP_DAYS AS HSP_HSP_DAYS " & _
                                    " ,SRH_HSP.DOCTOR_CD AS HSP_DOCTOR_CD " & _
                                    " ,SRH_HSP.DEPT_CD AS HSP_DEPT_CD " & _
                                    " ,SRH_HSP.WARD_CD AS HSP_WARD_CD " & _
                                    " ,SRH_HSP.HSP_CNL_CD " & _
                                    " ,SRH_HSP.OUT_HSP_CNL_CD " & _
                                    " ,SRH_HSP.OUT_HSP_OUTCOME_CD " & _
                                    " ,CASE WHEN SRH_CH.START_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_CH.START_DT, 111)  " & _
                                     "  END AS START_DT " & _
                                    " ,CASE WHEN SRH_CH.END_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_CH.END_DT, 111)  " & _
                                     "  END AS END_DT " & _
                                    " ,SRH_CH.HSP_DAYS AS CH_HSP_DAYS " & _
                                    " ,SRH_CH.DOCTOR_CD AS CH_DOCTOR_CD " & _
                                    " ,SRH_CH.DEPT_CD AS CH_DEPT_CD " & _
                                    " ,SRH_CH.WARD_CD AS CH_WARD_CD " & _
                                    " ,SRH_CH.START_CNL_CD " & _
                                    " ,SRH_CH.END_CNL_CD " & _
                                    " ,SRH_CH.END_OUTCOME_CD " & _
                                    "FROM " & _
                                    " LORRIRIA_HSP SRH_HSP " & _
                                    "INNER JOIN LORRIRIA_CH SRH_CH" & _
                                    " ON " & _
                                    " SRH_HSP.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                                    " AND SRH_HSP.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO")
                    ' As in the issue-date mode, no search table limits the chapters. Every open
                    ' loan of every patient that passes the item switches is built and collapsed
                    ' to one row in MHC before the input match is tested. For mode '1', the
                    ' BYOREKI_NO compared is the one MHC_GRP picked by unit code, not a raw
                    ' chapter or hospitalisation column.
                    sql.AppendLine(" ) HSP_CH " & _
                                    "ON  " & _
                                    "((  " & _
                                    " LORRIRIA_STAT.UNIT_CD = '0'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                                    " AND LORRIRIA_STAT.CH_NO = HSP_CH.CH_NO " & _
                                    ") OR ( " & _
                                    " LORRIRIA_STAT.UNIT_CD = '1'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                                    ") OR ( " & _
                                    " LORRIRIA_STAT.UNIT_CD = '2'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    ")) " & _
                                    ") MHC " & _
                                    ") MHC_GRP " & _
                                    ") MHC_M " & _
                                    "INNER JOIN QUAVOTEC_BASICINFO BI " & _
                                    " ON MHC_M.PATIENT_NO = BI.PATIENT_NO ")
                    ' The input WHERE written next has to follow these joins. It names only MHC_M
                    ' columns, so changing a lookup here does not change which loans match. Each
                    ' of its three OR branches pairs a fixed mode literal with one column.
                    ' @INPUT_MODE holds a single value, so at most one branch can be true for a
                    ' row, and the clause acts as a switch on which column is compared.
                    sql.AppendLine(" LEFT JOIN MTM_LENDITEM  " & _
                                   " ON MHC_M.LENDITEM_CD = MTM_LENDITEM.LENDITEM_CD " & _
                                   " LEFT JOIN MTM_LENDAIM  " & _
                                   " ON MHC_M.LENDAIM_CD = MTM_LENDAIM.LENDAIM_CD" & _
                                   " LEFT JOIN MTM_LENDITEM_LCT " & _
                                   " ON MHC_M.LCT_CD = MTM_LENDITEM_LCT.LCT_CD" & _
                                   " LEFT JOIN XTM_STAFF STAFF_M" & _
                                   " ON MHC_M.BORROWER_CD = STAFF_M.STAFF_CD " & _
                                   " LEFT JOIN XTM_STAFFDIV STAFFDIV_M " & _
                                   " ON MHC_M.BORROWER_DIV = STAFFDIV_M.STAFFDIV_CD " & _
                                   " LEFT JOIN XTM_GENDER " & _
                                   " ON BI.GENDER_CD = XTM_GENDER.GENDER_CD " & _
                                   " LEFT JOIN XTM_STAFF STAFF_LC " & _
                                   " ON MHC_M.LENDCLERK_CD = STAFF_LC.STAFF_CD " & _
                                   " LEFT JOIN XTM_STAFFDIV STAFFDIV_TD " & _
                                   " ON MHC_M.TAKER_DIV = STAFFDIV_TD.STAFFDIV_CD " & _
                                   " LEFT JOIN MTM_WARD WARD_M " & _
                                   " ON MHC_M.WARD_CD = WARD_M.WARD_CD " & _
                                   " LEFT JOIN MTM_DEPT DEPT_M " & _
                                   " ON MHC_M.DEPT_CD = DEPT_M.DEPT_CD " & _
                                   " LEFT JOIN XTM_STAFF STAFF_DOCTOR " & _
                                   " ON MHC_M.DOCTOR_CD = STAFF_DOCTOR.STAFF_CD " & _
                                   " LEFT JOIN MTM_HSP_CNL " & _
                                   " ON MHC_M.HSP_START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_CNL " & _
                                   " ON MHC_M.OUT_HSP_END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                                   " ON MHC_M.OUT_HSP_END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD")

                    '--------------------------------------
                    ' WHERE句作成
                    '--------------------------------------
                    '入力内容
                    sql.AppendLine(" WHERE ( " & _
                                   " ('0' = @INPUT_MODE AND MHC_M.PATIENT_NO = @INPUT_VALUE) " & _
                                   " OR ('1' = @INPUT_MODE AND MHC_M.BYOREKI_NO = @INPUT_VALUE) " & _
                                   " OR ('2' = @INPUT_MODE AND MHC_M.SLIP_CD = @INPUT_VALUE) " & _
                                   " )")

                    ' rdoChk is always True, so each test below just asks whether that radio
                    ' button is checked. The buttons are tried in order 100, 101, 102, and the
                    ' first checked one decides the mode.
                    Dim rdoChk As Boolean = True
                    ' strChkMode gets no starting value, but every branch of the If chain below
                    ' assigns it, so it is always set before htParm.Add. For example, with rdo100
                    ' unchecked and rdo101 checked, the first test is False and the second True.
                    ' The mode is then '1', and only rows whose BYOREKI_NO equals the typed value
                    ' are kept.
                    Dim strChkMode As String

                    '入力内容(入力モード)
                    If rdoChk = rdo100ZALVANO020F010.Checked Then            '患者ID
                        ' Mode '0' compares the value with PATIENT_NO.
                        strChkMode = "0"
                    ElseIf rdoChk = rdo101ZALVANO020F010.Checked Then        '匿名化番号
                        ' Mode '1' compares with MHC_M.BYOREKI_NO. That column holds the chapter's
                        ' number for unit '0' and the hospitalisation's number for unit '1', and
                        ' it is NULL for unit '2'. Unit '2' loans therefore never match in this
                        ' mode.
                        strChkMode = "1"
                    ElseIf rdoChk = rdo102ZALVANO020F010.Checked Then        '借用票番号
                        ' Mode '2' compares with the loan's SLIP_CD.
                        strChkMode = "2"
                    Else
                        ' With no button checked the mode is ''. That matches none of '0', '1' or
                        ' '2', so the WHERE is false for every row and the result is empty.
                        strChkMode = String.Empty
                    End If
                    ' The mode is bound as text because the WHERE compares it with the string
                    ' literals '0', '1' and '2'.
                    htParm.Add("@INPUT_MODE", strChkMode)
                    ' The match is plain equality with no wildcard. The value must equal the
                    ' stored column exactly, and an empty box matches only rows whose column is
                    ' ''.
                    htParm.Add("@INPUT_VALUE", msk103ZALVANO020F010.Text())

                ' This mode takes its extra conditions from the ZALVANO020F020 screen.
                ' SetDetailSqlByTbl returns a table of SQL fragments under the keys "0" to "3",
                ' and each key is written at a fixed position below. No parameter is added to
                ' htParm in this branch. Any placeholder inside those fragments therefore has to
                ' be bound by whoever executes the SQL, together with @NOW_DT and the five
                ' @LENDITEM_CD_CHK values.
                Case Enum_SearchModeBack.FromDetail        '督促する(遷移)
                    '--------------------------------------
                    ' SELECT句の作成
                    '--------------------------------------
                    Dim dicWhere As Hashtable = cliZALVANO020F020.SetDetailSqlByTbl(Me, frmZALVANO020F020, ZALVANO020F020.Enum_SrchExeMode.eUrgedBack, clsZALVANO020F020.Enum_SelType.DetailSelect)
                    ' dicWhere is fetched before any text is written, so a failure in
                    ' SetDetailSqlByTbl leaves sql empty, and the Catch passes the exception on.
                    ' In this SELECT, MHC_GRP builds the shown values. HISTORY_NO joins the two
                    ' numbers as text: HSP_HISTORY_NO 3 and CH_NO 2 give '3 - 2', and a unit '2'
                    ' loan gives '0 - 0'. PASSEDDAYS counts days from EXPECTBACK_DT to @NOW_DT. A
                    ' loan expected back ten days before @NOW_DT gives 10, one due in five days
                    ' gives -5, and one with no expected date, carried as '', gives 0.
                    sql.AppendLine("SELECT " & _
                                   " '1' AS SELECTED " & _
                                   " ,'0' AS UPDFLG " & _
                                   " ,MHC_M.PATIENT_NO " & _
                                   " ,MHC_M.HSP_HISTORY_NO " & _
                                   " ,MHC_M.CH_NO " & _
                                   " ,MHC_M.LENDITEM_CD " & _
                                   " ,MHC_M.RECEIPT_DT " & _
                                   " ,MHC_M.MNGSTATUS_CD " & _
                                   " ,MHC_M.SUMMARY_MAKER_CD " & _
                                   " ,MHC_M.SUMMARY_APPROVAL_DT " & _
                                   " ,MHC_M.UNIT_CD " & _
                                   " ,MHC_M.MNGSTATUS1_RNM " & _
                                   " ,MHC_M.MNGSTATUS_DSPORDER " & _
                                   " ,MHC_M.LENDSERIAL_NO " & _
                                   " ,MHC_M.SLIP_CD " & _
                                   " ,MHC_M.LENDAIM_CD " & _
                                   " ,MHC_M.LCT_CD " & _
                                   " ,MHC_M.ISSUE_DT " & _
                                   " ,MHC_M.EXPECTBACK_DT " & _
                                   " ,MHC_M.URGEDBACK_DT " & _
                                   " ,MHC_M.BACK_DT " & _
                                   " ,MHC_M.BORROWER_DIV " & _
                                   " ,MHC_M.BORROWER_CD " & _
                                   " ,MHC_M.BORROWER_NM " & _
                                   " ,MHC_M.TAKER_DIV " & _
                                   " ,MHC_M.TAKER_CD " & _
                                   " ,MHC_M.TAKER_NM " & _
                                   " ,MHC_M.LENDCLERK_CD " & _
                                   " ,MHC_M.REMARKS " & _
                                   " ,MHC_M.BYOREKI_NO " & _
                                   " ,MHC_M.MAIN_DPM_FLG " & _
                                   " ,MHC_M.START_DT " & _
                                   " ,MHC_M.END_DT " & _
                                   " ,MHC_M.HSP_DAYS " & _
                                   " ,MHC_M.DOCTOR_CD " & _
                                   " ,MHC_M.DEPT_CD " & _
                                   " ,MHC_M.WARD_CD " & _
                                   " ,MHC_M.HSP_START_CNL_CD " & _
                                   " ,MHC_M.OUT_HSP_END_CNL_CD " & _
                                   " ,MHC_M.OUT_HSP_END_OUTCOME_CD " & _
                                   " ,MHC_M.HISTORY_NO " & _
                                   " ,MHC_M.PASSEDDAYS " & _
                                   " ,BI.PATIENT_NM " & _
                                   " ,BI.PATIENT_KNM " & _
                                   " ,CASE WHEN BI.BIRTH_DT IS NULL " & _
                                     "   THEN '' " & _
                                     "   ELSE CONVERT(varchar, BI.BIRTH_DT, 111)  " & _
                                     "  END AS BIRTH_DT " & _
                                   " ,BI.GENDER_CD " & _
                                   " ,XTM_GENDER.GENDER_NM " & _
                                   " ,MTM_LENDITEM.LENDITEM_RNM " & _
                                   " ,MTM_LENDAIM.LENDAIM_RNM " & _
                                   " ,MTM_LENDAIM.DSPORDER AS LENDAIM_DSPORDER " & _
                                   " ,MTM_LENDITEM_LCT.LCT_RNM " & _
                                   " ,MTM_LENDITEM_LCT.DSPORDER AS LCT_DSPORDER " & _
                                   " ,STAFF_M.DSPORDER AS BORROWER_DSPORDER " & _
                                   " ,STAFFDIV_M.STAFFDIV_RNM AS BORROWERDIV_RNM " & _
                                   " ,STAFFDIV_M.DSPORDER AS BORROWERDIV_DSPORDER " & _
                                   " ,STAFF_LC.STAFF_NM AS LENDCLERK_NM " & _
                                   " ,STAFFDIV_TD.STAFFDIV_RNM AS TAKER_DIV_RNM " & _
                                   " ,DEPT_M.DEPT_RNM " & _
                                   " ,DEPT_M.DSPORDER AS DEPT_DSPORDER " & _
                                   " ,WARD_M.WARD_RNM " & _
                                   " ,WARD_M.DSPORDER AS WARD_DSPORDER " & _
                                   " ,STAFF_DOCTOR.STAFF_NM AS DOCTOR_NM " & _
                                   " ,MTM_HSP_CNL.HSP_CNL_RNM AS HSP_START_CNL_RNM " & _
                                   " ,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM AS OUT_HSP_END_CNL_RNM " & _
                                   " ,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM AS OUT_HSP_END_OUTCOME_RNM " & _
                                   " ,CASE " & _
                                   "    WHEN MHC_M.BORROWER_DIV IS NULL AND MHC_M.BORROWER_NM IS NULL " & _
                                   "   THEN ' ' " & _
                                   "   WHEN MHC_M.BORROWER_DIV IS NULL AND MHC_M.BORROWER_NM IS NOT NULL " & _
                                   "   THEN ' ' + MHC_M.BORROWER_NM " & _
                                   "    WHEN MHC_M.BORROWER_DIV IS NOT NULL AND MHC_M.BORROWER_NM IS NULL " & _
                                   "   THEN MHC_M.BORROWER_DIV + ' ' " & _
                                   "    ELSE MHC_M.BORROWER_DIV + ' ' + MHC_M.BORROWER_NM " & _
                                   "   END AS BORROWERDIV_GRP " & _
                                   " ,CASE " & _
                                   "    WHEN MHC_M.BORROWER_NM IS NULL " & _
                                   "   THEN STAFFDIV_M.STAFFDIV_RNM " & _
                                   "   WHEN MHC_M.BORROWER_DIV IS NOT NULL AND STAFFDIV_M.STAFFDIV_RNM IS NULL " & _
                                   "   THEN MHC_M.BORROWER_DIV " & _
                                   "    ELSE STAFFDIV_M.STAFFDIV_RNM + MHC_M.BORROWER_DIV " & _
                                   "   END AS BORROWER_NM_DIV " & _
                                   " ,'0' AS ERR_FLG " & _
                                   "FROM ( SELECT " & _
                                   " MHC_GRP.PATIENT_NO " & _
                                   " ,MHC_GRP.HSP_HISTORY_NO " & _
                                   " ,MHC_GRP.CH_NO " & _
                                   " ,MHC_GRP.LENDITEM_CD " & _
                                   " ,MHC_GRP.RECEIPT_DT " & _
                                   " ,MHC_GRP.MNGSTATUS_CD " & _
                                   " ,MHC_GRP.SUMMARY_MAKER_CD " & _
                                   " ,MHC_GRP.SUMMARY_APPROVAL_DT " & _
                                   " ,MHC_GRP.UNIT_CD " & _
                                   " ,MHC_GRP.MNGSTATUS1_RNM " & _
                                   " ,MHC_GRP.MNGSTATUS_DSPORDER " & _
                                   " ,MHC_GRP.LENDSERIAL_NO " & _
                                   " ,MHC_GRP.SLIP_CD " & _
                                   " ,MHC_GRP.LENDAIM_CD " & _
                                   " ,MHC_GRP.LCT_CD " & _
                                   " ,MHC_GRP.ISSUE_DT " & _
                                   " ,MHC_GRP.EXPECTBACK_DT " & _
                                   " ,MHC_GRP.URGEDBACK_DT " & _
                                   " ,MHC_GRP.BACK_DT " & _
                                   " ,MHC_GRP.BORROWER_DIV " & _
                                   " ,MHC_GRP.BORROWER_CD " & _
                                   " ,MHC_GRP.BORROWER_NM " & _
                                   " ,MHC_GRP.TAKER_DIV " & _
                                   " ,MHC_GRP.TAKER_CD " & _
                                   " ,MHC_GRP.TAKER_NM " & _
                                   " ,MHC_GRP.LENDCLERK_CD " & _
                                   " ,MHC_GRP.REMARKS " & _
                                   " ,CASE " & _
                                   "     WHEN MHC_GRP.UNIT_CD = '0' " & _
                                   "    THEN MHC_GRP.CH_BYOREKI_NO " & _
                                   "    ELSE MHC_GRP.HSP_BYOREKI_NO " & _
                                   "   END AS BYOREKI_NO " & _
                                   " ,MHC_GRP.MAIN_DPM_FLG " & _
                                   " ,MHC_GRP.START_DT " & _
                                   " ,MHC_GRP.END_DT " & _
                                   " ,MHC_GRP.HSP_DAYS " & _
                                   " ,MHC_GRP.DOCTOR_CD " & _
                                   " ,MHC_GRP.DEPT_CD " & _
                                   " ,MHC_GRP.WARD_CD " & _
                                   " ,MHC_GRP.HSP_START_CNL_CD " & _
                                   " ,MHC_GRP.OUT_HSP_END_CNL_CD " & _
                                   " ,MHC_GRP.OUT_HSP_END_OUTCOME_CD " & _
                                   " ,CONVERT(varchar, MHC_GRP.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, MHC_GRP.CH_NO) AS HISTORY_NO " & _
                                   " ,CASE WHEN MHC_GRP.EXPECTBACK_DT = '' " & _
                                    "    THEN 0 " & _
                                    "    ELSE DATEDIFF(day,MHC_GRP.EXPECTBACK_DT,@NOW_DT) " & _
                                    "   END AS PASSEDDAYS  " & _
                                   "FROM ( SELECT " & _
                                   " DISTINCT " & _
                                   " MHC.PATIENT_NO " & _
                                   " ,MHC.HSP_HISTORY_NO " & _
                                   " ,MHC.CH_NO " & _
                                   " ,MHC.LENDITEM_CD " & _
                                   " ,MHC.RECEIPT_DT " & _
                                   " ,MHC.MNGSTATUS_CD " & _
                                   " ,MHC.SUMMARY_MAKER_CD " & _
                                   " ,MHC.SUMMARY_APPROVAL_DT " & _
                                   " ,MHC.UNIT_CD " & _
                                   " ,MHC.MNGSTATUS1_RNM " & _
                                   " ,MHC.MNGSTATUS_DSPORDER " & _
                                   " ,MHC.LENDSERIAL_NO " & _
                                   " ,MHC.SLIP_CD " & _
                                   " ,MHC.LENDAIM_CD " & _
                                   " ,MHC.LCT_CD " & _
                                   " ,MHC.ISSUE_DT " & _
                                   " ,MHC.EXPECTBACK_DT " & _
                                   " ,MHC.URGEDBACK_DT " & _
                                   " ,MHC.BACK_DT " & _
                                   " ,MHC.BORROWER_DIV " & _
                                   " ,MHC.BORROWER_CD " & _
                                   " ,MHC.BORROWER_NM " & _
                                   " ,MHC.TAKER_DIV " & _
                                   " ,MHC.TAKER_CD " & _
                                   " ,MHC.TAKER_NM " & _
                                   " ,MHC.LENDCLERK_CD " & _
                                   " ,MHC.REMARKS " & _
                                   " ,MHC.HSP_BYOREKI_NO " & _
                                   " ,MHC.CH_BYOREKI_NO " & _
                                   " ,MHC.MAIN_DPM_FLG " & _
                                   " ,MHC.START_DT " & _
                                   " ,MHC.END_DT " & _
                                   " ,MHC.HSP_DAYS " & _
                                   " ,MHC.DOCTOR_CD " & _
                                   " ,MHC.DEPT_CD " & _
                                   " ,MHC.WARD_CD " & _
                                   " ,MHC.HSP_START_CNL_CD " & _
                                   " ,MHC.OUT_HSP_END_CNL_CD " & _
                                   " ,MHC.OUT_HSP_END_OUTCOME_CD " & _
                                   "FROM ( SELECT  " & _
                                   " LORRIRIA_STAT.PATIENT_NO  " & _
                                   " ,LORRIRIA_STAT.HSP_HISTORY_NO  " & _
                                   " ,LORRIRIA_STAT.CH_NO  " & _
                                   " ,LORRIRIA_STAT.LENDITEM_CD  " & _
                                   " ,LORRIRIA_STAT.RECEIPT_DT  " & _
                                   " ,LORRIRIA_STAT.MNGSTATUS_CD  " & _
                                   " ,LORRIRIA_STAT.SUMMARY_MAKER_CD  " & _
                                   " ,LORRIRIA_STAT.SUMMARY_APPROVAL_DT  " & _
                                   " ,LORRIRIA_STAT.UNIT_CD  " & _
                                   " ,LORRIRIA_STAT.MNGSTATUS1_RNM  " & _
                                   " ,LORRIRIA_STAT.MNGSTATUS_DSPORDER  " & _
                                   " ,LORRIRIA_STAT.LENDSERIAL_NO  " & _
                                   " ,LORRIRIA_STAT.SLIP_CD  " & _
                                   " ,LORRIRIA_STAT.LENDAIM_CD  " & _
                                   " ,LORRIRIA_STAT.LCT_CD  " & _
                                   " ,LORRIRIA_STAT.ISSUE_DT  " & _
                                   " ,LORRIRIA_STAT.EXPECTBACK_DT  " & _
                                   " ,LORRIRIA_STAT.URGEDBACK_DT  " & _
                                   " ,LORRIRIA_STAT.BACK_DT  " & _
                                   " ,LORRIRIA_STAT.BORROWER_DIV  " & _
                                   " ,LORRIRIA_STAT.BORROWER_CD  " & _
                                   " ,LORRIRIA_STAT.BORROWER_NM  " & _
                                   " ,LORRIRIA_STAT.TAKER_DIV  " & _
                                   " ,LORRIRIA_STAT.TAKER_CD  " & _
                                   " ,LORRIRIA_STAT.TAKER_NM  " & _
                                   " ,LORRIRIA_STAT.LENDCLERK_CD  " & _
                                   " ,LORRIRIA_STAT.REMARKS " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    ELSE HSP_CH.HSP_BYOREKI_NO " & _
                                    "   END AS HSP_BYOREKI_NO " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_BYOREKI_NO " & _
                                    "    ELSE NULL " & _
                                    "   END AS CH_BYOREKI_NO " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' AND HSP_CH.MAIN_DPM_FLG IS NOT NULL " & _
                                    "    THEN HSP_CH.MAIN_DPM_FLG " & _
                                    "    ELSE 0 " & _
                                    "  END AS MAIN_DPM_FLG " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN '' " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.START_DT " & _
                                    "    ELSE HSP_CH.HSP_DT " & _
                                    "  END AS START_DT " & _
                                   " ,CASE " & _
                                    "   WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "   THEN '' " & _
                                    "   WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "   THEN HSP_CH.END_DT " & _
                                    "   ELSE HSP_CH.OUT_HSP_DT " & _
                                    "  END AS END_DT " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN 0 " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_HSP_DAYS " & _
                                    "    ELSE HSP_CH.HSP_HSP_DAYS " & _
                                    "   END AS HSP_DAYS " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_DOCTOR_CD " & _
                                    "    ELSE HSP_CH.HSP_DOCTOR_CD " & _
                                    "   END AS DOCTOR_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_DEPT_CD " & _
                                    "    ELSE HSP_CH.HSP_DEPT_CD " & _
                                    "   END AS DEPT_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.CH_WARD_CD " & _
                                    "    ELSE HSP_CH.HSP_WARD_CD " & _
                                    "   END AS WARD_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.START_CNL_CD " & _
                                    "    ELSE HSP_CH.HSP_CNL_CD " & _
                                    "   END AS HSP_START_CNL_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.END_CNL_CD " & _
                                    "    ELSE HSP_CH.OUT_HSP_CNL_CD " & _
                                    "   END AS OUT_HSP_END_CNL_CD " & _
                                   " ,CASE " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                                    "    THEN NULL " & _
                                    "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                                    "    THEN HSP_CH.END_OUTCOME_CD " & _
                                    "    ELSE HSP_CH.OUT_HSP_OUTCOME_CD " & _
                                    "   END AS OUT_HSP_END_OUTCOME_CD " & _
                                   "FROM ( SELECT  " & _
                                   " LORRIRIA.PATIENT_NO  " & _
                                   " ,LORRIRIA.HSP_HISTORY_NO  " & _
                                   " ,LORRIRIA.CH_NO  " & _
                                   " ,LORRIRIA.LENDITEM_CD  " & _
                                   " ,LORRIRIA.RECEIPT_DT  " & _
                                   " ,LORRIRIA.MNGSTATUS_CD  " & _
                                   " ,LORRIRIA.SUMMARY_MAKER_CD  " & _
                                   " ,LORRIRIA.SUMMARY_APPROVAL_DT  " & _
                                   " ,LORRIRIA.UNIT_CD  " & _
                                   " ,MTM_LENDITEM_MNGSTATUS.MNGSTATUS1_RNM  " & _
                                   " ,MTM_LENDITEM_MNGSTATUS.DSPORDER AS MNGSTATUS_DSPORDER  " & _
                                   " ,SRH_LI.LENDSERIAL_NO  " & _
                                   " ,SRH_LI.SLIP_CD  " & _
                                   " ,SRH_LI.LENDAIM_CD  " & _
                                   " ,SRH_LI.LCT_CD " & _
                                   " ,CASE WHEN SRH_LI.ISSUE_DT IS NULL" & _
                                    "    THEN ''" & _
                                    "    ELSE CONVERT(varchar, SRH_LI.ISSUE_DT, 111)" & _
                                    "   END AS ISSUE_DT " & _
                                   " ,CASE WHEN SRH_LI.EXPECTBACK_DT IS NULL" & _
                                    "    THEN ''" & _
                                    "    ELSE CONVERT(varchar, SRH_LI.EXPECTBACK_DT, 111)" & _
                                    "   END AS EXPECTBACK_DT " & _
                                   " ,CASE WHEN SRH_LI.URGEDBACK_DT IS NULL" & _
                                    "    THEN ''" & _
                                    "    ELSE CONVERT(varchar, SRH_LI.URGEDBACK_DT, 111)" & _
                                    "   END AS URGEDBACK_DT " & _
                                   " ,CASE WHEN SRH_LI.BACK_DT IS NULL" & _
                                    "    THEN ''" & _
                                    "    ELSE CONVERT(varchar, SRH_LI.BACK_DT, 111)" & _
                                    "   END AS BACK_DT " & _
                                   " ,SRH_LI.BORROWER_DIV  " & _
                                   " ,SRH_LI.BORROWER_CD  " & _
                                   " ,SRH_LI.BORROWER_NM  " & _
                                   " ,SRH_LI.TAKER_DIV  " & _
                                   " ,SRH_LI.TAKER_CD  " & _
                                   " ,SRH_LI.TAKER_NM  " & _
                                   " ,SRH_LI.LENDCLERK_CD  " & _
                                   " ,SRH_LI.REMARKS " & _
                                   "FROM ( SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '1' AS LENDITEM_CD, " & _
                                   " CASE WHEN RECORD_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MAKER_CD, " & _
                                   " '' AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '1'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " UNION ALL " & _
                                   "SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '2' AS LENDITEM_CD, " & _
                                   " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " SUMMARY_MAKER_CD, " & _
                                   " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & _
                                    "   END AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '2'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " UNION ALL  " & _
                                   "SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '3' AS LENDITEM_CD, " & _
                                   " CASE WHEN OTHER1_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MAKER_CD, " & _
                                   " '' AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '3'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " UNION ALL  " & _
                                   "SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '4' AS LENDITEM_CD, " & _
                                   " CASE WHEN OTHER2_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MAKER_CD, " & _
                                   " '' AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '4'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " UNION ALL  " & _
                                   "SELECT  " & _
                                   " PATIENT_NO, " & _
                                   " HSP_HISTORY_NO, " & _
                                   " CH_NO, " & _
                                   " '5' AS LENDITEM_CD, " & _
                                   " CASE WHEN OTHER3_RECEIPT_DT IS NULL " & _
                                    "   THEN '' " & _
                                    "   ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111)  " & _
                                    "  END AS RECEIPT_DT, " & _
                                   " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
                                   " '' AS SUMMARY_MAKER_CD, " & _
                                   " '' AS SUMMARY_APPROVAL_DT  " & _
                                   " ,UNIT_CD " & _
                                   "FROM LORRIRIA_LENDITM " & _
                                   " INNER JOIN MTM_LENDITEM  " & _
                                   "  ON MTM_LENDITEM.LENDITEM_CD = '5'  " & _
                                   "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                                   "WHERE  " & _
                                   "  (UNIT_CD = '0' AND CH_NO > 0) OR  " & _
                                   " (UNIT_CD = '1' AND CH_NO = 0) OR  " & _
                                   " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)  " & _
                                   " ) LORRIRIA " & _
                                   " LEFT JOIN MTM_LENDITEM_MNGSTATUS  " & _
                                   "  ON LORRIRIA.LENDITEM_CD = MTM_LENDITEM_MNGSTATUS.LENDITEM_CD AND LORRIRIA.MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD  " & _
                                   " INNER JOIN LORRIRIA_LEND SRH_LI " & _
                                   "   ON LORRIRIA.PATIENT_NO = SRH_LI.PATIENT_NO " & _
                                   "  AND LORRIRIA.HSP_HISTORY_NO = SRH_LI.HSP_HISTORY_NO " & _
                                   "  AND LORRIRIA.CH_NO = SRH_LI.CH_NO " & _
                                   "  AND LORRIRIA.LENDITEM_CD = SRH_LI.LENDITEM_CD " & _
                                   "  AND SRH_LI.BACK_DT IS NULL " & _
                                   "  AND ( " & _
                                   "  ('1' = @LENDITEM_CD_CHK1 AND LORRIRIA.LENDITEM_CD = '1') " & _
                                   "  OR ('1' = @LENDITEM_CD_CHK2 AND LORRIRIA.LENDITEM_CD = '2') " & _
                                   "  OR ('1' = @LENDITEM_CD_CHK3 AND LORRIRIA.LENDITEM_CD = '3') " & _
                                   "  OR ('1' = @LENDITEM_CD_CHK4 AND LORRIRIA.LENDITEM_CD = '4') " & _
                                   "  OR ('1' = @LENDITEM_CD_CHK5 AND LORRIRIA.LENDITEM_CD = '5') " & _
                                   "  )")
                    ' Fragment "3" lands inside LORRIRIA_STAT, right after the closing bracket of
                    ' the item-switch condition, where the saved-search mode puts its patient
                    ' join. Text here can continue the ON of the SRH_LI join with AND, add another
                    ' JOIN, or start a WHERE, because ") LORRIRIA_STAT" follows. Only LORRIRIA,
                    ' MTM_LENDITEM_MNGSTATUS and SRH_LI are in scope. The previous AppendLine ends
                    ' with a line break, so the fragment needs no leading space. The key is the
                    ' string "3", and a Hashtable entry keyed by the integer 3 would not match it.
                    sql.AppendLine(dicWhere("3").ToString)
                    ' This closes LORRIRIA_STAT after fragment "3", then builds HSP_CH with the same
                    ' hospitalisation-to-chapter join as in the other modes.
                    sql.AppendLine(" ) LORRIRIA_STAT " & _
                                    "INNER JOIN  " & _
                                    "( SELECT  " & _
                                    "  SRH_HSP.PATIENT_NO " & _
                                    " ,SRH_HSP.HSP_HISTORY_NO " & _
                                    " ,SRH_CH.CH_NO " & _
                                    " ,SRH_HSP.BYOREKI_NO AS HSP_BYOREKI_NO " & _
                                    " ,SRH_CH.BYOREKI_NO AS CH_BYOREKI_NO " & _
                                    " ,CASE WHEN SRH_CH.MAIN_DPM_FLG IS NULL " & _
                                     "   THEN 0 " & _
                                     "   ELSE SRH_CH.MAIN_DPM_FLG " & _
                                     "  END AS MAIN_DPM_FLG " & _
                                    " ,CASE WHEN SRH_HSP.HSP_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_HSP.HSP_DT, 111)  " & _
                                     "  END AS HSP_DT " & _
                                    " ,CASE WHEN SRH_HSP.OUT_HSP_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_HSP.OUT_HSP_DT, 111)  " & _
                                     "  END AS OUT_HSP_DT " & _
                                    " ,SRH_HSP.HSP_DAYS AS HSP_HSP_DAYS " & _
                                    " ,SRH_HSP.DOCTOR_CD AS HSP_DOCTOR_CD " & _
                                    " ,SRH_HSP.DEPT_CD AS HSP_DEPT_CD " & _
                                    " ,SRH_HSP.WARD_CD AS HSP_WARD_CD " & _
                                    " ,SRH_HSP.HSP_CNL_CD " & _
                                    " ,SRH_HSP.OUT_HSP_CNL_CD " & _
                                    " ,SRH_HSP.OUT_HSP_OUTCOME_CD " & _
                                    " ,CASE WHEN SRH_CH.START_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_CH.START_DT, 111)  " & _
                                     "  END AS START_DT " & _
                                    " ,CASE WHEN SRH_CH.END_DT IS NULL  " & _
                                     "  THEN ''  " & _
                                     "  ELSE CONVERT(varchar, SRH_CH.END_DT, 111)  " & _
                                     "  END AS END_DT " & _
                                    " ,SRH_CH.HSP_DAYS AS CH_HSP_DAYS " & _
                                    " ,SRH_CH.DOCTOR_CD AS CH_DOCTOR_CD " & _
                                    " ,SRH_CH.DEPT_CD AS CH_DEPT_CD " & _
                                    " ,SRH_CH.WARD_CD AS CH_WARD_CD " & _
                                    " ,SRH_CH.START_CNL_CD " & _
                                    " ,SRH_CH.END_CNL_CD " & _
                                    " ,SRH_CH.END_OUTCOME_CD " & _
                                    "FROM " & _
                                    " LORRIRIA_HSP SRH_HSP " & _
                                    "INNER JOIN LORRIRIA_CH SRH_CH" & _
                                    " ON " & _
                                    " SRH_HSP.PATIENT_NO = SRH_CH.PATIENT_NO " & _
                                    " AND SRH_HSP.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO")
                    ' Fragments "1" and "2" go inside the HSP_CH derived table, after the LORRIRIA_HSP
                    ' to LORRIRIA_CH join and before ") HSP_CH". They are written in that order, so "2"
                    ' may rely on anything "1" introduces. Only SRH_HSP and SRH_CH, plus what the
                    ' fragments bring themselves, are visible here. As with "3", each key must be
                    ' present in dicWhere, even if its value is empty text.
                    sql.AppendLine(dicWhere("1").ToString)
                    ' These fragments sit where the saved-search mode has its MTT_SEARCH_RESULT
                    ' join, so they narrow which chapters each loan can meet. A unit '1' loan on a
                    ' stay with 3 chapters, of which the fragments keep 1, arrives once; if they
                    ' keep none, the loan is dropped. Text here may continue the ON of the
                    ' LORRIRIA_CH join with AND, add a JOIN, or begin a WHERE, since ") HSP_CH"
                    ' follows.
                    sql.AppendLine(dicWhere("2").ToString)
                    ' After this ON, only fragment "0", the lookups and the ORDER BY remain.
                    ' Fragments "1" and "2" sit inside HSP_CH and cannot reference LORRIRIA_STAT.
                    ' A condition that needs loan columns belongs in fragment "3", and one that
                    ' needs patient details from BI belongs in fragment "0". Repeats caused by the
                    ' fan-out collapse in MHC here too.
                    sql.AppendLine(" ) HSP_CH " & _
                                    "ON  " & _
                                    "((  " & _
                                    " LORRIRIA_STAT.UNIT_CD = '0'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                                    " AND LORRIRIA_STAT.CH_NO = HSP_CH.CH_NO " & _
                                    ") OR ( " & _
                                    " LORRIRIA_STAT.UNIT_CD = '1'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                                    ") OR ( " & _
                                    " LORRIRIA_STAT.UNIT_CD = '2'  " & _
                                    " AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                                    ")) " & _
                                    ") MHC " & _
                                    ") MHC_GRP " & _
                                    ") MHC_M " & _
                                    "INNER JOIN QUAVOTEC_BASICINFO BI " & _
                                    " ON MHC_M.PATIENT_NO = BI.PATIENT_NO ")
                    ' Fragment "0" lands after the QUAVOTEC_BASICINFO join and before the LEFT JOIN
                    ' lookups, and only MHC_M and BI are in scope here. Because the lookup joins
                    ' follow immediately, this fragment must hold join text or nothing. A WHERE
                    ' here would place the following LEFT JOINs after a WHERE, and the statement
                    ' would not parse.
                    sql.AppendLine(dicWhere("0").ToString)
                    ' These are the same lookups as in the other modes. They must follow fragment
                    ' "0", and nothing may be added after them except the ORDER BY.
                    sql.AppendLine(" LEFT JOIN MTM_LENDITEM  " & _
                                   " ON MHC_M.LENDITEM_CD = MTM_LENDITEM.LENDITEM_CD " & _
                                   " LEFT JOIN MTM_LENDAIM  " & _
                                   " ON MHC_M.LENDAIM_CD = MTM_LENDAIM.LENDAIM_CD" & _
                                   " LEFT JOIN MTM_LENDITEM_LCT " & _
                                   " ON MHC_M.LCT_CD = MTM_LENDITEM_LCT.LCT_CD" & _
                                   " LEFT JOIN XTM_STAFF STAFF_M" & _
                                   " ON MHC_M.BORROWER_CD = STAFF_M.STAFF_CD " & _
                                   " LEFT JOIN XTM_STAFFDIV STAFFDIV_M " & _
                                   " ON MHC_M.BORROWER_DIV = STAFFDIV_M.STAFFDIV_CD " & _
                                   " LEFT JOIN XTM_GENDER " & _
                                   " ON BI.GENDER_CD = XTM_GENDER.GENDER_CD " & _
                                   " LEFT JOIN XTM_STAFF STAFF_LC " & _
                                   " ON MHC_M.LENDCLERK_CD = STAFF_LC.STAFF_CD " & _
                                   " LEFT JOIN XTM_STAFFDIV STAFFDIV_TD " & _
                                   " ON MHC_M.TAKER_DIV = STAFFDIV_TD.STAFFDIV_CD " & _
                                   " LEFT JOIN MTM_WARD WARD_M " & _
                                   " ON MHC_M.WARD_CD = WARD_M.WARD_CD " & _
                                   " LEFT JOIN MTM_DEPT DEPT_M " & _
                                   " ON MHC_M.DEPT_CD = DEPT_M.DEPT_CD " & _
                                   " LEFT JOIN XTM_STAFF STAFF_DOCTOR " & _
                                   " ON MHC_M.DOCTOR_CD = STAFF_DOCTOR.STAFF_CD " & _
                                   " LEFT JOIN MTM_HSP_CNL " & _
                                   " ON MHC_M.HSP_START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_CNL " & _
                                   " ON MHC_M.OUT_HSP_END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                   " LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                                   " ON MHC_M.OUT_HSP_END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD")

            End Select

            ' ORDER BY is appended in every mode. Each branch must therefore end at a point where
            ' ORDER BY is valid, which means after the optional WHERE in eSearch and
            ' eSearchedByOther.
            sql.AppendLine(" ORDER BY ")
            ' GetSqlOrderBack supplies the column list. It may only name columns or aliases
            ' exposed by the outer SELECT, because the four modes share the same select list.
            sql.AppendLine(GetSqlOrderBack())

            ' The SQL is returned as text. Its values travel only through htParm and the
            ' placeholders bound after this returns; no screen value is written into the SQL text
            ' itself.
            Return sql.ToString

        Catch ex As Exception
            ' Throw with no argument passes the same exception on with its original stack trace.
            ' The partly built SQL is discarded, but htParm has already been replaced in the
            ' caller's variable.
            Throw
        End Try

    End Function

#End Region
#End Region

End Class
