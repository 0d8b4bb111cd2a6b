' Supplies the two parts a surgery-list Excel export needs on top of MRP000E010: a SELECT
' statement for the data rows and a comma-separated row of column titles. The query starts from
' the MTW_SEARCH_WORK rows tagged with the caller's @HOST_NM. It keeps only those that match a
' surgery record in LORRIRIA_OPE, adds patient, admission, department-history, death, lookup-table
' and up to five surgeon columns to each, and sorts by OUT_ORDER. getHeader lists one title per
' SELECT column in the same order, so the two methods must always be changed together. Both
' overrides write a debug START log entry and rethrow any exception unchanged.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>診療録管理 MRP070E010 手術情報一覧データ出力Clase共通処理クラス</summary>
''' <remarks>汎用クラス</remarks>
Public Class MRP070E010
   Inherits MRP000E010

#Region "定数"

   ''' <summary>ログ出力用処理名</summary>
   ''' <remarks></remarks>
   Private Const CST_LOG_CLASS As String = "手術情報一覧（Excel）"

#End Region

   ''' <summary>手術情報一覧Excel出力クラス</summary>
   ''' <remarks>手術情報一覧Excel出力クラス用処理</remarks>
   Public Sub New(ByVal pForm As frmBase, _
                  ByVal pDgv As DataGridView, _
                  ByVal pTempFile As String, _
                  ByVal pPutName As String, _
                  ByVal pPutPath As String, _
                  ByVal pPrivacy As Boolean)

      ' All six constructor arguments go to MRP000E010 unchanged, in the same order. This class
      ' declares no instance fields, so anything the export needs later comes from what the base
      ' class keeps from these values, plus the two overrides below.
      MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)

   End Sub

   ''' <summary>データ部取得SQL文生成</summary>
   ''' <remarks>データ部取得SQL分戻す処理</remarks>
   Protected Overrides Function getSelectSql() As String

      ' Writes a debug-level entry with the assembly name, this class's runtime type name, the
      ' method name and CST_LOG_CLASS. Only a START entry is written and there is no matching end
      ' entry, so the log shows that the query text was requested, not that it was built or run.
      clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

      ' Output rows come from the INNER JOIN of work rows to LORRIRIA_OPE on patient, admission,
      ' department-history number and SERIAL_NO = OPE_SERIAL_NO, so a work row with no matching
      ' surgery yields no output. Every other table is LEFT JOINed, so missing patient, death or
      ' lookup data leaves those columns NULL rather than dropping the surgery. The latest-address
      ' columns come from alias bc, the LORRIRIA_CH row chosen by the work row's NEW_HSP_NO and
      ' NEW_CH_NO, which can differ from row c. Dates use CONVERT style 111 (yyyy/mm/dd) into
      ' char, whose default length of 30 pads with spaces, hence RTRIM; a NULL date stays NULL.
      Try
         ' Surgeons are pivoted into five fixed column groups, o1 to o5. Each derived table
         ' numbers a surgery's LORRIRIA_OPE_DOCTOR rows with ROW_NUMBER ordered by
         ' OPE_DOCTOR_SERIAL_NO and keeps one position. Example: if the doctor rows have serials 3
         ' and 7, o1 gets serial 3, o2 gets serial 7, and o3 to o5 are NULL; a sixth doctor never
         ' appears. This method binds no parameters. The caller must supply @HOST_NM and the
         ' @CHK_* and @FLG_* codes and names. Check columns turn the on and off codes into names
         ' and any other value into NULL; flag columns name only the on code.
         Return "SELECT  " _
                  & "w.PATIENT_NO" _
                  & ",w.HSP_HISTORY_NO" _
                  & ",w.CH_NO" _
                  & ",b.PATIENT_NM" _
                  & ",b.PATIENT_KNM" _
                  & ",XTM_GENDER.GENDER_NM" _
                  & ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
                  & ",MTM_BLOODTYPE.BLOODTYPE_NM" _
                  & ",MTM_RH.RH_NM" _
                  & ",bc.ZIP_CD" _
                  & ",BC_AREA.AREA_NM" _
                  & ",BC_AREA.AREA_RNM" _
                  & ",bc.ADDRESS_NM" _
                  & ",MTM_DEATH_LCT.DEATH_LCT_NM" _
                  & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
                  & ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
                  & ",d.DEATH_TIME" _
                  & ",d.DEATH_AGE" _
                  & ",d.DEATH_MONTH_AGE" _
                  & ",d.DEATH_DAY_AGE" _
                  & ",MTM_DEATH_DIV.DEATH_DIV_NM" _
                  & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
                  & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" _
                  & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
                  & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" _
                  & ",d.AUTOPSY_NO" _
                  & ",h.BYOREKI_NO" _
                  & ",H_DEPT.DEPT_NM" _
                  & ",H_DEPT.DEPT_RNM" _
                  & ",H_WARD.WARD_NM" _
                  & ",H_WARD.WARD_RNM" _
                  & ",H_STAFF.STAFF_NM" _
                  & ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" _
                  & ",h.HSP_AGE" _
                  & ",h.HSP_MONTH_AGE" _
                  & ",h.HSP_DAY_AGE" _
                  & ",H_CNL.HSP_CNL_NM" _
                  & ",H_CNL.HSP_CNL_RNM" _
                  & ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" _
                  & ",h.OUT_HSP_AGE" _
                  & ",h.OUT_HSP_MONTH_AGE" _
                  & ",h.OUT_HSP_DAY_AGE" _
                  & ",H_O_CNL.OUT_HSP_CNL_NM" _
                  & ",H_O_CNL.OUT_HSP_CNL_RNM" _
                  & ",H_OUTCOME.OUT_HSP_OUTCOME_NM" _
                  & ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                  & ",h.HSP_DAYS" _
                  & ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
                  & ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
                  & ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
                  & ",c.BYOREKI_NO" _
                  & ",C_DEPT.DEPT_NM" _
                  & ",C_DEPT.DEPT_RNM" _
                  & ",C_WARD.WARD_NM" _
                  & ",C_WARD.WARD_RNM" _
                  & ",C_STAFF.STAFF_NM" _
                  & ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT" _
                  & ",c.START_AGE" _
                  & ",c.START_MONTH_AGE" _
                  & ",c.START_DAY_AGE" _
                  & ",C_CNL.HSP_CNL_NM" _
                  & ",C_CNL.HSP_CNL_RNM" _
                  & ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT" _
                  & ",c.END_AGE" _
                  & ",c.END_MONTH_AGE" _
                  & ",c.END_DAY_AGE" _
                  & ",C_O_CNL.OUT_HSP_CNL_NM" _
                  & ",C_O_CNL.OUT_HSP_CNL_RNM" _
                  & ",C_OUTCOME.OUT_HSP_OUTCOME_NM" _
                  & ",C_OUTCOME.OUT_HSP_OUTCOME_RNM" _
                  & ",c.HSP_DAYS" _
                  & ",MTM_OPE_DIV.OPE_DIV_NM" _
                  & ",MTM_OPE_DIV.OPE_DIV_RNM" _
                  & ",i.ICD9CM_CD" _
                  & ",i.SCORE_CD" _
                  & ",i.OPE_NM" _
                  & ", RTRIM(CONVERT(char, i.OPE_DT , 111))  AS OPE_DT" _
                  & ",i.OPE_TIME" _
                  & ", RTRIM(CONVERT(char, i.END_DT , 111))  AS END_DT" _
                  & ",i.END_TIME" _
                  & ",i.OPE_REQUIRED_TIME" _
                  & ",i.OPE_AGE" _
                  & ",i.OPE_MONTH_AGE" _
                  & ",i.OPE_DAY_AGE" _
                  & ",MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" _
                  & ",CASE i.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" _
                  & ",MTM_ASA_PS_GRP.ASA_PS_GRP_NM" _
                  & ",MTM_ASA_PS_GRP.ASA_PS_GRP_RNM" _
                  & ",MTM_ANESTHESIA.ANESTHESIA_NM" _
                  & ",MTM_ANESTHESIA.ANESTHESIA_RNM" _
                  & ",MTM_ANESTHESIA2.ANESTHESIA_NM" _
                  & ",MTM_ANESTHESIA2.ANESTHESIA_RNM" _
                  & ",i.ANESTHESIA_TIME" _
                  & ",i.BLEEDING_VOLUME" _
                  & ",i.BLOOD_TRAN_VOLUME" _
                  & ",CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM" _
                  & ",i.PRE_OPE_DAYS" _
                  & ",i.AFTER_OPE_DAYS" _
                  & ",MTM_OPE_ASST_DIV.OPE_ASST_DIV_NM" _
                  & ",MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM" _
                  & ",MTM_OPE_ASST_DIV2.OPE_ASST_DIV_NM" _
                  & ",MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM" _
                  & ",MTM_OPE_CNT.OPE_COUNT" _
                  & ",MTM_OPE_PART_CNT.OPE_PART" _
                  & ",i.REMARKS1" _
                  & ",i.REMARKS2" _
                  & ",i.SPT_DISEASE_ICD10_CD" _
                  & ",i.SPT_DISEASE_NM" _
                  & ",o1.OPE_DOCTOR_DIV_NM" _
                  & ",o1.OPE_DOCTOR_DIV_RNM" _
                  & ",o1.STAFF_NM" _
                  & ",o2.OPE_DOCTOR_DIV_NM" _
                  & ",o2.OPE_DOCTOR_DIV_RNM" _
                  & ",o2.STAFF_NM" _
                  & ",o3.OPE_DOCTOR_DIV_NM" _
                  & ",o3.OPE_DOCTOR_DIV_RNM" _
                  & ",o3.STAFF_NM" _
                  & ",o4.OPE_DOCTOR_DIV_NM" _
                  & ",o4.OPE_DOCTOR_DIV_RNM" _
                  & ",o4.STAFF_NM" _
                  & ",o5.OPE_DOCTOR_DIV_NM" _
                  & ",o5.OPE_DOCTOR_DIV_RNM" _
                  & ",o5.STAFF_NM " _
                  & "FROM MTW_SEARCH_WORK AS w " _
                  & "INNER JOIN LORRIRIA_OPE   AS i " _
                  & "                    ON w.PATIENT_NO         =  i.PATIENT_NO " _
                  & "                                             AND w.HSP_HISTORY_NO     =  i.HSP_HISTORY_NO " _
                  & "                                             AND w.CH_NO              =  i.CH_NO " _
                  & "                                             AND w.SERIAL_NO          =  i.OPE_SERIAL_NO " _
                  & "LEFT JOIN ( " _
                  & "           SELECT " _
                  & "               i2.PATIENT_NO " _
                  & "              ,i2.HSP_HISTORY_NO " _
                  & "              ,i2.CH_NO " _
                  & "              ,i2.OPE_SERIAL_NO " _
                  & "              ,i2.OPE_DOCTOR_DIV_NM " _
                  & "              ,i2.OPE_DOCTOR_DIV_RNM " _
                  & "              ,i2.STAFF_NM " _
                  & "           FROM (SELECT " _
                  & "                    i.PATIENT_NO " _
                  & "                   ,i.HSP_HISTORY_NO " _
                  & "                   ,i.CH_NO " _
                  & "                   ,i.OPE_SERIAL_NO " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
                  & "                   ,XTM_STAFF.STAFF_NM " _
                  & "                   ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
                  & "                FROM  " _
                  & "                MTW_SEARCH_WORK AS w " _
                  & " INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
                  & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
                  & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
                  & "   AND w.CH_NO             =  i.CH_NO " _
                  & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  " _
                  & "   AND w.HOST_NM           =  @HOST_NM  " _
                  & "  LEFT JOIN MTM_OPE_DOCTOR_DIV " _
                  & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
                  & " LEFT JOIN XTM_STAFF " _
                  & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD) AS i2 " _
                  & "     WHERE i2.CNT = 1" _
                  & ") AS o1 " _
                  & "        ON w.PATIENT_NO         = o1.PATIENT_NO " _
                  & "       AND w.HSP_HISTORY_NO     = o1.HSP_HISTORY_NO " _
                  & "       AND w.CH_NO              = o1.CH_NO " _
                  & "       AND w.SERIAL_NO          = o1.OPE_SERIAL_NO " _
                  & "LEFT JOIN ( " _
                  & "           SELECT " _
                  & "               i2.PATIENT_NO " _
                  & "              ,i2.HSP_HISTORY_NO " _
                  & "              ,i2.CH_NO " _
                  & "              ,i2.OPE_SERIAL_NO " _
                  & "              ,i2.OPE_DOCTOR_DIV_NM " _
                  & "              ,i2.OPE_DOCTOR_DIV_RNM " _
                  & "              ,i2.STAFF_NM " _
                  & "           FROM (SELECT " _
                  & "                    i.PATIENT_NO " _
                  & "                   ,i.HSP_HISTORY_NO " _
                  & "                   ,i.CH_NO " _
                  & "                   ,i.OPE_SERIAL_NO " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
                  & "                   ,XTM_STAFF.STAFF_NM " _
                  & "                   ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
                  & "                FROM  " _
                  & "                MTW_SEARCH_WORK AS w " _
                  & " INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
                  & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
                  & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
                  & "   AND w.CH_NO             =  i.CH_NO " _
                  & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  " _
                  & "   AND w.HOST_NM           =  @HOST_NM  " _
                  & "  LEFT JOIN MTM_OPE_DOCTOR_DIV " _
                  & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
                  & " LEFT JOIN XTM_STAFF " _
                  & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD) AS i2 " _
                  & "     WHERE i2.CNT = 2" _
                  & ") AS o2 " _
                  & "        ON w.PATIENT_NO         = o2.PATIENT_NO " _
                  & "       AND w.HSP_HISTORY_NO     = o2.HSP_HISTORY_NO " _
                  & "       AND w.CH_NO              = o2.CH_NO " _
                  & "       AND w.SERIAL_NO          = o2.OPE_SERIAL_NO " _
                  & "LEFT JOIN ( " _
                  & "           SELECT " _
                  & "               i2.PATIENT_NO " _
                  & "              ,i2.HSP_HISTORY_NO " _
                  & "              ,i2.CH_NO " _
                  & "              ,i2.OPE_SERIAL_NO " _
                  & "              ,i2.OPE_DOCTOR_DIV_NM " _
                  & "              ,i2.OPE_DOCTOR_DIV_RNM " _
                  & "              ,i2.STAFF_NM " _
                  & "           FROM (SELECT " _
                  & "                    i.PATIENT_NO " _
                  & "                   ,i.HSP_HISTORY_NO " _
                  & "                   ,i.CH_NO " _
                  & "                   ,i.OPE_SERIAL_NO " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
                  & "                   ,XTM_STAFF.STAFF_NM " _
                  & "                   ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
                  & "                FROM  " _
                  & "                MTW_SEARCH_WORK AS w " _
                  & " INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
                  & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
                  & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
                  & "   AND w.CH_NO             =  i.CH_NO " _
                  & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  " _
                  & "   AND w.HOST_NM           =  @HOST_NM  " _
                  & "  LEFT JOIN MTM_OPE_DOCTOR_DIV " _
                  & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
                  & " LEFT JOIN XTM_STAFF " _
                  & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD) AS i2 " _
                  & "     WHERE i2.CNT = 3" _
                  & ") AS o3 " _
                  & "        ON w.PATIENT_NO         = o3.PATIENT_NO " _
                  & "       AND w.HSP_HISTORY_NO     = o3.HSP_HISTORY_NO " _
                  & "       AND w.CH_NO              = o3.CH_NO " _
                  & "       AND w.SERIAL_NO          = o3.OPE_SERIAL_NO " _
                  & "LEFT JOIN ( " _
                  & "           SELECT " _
                  & "               i2.PATIENT_NO " _
                  & "              ,i2.HSP_HISTORY_NO " _
                  & "              ,i2.CH_NO " _
                  & "              ,i2.OPE_SERIAL_NO " _
                  & "              ,i2.OPE_DOCTOR_DIV_NM " _
                  & "              ,i2.OPE_DOCTOR_DIV_RNM " _
                  & "              ,i2.STAFF_NM " _
                  & "           FROM (SELECT " _
                  & "                    i.PATIENT_NO " _
                  & "                   ,i.HSP_HISTORY_NO " _
                  & "                   ,i.CH_NO " _
                  & "                   ,i.OPE_SERIAL_NO " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
                  & "                   ,XTM_STAFF.STAFF_NM " _
                  & "                   ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
                  & "                FROM  " _
                  & "                MTW_SEARCH_WORK AS w " _
                  & " INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
                  & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
                  & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
                  & "   AND w.CH_NO             =  i.CH_NO " _
                  & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  " _
                  & "   AND w.HOST_NM           =  @HOST_NM  " _
                  & "  LEFT JOIN MTM_OPE_DOCTOR_DIV " _
                  & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
                  & " LEFT JOIN XTM_STAFF " _
                  & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD) AS i2 " _
                  & "     WHERE i2.CNT = 4" _
                  & ") AS o4 " _
                  & "        ON w.PATIENT_NO         = o4.PATIENT_NO " _
                  & "       AND w.HSP_HISTORY_NO     = o4.HSP_HISTORY_NO " _
                  & "       AND w.CH_NO              = o4.CH_NO " _
                  & "       AND w.SERIAL_NO          = o4.OPE_SERIAL_NO " _
                  & "LEFT JOIN ( " _
                  & "           SELECT " _
                  & "               i2.PATIENT_NO " _
                  & "              ,i2.HSP_HISTORY_NO " _
                  & "              ,i2.CH_NO " _
                  & "              ,i2.OPE_SERIAL_NO " _
                  & "              ,i2.OPE_DOCTOR_DIV_NM " _
                  & "              ,i2.OPE_DOCTOR_DIV_RNM " _
                  & "              ,i2.STAFF_NM " _
                  & "           FROM (SELECT " _
                  & "                    i.PATIENT_NO " _
                  & "                   ,i.HSP_HISTORY_NO " _
                  & "                   ,i.CH_NO " _
                  & "                   ,i.OPE_SERIAL_NO " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_NM " _
                  & "                   ,MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM " _
                  & "                   ,XTM_STAFF.STAFF_NM " _
                  & "                   ,ROW_NUMBER() OVER (PARTITION BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO ORDER BY i.OPE_DOCTOR_SERIAL_NO) AS CNT  " _
                  & "                FROM  " _
                  & "                MTW_SEARCH_WORK AS w " _
                  & " INNER JOIN LORRIRIA_OPE_DOCTOR AS i " _
                  & "    ON w.PATIENT_NO        =  i.PATIENT_NO " _
                  & "   AND w.HSP_HISTORY_NO    =  i.HSP_HISTORY_NO " _
                  & "   AND w.CH_NO             =  i.CH_NO " _
                  & "   AND w.SERIAL_NO         =  i.OPE_SERIAL_NO  " _
                  & "   AND w.HOST_NM           =  @HOST_NM  " _
                  & "  LEFT JOIN MTM_OPE_DOCTOR_DIV " _
                  & "    ON i.OPE_DOCTOR_DIV    =  MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD  " _
                  & " LEFT JOIN XTM_STAFF " _
                  & "    ON i.DOCTOR_CD         =  XTM_STAFF.STAFF_CD) AS i2 " _
                  & "     WHERE i2.CNT = 5" _
                  & ") AS o5 " _
                  & "        ON w.PATIENT_NO         = o5.PATIENT_NO " _
                  & "       AND w.HSP_HISTORY_NO     = o5.HSP_HISTORY_NO " _
                  & "       AND w.CH_NO              = o5.CH_NO " _
                  & "       AND w.SERIAL_NO          = o5.OPE_SERIAL_NO " _
                  & "LEFT JOIN MTM_OPE_DIV " _
                  & "       ON i.OPE_DIV            = MTM_OPE_DIV.OPE_DIV_CD " _
                  & "LEFT JOIN MTM_OPE_PLAN_EMERGENCY " _
                  & "       ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " _
                  & "LEFT JOIN MTM_ASA_PS_GRP	" _
                  & "       ON i.ASA_PS_GRP_CD	  = MTM_ASA_PS_GRP.ASA_PS_GRP_CD " _
                  & "LEFT JOIN MTM_ANESTHESIA  	" _
                  & "       ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD " _
                  & "LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2 " _
                  & "       ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD " _
                  & "LEFT JOIN MTM_OPE_ASST_DIV  	" _
                  & "       ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD " _
                  & "LEFT JOIN MTM_OPE_ASST_DIV2  	" _
                  & "       ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD " _
                  & "LEFT JOIN MTM_OPE_CNT " _
                  & "       ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD " _
                  & "LEFT JOIN MTM_OPE_PART_CNT " _
                  & "       ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD " _
                  & "LEFT JOIN QUAVOTEC_BASICINFO        AS b " _
                  & "        ON w.PATIENT_NO          = b.PATIENT_NO " _
                  & "LEFT JOIN LORRIRIA_HSP              AS h " _
                  & "        ON w.PATIENT_NO          = h.PATIENT_NO " _
                  & "       AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
                  & "LEFT JOIN LORRIRIA_CH               AS c " _
                  & "        ON w.PATIENT_NO          = c.PATIENT_NO " _
                  & "       AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
                  & "       AND w.CH_NO               = c.CH_NO " _
                  & "LEFT JOIN LORRIRIA_DEATH            AS d " _
                  & "        ON w.PATIENT_NO          = d.PATIENT_NO " _
                  & "LEFT JOIN LORRIRIA_CH               AS bc " _
                  & "        ON w.PATIENT_NO          = bc.PATIENT_NO " _
                  & "       AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO " _
                  & "       AND w.NEW_CH_NO           = bc.CH_NO " _
                  & "LEFT JOIN XTM_GENDER " _
                  & "       ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
                  & "LEFT JOIN MTM_BLOODTYPE " _
                  & "       ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
                  & "LEFT JOIN MTM_RH " _
                  & "       ON b.RH_CD               = MTM_RH.RH_CD " _
                  & "LEFT JOIN MTM_AREA             AS BC_AREA " _
                  & "        ON bc.AREA_CD            = BC_AREA.AREA_CD " _
                  & "LEFT JOIN MTM_DEATH_LCT " _
                  & "       ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
                  & "LEFT JOIN MTM_DEATH_DIV " _
                  & "       ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
                  & "LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " _
                  & "       ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
                  & "LEFT JOIN MTM_DEPT             AS H_DEPT " _
                  & "        ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
                  & "LEFT JOIN MTM_WARD             AS H_WARD " _
                  & "       ON h.WARD_CD	 		  = H_WARD.WARD_CD " _
                  & "LEFT JOIN XTM_STAFF            AS H_STAFF " _
                  & "       ON h.DOCTOR_CD	 		  = H_STAFF.STAFF_CD " _
                  & "LEFT JOIN MTM_HSP_CNL          AS H_CNL " _
                  & "        ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
                  & "LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL " _
                  & "        ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
                  & "LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME " _
                  & "        ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
                  & "LEFT JOIN MTM_DEPT             AS C_DEPT " _
                  & "        ON c.DEPT_CD             = C_DEPT.DEPT_CD " _
                  & "LEFT JOIN MTM_WARD             AS C_WARD " _
                  & "       ON c.WARD_CD	 		  = C_WARD.WARD_CD " _
                  & "LEFT JOIN XTM_STAFF            AS C_STAFF " _
                  & "       ON c.DOCTOR_CD	 		  = C_STAFF.STAFF_CD " _
                  & "LEFT JOIN MTM_HSP_CNL          AS C_CNL " _
                  & "        ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " _
                  & "LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL " _
                  & "        ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " _
                  & "LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME " _
                  & "        ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD " _
                  & "WHERE " _
                  & "w.HOST_NM = @HOST_NM " _
                  & "ORDER BY w.OUT_ORDER"

      Catch ex As Exception
         ' Throw with no operand rethrows the caught exception with its original stack trace, so
         ' the caller receives the same failure it would get without this Try block.
         Throw
      End Try

   End Function

   ''' <summary>データ部タイトル返却</summary>
   ''' <remarks>データ部タイトルをCSV出力方式で戻す処理</remarks>
   Protected Overrides Function getHeader() As String

      ' Writes the same debug-level START entry as getSelectSql, labelled with this method's name.
      ' As there, nothing is logged when the method finishes or fails.
      clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")

      ' As in getSelectSql, the Try only surrounds building a literal string, and the Catch passes
      ' any exception on unchanged.
      Try
         ' Titles follow the SELECT columns of getSelectSql one to one. Adding, removing or
         ' reordering a column there needs the same change here, or every later title will label
         ' the wrong data. The two {0} markers sit where the query returns h.BYOREKI_NO and
         ' c.BYOREKI_NO. The string is returned with the markers still in it, so whatever uses the
         ' header must replace them. Titles such as 診療科 through 在院日数 appear twice, once for the
         ' admission group and once for the department-history group, and 医師 ends each of the five
         ' surgeon groups. A title therefore does not identify a column on its own; only its
         ' position does.
         Return "患者番号" _
               & ",入退院歴番号" _
               & ",科歴番号" _
               & ",氏名" _
               & ",氏名カナ" _
               & ",性別" _
               & ",生年月日" _
               & ",血液型" _
               & ",Ｒｈ" _
               & ",最新住所郵便番号" _
               & ",最新住所診療圏" _
               & ",最新住所診療圏(略称)" _
               & ",最新住所" _
               & ",死亡場所" _
               & ",死亡場所(略称)" _
               & ",死亡日" _
               & ",死亡時刻" _
               & ",死亡時年齢" _
               & ",死亡時月齢" _
               & ",死亡時日齢" _
               & ",死亡区分" _
               & ",死亡区分(略称)" _
               & ",術後死亡区分" _
               & ",術後死亡区分(略称)" _
               & ",剖検有無" _
               & ",剖検番号" _
               & ",{0}" _
               & ",診療科" _
               & ",診療科(略称)" _
               & ",病棟" _
               & ",病棟(略称)" _
               & ",医師" _
               & ",入院日" _
               & ",入院時年齢" _
               & ",入院時月齢" _
               & ",入院時日齢" _
               & ",入院経路" _
               & ",入院経路(略称)" _
               & ",退院日" _
               & ",退院時年齢" _
               & ",退院時月齢" _
               & ",退院時日齢" _
               & ",退院経路" _
               & ",退院経路(略称)" _
               & ",退院転帰" _
               & ",退院転帰(略称)" _
               & ",在院日数" _
               & ",入院フラグ" _
               & ",退院フラグ" _
               & ",主科フラグ" _
               & ",{0}" _
               & ",診療科" _
               & ",診療科(略称)" _
               & ",病棟" _
               & ",病棟(略称)" _
               & ",医師" _
               & ",開始日" _
               & ",開始時年齢" _
               & ",開始時月齢" _
               & ",開始時日齢" _
               & ",開始経路" _
               & ",開始経路(略称)" _
               & ",終了日" _
               & ",終了時年齢" _
               & ",終了時月齢" _
               & ",終了時日齢" _
               & ",終了経路" _
               & ",終了経路(略称)" _
               & ",終了転帰" _
               & ",終了転帰(略称)" _
               & ",在院日数" _
               & ",手術区分" _
               & ",手術区分(略称)" _
               & ",ＩＣＤ９ＣＭコード" _
               & ",点数表コード" _
               & ",手術名" _
               & ",手術開始日" _
               & ",手術開始時刻" _
               & ",手術終了日" _
               & ",手術終了時刻" _
               & ",手術所要時間" _
               & ",手術時年齢" _
               & ",手術時月齢" _
               & ",手術時日齢" _
               & ",手術予定緊急" _
               & ",手術時間外フラグ" _
               & ",ASA-PS" _
               & ",ASA-PS(略称)" _
               & ",麻酔区分１" _
               & ",麻酔区分１(略称)" _
               & ",麻酔区分２" _
               & ",麻酔区分２(略称)" _
               & ",麻酔時間" _
               & ",出血量" _
               & ",輸血量" _
               & ",術後合併症有無" _
               & ",術前日数" _
               & ",術後日数" _
               & ",補助区分１" _
               & ",補助区分１(略称)" _
               & ",補助区分２" _
               & ",補助区分２(略称)" _
               & ",手術回数" _
               & ",手術側数" _
               & ",備考１" _
               & ",備考２" _
               & ",対応病名ICDコード" _
               & ",対応病名" _
               & ",手術医師区分" _
               & ",手術医師区分(略称)" _
               & ",医師" _
               & ",手術医師区分" _
               & ",手術医師区分(略称)" _
               & ",医師" _
               & ",手術医師区分" _
               & ",手術医師区分(略称)" _
               & ",医師" _
               & ",手術医師区分" _
               & ",手術医師区分(略称)" _
               & ",医師" _
               & ",手術医師区分" _
               & ",手術医師区分(略称)" _
               & ",医師"
      Catch ex As Exception
         ' Rethrows the same exception with its original stack trace, as in getSelectSql.
         Throw
      End Try

   End Function

End Class
