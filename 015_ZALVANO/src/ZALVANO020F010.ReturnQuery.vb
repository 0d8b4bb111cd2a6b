Option Explicit On

Imports System.Text
Imports TELREMEX

Partial Public Class ZALVANO020F010
    Inherits ZALVANO000F010
#Region "定数・変数定義"
#End Region

#Region "SQL格納処理"

    ''' <summary>
    ''' 検索用SQLを作成し返します
    ''' </summary>
    ''' <param name="htParm"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateSqlGetDataReturn(ByRef htParm As Hashtable,
                                           ByVal eMngItemCd As clsConst.Enum_Lenditem) As String
        ' This builds one SELECT for the return-reminder list of a single lend item kind. It nests
        ' from the inside out. LORRIRIA reads one item's columns, and LORRIRIA_STAT adds the status master
        ' and the not-yet-received filter. MHC attaches stay and change rows and works out the
        ' search date, department and ward. MHC_GRP removes duplicates, MHC_M picks stay or change
        ' values per UNIT_CD, and the outermost level adds the names.
        log(clsSysMst.logLevel.DBG, "CreateSqlGetDataReturn", "（返納督促）返納督促検索用SQL生成 Start")

        ' The statement depends on form state read during the call. pSearch_No, peExeMode,
        ' pSettingReceiptDt and _userID choose the branch and its parameters, and in the other
        ' branch the check boxes, date boxes and combo boxes add filters. Two calls with the same
        ' eMngItemCd can therefore return different text and different htParm keys if the screen
        ' changed in between. Any exception raised while reading those controls or appending text
        ' leaves through the Catch below, and no partial statement is returned.
        Try
            ' htParm is ByRef and is replaced here, so anything the caller put in it beforehand is
            ' lost, and the caller gets back only the parameters added below. The statement text
            ' also uses @RETURN_LIMIT_DAYS, @NOW_DT, @RET_BASEDAY_MEDICAL, @RET_BASEDAY_SUMMARY
            ' and @DEMAND_ITM_CD, and @PASSED_DAYS outside the saved-search branch. None of these
            ' are added in this method, so they have to be put into htParm after it returns and
            ' before the query runs.
            htParm = New Hashtable
            ' rtStr gathers the statement in order; a capacity of 0 is only the starting size and
            ' grows as text is added. Each piece goes in through AppendLine, so a line break
            ' separates one piece from the next. Inside one piece, though, the joined literals
            ' rely on their own leading or trailing spaces, and dropping one glues two words
            ' together. The first piece opens five subqueries that later pieces close in turn as
            ' LORRIRIA, LORRIRIA_STAT, MHC, MHC_GRP and MHC_M, so each branch below must close the
            ' same four after LORRIRIA.
            Dim rtStr As New StringBuilder(0)

            ' The search date, department and ward built in this piece follow one rule. Stay
            ' values are used for item '1' when @RET_BASEDAY_MEDICAL is '1', for item '2' unless
            ' @RET_BASEDAY_SUMMARY is '2', and for items '3' to '5' when UNIT_CD is not '0'; every
            ' other case uses the change values. So item '2' with @RET_BASEDAY_SUMMARY '2' is
            ' timed from the change end date. These CASEs read HSP_CH directly, not the blanked
            ' columns, so a unit '1' item can take a different end date from each change of its
            ' stay.
            rtStr.AppendLine("SELECT " & _
                  "  '1' AS SELECTED " & _
                  " ,'0' AS UPDFLG " & _
                  " ,MHC_M.PATIENT_NO " & _
                  " ,MHC_M.HSP_HISTORY_NO " & _
                  " ,MHC_M.CH_NO " & _
                  " ,CASE " & _
                  "    WHEN MHC_M.UNIT_CD = '0' " & _
                  "    THEN CONVERT(varchar, MHC_M.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, MHC_M.CH_NO) " & _
                  "   ELSE CONVERT(varchar, MHC_M.HSP_HISTORY_NO) " & _
                  "  END AS HISTORY_NO " & _
                  " ,MHC_M.LENDITEM_CD " & _
                  " ,MHC_M.RECEIPT_DT " & _
                  " ,MHC_M.MNGSTATUS_CD " & _
                  " ,MHC_M.SUMMARY_MAKER_CD " & _
                  " ,MHC_M.SUMMARY_MAKER_CD AS SUMMARY_MAKER_CD_SAVE " & _
                  " ,MHC_M.SUMMARY_APPROVAL_DT " & _
                  " ,MHC_M.UNIT_CD " & _
                  " ,MHC_M.MNGSTATUS1_RNM " & _
                  " ,MHC_M.MNGSTATUS_DSPORDER " & _
                  " ,MHC_M.HSP_DT_START_DT " & _
                  " ,MHC_M.OUT_HSP_DT_END_DT " & _
                  " ,MHC_M.OUT_HSP_END_CNL_CD " & _
                  " ,MHC_M.OUT_HSP_END_OUTCOME_CD " & _
                  " ,MHC_M.BYOREKI_NO " & _
                  " ,MHC_M.DEPT_CD " & _
                  " ,MHC_M.WARD_CD " & _
                  " ,MHC_M.DOCTOR_CD " & _
                  " ,MHC_M.HSP_DEPT_CD " & _
                  " ,MHC_M.HSP_WARD_CD " & _
                  " ,MHC_M.HSP_DOCTOR_CD " & _
                  " ,MHC_M.CH_DEPT_CD " & _
                  " ,MHC_M.CH_WARD_CD " & _
                  " ,MHC_M.CH_DOCTOR_CD " & _
                  " ,MHC_M.MAIN_DPM_FLG " & _
                  " ,MHC_M.HSP_DT " & _
                  " ,MHC_M.OUT_HSP_DT " & _
                  " ,MHC_M.START_DT " & _
                  " ,MHC_M.END_DT " & _
                  " ,MHC_M.OUT_HSP_CNL_CD " & _
                  " ,MHC_M.OUT_HSP_OUTCOME_CD " & _
                  " ,MHC_M.END_CNL_CD " & _
                  " ,MHC_M.END_OUTCOME_CD " & _
                  " ,MHC_M.READMISSION_FLG " & _
                  " ,MHC_M.HSP_AGE " & _
                  " ,MHC_M.HSP_MONTH_AGE " & _
                  " ,MHC_M.HSP_DAY_AGE " & _
                  " ,MHC_M.OUT_HSP_AGE " & _
                  " ,MHC_M.OUT_HSP_MONTH_AGE " & _
                  " ,MHC_M.OUT_HSP_DAY_AGE " & _
                  " ,MHC_M.HSP_DAYS " & _
                  " ,MHC_M.HSP_AIM_CD " & _
                  " ,MHC_M.HSP_FORM_CD " & _
                  " ,MHC_M.HSP_CNL_CD " & _
                  " ,MHC_M.CHANGE_DEPT_CHK " & _
                  " ,MHC_M.HOLD_DEPT_CHK " & _
                  " ,MHC_M.MAIN_DPM_COMMENT " & _
                  " ,MHC_M.HSP_HSP_CNL_RNM " & _
                  " ,MHC_M.HSP_AIM_RNM " & _
                  " ,MHC_M.HSP_FORM_RNM " & _
                  " ,MHC_M.CHANGE_DEPT_CHK_NM " & _
                  " ,MHC_M.HOLD_DEPT_CHK_NM " & _
                  " ,MHC_M.HSP_MAIN_DOCTOR_NM " & _
                  " ,MHC_M.START_AGE " & _
                  " ,MHC_M.START_MONTH_AGE " & _
                  " ,MHC_M.START_DAY_AGE " & _
                  " ,MHC_M.END_AGE " & _
                  " ,MHC_M.END_MONTH_AGE " & _
                  " ,MHC_M.END_DAY_AGE " & _
                  " ,MHC_M.CH_HSP_DAYS " & _
                  " ,MHC_M.START_CNL_CD " & _
                  " ,MHC_M.CH_COMMENT " & _
                  " ,MHC_M.CH_HSP_CNL_RNM " & _
                  " ,MHC_M.CH_HSP_CNL_FIXED_CD " & _
                  " ,MHC_M.CH_OUT_HSP_CNL_FIXED_CD " & _
                  " ,MHC_M.CH_MAIN_DOCTOR_NM " & _
                  " ,MHC_M.UNIT_PATIENT_NO_HSP_HISTORY_NO " & _
                  " ,QUAVOTEC_BASICINFO.PATIENT_NM " & _
                  " ,QUAVOTEC_BASICINFO.PATIENT_KNM " & _
                  " ,CASE WHEN QUAVOTEC_BASICINFO.BIRTH_DT IS NULL " & _
                  "   THEN '' " & _
                  "   ELSE CONVERT(varchar, QUAVOTEC_BASICINFO.BIRTH_DT, 111) " & _
                  "  END AS BIRTH_DT " & _
                  " ,QUAVOTEC_BASICINFO.GENDER_CD " & _
                  " ,XTM_GENDER.GENDER_NM " & _
                  " ,DEPT_M.DEPT_RNM " & _
                  " ,DEPT_M.DSPORDER AS DEPT_DSPORDER " & _
                  " ,DEPT_HSP.DEPT_NM AS HSP_DEPT_NM " & _
                  " ,DEPT_HSP.DEPT_RNM AS HSP_DEPT_RNM " & _
                  " ,DEPT_HSP.DEPT_RESPONSIBLE_PERSON AS HSP_DEPT_RESPONSIBLE_PERSON " & _
                  " ,DEPT_HSP.DSPORDER AS HSP_DEPT_DSPORDER " & _
                  " ,DEPT_CH.DEPT_NM AS CH_DEPT_NM " & _
                  " ,DEPT_CH.DEPT_RNM AS CH_DEPT_RNM " & _
                  " ,DEPT_CH.DEPT_RESPONSIBLE_PERSON AS CH_DEPT_RESPONSIBLE_PERSON " & _
                  " ,DEPT_CH.DSPORDER AS CH_DEPT_DSPORDER " & _
                  " ,WARD_M.WARD_RNM " & _
                  " ,WARD_M.DSPORDER AS WARD_DSPORDER " & _
                  " ,WARD_HSP.WARD_NM AS HSP_WARD_NM " & _
                  " ,WARD_HSP.WARD_RNM AS HSP_WARD_RNM " & _
                  " ,WARD_HSP.WARD_RESPONSIBLE_PERSON AS HSP_WARD_RESPONSIBLE_PERSON " & _
                  " ,WARD_HSP.DSPORDER AS HSP_WARD_DSPORDER " & _
                  " ,WARD_CH.WARD_NM AS CH_WARD_NM " & _
                  " ,WARD_CH.WARD_RNM AS CH_WARD_RNM " & _
                  " ,WARD_CH.WARD_RESPONSIBLE_PERSON AS CH_WARD_RESPONSIBLE_PERSON " & _
                  " ,WARD_CH.DSPORDER AS CH_WARD_DSPORDER " & _
                  " ,STAFF_M.STAFF_NM AS DOCTOR_NM " & _
                  " ,STAFF_M.DSPORDER AS DOCTOR_DSPORDER " & _
                  " ,STAFF_SUM.STAFF_NM AS SUMMARY_MAKER_NM " & _
                  " ,STAFF_SUM.STAFFDIV_CD AS SUMMARY_MAKER_STAFFDIV_CD " & _
                  " ,STAFF_SUM.STAFFDIV_NM AS SUMMARY_MAKER_STAFFDIV_NM " & _
                  " ,STAFF_SUM.DSPORDER AS SUMMARY_MAKER_DSPORDER " & _
                  " ,STAFF_HSP.STAFF_NM AS HSP_DOCTOR_NM " & _
                  " ,STAFF_HSP.STAFFDIV_CD AS HSP_STAFFDIV_CD " & _
                  " ,STAFF_HSP.STAFFDIV_NM AS HSP_STAFFDIV_NM " & _
                  " ,STAFF_HSP.DSPORDER AS HSP_DOCTOR_DSPORDER " & _
                  " ,STAFF_CH.STAFF_NM AS CH_DOCTOR_NM " & _
                  " ,STAFF_CH.STAFFDIV_CD AS CH_STAFFDIV_CD " & _
                  " ,STAFF_CH.STAFFDIV_NM AS CH_STAFFDIV_NM " & _
                  " ,STAFF_CH.DSPORDER AS CH_DOCTOR_DSPORDER " & _
                  " ,MTM_OUT_HSP_CNL.OUT_HSP_CNL_NM " & _
                  " ,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM " & _
                  " ,MTM_OUT_HSP_CNL.DSPORDER AS OUT_HSP_CNL_DSPORDER " & _
                  " ,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_NM " & _
                  " ,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM " & _
                  " ,MTM_OUT_HSP_OUTCOME.DSPORDER AS OUT_HSP_OUTCOME_DSPORDER " & _
                  " ,CASE WHEN SRCH_OUT_HSP_DT_END_DT = '' " & _
                  "   THEN 0 " & _
                  "   ELSE DATEDIFF(day, DATEADD(day, @RETURN_LIMIT_DAYS, SRCH_OUT_HSP_DT_END_DT),@NOW_DT) " & _
                  "  END AS PASSEDDAYS  " & _
                  " ,INSPECT.DOCTOR001_CD " & _
                  " ,INSPECT.DOCTOR002_CD " & _
                  " ,INSPECT.DOCTOR003_CD " & _
                  " ,INSPECT.DOCTOR004_CD " & _
                  " ,INSPECT.DOCTOR005_CD " & _
                  " ,INSPECT.DOCTOR006_CD " & _
                  " ,INSPECT.DOCTOR007_CD " & _
                  " ,INSPECT.DOCTOR008_CD " & _
                  " ,INSPECT.DOCTOR009_CD " & _
                  " ,INSPECT.DOCTOR010_CD " & _
                  " ,INSPECT.DOCTOR011_CD " & _
                  " ,INSPECT.DOCTOR012_CD " & _
                  " ,INSPECT.DOCTOR013_CD " & _
                  " ,INSPECT.DOCTOR014_CD " & _
                  " ,INSPECT.DOCTOR015_CD " & _
                  " ,INSPECT.DOCTOR016_CD " & _
                  " ,INSPECT.DOCTOR017_CD " & _
                  " ,INSPECT.DOCTOR018_CD " & _
                  " ,INSPECT.DOCTOR019_CD " & _
                  " ,INSPECT.DOCTOR020_CD " & _
                  " ,INSPECT.DOCTOR021_CD " & _
                  " ,INSPECT.DOCTOR022_CD " & _
                  " ,INSPECT.DOCTOR023_CD " & _
                  " ,INSPECT.DOCTOR024_CD " & _
                  " ,INSPECT.DOCTOR025_CD " & _
                  " ,INSPECT.DOCTOR026_CD " & _
                  " ,INSPECT.DOCTOR027_CD " & _
                  " ,INSPECT.DOCTOR028_CD " & _
                  " ,INSPECT.DOCTOR029_CD " & _
                  " ,INSPECT.DOCTOR030_CD " & _
                  " ,INSPECT.DOCTOR031_CD " & _
                  " ,INSPECT.DOCTOR032_CD " & _
                  " ,INSPECT.DOCTOR033_CD " & _
                  " ,INSPECT.DOCTOR034_CD " & _
                  " ,INSPECT.DOCTOR035_CD " & _
                  " ,INSPECT.DOCTOR036_CD " & _
                  " ,INSPECT.DOCTOR037_CD " & _
                  " ,INSPECT.DOCTOR038_CD " & _
                  " ,INSPECT.DOCTOR039_CD " & _
                  " ,INSPECT.DOCTOR040_CD " & _
                  " ,INSPECT.DOCTOR001_DSPORDER " & _
                  " ,INSPECT.DOCTOR002_DSPORDER " & _
                  " ,INSPECT.DOCTOR003_DSPORDER " & _
                  " ,INSPECT.DOCTOR004_DSPORDER " & _
                  " ,INSPECT.DOCTOR005_DSPORDER " & _
                  " ,INSPECT.DOCTOR006_DSPORDER " & _
                  " ,INSPECT.DOCTOR007_DSPORDER " & _
                  " ,INSPECT.DOCTOR008_DSPORDER " & _
                  " ,INSPECT.DOCTOR009_DSPORDER " & _
                  " ,INSPECT.DOCTOR010_DSPORDER " & _
                  " ,INSPECT.DOCTOR011_DSPORDER " & _
                  " ,INSPECT.DOCTOR012_DSPORDER " & _
                  " ,INSPECT.DOCTOR013_DSPORDER " & _
                  " ,INSPECT.DOCTOR014_DSPORDER " & _
                  " ,INSPECT.DOCTOR015_DSPORDER " & _
                  " ,INSPECT.DOCTOR016_DSPORDER " & _
                  " ,INSPECT.DOCTOR017_DSPORDER " & _
                  " ,INSPECT.DOCTOR018_DSPORDER " & _
                  " ,INSPECT.DOCTOR019_DSPORDER " & _
                  " ,INSPECT.DOCTOR020_DSPORDER " & _
                  " ,INSPECT.DOCTOR021_DSPORDER " & _
                  " ,INSPECT.DOCTOR022_DSPORDER " & _
                  " ,INSPECT.DOCTOR023_DSPORDER " & _
                  " ,INSPECT.DOCTOR024_DSPORDER " & _
                  " ,INSPECT.DOCTOR025_DSPORDER " & _
                  " ,INSPECT.DOCTOR026_DSPORDER " & _
                  " ,INSPECT.DOCTOR027_DSPORDER " & _
                  " ,INSPECT.DOCTOR028_DSPORDER " & _
                  " ,INSPECT.DOCTOR029_DSPORDER " & _
                  " ,INSPECT.DOCTOR030_DSPORDER " & _
                  " ,INSPECT.DOCTOR031_DSPORDER " & _
                  " ,INSPECT.DOCTOR032_DSPORDER " & _
                  " ,INSPECT.DOCTOR033_DSPORDER " & _
                  " ,INSPECT.DOCTOR034_DSPORDER " & _
                  " ,INSPECT.DOCTOR035_DSPORDER " & _
                  " ,INSPECT.DOCTOR036_DSPORDER " & _
                  " ,INSPECT.DOCTOR037_DSPORDER " & _
                  " ,INSPECT.DOCTOR038_DSPORDER " & _
                  " ,INSPECT.DOCTOR039_DSPORDER " & _
                  " ,INSPECT.DOCTOR040_DSPORDER " & _
                  "FROM ( " & _
                  "SELECT " & _
                  "  MHC_GRP.PATIENT_NO " & _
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
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                  "    THEN MHC_GRP.START_DT " & _
                  "   WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_DT " & _
                  "   ELSE MHC_GRP.HSP_DT " & _
                  "  END AS HSP_DT_START_DT " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                  "    THEN MHC_GRP.END_DT " & _
                  "   WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_DT " & _
                  "   ELSE MHC_GRP.OUT_HSP_DT " & _
                  "  END AS OUT_HSP_DT_END_DT " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                  "   THEN MHC_GRP.END_CNL_CD " & _
                  "   WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_CNL_CD " & _
                  "   ELSE MHC_GRP.OUT_HSP_CNL_CD " & _
                  "  END AS OUT_HSP_END_CNL_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                  "   THEN MHC_GRP.END_OUTCOME_CD " & _
                  "   WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_OUTCOME_CD " & _
                  "   ELSE MHC_GRP.OUT_HSP_OUTCOME_CD " & _
                  "  END AS OUT_HSP_END_OUTCOME_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                  "   THEN MHC_GRP.CH_BYOREKI_NO " & _
                  "   WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_BYOREKI_NO " & _
                  "   ELSE MHC_GRP.HSP_BYOREKI_NO " & _
                  "  END AS BYOREKI_NO " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                  "   THEN MHC_GRP.CH_DEPT_CD " & _
                  "   WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_DEPT_CD " & _
                  "   ELSE MHC_GRP.HSP_DEPT_CD " & _
                  "  END AS DEPT_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                  "   THEN MHC_GRP.CH_WARD_CD " & _
                  "   WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_WARD_CD " & _
                  "   ELSE MHC_GRP.HSP_WARD_CD " & _
                  "  END AS WARD_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '0' " & _
                  "   THEN MHC_GRP.CH_DOCTOR_CD " & _
                  "   WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_DOCTOR_CD " & _
                  "   ELSE MHC_GRP.HSP_DOCTOR_CD " & _
                  "  END AS DOCTOR_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_DEPT_CD " & _
                  "   ELSE MHC_GRP.HSP_DEPT_CD " & _
                  "  END AS HSP_DEPT_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_WARD_CD " & _
                  "   ELSE MHC_GRP.HSP_WARD_CD " & _
                  "  END AS HSP_WARD_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_DOCTOR_CD " & _
                  "   ELSE MHC_GRP.HSP_DOCTOR_CD " & _
                  "  END AS HSP_DOCTOR_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_DT " & _
                  "   ELSE MHC_GRP.HSP_DT " & _
                  "  END AS HSP_DT " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_DT " & _
                  "   ELSE MHC_GRP.OUT_HSP_DT " & _
                  "  END AS OUT_HSP_DT " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_CNL_CD " & _
                  "   ELSE MHC_GRP.OUT_HSP_CNL_CD " & _
                  "  END AS OUT_HSP_CNL_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_OUTCOME_CD " & _
                  "   ELSE MHC_GRP.OUT_HSP_OUTCOME_CD " & _
                  "  END AS OUT_HSP_OUTCOME_CD " & _
                  " ,MHC_GRP.CH_DEPT_CD " & _
                  " ,MHC_GRP.CH_WARD_CD " & _
                  " ,MHC_GRP.CH_DOCTOR_CD " & _
                  " ,MHC_GRP.START_DT " & _
                  " ,MHC_GRP.END_DT " & _
                  " ,MHC_GRP.END_CNL_CD " & _
                  " ,MHC_GRP.END_OUTCOME_CD " & _
                  " ,MHC_GRP.MAIN_DPM_FLG " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.READMISSION_FLG " & _
                  "   ELSE HSP_DSP.READMISSION_FLG " & _
                  "  END AS READMISSION_FLG " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_AGE " & _
                  "   ELSE HSP_DSP.HSP_AGE " & _
                  "  END AS HSP_AGE " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_MONTH_AGE " & _
                  "   ELSE HSP_DSP.HSP_MONTH_AGE " & _
                  "  END AS HSP_MONTH_AGE " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_DAY_AGE " & _
                  "   ELSE HSP_DSP.HSP_DAY_AGE " & _
                  "  END AS HSP_DAY_AGE " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_AGE " & _
                  "   ELSE HSP_DSP.OUT_HSP_AGE " & _
                  "  END AS OUT_HSP_AGE " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_MONTH_AGE " & _
                  "   ELSE HSP_DSP.OUT_HSP_MONTH_AGE " & _
                  "  END AS OUT_HSP_MONTH_AGE " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.OUT_HSP_DAY_AGE " & _
                  "   ELSE HSP_DSP.OUT_HSP_DAY_AGE " & _
                  "  END AS OUT_HSP_DAY_AGE " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_DAYS " & _
                  "   ELSE HSP_DSP.HSP_DAYS " & _
                  "  END AS HSP_DAYS " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_AIM_CD " & _
                  "   ELSE HSP_DSP.HSP_AIM_CD " & _
                  "  END AS HSP_AIM_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_FORM_CD " & _
                  "   ELSE HSP_DSP.HSP_FORM_CD " & _
                  "  END AS HSP_FORM_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_CNL_CD " & _
                  "   ELSE HSP_DSP.HSP_CNL_CD " & _
                  "  END AS HSP_CNL_CD " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.CHANGE_DEPT_CHK " & _
                  "   ELSE HSP_DSP.CHANGE_DEPT_CHK " & _
                  "  END AS CHANGE_DEPT_CHK " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HOLD_DEPT_CHK " & _
                  "   ELSE HSP_DSP.HOLD_DEPT_CHK " & _
                  "  END AS HOLD_DEPT_CHK " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.MAIN_DPM_COMMENT " & _
                  "   ELSE HSP_DSP.MAIN_DPM_COMMENT " & _
                  "  END AS MAIN_DPM_COMMENT " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_HSP_CNL_RNM " & _
                  "   ELSE HSP_DSP.HSP_HSP_CNL_RNM " & _
                  "  END AS HSP_HSP_CNL_RNM " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_AIM_RNM " & _
                  "   ELSE HSP_DSP.HSP_AIM_RNM " & _
                  "  END AS HSP_AIM_RNM " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_FORM_RNM " & _
                  "   ELSE HSP_DSP.HSP_FORM_RNM " & _
                  "  END AS HSP_FORM_RNM " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.CHANGE_DEPT_CHK_NM " & _
                  "   ELSE HSP_DSP.CHANGE_DEPT_CHK_NM " & _
                  "  END AS CHANGE_DEPT_CHK_NM " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HOLD_DEPT_CHK_NM " & _
                  "   ELSE HSP_DSP.HOLD_DEPT_CHK_NM " & _
                  "  END AS HOLD_DEPT_CHK_NM " & _
                  " ,CASE " & _
                  "    WHEN MHC_GRP.UNIT_CD = '2' " & _
                  "    THEN UNIT2_HSP.HSP_MAIN_DOCTOR_NM " & _
                  "   ELSE HSP_DSP.HSP_MAIN_DOCTOR_NM " & _
                  "  END AS HSP_MAIN_DOCTOR_NM " & _
                  " ,CH_DSP.START_AGE " & _
                  " ,CH_DSP.START_MONTH_AGE " & _
                  " ,CH_DSP.START_DAY_AGE " & _
                  " ,CH_DSP.END_AGE " & _
                  " ,CH_DSP.END_MONTH_AGE " & _
                  " ,CH_DSP.END_DAY_AGE " & _
                  " ,CH_DSP.CH_HSP_DAYS " & _
                  " ,CH_DSP.START_CNL_CD " & _
                  " ,CH_DSP.CH_COMMENT " & _
                  " ,CH_DSP.CH_HSP_CNL_RNM " & _
                  " ,CH_DSP.CH_HSP_CNL_FIXED_CD " & _
                  " ,CH_DSP.CH_OUT_HSP_CNL_FIXED_CD " & _
                  " ,CH_DSP.CH_MAIN_DOCTOR_NM " & _
                  " ,UNIT2_HSP.UNIT_PATIENT_NO_HSP_HISTORY_NO " & _
                  " ,MHC_GRP.SRCH_OUT_HSP_DT_END_DT " & _
                  "FROM ( " & _
                  "SELECT " & _
                  "  DISTINCT " & _
                  "   MHC.PATIENT_NO " & _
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
                  " ,MHC.HSP_BYOREKI_NO " & _
                  " ,MHC.HSP_DT " & _
                  " ,MHC.OUT_HSP_DT " & _
                  " ,MHC.OUT_HSP_CNL_CD " & _
                  " ,MHC.OUT_HSP_OUTCOME_CD " & _
                  " ,MHC.HSP_DEPT_CD " & _
                  " ,MHC.HSP_WARD_CD " & _
                  " ,MHC.HSP_DOCTOR_CD " & _
                  " ,MHC.CH_BYOREKI_NO " & _
                  " ,MHC.START_DT " & _
                  " ,MHC.END_DT " & _
                  " ,MHC.END_CNL_CD " & _
                  " ,MHC.END_OUTCOME_CD " & _
                  " ,MHC.CH_DEPT_CD " & _
                  " ,MHC.CH_WARD_CD " & _
                  " ,MHC.CH_DOCTOR_CD " & _
                  " ,MHC.MAIN_DPM_FLG " & _
                  " ,MHC.SRCH_OUT_HSP_DT_END_DT " & _
                  "FROM ( " & _
                  "SELECT " & _
                  "  LORRIRIA_STAT.PATIENT_NO " & _
                  " ,LORRIRIA_STAT.HSP_HISTORY_NO " & _
                  " ,LORRIRIA_STAT.CH_NO " & _
                  " ,LORRIRIA_STAT.LENDITEM_CD " & _
                  " ,LORRIRIA_STAT.RECEIPT_DT " & _
                  " ,LORRIRIA_STAT.MNGSTATUS_CD " & _
                  " ,LORRIRIA_STAT.SUMMARY_MAKER_CD " & _
                  " ,LORRIRIA_STAT.SUMMARY_APPROVAL_DT " & _
                  " ,LORRIRIA_STAT.UNIT_CD " & _
                  " ,LORRIRIA_STAT.MNGSTATUS1_RNM " & _
                  " ,LORRIRIA_STAT.MNGSTATUS_DSPORDER " & _
                  " ,HSP_CH.PATIENT_NO AS HSP_CH_PATIENT_NO " & _
                  " ,HSP_CH.HSP_HISTORY_NO AS HSP_CH_HSP_HISTORY_NO " & _
                  " ,HSP_CH.CH_NO AS HSP_CH_CH_NO " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                  "    THEN NULL " & _
                  "   ELSE HSP_CH.HSP_BYOREKI_NO " & _
                  "  END AS HSP_BYOREKI_NO " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                  "    THEN '' " & _
                  "   ELSE HSP_CH.HSP_DT " & _
                  "  END AS HSP_DT " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                  "    THEN '' " & _
                  "   ELSE HSP_CH.OUT_HSP_DT " & _
                  "  END AS OUT_HSP_DT " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                  "    THEN NULL " & _
                  "   ELSE HSP_CH.OUT_HSP_CNL_CD " & _
                  "  END AS OUT_HSP_CNL_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                  "    THEN NULL " & _
                  "   ELSE HSP_CH.OUT_HSP_OUTCOME_CD " & _
                  "  END AS OUT_HSP_OUTCOME_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                  "    THEN NULL " & _
                  "   ELSE HSP_CH.HSP_DEPT_CD " & _
                  "  END AS HSP_DEPT_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                  "    THEN NULL " & _
                  "   ELSE HSP_CH.HSP_WARD_CD " & _
                  "  END AS HSP_WARD_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '2' " & _
                  "    THEN NULL " & _
                  "   ELSE HSP_CH.HSP_DOCTOR_CD " & _
                  "  END AS HSP_DOCTOR_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.CH_BYOREKI_NO " & _
                  "   ELSE NULL " & _
                  "  END AS CH_BYOREKI_NO " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.START_DT " & _
                  "   ELSE '' " & _
                  "  END AS START_DT " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.END_DT " & _
                  "   ELSE '' " & _
                  "  END AS END_DT " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.END_CNL_CD " & _
                  "   ELSE NULL " & _
                  "  END AS END_CNL_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.END_OUTCOME_CD " & _
                  "   ELSE NULL " & _
                  "  END AS END_OUTCOME_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.CH_DEPT_CD " & _
                  "   ELSE NULL " & _
                  "  END AS CH_DEPT_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.CH_WARD_CD " & _
                  "   ELSE NULL " & _
                  "  END AS CH_WARD_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.CH_DOCTOR_CD " & _
                  "   ELSE NULL " & _
                  "  END AS CH_DOCTOR_CD " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' AND HSP_CH.MAIN_DPM_FLG IS NOT NULL " & _
                  "   THEN HSP_CH.MAIN_DPM_FLG " & _
                  "   ELSE 0 " & _
                  "  END AS MAIN_DPM_FLG " & _
                  " ,CASE " & _
                  "    WHEN LORRIRIA_STAT.UNIT_CD = '0' " & _
                  "    THEN HSP_CH.END_DT " & _
                  "   ELSE HSP_CH.OUT_HSP_DT " & _
                  "  END AS OUT_HSP_DT_END_DT " & _
                  " ,CASE " & _
                  "    WHEN (LORRIRIA_STAT.LENDITEM_CD = '1' AND '1' = @RET_BASEDAY_MEDICAL )" & _
                  "    OR   (LORRIRIA_STAT.LENDITEM_CD = '2' AND '2' <> @RET_BASEDAY_SUMMARY )" & _
                  "    OR  ((LORRIRIA_STAT.LENDITEM_CD IN ('3','4','5'))" & _
                  "     AND (LORRIRIA_STAT.UNIT_CD < '0' OR LORRIRIA_STAT.UNIT_CD > '0'))" & _
                  "    THEN HSP_CH.OUT_HSP_DT " & _
                  "   ELSE HSP_CH.END_DT " & _
                  "  END AS SRCH_OUT_HSP_DT_END_DT " & _
                  " ,CASE " & _
                  "    WHEN (LORRIRIA_STAT.LENDITEM_CD = '1' AND '1' = @RET_BASEDAY_MEDICAL )" & _
                  "    OR   (LORRIRIA_STAT.LENDITEM_CD = '2' AND '2' <> @RET_BASEDAY_SUMMARY )" & _
                  "    OR  ((LORRIRIA_STAT.LENDITEM_CD IN ('3','4','5'))" & _
                  "     AND (LORRIRIA_STAT.UNIT_CD < '0' OR LORRIRIA_STAT.UNIT_CD > '0'))" & _
                  "    THEN HSP_CH.HSP_DEPT_CD " & _
                  "   ELSE HSP_CH.CH_DEPT_CD " & _
                  "  END AS SRCH_DEPT_CD " & _
                  " ,CASE " & _
                  "    WHEN (LORRIRIA_STAT.LENDITEM_CD = '1' AND '1' = @RET_BASEDAY_MEDICAL )" & _
                  "    OR   (LORRIRIA_STAT.LENDITEM_CD = '2' AND '2' <> @RET_BASEDAY_SUMMARY )" & _
                  "    OR  ((LORRIRIA_STAT.LENDITEM_CD IN ('3','4','5'))" & _
                  "     AND (LORRIRIA_STAT.UNIT_CD < '0' OR LORRIRIA_STAT.UNIT_CD > '0'))" & _
                  "    THEN HSP_CH.HSP_WARD_CD " & _
                  "   ELSE HSP_CH.CH_WARD_CD " & _
                  "  END AS SRCH_WARD_CD " & _
                  "FROM ( " & _
                  "SELECT  " & _
                  "  LORRIRIA.PATIENT_NO " & _
                  " ,LORRIRIA.HSP_HISTORY_NO " & _
                  " ,LORRIRIA.CH_NO " & _
                  " ,LORRIRIA.LENDITEM_CD " & _
                  " ,LORRIRIA.RECEIPT_DT " & _
                  " ,LORRIRIA.MNGSTATUS_CD " & _
                  " ,LORRIRIA.SUMMARY_MAKER_CD " & _
                  " ,LORRIRIA.SUMMARY_APPROVAL_DT " & _
                  " ,LORRIRIA.UNIT_CD " & _
                  " ,MTM_LENDITEM_MNGSTATUS.MNGSTATUS1_RNM " & _
                  " ,MTM_LENDITEM_MNGSTATUS.DSPORDER AS MNGSTATUS_DSPORDER " & _
                  "FROM (")

            ' Each item kind reads its own column set from LORRIRIA_LENDITM and stamps a fixed
            ' LENDITEM_CD from '1' to '5'. The column list and aliases must match across all
            ' branches, because the outer levels select them by name. For every item but the
            ' summary, SUMMARY_MAKER_CD and both approval columns are '' rather than NULL. The
            ' @DEMAND_ITM_CD = 6 condition tests the approval date IS NULL, so it never keeps
            ' those items.
            Select Case eMngItemCd
                ' The join to MTM_LENDITEM has no column linking it to LORRIRIA_LENDITM. It only lets
                ' rows through when the item master holds a named row for this code, so an item
                ' with no name there gives an empty list. The WHERE keeps only the three key
                ' shapes the later joins rely on: UNIT_CD '0' with history and change above 0, '1'
                ' with a history number and change 0, and '2' with both 0. Rows of any other shape
                ' are never listed.
                Case clsConst.Enum_Lenditem.MedicalRecord
                    'カルテ
                    rtStr.AppendLine(" SELECT " & _
                          "  PATIENT_NO," & _
                          "   HSP_HISTORY_NO," & _
                          "   CH_NO," & _
                          "   '1' AS LENDITEM_CD," & _
                          "   CASE WHEN RECORD_RECEIPT_DT IS NULL " & _
                          "   THEN '' " & _
                          "   ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & _
                          "  END AS RECEIPT_DT," & _
                          "   RECORD_RECEIPT_DT AS WHERE_RECEIPT_DT," & _
                          "   RECORD_MNGSTATUS_CD AS MNGSTATUS_CD," & _
                          "   '' AS SUMMARY_MAKER_CD," & _
                          "   '' AS SUMMARY_APPROVAL_DT," & _
                          "   '' AS WHERE_SUMMARY_APPROVAL_DT," & _
                          "   UNIT_CD " & _
                          " FROM LORRIRIA_LENDITM " & _
                          " INNER JOIN MTM_LENDITEM  " & _
                          "  ON MTM_LENDITEM.LENDITEM_CD = '1'  " & _
                          "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                          " WHERE (  " & _
                          "(UNIT_CD = '0' AND HSP_HISTORY_NO > 0 AND CH_NO > 0) OR " & _
                          " (UNIT_CD = '1' AND HSP_HISTORY_NO > 0 AND CH_NO = 0) OR " & _
                          " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)" & _
                          " )")
                ' Only the summary branch carries a real maker code and approval date. RECEIPT_DT
                ' and SUMMARY_APPROVAL_DT become yyyy/mm/dd text with '' for NULL for display,
                ' while the WHERE_ copies keep the raw values for the IS NULL tests.
                Case clsConst.Enum_Lenditem.Summary
                    'サマリー
                    rtStr.AppendLine(" SELECT " & _
                          "  PATIENT_NO," & _
                          "   HSP_HISTORY_NO," & _
                          "   CH_NO," & _
                          "   '2' AS LENDITEM_CD," & _
                          "   CASE WHEN SUMMARY_RECEIPT_DT IS NULL " & _
                          "   THEN '' " & _
                          "   ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
                          "  END AS RECEIPT_DT," & _
                          "   SUMMARY_RECEIPT_DT AS WHERE_RECEIPT_DT," & _
                          "   SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD," & _
                          "   SUMMARY_MAKER_CD," & _
                          "   CASE WHEN SUMMARY_APPROVAL_DT IS NULL " & _
                          "   THEN '' " & _
                          "   ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111) " & _
                          "   END AS SUMMARY_APPROVAL_DT," & _
                          "   SUMMARY_APPROVAL_DT AS WHERE_SUMMARY_APPROVAL_DT," & _
                          "   UNIT_CD " & _
                          " FROM LORRIRIA_LENDITM " & _
                          " INNER JOIN MTM_LENDITEM  " & _
                          "  ON MTM_LENDITEM.LENDITEM_CD = '2'  " & _
                          "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                          " WHERE (  " & _
                          "(UNIT_CD = '0' AND HSP_HISTORY_NO > 0 AND CH_NO > 0) OR " & _
                          " (UNIT_CD = '1' AND HSP_HISTORY_NO > 0 AND CH_NO = 0) OR " & _
                          " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)" & _
                          " )")
                ' Items '3' to '5' share one search-date rule that ignores both base-day
                ' parameters. The written test UNIT_CD < '0' OR UNIT_CD > '0' is true for '1' and
                ' '2', the only other shapes this WHERE lets through, so those units are timed
                ' from the stay discharge and unit '0' from its change end date. The INNER JOIN to
                ' MTM_LENDITEM multiplies each row by the number of named master rows for code
                ' '3'. The DISTINCT that builds MHC_GRP folds such copies back into one.
                Case clsConst.Enum_Lenditem.LendItem3
                    'その他１
                    rtStr.AppendLine(" SELECT " & _
                          "  PATIENT_NO," & _
                          "   HSP_HISTORY_NO," & _
                          "   CH_NO," & _
                          "   '3' AS LENDITEM_CD," & _
                          "   CASE WHEN OTHER1_RECEIPT_DT IS NULL " & _
                          "   THEN '' " & _
                          "   ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & _
                          "  END AS RECEIPT_DT," & _
                          "   OTHER1_RECEIPT_DT AS WHERE_RECEIPT_DT," & _
                          "   OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD," & _
                          "   '' AS SUMMARY_MAKER_CD," & _
                          "   '' AS SUMMARY_APPROVAL_DT," & _
                          "   '' AS WHERE_SUMMARY_APPROVAL_DT," & _
                          "   UNIT_CD " & _
                          " FROM LORRIRIA_LENDITM " & _
                          " INNER JOIN MTM_LENDITEM  " & _
                          "  ON MTM_LENDITEM.LENDITEM_CD = '3'  " & _
                          "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                          " WHERE (  " & _
                          "(UNIT_CD = '0' AND HSP_HISTORY_NO > 0 AND CH_NO > 0) OR " & _
                          " (UNIT_CD = '1' AND HSP_HISTORY_NO > 0 AND CH_NO = 0) OR " & _
                          " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)" & _
                          " )")
                ' Item '4' reads the OTHER2_ columns. Because LENDITEM_CD is stamped as a literal,
                ' the later join to MTM_LENDITEM_MNGSTATUS looks OTHER2_MNGSTATUS_CD up only among
                ' status rows filed under code '4'. The same status number can therefore carry a
                ' different short name and display order for each item kind.
                Case clsConst.Enum_Lenditem.LendItem4
                    'その他２
                    rtStr.AppendLine(" SELECT " & _
                          "  PATIENT_NO," & _
                          "   HSP_HISTORY_NO," & _
                          "   CH_NO," & _
                          "   '4' AS LENDITEM_CD," & _
                          "   CASE WHEN OTHER2_RECEIPT_DT IS NULL " & _
                          "   THEN '' " & _
                          "   ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & _
                          "  END AS RECEIPT_DT," & _
                          "   OTHER2_RECEIPT_DT AS WHERE_RECEIPT_DT," & _
                          "   OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD," & _
                          "   '' AS SUMMARY_MAKER_CD," & _
                          "   '' AS SUMMARY_APPROVAL_DT," & _
                          "   '' AS WHERE_SUMMARY_APPROVAL_DT," & _
                          "   UNIT_CD " & _
                          " FROM LORRIRIA_LENDITM " & _
                          " INNER JOIN MTM_LENDITEM  " & _
                          "  ON MTM_LENDITEM.LENDITEM_CD = '4'  " & _
                          "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                          " WHERE (  " & _
                          "(UNIT_CD = '0' AND HSP_HISTORY_NO > 0 AND CH_NO > 0) OR " & _
                          " (UNIT_CD = '1' AND HSP_HISTORY_NO > 0 AND CH_NO = 0) OR " & _
                          " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)" & _
                          " )")
                ' This branch is also reached for any enum value not listed above, and that value
                ' is then read as item '5'.
                Case Else
                    'その他３
                    rtStr.AppendLine(" SELECT " & _
                          "  PATIENT_NO," & _
                          "   HSP_HISTORY_NO," & _
                          "   CH_NO," & _
                          "   '5' AS LENDITEM_CD," & _
                          "   CASE WHEN OTHER3_RECEIPT_DT IS NULL " & _
                          "   THEN '' " & _
                          "   ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & _
                          "  END AS RECEIPT_DT," & _
                          "   OTHER3_RECEIPT_DT AS WHERE_RECEIPT_DT," & _
                          "   OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD," & _
                          "   '' AS SUMMARY_MAKER_CD," & _
                          "   '' AS SUMMARY_APPROVAL_DT," & _
                          "   '' AS WHERE_SUMMARY_APPROVAL_DT," & _
                          "   UNIT_CD " & _
                          " FROM LORRIRIA_LENDITM " & _
                          " INNER JOIN MTM_LENDITEM  " & _
                          "  ON MTM_LENDITEM.LENDITEM_CD = '5'  " & _
                          "  AND MTM_LENDITEM.LENDITEM_NM IS NOT NULL " & _
                          " WHERE (  " & _
                          "(UNIT_CD = '0' AND HSP_HISTORY_NO > 0 AND CH_NO > 0) OR " & _
                          " (UNIT_CD = '1' AND HSP_HISTORY_NO > 0 AND CH_NO = 0) OR " & _
                          " (UNIT_CD = '2' AND HSP_HISTORY_NO = 0 AND CH_NO = 0)" & _
                          " )")
            End Select

            ' This closes LORRIRIA. From here the text splits into two branches, each repeating the
            ' rest of the statement, so any change to the joins or columns below has to be made in
            ' both.
            rtStr.AppendLine(" ) LORRIRIA")

            ' In saved-search mode, rows are limited to the patients and episodes stored in
            ' MTT_SEARCH_RESULT for this user and search number. This branch adds no overdue-day,
            ' discharge-date, department or ward condition. It adds the not-yet-received condition
            ' only when pSettingReceiptDt is False. Both operands of And are always evaluated.
            If pSearch_No > 0 And peExeMode = Enum_ExeMode.eUrgedReturn Then
                ' DISTINCT stops a patient listed under several episodes in the search result from
                ' repeating each lend row. Only SERIAL_NO 0 entries count.
                rtStr.AppendLine(" INNER JOIN " & _
                 " (SELECT DISTINCT PATIENT_NO" & _
                 " FROM MTT_SEARCH_RESULT" & _
                 " WHERE  " & _
                 " MTT_SEARCH_RESULT.USER_CD = @USER_CD" & _
                 " AND MTT_SEARCH_RESULT.SEARCH_NO = @SEARCH_NO" & _
                 " AND MTT_SEARCH_RESULT.SERIAL_NO = 0 ) MTT_PATIENT_NO" & _
                 " ON MTT_PATIENT_NO.PATIENT_NO = LORRIRIA.PATIENT_NO")
                ' This is a LEFT JOIN, so a status code missing from MTM_LENDITEM_MNGSTATUS leaves
                ' MNGSTATUS1_RNM and MNGSTATUS_DSPORDER NULL instead of dropping the row.
                rtStr.AppendLine(" LEFT JOIN MTM_LENDITEM_MNGSTATUS ON" & _
                          " LORRIRIA.LENDITEM_CD = MTM_LENDITEM_MNGSTATUS.LENDITEM_CD AND LORRIRIA.MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD")
                ' When pSettingReceiptDt is True, no WHERE is written here, so items that already
                ' have a receipt date or approval date are listed as well.
                If Not pSettingReceiptDt Then
                    ' @DEMAND_ITM_CD other than 6 keeps items with no receipt date, and 6 keeps
                    ' items with no summary approval date. The two-sided comparison stands for
                    ' "not 6". A NULL @DEMAND_ITM_CD satisfies neither part, so no row is kept.
                    rtStr.AppendLine(" WHERE (  " & _
                          "(  " & _
                          " (@DEMAND_ITM_CD < 6 OR 6 < @DEMAND_ITM_CD)  " & _
                          " AND (LORRIRIA.WHERE_RECEIPT_DT IS NULL) " & _
                          " ) OR " & _
                          " (@DEMAND_ITM_CD = 6  " & _
                          " AND (LORRIRIA.WHERE_SUMMARY_APPROVAL_DT IS NULL) " & _
                          " )" & _
                      " )")
                End If
                ' HSP_CH is one row per change (LORRIRIA_CH) together with its stay (LORRIRIA_HSP). Dates
                ' become yyyy/mm/dd text with '' for NULL. The join to LORRIRIA_CH is INNER, so a stay
                ' with no change row never appears, and items tied to such a stay are dropped by
                ' the > '' test further out.
                rtStr.AppendLine(" ) LORRIRIA_STAT LEFT JOIN " & _
                 " ( SELECT  " & _
                 "  LORRIRIA_HSP.PATIENT_NO" & _
                 "  ,LORRIRIA_HSP.HSP_HISTORY_NO" & _
                 "  ,LORRIRIA_CH.CH_NO" & _
                 "  ,LORRIRIA_HSP.BYOREKI_NO AS HSP_BYOREKI_NO" & _
                 "  ,CASE WHEN LORRIRIA_HSP.HSP_DT IS NULL " & _
                 "   THEN '' " & _
                 "   ELSE CONVERT(varchar, LORRIRIA_HSP.HSP_DT, 111) " & _
                 "  END AS HSP_DT" & _
                 "  ,CASE WHEN LORRIRIA_HSP.OUT_HSP_DT IS NULL " & _
                 "   THEN '' " & _
                 "   ELSE CONVERT(varchar, LORRIRIA_HSP.OUT_HSP_DT, 111) " & _
                 "  END AS OUT_HSP_DT" & _
                 "  ,LORRIRIA_HSP.OUT_HSP_CNL_CD" & _
                 "  ,LORRIRIA_HSP.OUT_HSP_OUTCOME_CD" & _
                 "  ,LORRIRIA_HSP.DEPT_CD AS HSP_DEPT_CD" & _
                 "  ,LORRIRIA_HSP.WARD_CD AS HSP_WARD_CD" & _
                 "  ,LORRIRIA_HSP.DOCTOR_CD AS HSP_DOCTOR_CD" & _
                 "  ,LORRIRIA_CH.BYOREKI_NO AS CH_BYOREKI_NO" & _
                 "  ,CASE WHEN LORRIRIA_CH.START_DT IS NULL " & _
                 "   THEN '' " & _
                 "   ELSE CONVERT(varchar, LORRIRIA_CH.START_DT, 111) " & _
                 "  END AS START_DT" & _
                 "  ,CASE WHEN LORRIRIA_CH.END_DT IS NULL " & _
                 "   THEN '' " & _
                 "   ELSE CONVERT(varchar, LORRIRIA_CH.END_DT, 111) " & _
                 "  END AS END_DT" & _
                 "  ,LORRIRIA_CH.END_CNL_CD" & _
                 "  ,LORRIRIA_CH.END_OUTCOME_CD" & _
                 "  ,LORRIRIA_CH.DEPT_CD AS CH_DEPT_CD" & _
                 "  ,LORRIRIA_CH.WARD_CD AS CH_WARD_CD" & _
                 "  ,LORRIRIA_CH.DOCTOR_CD AS CH_DOCTOR_CD" & _
                 "  ,LORRIRIA_CH.MAIN_DPM_FLG" & _
                 " FROM " & _
                 " LORRIRIA_HSP " & _
                 " INNER JOIN LORRIRIA_CH  ON " & _
                          " LORRIRIA_HSP.PATIENT_NO = LORRIRIA_CH.PATIENT_NO AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO")
                ' This INNER JOIN limits HSP_CH to the exact patient, history and change numbers
                ' stored in the saved search. A unit '1' or '2' item therefore only sees the stays
                ' and changes that search returned.
                rtStr.AppendLine(" INNER JOIN MTT_SEARCH_RESULT ON  " & _
                          " MTT_SEARCH_RESULT.USER_CD = @USER_CD" & _
                          " AND MTT_SEARCH_RESULT.SEARCH_NO = @SEARCH_NO" & _
                          " AND MTT_SEARCH_RESULT.PATIENT_NO = LORRIRIA_CH.PATIENT_NO" & _
                          " AND MTT_SEARCH_RESULT.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" & _
                          " AND MTT_SEARCH_RESULT.CH_NO = LORRIRIA_CH.CH_NO" & _
                          " AND MTT_SEARCH_RESULT.SERIAL_NO = 0")
                ' How widely a lend row matches depends on UNIT_CD. '0' joins its own change, '1'
                ' joins every change of its stay, and '2' joins every change of every stay of the
                ' patient. The CASEs that build MHC blank the stay or change columns that differ
                ' between these extra rows, and the DISTINCT outside then folds them together.
                ' SRCH_OUT_HSP_DT_END_DT is among the DISTINCT columns, so one item still yields
                ' one row per different search date. This WHERE runs before the DISTINCT, so a
                ' unit '2' item passes if any one of its joined rows passes. The > '' test is also
                ' false for NULL, so lend rows that found no HSP_CH match are dropped and the LEFT
                ' JOIN keeps no unmatched rows.
                rtStr.AppendLine(" ) HSP_CH" & _
                          " ON " & _
                          " (( LORRIRIA_STAT.UNIT_CD = '0' " & _
                          "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                          " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                          " AND LORRIRIA_STAT.CH_NO = HSP_CH.CH_NO ) OR" & _
                          " ( LORRIRIA_STAT.UNIT_CD = '1' " & _
                          "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                          " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO ) OR" & _
                          " ( LORRIRIA_STAT.UNIT_CD = '2' " & _
                          "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO ))" & _
                      " ) MHC" & _
                      " WHERE " & _
                      " MHC.SRCH_OUT_HSP_DT_END_DT > '' ")
                ' UNIT2_HSP gives each patient's stay with the lowest HSP_HISTORY_NO. It is
                ' exposed under history 0 and change 0, so only unit '2' rows, which carry 0 and
                ' 0, can match it. Its real history number comes back as
                ' UNIT_PATIENT_NO_HSP_HISTORY_NO. The stay columns that were blanked for unit '2'
                ' inside MHC are refilled from this one stay. MAIN_DPM_CH takes, per stay, the
                ' change with the lowest CH_NO among those with a non-zero MAIN_DPM_FLG, so it
                ' adds at most one row per stay and never multiplies the list. A doctor name is
                ' the department short name followed by the staff name, or the staff name alone
                ' when there is no short name. HSP_DSP and CH_DSP are joined on the row's own
                ' numbers. CH_DSP fills in only where an LORRIRIA_CH row has the same patient, history
                ' and change number, while unit '1' and '2' rows carry CH_NO 0.
                rtStr.AppendLine(" ) MHC_GRP " & _
                                 " LEFT JOIN ( " & _
                                 "  SELECT  " & _
                                 "   TGT_HSP.PATIENT_NO " & _
                                 "   ,0 AS HSP_HISTORY_NO " & _
                                 "   ,0 AS CH_NO " & _
                                 "   ,TGT_HSP.BYOREKI_NO AS HSP_BYOREKI_NO " & _
                                 "   ,CASE WHEN TGT_HSP.HSP_DT IS NULL " & _
                                 "     THEN '' " & _
                                 "     ELSE CONVERT(varchar, TGT_HSP.HSP_DT, 111) " & _
                                 "    END AS HSP_DT " & _
                                 "   ,CASE WHEN TGT_HSP.OUT_HSP_DT IS NULL " & _
                                 "     THEN '' " & _
                                 "     ELSE CONVERT(varchar, TGT_HSP.OUT_HSP_DT, 111) " & _
                                 "    END AS OUT_HSP_DT " & _
                                 "   ,TGT_HSP.DEPT_CD AS HSP_DEPT_CD  " & _
                                 "   ,TGT_HSP.WARD_CD AS HSP_WARD_CD " & _
                                 "   ,TGT_HSP.DOCTOR_CD AS HSP_DOCTOR_CD " & _
                                 "   ,TGT_HSP.OUT_HSP_CNL_CD " & _
                                 "   ,TGT_HSP.OUT_HSP_OUTCOME_CD " & _
                                 "   ,TGT_HSP.READMISSION_FLG " & _
                                 "   ,TGT_HSP.HSP_AGE " & _
                                 "   ,TGT_HSP.HSP_MONTH_AGE " & _
                                 "   ,TGT_HSP.HSP_DAY_AGE " & _
                                 "   ,TGT_HSP.OUT_HSP_AGE " & _
                                 "   ,TGT_HSP.OUT_HSP_MONTH_AGE " & _
                                 "   ,TGT_HSP.OUT_HSP_DAY_AGE " & _
                                 "   ,TGT_HSP.HSP_DAYS " & _
                                 "   ,TGT_HSP.HSP_AIM_CD " & _
                                 "   ,TGT_HSP.HSP_FORM_CD " & _
                                 "   ,TGT_HSP.HSP_CNL_CD " & _
                                 "   ,TGT_HSP.CHANGE_DEPT_CHK " & _
                                 "   ,TGT_HSP.HOLD_DEPT_CHK " & _
                                 "   ,MAIN_DPM_CH.COMMENT AS MAIN_DPM_COMMENT " & _
                                 "   ,MTM_HSP_CNL.HSP_CNL_RNM AS HSP_HSP_CNL_RNM " & _
                                 "   ,MTM_HSP_AIM.HSP_AIM_RNM " & _
                                 "   ,MTM_HSP_FORM.HSP_FORM_RNM " & _
                                 "   ,CHANGE_DEPT.CHK_NM AS CHANGE_DEPT_CHK_NM " & _
                                 "   ,HOLD_DEPT.CHK_NM AS HOLD_DEPT_CHK_NM " & _
                                 "   ,CASE  " & _
                                 "    WHEN MTM_DEPT.DEPT_RNM IS NULL  " & _
                                 "    THEN DOCTOR_STAFF.STAFF_NM " & _
                                 "    ELSE MTM_DEPT.DEPT_RNM + DOCTOR_STAFF.STAFF_NM " & _
                                 "    END HSP_MAIN_DOCTOR_NM " & _
                                 "    ,TGT_HSP.HSP_HISTORY_NO AS UNIT_PATIENT_NO_HSP_HISTORY_NO " & _
                                 "  FROM LORRIRIA_HSP TGT_HSP" & _
                                 "   INNER JOIN ( " & _
                                 "  SELECT PATIENT_NO, MIN(HSP_HISTORY_NO) AS HSP_HISTORY_NO " & _
                                 "  FROM LORRIRIA_HSP " & _
                                 "  GROUP BY PATIENT_NO  " & _
                                 "  ) MIN_HSP " & _
                                 "   ON MIN_HSP.PATIENT_NO = TGT_HSP.PATIENT_NO " & _
                                 "  AND MIN_HSP.HSP_HISTORY_NO = TGT_HSP.HSP_HISTORY_NO" & _
                                 "  LEFT JOIN ( " & _
                                 "  SELECT   " & _
                                 " CH_U2.PATIENT_NO  " & _
                                 " ,CH_U2.HSP_HISTORY_NO  " & _
                                 " ,CH_U2.CH_NO  " & _
                                 " ,CH_U2.COMMENT  " & _
                                 " FROM LORRIRIA_CH CH_U2  " & _
                                 " INNER JOIN ( " & _
                                 "    SELECT PATIENT_NO,HSP_HISTORY_NO,MIN(CH_NO) AS CH_NO    " & _
                                 " FROM LORRIRIA_CH CH_B    " & _
                                 " WHERE (CH_B.MAIN_DPM_FLG < 0 OR CH_B.MAIN_DPM_FLG > 0)    " & _
                                 " GROUP BY PATIENT_NO,HSP_HISTORY_NO  " & _
                                 " ) LORRIRIA_CH_GRP  " & _
                                 " ON LORRIRIA_CH_GRP.PATIENT_NO = CH_U2.PATIENT_NO   " & _
                                 " AND LORRIRIA_CH_GRP.HSP_HISTORY_NO = CH_U2.HSP_HISTORY_NO  " & _
                                 " AND LORRIRIA_CH_GRP.CH_NO = CH_U2.CH_NO " & _
                                 " ) MAIN_DPM_CH  " & _
                                 " ON TGT_HSP.PATIENT_NO = MAIN_DPM_CH.PATIENT_NO " & _
                                 " AND TGT_HSP.HSP_HISTORY_NO = MAIN_DPM_CH.HSP_HISTORY_NO " & _
                                 " LEFT JOIN MTM_HSP_CNL " & _
                                 " ON MTM_HSP_CNL.HSP_CNL_CD = TGT_HSP.HSP_CNL_CD " & _
                                 " LEFT JOIN MTM_HSP_AIM " & _
                                 " ON MTM_HSP_AIM.HSP_AIM_CD = TGT_HSP.HSP_AIM_CD " & _
                                 " LEFT JOIN MTM_HSP_FORM " & _
                                 " ON MTM_HSP_FORM.HSP_FORM_CD = TGT_HSP.HSP_FORM_CD " & _
                                 " LEFT JOIN XTM_CHK CHANGE_DEPT " & _
                                 " ON CHANGE_DEPT.CHK_CD = TGT_HSP.CHANGE_DEPT_CHK " & _
                                 " LEFT JOIN XTM_CHK HOLD_DEPT " & _
                                 " ON HOLD_DEPT.CHK_CD = TGT_HSP.HOLD_DEPT_CHK " & _
                                 " LEFT JOIN XTM_STAFF DOCTOR_STAFF " & _
                                 " ON DOCTOR_STAFF.STAFF_CD = TGT_HSP.DOCTOR_CD " & _
                                 " LEFT JOIN MTM_DEPT " & _
                                 " ON MTM_DEPT.DEPT_CD = TGT_HSP.DEPT_CD " & _
                                 "  ) UNIT2_HSP " & _
                                 " ON MHC_GRP.PATIENT_NO = UNIT2_HSP.PATIENT_NO " & _
                                 " AND MHC_GRP.HSP_HISTORY_NO = UNIT2_HSP.HSP_HISTORY_NO " & _
                                 " AND MHC_GRP.CH_NO = UNIT2_HSP.CH_NO" & _
                                 " LEFT JOIN " & _
                                 "(" & _
                                 " SELECT  " & _
                                 " HSP_A.PATIENT_NO " & _
                                 " ,HSP_A.HSP_HISTORY_NO " & _
                                 " ,HSP_A.READMISSION_FLG " & _
                                 " ,HSP_A.HSP_AGE " & _
                                 " ,HSP_A.HSP_MONTH_AGE " & _
                                 " ,HSP_A.HSP_DAY_AGE " & _
                                 " ,HSP_A.OUT_HSP_AGE " & _
                                 " ,HSP_A.OUT_HSP_MONTH_AGE " & _
                                 " ,HSP_A.OUT_HSP_DAY_AGE " & _
                                 " ,HSP_A.HSP_DAYS " & _
                                 " ,HSP_A.HSP_AIM_CD " & _
                                 " ,HSP_A.HSP_FORM_CD " & _
                                 " ,HSP_A.HSP_CNL_CD " & _
                                 " ,HSP_A.OUT_HSP_CNL_CD " & _
                                 " ,HSP_A.OUT_HSP_OUTCOME_CD " & _
                                 " ,HSP_A.CHANGE_DEPT_CHK " & _
                                 " ,HSP_A.HOLD_DEPT_CHK " & _
                                 " ,MAIN_DPM_CH.COMMENT AS MAIN_DPM_COMMENT " & _
                                 " ,MTM_HSP_CNL.HSP_CNL_RNM AS HSP_HSP_CNL_RNM " & _
                                 " ,MTM_HSP_AIM.HSP_AIM_RNM " & _
                                 " ,MTM_HSP_FORM.HSP_FORM_RNM " & _
                                 " ,CHANGE_DEPT.CHK_NM AS CHANGE_DEPT_CHK_NM " & _
                                 " ,HOLD_DEPT.CHK_NM AS HOLD_DEPT_CHK_NM " & _
                                 " ,CASE   " & _
                                 "  WHEN MTM_DEPT.DEPT_RNM IS NULL   " & _
                                 " THEN DOCTOR_STAFF.STAFF_NM  " & _
                                 " ELSE MTM_DEPT.DEPT_RNM + DOCTOR_STAFF.STAFF_NM  " & _
                                 " END HSP_MAIN_DOCTOR_NM  " & _
                                 "  FROM LORRIRIA_HSP HSP_A " & _
                                 " LEFT JOIN ( " & _
                                 "  SELECT   " & _
                                 " CH_A.PATIENT_NO  " & _
                                 " ,CH_A.HSP_HISTORY_NO  " & _
                                 " ,CH_A.CH_NO  " & _
                                 " ,CH_A.COMMENT  " & _
                                 " FROM LORRIRIA_CH CH_A  " & _
                                 " INNER JOIN ( " & _
                                 "    SELECT PATIENT_NO,HSP_HISTORY_NO,MIN(CH_NO) AS CH_NO    " & _
                                 " FROM LORRIRIA_CH CH_B    " & _
                                 " WHERE (CH_B.MAIN_DPM_FLG < 0 OR CH_B.MAIN_DPM_FLG > 0)    " & _
                                 " GROUP BY PATIENT_NO,HSP_HISTORY_NO  " & _
                                 " ) LORRIRIA_CH_GRP  " & _
                                 " ON LORRIRIA_CH_GRP.PATIENT_NO = CH_A.PATIENT_NO   " & _
                                 " AND LORRIRIA_CH_GRP.HSP_HISTORY_NO = CH_A.HSP_HISTORY_NO  " & _
                                 " AND LORRIRIA_CH_GRP.CH_NO = CH_A.CH_NO " & _
                                 " ) MAIN_DPM_CH  " & _
                                 " ON HSP_A.PATIENT_NO = MAIN_DPM_CH.PATIENT_NO " & _
                                 " AND HSP_A.HSP_HISTORY_NO = MAIN_DPM_CH.HSP_HISTORY_NO " & _
                                 " LEFT JOIN MTM_HSP_CNL " & _
                                 " ON MTM_HSP_CNL.HSP_CNL_CD = HSP_A.HSP_CNL_CD " & _
                                 " LEFT JOIN MTM_HSP_AIM " & _
                                 " ON MTM_HSP_AIM.HSP_AIM_CD = HSP_A.HSP_AIM_CD " & _
                                 " LEFT JOIN MTM_HSP_FORM " & _
                                 " ON MTM_HSP_FORM.HSP_FORM_CD = HSP_A.HSP_FORM_CD " & _
                                 " LEFT JOIN XTM_CHK CHANGE_DEPT " & _
                                 " ON CHANGE_DEPT.CHK_CD = HSP_A.CHANGE_DEPT_CHK " & _
                                 " LEFT JOIN XTM_CHK HOLD_DEPT " & _
                                 " ON HOLD_DEPT.CHK_CD = HSP_A.HOLD_DEPT_CHK " & _
                                 " LEFT JOIN XTM_STAFF DOCTOR_STAFF " & _
                                 " ON DOCTOR_STAFF.STAFF_CD = HSP_A.DOCTOR_CD " & _
                                 " LEFT JOIN MTM_DEPT " & _
                                 " ON MTM_DEPT.DEPT_CD = HSP_A.DEPT_CD" & _
                              " ) HSP_DSP" & _
                              " ON MHC_GRP.PATIENT_NO = HSP_DSP.PATIENT_NO" & _
                              " AND MHC_GRP.HSP_HISTORY_NO = HSP_DSP.HSP_HISTORY_NO" & _
                            " LEFT JOIN ( " & _
                           "SELECT  " & _
                           " CH_A.PATIENT_NO " & _
                           " ,CH_A.HSP_HISTORY_NO " & _
                           " ,CH_A.CH_NO " & _
                           " ,CH_A.START_AGE " & _
                           " ,CH_A.START_MONTH_AGE " & _
                           " ,CH_A.START_DAY_AGE " & _
                           " ,CH_A.END_AGE " & _
                           " ,CH_A.END_MONTH_AGE " & _
                           " ,CH_A.END_DAY_AGE " & _
                           " ,CH_A.HSP_DAYS AS CH_HSP_DAYS " & _
                           " ,CH_A.START_CNL_CD " & _
                           " ,CH_A.COMMENT AS CH_COMMENT " & _
                           " ,MTM_HSP_CNL.HSP_CNL_RNM AS CH_HSP_CNL_RNM " & _
                           " ,MTM_HSP_CNL.FIXED_CD AS CH_HSP_CNL_FIXED_CD " & _
                           " ,MTM_OUT_HSP_CNL.FIXED_CD AS CH_OUT_HSP_CNL_FIXED_CD " & _
                           " ,CASE   " & _
                           "  WHEN MTM_DEPT.DEPT_RNM IS NULL   " & _
                           " THEN DOCTOR_STAFF.STAFF_NM  " & _
                           " ELSE MTM_DEPT.DEPT_RNM + DOCTOR_STAFF.STAFF_NM  " & _
                           " END CH_MAIN_DOCTOR_NM " & _
                           " FROM LORRIRIA_CH CH_A " & _
                           " LEFT JOIN MTM_HSP_CNL " & _
                           " ON MTM_HSP_CNL.HSP_CNL_CD = CH_A.START_CNL_CD " & _
                           " LEFT JOIN MTM_OUT_HSP_CNL " & _
                           " ON MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD = CH_A.END_CNL_CD " & _
                           " LEFT JOIN XTM_STAFF DOCTOR_STAFF " & _
                           " ON DOCTOR_STAFF.STAFF_CD = CH_A.DOCTOR_CD " & _
                           " LEFT JOIN MTM_DEPT " & _
                           " ON MTM_DEPT.DEPT_CD = CH_A.DEPT_CD" & _
                           " ) CH_DSP" & _
                           " ON MHC_GRP.PATIENT_NO = CH_DSP.PATIENT_NO" & _
                           " AND MHC_GRP.HSP_HISTORY_NO = CH_DSP.HSP_HISTORY_NO" & _
                           " AND MHC_GRP.CH_NO = CH_DSP.CH_NO" & _
                           " ) MHC_M" & _
                           " LEFT JOIN QUAVOTEC_BASICINFO " & _
                           " ON MHC_M.PATIENT_NO = QUAVOTEC_BASICINFO.PATIENT_NO " & _
                           " LEFT JOIN XTM_GENDER " & _
                           " ON QUAVOTEC_BASICINFO.GENDER_CD = XTM_GENDER.GENDER_CD " & _
                           " LEFT JOIN MTM_DEPT DEPT_M " & _
                           " ON MHC_M.DEPT_CD = DEPT_M.DEPT_CD " & _
                           " LEFT JOIN MTM_DEPT DEPT_HSP " & _
                           " ON MHC_M.HSP_DEPT_CD = DEPT_HSP.DEPT_CD " & _
                           " LEFT JOIN MTM_DEPT DEPT_CH " & _
                           " ON MHC_M.CH_DEPT_CD = DEPT_CH.DEPT_CD " & _
                           " LEFT JOIN MTM_WARD WARD_M " & _
                           " ON MHC_M.WARD_CD = WARD_M.WARD_CD " & _
                           " LEFT JOIN MTM_WARD WARD_HSP " & _
                           " ON MHC_M.HSP_WARD_CD = WARD_HSP.WARD_CD " & _
                           " LEFT JOIN MTM_WARD WARD_CH " & _
                           " ON MHC_M.CH_WARD_CD = WARD_CH.WARD_CD" & _
                             " LEFT JOIN XTM_STAFF STAFF_M " & _
                             " ON MHC_M.DOCTOR_CD = STAFF_M.STAFF_CD " & _
                             " LEFT JOIN " & _
                             " ( SELECT" & _
                             " XTM_STAFF.STAFF_CD" & _
                             "  ,XTM_STAFF.STAFF_NM" & _
                             "  ,XTM_STAFF.STAFFDIV_CD" & _
                             "  ,XTM_STAFF.DSPORDER" & _
                             "  ,XTM_STAFFDIV.STAFFDIV_NM" & _
                             " FROM XTM_STAFF " & _
                             " LEFT JOIN XTM_STAFFDIV  " & _
                             " ON XTM_STAFF.STAFFDIV_CD = XTM_STAFFDIV.STAFFDIV_CD" & _
                             " ) STAFF_SUM " & _
                             " ON MHC_M.SUMMARY_MAKER_CD = STAFF_SUM.STAFF_CD " & _
                             " LEFT JOIN " & _
                             " ( SELECT" & _
                             " XTM_STAFF.STAFF_CD" & _
                             "  ,XTM_STAFF.STAFF_NM" & _
                             "  ,XTM_STAFF.STAFFDIV_CD" & _
                             "  ,XTM_STAFF.DSPORDER" & _
                             "  ,XTM_STAFFDIV.STAFFDIV_NM" & _
                             " FROM XTM_STAFF " & _
                             " LEFT JOIN XTM_STAFFDIV  " & _
                             " ON XTM_STAFF.STAFFDIV_CD = XTM_STAFFDIV.STAFFDIV_CD" & _
                             " ) STAFF_HSP " & _
                             " ON MHC_M.HSP_DOCTOR_CD = STAFF_HSP.STAFF_CD " & _
                             " LEFT JOIN " & _
                             " ( SELECT" & _
                             " XTM_STAFF.STAFF_CD" & _
                             "  ,XTM_STAFF.STAFF_NM" & _
                             "  ,XTM_STAFF.STAFFDIV_CD" & _
                             "  ,XTM_STAFF.DSPORDER" & _
                             "  ,XTM_STAFFDIV.STAFFDIV_NM" & _
                             " FROM XTM_STAFF  " & _
                             " LEFT JOIN XTM_STAFFDIV  " & _
                             " ON XTM_STAFF.STAFFDIV_CD = XTM_STAFFDIV.STAFFDIV_CD" & _
                             " ) STAFF_CH " & _
                             " ON MHC_M.CH_DOCTOR_CD = STAFF_CH.STAFF_CD" & _
                             " LEFT JOIN MTM_OUT_HSP_CNL " & _
                             " ON MHC_M.OUT_HSP_END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                             " LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                             " ON MHC_M.OUT_HSP_END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                             " LEFT JOIN " & _
                             " ( " & _
                             " SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                             " ,DOCTOR001_CD " & _
                             " ,DOCTOR002_CD " & _
                             " ,DOCTOR003_CD " & _
                             " ,DOCTOR004_CD " & _
                             " ,DOCTOR005_CD " & _
                             " ,DOCTOR006_CD " & _
                             " ,DOCTOR007_CD " & _
                             " ,DOCTOR008_CD " & _
                             " ,DOCTOR009_CD " & _
                             " ,DOCTOR010_CD " & _
                             " ,DOCTOR011_CD " & _
                             " ,DOCTOR012_CD " & _
                             " ,DOCTOR013_CD " & _
                             " ,DOCTOR014_CD " & _
                             " ,DOCTOR015_CD " & _
                             " ,DOCTOR016_CD " & _
                             " ,DOCTOR017_CD " & _
                             " ,DOCTOR018_CD " & _
                             " ,DOCTOR019_CD " & _
                             " ,DOCTOR020_CD " & _
                             " ,DOCTOR021_CD " & _
                             " ,DOCTOR022_CD " & _
                             " ,DOCTOR023_CD " & _
                             " ,DOCTOR024_CD " & _
                             " ,DOCTOR025_CD " & _
                             " ,DOCTOR026_CD " & _
                             " ,DOCTOR027_CD " & _
                             " ,DOCTOR028_CD " & _
                             " ,DOCTOR029_CD " & _
                             " ,DOCTOR030_CD " & _
                             " ,DOCTOR031_CD " & _
                             " ,DOCTOR032_CD " & _
                             " ,DOCTOR033_CD " & _
                             " ,DOCTOR034_CD " & _
                             " ,DOCTOR035_CD " & _
                             " ,DOCTOR036_CD " & _
                             " ,DOCTOR037_CD " & _
                             " ,DOCTOR038_CD " & _
                             " ,DOCTOR039_CD " & _
                             " ,DOCTOR040_CD " & _
                             " ,STAFF001.DSPORDER AS DOCTOR001_DSPORDER " & _
                             " ,STAFF002.DSPORDER AS DOCTOR002_DSPORDER " & _
                             " ,STAFF003.DSPORDER AS DOCTOR003_DSPORDER " & _
                             " ,STAFF004.DSPORDER AS DOCTOR004_DSPORDER " & _
                             " ,STAFF005.DSPORDER AS DOCTOR005_DSPORDER " & _
                             " ,STAFF006.DSPORDER AS DOCTOR006_DSPORDER " & _
                             " ,STAFF007.DSPORDER AS DOCTOR007_DSPORDER " & _
                             " ,STAFF008.DSPORDER AS DOCTOR008_DSPORDER " & _
                             " ,STAFF009.DSPORDER AS DOCTOR009_DSPORDER " & _
                             " ,STAFF010.DSPORDER AS DOCTOR010_DSPORDER " & _
                             " ,STAFF011.DSPORDER AS DOCTOR011_DSPORDER " & _
                             " ,STAFF012.DSPORDER AS DOCTOR012_DSPORDER " & _
                             " ,STAFF013.DSPORDER AS DOCTOR013_DSPORDER " & _
                             " ,STAFF014.DSPORDER AS DOCTOR014_DSPORDER " & _
                             " ,STAFF015.DSPORDER AS DOCTOR015_DSPORDER " & _
                             " ,STAFF016.DSPORDER AS DOCTOR016_DSPORDER " & _
                             " ,STAFF017.DSPORDER AS DOCTOR017_DSPORDER " & _
                             " ,STAFF018.DSPORDER AS DOCTOR018_DSPORDER " & _
                             " ,STAFF019.DSPORDER AS DOCTOR019_DSPORDER " & _
                             " ,STAFF020.DSPORDER AS DOCTOR020_DSPORDER " & _
                             " ,STAFF021.DSPORDER AS DOCTOR021_DSPORDER " & _
                             " ,STAFF022.DSPORDER AS DOCTOR022_DSPORDER " & _
                             " ,STAFF023.DSPORDER AS DOCTOR023_DSPORDER " & _
                             " ,STAFF024.DSPORDER AS DOCTOR024_DSPORDER " & _
                             " ,STAFF025.DSPORDER AS DOCTOR025_DSPORDER " & _
                             " ,STAFF026.DSPORDER AS DOCTOR026_DSPORDER " & _
                             " ,STAFF027.DSPORDER AS DOCTOR027_DSPORDER " & _
                             " ,STAFF028.DSPORDER AS DOCTOR028_DSPORDER " & _
                             " ,STAFF029.DSPORDER AS DOCTOR029_DSPORDER " & _
                             " ,STAFF030.DSPORDER AS DOCTOR030_DSPORDER " & _
                             " ,STAFF031.DSPORDER AS DOCTOR031_DSPORDER " & _
                             " ,STAFF032.DSPORDER AS DOCTOR032_DSPORDER " & _
                             " ,STAFF033.DSPORDER AS DOCTOR033_DSPORDER " & _
                             " ,STAFF034.DSPORDER AS DOCTOR034_DSPORDER " & _
                             " ,STAFF035.DSPORDER AS DOCTOR035_DSPORDER " & _
                             " ,STAFF036.DSPORDER AS DOCTOR036_DSPORDER " & _
                             " ,STAFF037.DSPORDER AS DOCTOR037_DSPORDER " & _
                             " ,STAFF038.DSPORDER AS DOCTOR038_DSPORDER " & _
                             " ,STAFF039.DSPORDER AS DOCTOR039_DSPORDER " & _
                             " ,STAFF040.DSPORDER AS DOCTOR040_DSPORDER " & _
                             " FROM LORRIRIA_INSPECT  " & _
                             " LEFT JOIN XTM_STAFF STAFF001 ON DOCTOR001_CD = STAFF001.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF002 ON DOCTOR002_CD = STAFF002.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF003 ON DOCTOR003_CD = STAFF003.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF004 ON DOCTOR004_CD = STAFF004.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF005 ON DOCTOR005_CD = STAFF005.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF006 ON DOCTOR006_CD = STAFF006.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF007 ON DOCTOR007_CD = STAFF007.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF008 ON DOCTOR008_CD = STAFF008.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF009 ON DOCTOR009_CD = STAFF009.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF010 ON DOCTOR010_CD = STAFF010.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF011 ON DOCTOR011_CD = STAFF011.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF012 ON DOCTOR012_CD = STAFF012.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF013 ON DOCTOR013_CD = STAFF013.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF014 ON DOCTOR014_CD = STAFF014.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF015 ON DOCTOR015_CD = STAFF015.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF016 ON DOCTOR016_CD = STAFF016.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF017 ON DOCTOR017_CD = STAFF017.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF018 ON DOCTOR018_CD = STAFF018.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF019 ON DOCTOR019_CD = STAFF019.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF020 ON DOCTOR020_CD = STAFF020.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF021 ON DOCTOR021_CD = STAFF021.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF022 ON DOCTOR022_CD = STAFF022.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF023 ON DOCTOR023_CD = STAFF023.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF024 ON DOCTOR024_CD = STAFF024.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF025 ON DOCTOR025_CD = STAFF025.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF026 ON DOCTOR026_CD = STAFF026.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF027 ON DOCTOR027_CD = STAFF027.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF028 ON DOCTOR028_CD = STAFF028.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF029 ON DOCTOR029_CD = STAFF029.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF030 ON DOCTOR030_CD = STAFF030.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF031 ON DOCTOR031_CD = STAFF031.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF032 ON DOCTOR032_CD = STAFF032.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF033 ON DOCTOR033_CD = STAFF033.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF034 ON DOCTOR034_CD = STAFF034.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF035 ON DOCTOR035_CD = STAFF035.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF036 ON DOCTOR036_CD = STAFF036.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF037 ON DOCTOR037_CD = STAFF037.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF038 ON DOCTOR038_CD = STAFF038.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF039 ON DOCTOR039_CD = STAFF039.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF040 ON DOCTOR040_CD = STAFF040.STAFF_CD" & _
                             " ) INSPECT" & _
                             " ON MHC_M.PATIENT_NO = INSPECT.PATIENT_NO" & _
                             " AND MHC_M.HSP_HISTORY_NO = INSPECT.HSP_HISTORY_NO" & _
                             " AND MHC_M.CH_NO = INSPECT.CH_NO")
                ' These two parameters exist only in the saved-search branch; the other branch
                ' never references @USER_CD or @SEARCH_NO.
                htParm.Add("@USER_CD", _userID)
                ' Hashtable.Add throws on a key that is already present. htParm was created fresh
                ' at the top, so these two keys cannot clash here. A caller that later adds
                ' @USER_CD or @SEARCH_NO with Add instead of the indexer would fail after this
                ' branch. pSearch_No is always above 0 when it reaches this line.
                htParm.Add("@SEARCH_NO", pSearch_No)
            Else
                ' This branch runs whenever pSearch_No is 0 or less, or peExeMode is any other
                ' mode, so a positive search number alone does not select the saved-search path.
                ' No MTT_SEARCH_RESULT join is written here, so no row depends on _userID. The
                ' status join is the same LEFT JOIN as in the other branch and keeps rows whose
                ' status code has no master row.
                rtStr.AppendLine(" LEFT JOIN MTM_LENDITEM_MNGSTATUS ON" & _
                          " LORRIRIA.LENDITEM_CD = MTM_LENDITEM_MNGSTATUS.LENDITEM_CD AND LORRIRIA.MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD")
                ' This is the same not-yet-received condition as in the saved-search branch, but
                ' here it is always applied.
                rtStr.AppendLine(" WHERE (  " & _
                          "(  " & _
                          " (@DEMAND_ITM_CD < 6 OR 6 < @DEMAND_ITM_CD)  " & _
                          " AND (LORRIRIA.WHERE_RECEIPT_DT IS NULL) " & _
                          " ) OR " & _
                          " (@DEMAND_ITM_CD = 6  " & _
                          " AND (LORRIRIA.WHERE_SUMMARY_APPROVAL_DT IS NULL) " & _
                          " )" & _
                      " )")
                ' Unlike the saved-search branch, HSP_CH here covers every change in LORRIRIA_CH, not
                ' only the episodes of a saved search.
                rtStr.AppendLine(" ) LORRIRIA_STAT LEFT JOIN " & _
                 " ( SELECT  " & _
                 "  LORRIRIA_HSP.PATIENT_NO" & _
                 "  ,LORRIRIA_HSP.HSP_HISTORY_NO" & _
                 "  ,LORRIRIA_CH.CH_NO" & _
                 "  ,LORRIRIA_HSP.BYOREKI_NO AS HSP_BYOREKI_NO" & _
                 "  ,CASE WHEN LORRIRIA_HSP.HSP_DT IS NULL " & _
                 "   THEN '' " & _
                 "   ELSE CONVERT(varchar, LORRIRIA_HSP.HSP_DT, 111) " & _
                 "  END AS HSP_DT" & _
                 "  ,CASE WHEN LORRIRIA_HSP.OUT_HSP_DT IS NULL " & _
                 "   THEN '' " & _
                 "   ELSE CONVERT(varchar, LORRIRIA_HSP.OUT_HSP_DT, 111) " & _
                 "  END AS OUT_HSP_DT" & _
                 "  ,LORRIRIA_HSP.OUT_HSP_CNL_CD" & _
                 "  ,LORRIRIA_HSP.OUT_HSP_OUTCOME_CD" & _
                 "  ,LORRIRIA_HSP.DEPT_CD AS HSP_DEPT_CD" & _
                 "  ,LORRIRIA_HSP.WARD_CD AS HSP_WARD_CD" & _
                 "  ,LORRIRIA_HSP.DOCTOR_CD AS HSP_DOCTOR_CD" & _
                 "  ,LORRIRIA_CH.BYOREKI_NO AS CH_BYOREKI_NO" & _
                 "  ,CASE WHEN LORRIRIA_CH.START_DT IS NULL " & _
                 "   THEN '' " & _
                 "   ELSE CONVERT(varchar, LORRIRIA_CH.START_DT, 111) " & _
                 "  END AS START_DT" & _
                 "  ,CASE WHEN LORRIRIA_CH.END_DT IS NULL " & _
                 "   THEN '' " & _
                 "   ELSE CONVERT(varchar, LORRIRIA_CH.END_DT, 111) " & _
                 "  END AS END_DT" & _
                 "  ,LORRIRIA_CH.END_CNL_CD" & _
                 "  ,LORRIRIA_CH.END_OUTCOME_CD" & _
                 "  ,LORRIRIA_CH.DEPT_CD AS CH_DEPT_CD" & _
                 "  ,LORRIRIA_CH.WARD_CD AS CH_WARD_CD" & _
                 "  ,LORRIRIA_CH.DOCTOR_CD AS CH_DOCTOR_CD" & _
                 "  ,LORRIRIA_CH.MAIN_DPM_FLG" & _
                 " FROM " & _
                 " LORRIRIA_HSP " & _
                 " INNER JOIN LORRIRIA_CH  ON " & _
                          " LORRIRIA_HSP.PATIENT_NO = LORRIRIA_CH.PATIENT_NO AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO")
                ' This uses the same per-unit match and DISTINCT folding as the saved-search
                ' branch. Here the overdue, date, department and ward conditions appended below
                ' also run before the DISTINCT, so a unit '1' or '2' item is kept when any one of
                ' its joined rows satisfies them.
                rtStr.AppendLine(" ) HSP_CH" & _
                          " ON " & _
                          " (( LORRIRIA_STAT.UNIT_CD = '0' " & _
                          "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                          " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO " & _
                          " AND LORRIRIA_STAT.CH_NO = HSP_CH.CH_NO ) OR" & _
                          " ( LORRIRIA_STAT.UNIT_CD = '1' " & _
                          "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO " & _
                          " AND LORRIRIA_STAT.HSP_HISTORY_NO = HSP_CH.HSP_HISTORY_NO ) OR" & _
                          " ( LORRIRIA_STAT.UNIT_CD = '2' " & _
                          "  AND LORRIRIA_STAT.PATIENT_NO = HSP_CH.PATIENT_NO ))" & _
                      " ) MHC" & _
                      " WHERE " & _
                      " MHC.SRCH_OUT_HSP_DT_END_DT > '' ")
                ' An item is kept once @PASSED_DAYS days have gone by after the return limit. With
                ' @RETURN_LIMIT_DAYS 14 and @PASSED_DAYS 7, the end date plus 21 days must fall on
                ' or before @NOW_DT. This holds exactly when the PASSEDDAYS column is at least
                ' @PASSED_DAYS, so the filter and the displayed count agree. @PASSED_DAYS 0 keeps
                ' every item whose limit has been reached. A NULL in either parameter keeps no
                ' rows.
                rtStr.AppendLine(" AND DATEADD(day, @RETURN_LIMIT_DAYS + @PASSED_DAYS, MHC.SRCH_OUT_HSP_DT_END_DT) <= @NOW_DT")

                ' The discharge-date range compares text with the yyyy/mm/dd strings built from
                ' style 111. The box text must be in that same zero-padded form for the comparison
                ' to follow date order.
                If chk016ZALVANO020F010.Checked Then
                    '退院日始
                    If String.IsNullOrEmpty(dte017ZALVANO020F010.Text) AndAlso _
                        String.IsNullOrEmpty(dte019ZALVANO020F010.Text) Then

                        ' With the box ticked but both dates empty, this adds the same > '' test
                        ' the WHERE already holds. The rows therefore match those returned with
                        ' the box unticked, and no date parameter is added.
                        rtStr.AppendLine(" AND MHC.SRCH_OUT_HSP_DT_END_DT > '' ")
                    Else
                        ' A box holding only spaces is not empty for IsNullOrEmpty, so it is
                        ' treated as a date here and its text is sent as a bound.
                        If String.IsNullOrEmpty(dte019ZALVANO020F010.Text) Then
                            ' A from date alone gives an inclusive lower bound. '' and NULL
                            ' already fail the > '' test above.
                            rtStr.AppendLine(" AND MHC.SRCH_OUT_HSP_DT_END_DT >= @OUT_HSP_DT_END_DTFROM")
                            ' Only the key named in the text is added, here
                            ' @OUT_HSP_DT_END_DTFROM, so each date case sends exactly the
                            ' parameters its condition uses. The value is the box text itself,
                            ' passed as a string rather than a date.
                            htParm.Add("@OUT_HSP_DT_END_DTFROM", dte017ZALVANO020F010.Text)
                        ElseIf String.IsNullOrEmpty(dte017ZALVANO020F010.Text) Then
                            ' '' sorts below every date string, so > '' keeps rows without an end
                            ' date out of an upper-bound-only search.
                            rtStr.AppendLine(" AND MHC.SRCH_OUT_HSP_DT_END_DT > '' AND MHC.SRCH_OUT_HSP_DT_END_DT <= @OUT_HSP_DT_END_DTTO")
                            ' The to-only case adds just @OUT_HSP_DT_END_DTTO. Stored values carry
                            ' no time, so a row whose end date equals the to text passes <=, and
                            ' the upper day is included.
                            htParm.Add("@OUT_HSP_DT_END_DTTO", dte019ZALVANO020F010.Text)
                        Else
                            ' BETWEEN includes both end days because the compared values carry no
                            ' time. A from date later than the to date returns nothing.
                            rtStr.AppendLine(" AND MHC.SRCH_OUT_HSP_DT_END_DT BETWEEN @OUT_HSP_DT_END_DTFROM AND @OUT_HSP_DT_END_DTTO")
                            ' Both keys go in together because BETWEEN names both. The If and
                            ' ElseIf cases are exclusive, so within one call each date key is
                            ' added at most once and Hashtable.Add meets no duplicate.
                            htParm.Add("@OUT_HSP_DT_END_DTFROM", dte017ZALVANO020F010.Text)
                            htParm.Add("@OUT_HSP_DT_END_DTTO", dte019ZALVANO020F010.Text)
                        End If
                    End If
                End If

                ' This department filter works on SRCH_DEPT_CD, which is the stay or change
                ' department picked by the same rule as the search date. Not-match is chosen only
                ' when the combo text equals pNotMatchText; any other text, empty included, means
                ' match.
                If chk020ZALVANO020F010.Checked Then

                    '診療科検索方法
                    Dim eHospSearchKind As clsConst.Enum_NotMatch = _
                                        If(cmb023ZALVANO020F010.Text = pNotMatchText, _
                                        clsConst.Enum_NotMatch.NotMatch, clsConst.Enum_NotMatch.Match)

                    ' An empty department with not-match means the row has some department. An
                    ' empty department with match means it has none.
                    If String.IsNullOrEmpty(cmb021ZALVANO020F010.Text) AndAlso _
                        eHospSearchKind = clsConst.Enum_NotMatch.NotMatch Then
                        ' Only NULL counts as no department here. The test runs on each joined
                        ' HSP_CH row before the DISTINCT, so for a unit '1' or '2' item one change
                        ' that has a department is enough for the item to be kept.
                        rtStr.AppendLine(" AND MHC.SRCH_DEPT_CD IS NOT NULL ")

                    ElseIf String.IsNullOrEmpty(cmb021ZALVANO020F010.Text) AndAlso _
                        eHospSearchKind = clsConst.Enum_NotMatch.Match Then
                        ' Match with an empty combo keeps only rows whose search department is
                        ' NULL, with that department picked from the stay or the change by the
                        ' base-day rule. No @DEPT_CD parameter is sent in this case or the
                        ' previous one.
                        rtStr.AppendLine(" AND MHC.SRCH_DEPT_CD IS NULL ")

                    ElseIf Not String.IsNullOrEmpty(cmb021ZALVANO020F010.Text) AndAlso _
                        eHospSearchKind = clsConst.Enum_NotMatch.NotMatch Then
                        ' <> also drops rows whose SRCH_DEPT_CD is NULL, since a comparison with
                        ' NULL is never true, so not-match does not bring back rows with no
                        ' department.
                        rtStr.AppendLine(" AND MHC.SRCH_DEPT_CD <> @DEPT_CD")
                        ' The combo's Text is sent as the code, so the box must show the
                        ' department code as stored in the tables for the comparison to hold. For
                        ' example, Text '05' with not-match keeps rows whose SRCH_DEPT_CD is '01'
                        ' or '12' but drops '05' and NULL.
                        htParm.Add("@DEPT_CD", cmb021ZALVANO020F010.Text)
                    Else
                        ' Match with a department is an exact equality on the code. Text '05'
                        ' keeps only rows whose SRCH_DEPT_CD equals '05', with no prefix or
                        ' partial match.
                        rtStr.AppendLine(" AND MHC.SRCH_DEPT_CD = @DEPT_CD")
                        ' @DEPT_CD is added in only one of two exclusive cases, so it enters
                        ' htParm at most once per call.
                        htParm.Add("@DEPT_CD", cmb021ZALVANO020F010.Text)
                    End If
                End If


                ' The ward filter follows the same four cases as the department filter above, on
                ' SRCH_WARD_CD and with cmb027ZALVANO020F010 deciding match or not-match.
                If chk024ZALVANO020F010.Checked Then

                    '病棟検索方法
                    Dim eWardSearchKind As clsConst.Enum_NotMatch = _
                                        If(cmb027ZALVANO020F010.Text = pNotMatchText, _
                                        clsConst.Enum_NotMatch.NotMatch, clsConst.Enum_NotMatch.Match)

                    ' An empty ward with not-match means the row has some ward. An empty ward with
                    ' match means it has none.
                    If String.IsNullOrEmpty(cmb025ZALVANO020F010.Text) AndAlso _
                        eWardSearchKind = clsConst.Enum_NotMatch.NotMatch Then
                        ' For the ward as well, only NULL counts as having no ward. The department
                        ' and ward tests are joined by AND on the same HSP_CH row, so for a unit
                        ' '1' or '2' item both must be met by one joined change, not by two
                        ' different changes.
                        rtStr.AppendLine(" AND MHC.SRCH_WARD_CD IS NOT NULL ")

                    ElseIf String.IsNullOrEmpty(cmb025ZALVANO020F010.Text) AndAlso _
                        eWardSearchKind = clsConst.Enum_NotMatch.Match Then
                        ' Match with an empty ward combo keeps rows whose SRCH_WARD_CD is NULL. As
                        ' with the department, no @WARD_CD parameter is added for an empty combo.
                        rtStr.AppendLine(" AND MHC.SRCH_WARD_CD IS NULL ")

                    ElseIf Not String.IsNullOrEmpty(cmb025ZALVANO020F010.Text) AndAlso _
                        eWardSearchKind = clsConst.Enum_NotMatch.NotMatch Then
                        ' <> also drops rows whose SRCH_WARD_CD is NULL.
                        rtStr.AppendLine(" AND MHC.SRCH_WARD_CD <> @WARD_CD")
                        ' The ward combo's Text is sent as the ward code. The department and ward
                        ' filters each add their own key, so @DEPT_CD and @WARD_CD never collide
                        ' in htParm.
                        htParm.Add("@WARD_CD", cmb025ZALVANO020F010.Text)
                    Else
                        ' Match with a ward keeps rows whose SRCH_WARD_CD equals the text exactly.
                        ' The ward picked by the base-day rule can differ from the WARD_CD column
                        ' shown on screen, which follows UNIT_CD instead. For example, item '1'
                        ' with @RET_BASEDAY_MEDICAL '1' on a unit '0' row is filtered by the stay
                        ' ward but shows the change ward.
                        rtStr.AppendLine(" AND MHC.SRCH_WARD_CD = @WARD_CD")
                        htParm.Add("@WARD_CD", cmb025ZALVANO020F010.Text)
                    End If
                End If

                ' From here on only LEFT JOINs are added, so no row that passed the filters above
                ' is dropped, though a master holding more than one row for a key would repeat
                ' that row. HSP_DSP matches on patient and history, so unit '2' rows, which carry
                ' history 0, take their stay columns from UNIT2_HSP. INSPECT matches on all three
                ' numbers, so a unit '1' row fills its doctor columns only from an
                ' LORRIRIA_INSPECT row with change 0. HISTORY_NO then shows history 3 and change 2
                ' of a unit '0' row as '3 - 2', and a unit '2' row as '0'.
                rtStr.AppendLine(" ) MHC_GRP " & _
                                 " LEFT JOIN ( " & _
                                 "  SELECT  " & _
                                 "   TGT_HSP.PATIENT_NO " & _
                                 "   ,0 AS HSP_HISTORY_NO " & _
                                 "   ,0 AS CH_NO " & _
                                 "   ,TGT_HSP.BYOREKI_NO AS HSP_BYOREKI_NO " & _
                                 "   ,CASE WHEN TGT_HSP.HSP_DT IS NULL " & _
                                 "     THEN '' " & _
                                 "     ELSE CONVERT(varchar, TGT_HSP.HSP_DT, 111) " & _
                                 "    END AS HSP_DT " & _
                                 "   ,CASE WHEN TGT_HSP.OUT_HSP_DT IS NULL " & _
                                 "     THEN '' " & _
                                 "     ELSE CONVERT(varchar, TGT_HSP.OUT_HSP_DT, 111) " & _
                                 "    END AS OUT_HSP_DT " & _
                                 "   ,TGT_HSP.DEPT_CD AS HSP_DEPT_CD  " & _
                                 "   ,TGT_HSP.WARD_CD AS HSP_WARD_CD " & _
                                 "   ,TGT_HSP.DOCTOR_CD AS HSP_DOCTOR_CD " & _
                                 "   ,TGT_HSP.OUT_HSP_CNL_CD " & _
                                 "   ,TGT_HSP.OUT_HSP_OUTCOME_CD " & _
                                 "   ,TGT_HSP.READMISSION_FLG " & _
                                 "   ,TGT_HSP.HSP_AGE " & _
                                 "   ,TGT_HSP.HSP_MONTH_AGE " & _
                                 "   ,TGT_HSP.HSP_DAY_AGE " & _
                                 "   ,TGT_HSP.OUT_HSP_AGE " & _
                                 "   ,TGT_HSP.OUT_HSP_MONTH_AGE " & _
                                 "   ,TGT_HSP.OUT_HSP_DAY_AGE " & _
                                 "   ,TGT_HSP.HSP_DAYS " & _
                                 "   ,TGT_HSP.HSP_AIM_CD " & _
                                 "   ,TGT_HSP.HSP_FORM_CD " & _
                                 "   ,TGT_HSP.HSP_CNL_CD " & _
                                 "   ,TGT_HSP.CHANGE_DEPT_CHK " & _
                                 "   ,TGT_HSP.HOLD_DEPT_CHK " & _
                                 "   ,MAIN_DPM_CH.COMMENT AS MAIN_DPM_COMMENT " & _
                                 "   ,MTM_HSP_CNL.HSP_CNL_RNM AS HSP_HSP_CNL_RNM " & _
                                 "   ,MTM_HSP_AIM.HSP_AIM_RNM " & _
                                 "   ,MTM_HSP_FORM.HSP_FORM_RNM " & _
                                 "   ,CHANGE_DEPT.CHK_NM AS CHANGE_DEPT_CHK_NM " & _
                                 "   ,HOLD_DEPT.CHK_NM AS HOLD_DEPT_CHK_NM " & _
                                 "   ,CASE  " & _
                                 "    WHEN MTM_DEPT.DEPT_RNM IS NULL  " & _
                                 "    THEN DOCTOR_STAFF.STAFF_NM " & _
                                 "    ELSE MTM_DEPT.DEPT_RNM + DOCTOR_STAFF.STAFF_NM " & _
                                 "    END HSP_MAIN_DOCTOR_NM " & _
                                 "    ,TGT_HSP.HSP_HISTORY_NO AS UNIT_PATIENT_NO_HSP_HISTORY_NO " & _
                                 "  FROM LORRIRIA_HSP TGT_HSP" & _
                                 "   INNER JOIN ( " & _
                                 "  SELECT PATIENT_NO, MIN(HSP_HISTORY_NO) AS HSP_HISTORY_NO " & _
                                 "  FROM LORRIRIA_HSP " & _
                                 "  GROUP BY PATIENT_NO  " & _
                                 "  ) MIN_HSP " & _
                                 "   ON MIN_HSP.PATIENT_NO = TGT_HSP.PATIENT_NO " & _
                                 "  AND MIN_HSP.HSP_HISTORY_NO = TGT_HSP.HSP_HISTORY_NO" & _
                                 "  LEFT JOIN ( " & _
                                 "  SELECT   " & _
                                 " CH_U2.PATIENT_NO  " & _
                                 " ,CH_U2.HSP_HISTORY_NO  " & _
                                 " ,CH_U2.CH_NO  " & _
                                 " ,CH_U2.COMMENT  " & _
                                 " FROM LORRIRIA_CH CH_U2  " & _
                                 " INNER JOIN ( " & _
                                 "    SELECT PATIENT_NO,HSP_HISTORY_NO,MIN(CH_NO) AS CH_NO    " & _
                                 " FROM LORRIRIA_CH CH_B    " & _
                                 " WHERE (CH_B.MAIN_DPM_FLG < 0 OR CH_B.MAIN_DPM_FLG > 0)    " & _
                                 " GROUP BY PATIENT_NO,HSP_HISTORY_NO  " & _
                                 " ) LORRIRIA_CH_GRP  " & _
                                 " ON LORRIRIA_CH_GRP.PATIENT_NO = CH_U2.PATIENT_NO   " & _
                                 " AND LORRIRIA_CH_GRP.HSP_HISTORY_NO = CH_U2.HSP_HISTORY_NO  " & _
                                 " AND LORRIRIA_CH_GRP.CH_NO = CH_U2.CH_NO " & _
                                 " ) MAIN_DPM_CH  " & _
                                 " ON TGT_HSP.PATIENT_NO = MAIN_DPM_CH.PATIENT_NO " & _
                                 " AND TGT_HSP.HSP_HISTORY_NO = MAIN_DPM_CH.HSP_HISTORY_NO " & _
                                 " LEFT JOIN MTM_HSP_CNL " & _
                                 " ON MTM_HSP_CNL.HSP_CNL_CD = TGT_HSP.HSP_CNL_CD " & _
                                 " LEFT JOIN MTM_HSP_AIM " & _
                                 " ON MTM_HSP_AIM.HSP_AIM_CD = TGT_HSP.HSP_AIM_CD " & _
                                 " LEFT JOIN MTM_HSP_FORM " & _
                                 " ON MTM_HSP_FORM.HSP_FORM_CD = TGT_HSP.HSP_FORM_CD " & _
                                 " LEFT JOIN XTM_CHK CHANGE_DEPT " & _
                                 " ON CHANGE_DEPT.CHK_CD = TGT_HSP.CHANGE_DEPT_CHK " & _
                                 " LEFT JOIN XTM_CHK HOLD_DEPT " & _
                                 " ON HOLD_DEPT.CHK_CD = TGT_HSP.HOLD_DEPT_CHK " & _
                                 " LEFT JOIN XTM_STAFF DOCTOR_STAFF " & _
                                 " ON DOCTOR_STAFF.STAFF_CD = TGT_HSP.DOCTOR_CD " & _
                                 " LEFT JOIN MTM_DEPT " & _
                                 " ON MTM_DEPT.DEPT_CD = TGT_HSP.DEPT_CD " & _
                                 "  ) UNIT2_HSP " & _
                                 " ON MHC_GRP.PATIENT_NO = UNIT2_HSP.PATIENT_NO " & _
                                 " AND MHC_GRP.HSP_HISTORY_NO = UNIT2_HSP.HSP_HISTORY_NO " & _
                                 " AND MHC_GRP.CH_NO = UNIT2_HSP.CH_NO" & _
                                 " LEFT JOIN " & _
                                 "(" & _
                                 " SELECT  " & _
                                 " HSP_A.PATIENT_NO " & _
                                 " ,HSP_A.HSP_HISTORY_NO " & _
                                 " ,HSP_A.READMISSION_FLG " & _
                                 " ,HSP_A.HSP_AGE " & _
                                 " ,HSP_A.HSP_MONTH_AGE " & _
                                 " ,HSP_A.HSP_DAY_AGE " & _
                                 " ,HSP_A.OUT_HSP_AGE " & _
                                 " ,HSP_A.OUT_HSP_MONTH_AGE " & _
                                 " ,HSP_A.OUT_HSP_DAY_AGE " & _
                                 " ,HSP_A.HSP_DAYS " & _
                                 " ,HSP_A.HSP_AIM_CD " & _
                                 " ,HSP_A.HSP_FORM_CD " & _
                                 " ,HSP_A.HSP_CNL_CD " & _
                                 " ,HSP_A.OUT_HSP_CNL_CD " & _
                                 " ,HSP_A.OUT_HSP_OUTCOME_CD " & _
                                 " ,HSP_A.CHANGE_DEPT_CHK " & _
                                 " ,HSP_A.HOLD_DEPT_CHK " & _
                                 " ,MAIN_DPM_CH.COMMENT AS MAIN_DPM_COMMENT " & _
                                 " ,MTM_HSP_CNL.HSP_CNL_RNM AS HSP_HSP_CNL_RNM " & _
                                 " ,MTM_HSP_AIM.HSP_AIM_RNM " & _
                                 " ,MTM_HSP_FORM.HSP_FORM_RNM " & _
                                 " ,CHANGE_DEPT.CHK_NM AS CHANGE_DEPT_CHK_NM " & _
                                 " ,HOLD_DEPT.CHK_NM AS HOLD_DEPT_CHK_NM " & _
                                 " ,CASE   " & _
                                 "  WHEN MTM_DEPT.DEPT_RNM IS NULL   " & _
                                 " THEN DOCTOR_STAFF.STAFF_NM  " & _
                                 " ELSE MTM_DEPT.DEPT_RNM + DOCTOR_STAFF.STAFF_NM  " & _
                                 " END HSP_MAIN_DOCTOR_NM  " & _
                                 "  FROM LORRIRIA_HSP HSP_A " & _
                                 " LEFT JOIN ( " & _
                                 "  SELECT   " & _
                                 " CH_A.PATIENT_NO  " & _
                                 " ,CH_A.HSP_HISTORY_NO  " & _
                                 " ,CH_A.CH_NO  " & _
                                 " ,CH_A.COMMENT  " & _
                                 " FROM LORRIRIA_CH CH_A  " & _
                                 " INNER JOIN ( " & _
                                 "    SELECT PATIENT_NO,HSP_HISTORY_NO,MIN(CH_NO) AS CH_NO    " & _
                                 " FROM LORRIRIA_CH CH_B    " & _
                                 " WHERE (CH_B.MAIN_DPM_FLG < 0 OR CH_B.MAIN_DPM_FLG > 0)    " & _
                                 " GROUP BY PATIENT_NO,HSP_HISTORY_NO  " & _
                                 " ) LORRIRIA_CH_GRP  " & _
                                 " ON LORRIRIA_CH_GRP.PATIENT_NO = CH_A.PATIENT_NO   " & _
                                 " AND LORRIRIA_CH_GRP.HSP_HISTORY_NO = CH_A.HSP_HISTORY_NO  " & _
                                 " AND LORRIRIA_CH_GRP.CH_NO = CH_A.CH_NO " & _
                                 " ) MAIN_DPM_CH  " & _
                                 " ON HSP_A.PATIENT_NO = MAIN_DPM_CH.PATIENT_NO " & _
                                 " AND HSP_A.HSP_HISTORY_NO = MAIN_DPM_CH.HSP_HISTORY_NO " & _
                                 " LEFT JOIN MTM_HSP_CNL " & _
                                 " ON MTM_HSP_CNL.HSP_CNL_CD = HSP_A.HSP_CNL_CD " & _
                                 " LEFT JOIN MTM_HSP_AIM " & _
                                 " ON MTM_HSP_AIM.HSP_AIM_CD = HSP_A.HSP_AIM_CD " & _
                                 " LEFT JOIN MTM_HSP_FORM " & _
                                 " ON MTM_HSP_FORM.HSP_FORM_CD = HSP_A.HSP_FORM_CD " & _
                                 " LEFT JOIN XTM_CHK CHANGE_DEPT " & _
                                 " ON CHANGE_DEPT.CHK_CD = HSP_A.CHANGE_DEPT_CHK " & _
                                 " LEFT JOIN XTM_CHK HOLD_DEPT " & _
                                 " ON HOLD_DEPT.CHK_CD = HSP_A.HOLD_DEPT_CHK " & _
                                 " LEFT JOIN XTM_STAFF DOCTOR_STAFF " & _
                                 " ON DOCTOR_STAFF.STAFF_CD = HSP_A.DOCTOR_CD " & _
                                 " LEFT JOIN MTM_DEPT " & _
                                 " ON MTM_DEPT.DEPT_CD = HSP_A.DEPT_CD" & _
                              " ) HSP_DSP" & _
                              " ON MHC_GRP.PATIENT_NO = HSP_DSP.PATIENT_NO" & _
                              " AND MHC_GRP.HSP_HISTORY_NO = HSP_DSP.HSP_HISTORY_NO" & _
                            " LEFT JOIN ( " & _
                           "SELECT  " & _
                           " CH_A.PATIENT_NO " & _
                           " ,CH_A.HSP_HISTORY_NO " & _
                           " ,CH_A.CH_NO " & _
                           " ,CH_A.START_AGE " & _
                           " ,CH_A.START_MONTH_AGE " & _
                           " ,CH_A.START_DAY_AGE " & _
                           " ,CH_A.END_AGE " & _
                           " ,CH_A.END_MONTH_AGE " & _
                           " ,CH_A.END_DAY_AGE " & _
                           " ,CH_A.HSP_DAYS AS CH_HSP_DAYS " & _
                           " ,CH_A.START_CNL_CD " & _
                           " ,CH_A.COMMENT AS CH_COMMENT " & _
                           " ,MTM_HSP_CNL.HSP_CNL_RNM AS CH_HSP_CNL_RNM " & _
                           " ,MTM_HSP_CNL.FIXED_CD AS CH_HSP_CNL_FIXED_CD " & _
                           " ,MTM_OUT_HSP_CNL.FIXED_CD AS CH_OUT_HSP_CNL_FIXED_CD " & _
                           " ,CASE   " & _
                           "  WHEN MTM_DEPT.DEPT_RNM IS NULL   " & _
                           " THEN DOCTOR_STAFF.STAFF_NM  " & _
                           " ELSE MTM_DEPT.DEPT_RNM + DOCTOR_STAFF.STAFF_NM  " & _
                           " END CH_MAIN_DOCTOR_NM " & _
                           " FROM LORRIRIA_CH CH_A " & _
                           " LEFT JOIN MTM_HSP_CNL " & _
                           " ON MTM_HSP_CNL.HSP_CNL_CD = CH_A.START_CNL_CD " & _
                           " LEFT JOIN MTM_OUT_HSP_CNL " & _
                           " ON MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD = CH_A.END_CNL_CD " & _
                           " LEFT JOIN XTM_STAFF DOCTOR_STAFF " & _
                           " ON DOCTOR_STAFF.STAFF_CD = CH_A.DOCTOR_CD " & _
                           " LEFT JOIN MTM_DEPT " & _
                           " ON MTM_DEPT.DEPT_CD = CH_A.DEPT_CD" & _
                           " ) CH_DSP" & _
                           " ON MHC_GRP.PATIENT_NO = CH_DSP.PATIENT_NO" & _
                           " AND MHC_GRP.HSP_HISTORY_NO = CH_DSP.HSP_HISTORY_NO" & _
                           " AND MHC_GRP.CH_NO = CH_DSP.CH_NO" & _
                           " ) MHC_M" & _
                           " LEFT JOIN QUAVOTEC_BASICINFO " & _
                           " ON MHC_M.PATIENT_NO = QUAVOTEC_BASICINFO.PATIENT_NO " & _
                           " LEFT JOIN XTM_GENDER " & _
                           " ON QUAVOTEC_BASICINFO.GENDER_CD = XTM_GENDER.GENDER_CD " & _
                           " LEFT JOIN MTM_DEPT DEPT_M " & _
                           " ON MHC_M.DEPT_CD = DEPT_M.DEPT_CD " & _
                           " LEFT JOIN MTM_DEPT DEPT_HSP " & _
                           " ON MHC_M.HSP_DEPT_CD = DEPT_HSP.DEPT_CD " & _
                           " LEFT JOIN MTM_DEPT DEPT_CH " & _
                           " ON MHC_M.CH_DEPT_CD = DEPT_CH.DEPT_CD " & _
                           " LEFT JOIN MTM_WARD WARD_M " & _
                           " ON MHC_M.WARD_CD = WARD_M.WARD_CD " & _
                           " LEFT JOIN MTM_WARD WARD_HSP " & _
                           " ON MHC_M.HSP_WARD_CD = WARD_HSP.WARD_CD " & _
                           " LEFT JOIN MTM_WARD WARD_CH " & _
                           " ON MHC_M.CH_WARD_CD = WARD_CH.WARD_CD" & _
                             " LEFT JOIN XTM_STAFF STAFF_M " & _
                             " ON MHC_M.DOCTOR_CD = STAFF_M.STAFF_CD " & _
                             " LEFT JOIN " & _
                             " ( SELECT" & _
                             " XTM_STAFF.STAFF_CD" & _
                             "  ,XTM_STAFF.STAFF_NM" & _
                             "  ,XTM_STAFF.STAFFDIV_CD" & _
                             "  ,XTM_STAFF.DSPORDER" & _
                             "  ,XTM_STAFFDIV.STAFFDIV_NM" & _
                             " FROM XTM_STAFF " & _
                             " LEFT JOIN XTM_STAFFDIV  " & _
                             " ON XTM_STAFF.STAFFDIV_CD = XTM_STAFFDIV.STAFFDIV_CD" & _
                             " ) STAFF_SUM " & _
                             " ON MHC_M.SUMMARY_MAKER_CD = STAFF_SUM.STAFF_CD " & _
                             " LEFT JOIN " & _
                             " ( SELECT" & _
                             " XTM_STAFF.STAFF_CD" & _
                             "  ,XTM_STAFF.STAFF_NM" & _
                             "  ,XTM_STAFF.STAFFDIV_CD" & _
                             "  ,XTM_STAFF.DSPORDER" & _
                             "  ,XTM_STAFFDIV.STAFFDIV_NM" & _
                             " FROM XTM_STAFF " & _
                             " LEFT JOIN XTM_STAFFDIV  " & _
                             " ON XTM_STAFF.STAFFDIV_CD = XTM_STAFFDIV.STAFFDIV_CD" & _
                             " ) STAFF_HSP " & _
                             " ON MHC_M.HSP_DOCTOR_CD = STAFF_HSP.STAFF_CD " & _
                             " LEFT JOIN " & _
                             " ( SELECT" & _
                             " XTM_STAFF.STAFF_CD" & _
                             "  ,XTM_STAFF.STAFF_NM" & _
                             "  ,XTM_STAFF.STAFFDIV_CD" & _
                             "  ,XTM_STAFF.DSPORDER" & _
                             "  ,XTM_STAFFDIV.STAFFDIV_NM" & _
                             " FROM XTM_STAFF  " & _
                             " LEFT JOIN XTM_STAFFDIV  " & _
                             " ON XTM_STAFF.STAFFDIV_CD = XTM_STAFFDIV.STAFFDIV_CD" & _
                             " ) STAFF_CH " & _
                             " ON MHC_M.CH_DOCTOR_CD = STAFF_CH.STAFF_CD" & _
                             " LEFT JOIN MTM_OUT_HSP_CNL " & _
                             " ON MHC_M.OUT_HSP_END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                             " LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                             " ON MHC_M.OUT_HSP_END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                             " LEFT JOIN " & _
                             " ( " & _
                             " SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                             " ,DOCTOR001_CD " & _
                             " ,DOCTOR002_CD " & _
                             " ,DOCTOR003_CD " & _
                             " ,DOCTOR004_CD " & _
                             " ,DOCTOR005_CD " & _
                             " ,DOCTOR006_CD " & _
                             " ,DOCTOR007_CD " & _
                             " ,DOCTOR008_CD " & _
                             " ,DOCTOR009_CD " & _
                             " ,DOCTOR010_CD " & _
                             " ,DOCTOR011_CD " & _
                             " ,DOCTOR012_CD " & _
                             " ,DOCTOR013_CD " & _
                             " ,DOCTOR014_CD " & _
                             " ,DOCTOR015_CD " & _
                             " ,DOCTOR016_CD " & _
                             " ,DOCTOR017_CD " & _
                             " ,DOCTOR018_CD " & _
                             " ,DOCTOR019_CD " & _
                             " ,DOCTOR020_CD " & _
                             " ,DOCTOR021_CD " & _
                             " ,DOCTOR022_CD " & _
                             " ,DOCTOR023_CD " & _
                             " ,DOCTOR024_CD " & _
                             " ,DOCTOR025_CD " & _
                             " ,DOCTOR026_CD " & _
                             " ,DOCTOR027_CD " & _
                             " ,DOCTOR028_CD " & _
                             " ,DOCTOR029_CD " & _
                             " ,DOCTOR030_CD " & _
                             " ,DOCTOR031_CD " & _
                             " ,DOCTOR032_CD " & _
                             " ,DOCTOR033_CD " & _
                             " ,DOCTOR034_CD " & _
                             " ,DOCTOR035_CD " & _
                             " ,DOCTOR036_CD " & _
                             " ,DOCTOR037_CD " & _
                             " ,DOCTOR038_CD " & _
                             " ,DOCTOR039_CD " & _
                             " ,DOCTOR040_CD " & _
                             " ,STAFF001.DSPORDER AS DOCTOR001_DSPORDER " & _
                             " ,STAFF002.DSPORDER AS DOCTOR002_DSPORDER " & _
                             " ,STAFF003.DSPORDER AS DOCTOR003_DSPORDER " & _
                             " ,STAFF004.DSPORDER AS DOCTOR004_DSPORDER " & _
                             " ,STAFF005.DSPORDER AS DOCTOR005_DSPORDER " & _
                             " ,STAFF006.DSPORDER AS DOCTOR006_DSPORDER " & _
                             " ,STAFF007.DSPORDER AS DOCTOR007_DSPORDER " & _
                             " ,STAFF008.DSPORDER AS DOCTOR008_DSPORDER " & _
                             " ,STAFF009.DSPORDER AS DOCTOR009_DSPORDER " & _
                             " ,STAFF010.DSPORDER AS DOCTOR010_DSPORDER " & _
                             " ,STAFF011.DSPORDER AS DOCTOR011_DSPORDER " & _
                             " ,STAFF012.DSPORDER AS DOCTOR012_DSPORDER " & _
                             " ,STAFF013.DSPORDER AS DOCTOR013_DSPORDER " & _
                             " ,STAFF014.DSPORDER AS DOCTOR014_DSPORDER " & _
                             " ,STAFF015.DSPORDER AS DOCTOR015_DSPORDER " & _
                             " ,STAFF016.DSPORDER AS DOCTOR016_DSPORDER " & _
                             " ,STAFF017.DSPORDER AS DOCTOR017_DSPORDER " & _
                             " ,STAFF018.DSPORDER AS DOCTOR018_DSPORDER " & _
                             " ,STAFF019.DSPORDER AS DOCTOR019_DSPORDER " & _
                             " ,STAFF020.DSPORDER AS DOCTOR020_DSPORDER " & _
                             " ,STAFF021.DSPORDER AS DOCTOR021_DSPORDER " & _
                             " ,STAFF022.DSPORDER AS DOCTOR022_DSPORDER " & _
                             " ,STAFF023.DSPORDER AS DOCTOR023_DSPORDER " & _
                             " ,STAFF024.DSPORDER AS DOCTOR024_DSPORDER " & _
                             " ,STAFF025.DSPORDER AS DOCTOR025_DSPORDER " & _
                             " ,STAFF026.DSPORDER AS DOCTOR026_DSPORDER " & _
                             " ,STAFF027.DSPORDER AS DOCTOR027_DSPORDER " & _
                             " ,STAFF028.DSPORDER AS DOCTOR028_DSPORDER " & _
                             " ,STAFF029.DSPORDER AS DOCTOR029_DSPORDER " & _
                             " ,STAFF030.DSPORDER AS DOCTOR030_DSPORDER " & _
                             " ,STAFF031.DSPORDER AS DOCTOR031_DSPORDER " & _
                             " ,STAFF032.DSPORDER AS DOCTOR032_DSPORDER " & _
                             " ,STAFF033.DSPORDER AS DOCTOR033_DSPORDER " & _
                             " ,STAFF034.DSPORDER AS DOCTOR034_DSPORDER " & _
                             " ,STAFF035.DSPORDER AS DOCTOR035_DSPORDER " & _
                             " ,STAFF036.DSPORDER AS DOCTOR036_DSPORDER " & _
                             " ,STAFF037.DSPORDER AS DOCTOR037_DSPORDER " & _
                             " ,STAFF038.DSPORDER AS DOCTOR038_DSPORDER " & _
                             " ,STAFF039.DSPORDER AS DOCTOR039_DSPORDER " & _
                             " ,STAFF040.DSPORDER AS DOCTOR040_DSPORDER " & _
                             " FROM LORRIRIA_INSPECT  " & _
                             " LEFT JOIN XTM_STAFF STAFF001 ON DOCTOR001_CD = STAFF001.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF002 ON DOCTOR002_CD = STAFF002.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF003 ON DOCTOR003_CD = STAFF003.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF004 ON DOCTOR004_CD = STAFF004.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF005 ON DOCTOR005_CD = STAFF005.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF006 ON DOCTOR006_CD = STAFF006.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF007 ON DOCTOR007_CD = STAFF007.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF008 ON DOCTOR008_CD = STAFF008.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF009 ON DOCTOR009_CD = STAFF009.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF010 ON DOCTOR010_CD = STAFF010.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF011 ON DOCTOR011_CD = STAFF011.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF012 ON DOCTOR012_CD = STAFF012.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF013 ON DOCTOR013_CD = STAFF013.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF014 ON DOCTOR014_CD = STAFF014.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF015 ON DOCTOR015_CD = STAFF015.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF016 ON DOCTOR016_CD = STAFF016.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF017 ON DOCTOR017_CD = STAFF017.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF018 ON DOCTOR018_CD = STAFF018.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF019 ON DOCTOR019_CD = STAFF019.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF020 ON DOCTOR020_CD = STAFF020.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF021 ON DOCTOR021_CD = STAFF021.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF022 ON DOCTOR022_CD = STAFF022.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF023 ON DOCTOR023_CD = STAFF023.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF024 ON DOCTOR024_CD = STAFF024.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF025 ON DOCTOR025_CD = STAFF025.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF026 ON DOCTOR026_CD = STAFF026.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF027 ON DOCTOR027_CD = STAFF027.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF028 ON DOCTOR028_CD = STAFF028.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF029 ON DOCTOR029_CD = STAFF029.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF030 ON DOCTOR030_CD = STAFF030.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF031 ON DOCTOR031_CD = STAFF031.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF032 ON DOCTOR032_CD = STAFF032.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF033 ON DOCTOR033_CD = STAFF033.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF034 ON DOCTOR034_CD = STAFF034.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF035 ON DOCTOR035_CD = STAFF035.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF036 ON DOCTOR036_CD = STAFF036.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF037 ON DOCTOR037_CD = STAFF037.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF038 ON DOCTOR038_CD = STAFF038.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF039 ON DOCTOR039_CD = STAFF039.STAFF_CD " & _
                             " LEFT JOIN XTM_STAFF STAFF040 ON DOCTOR040_CD = STAFF040.STAFF_CD" & _
                             " ) INSPECT" & _
                             " ON MHC_M.PATIENT_NO = INSPECT.PATIENT_NO" & _
                             " AND MHC_M.HSP_HISTORY_NO = INSPECT.HSP_HISTORY_NO" & _
                             " AND MHC_M.CH_NO = INSPECT.CH_NO")

            End If


            ' GetSqlOrderReturn has to return only the sort list, because the ORDER BY keyword is
            ' already written. The sort applies to the outermost SELECT.
            rtStr.Append(" ORDER BY ")

            'ソート条件の取得
            rtStr.AppendLine(GetSqlOrderReturn())

            ' The statement is one string. Every value entered on the screen travels in htParm,
            ' not in the text.
            Return rtStr.ToString

        Catch ex As Exception
            ' The exception is rethrown with its original stack. By then htParm has already been
            ' replaced, so the caller's earlier table is gone even when building fails.
            Throw
        End Try

    End Function

#End Region

End Class
