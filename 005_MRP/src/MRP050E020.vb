Imports TELREMEX
Imports System.Data.SqlClient

''' <summary>
''' Excel export of department-stay (科歴) records. It supplies the base export with its query, its
''' fixed-code parameters and its header titles.
''' </summary>
Public Class MRP050E020
    Inherits MRP000E010

    ''' <summary>
    ''' Log class label written on every log entry of this export.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "科歴情報一覧（Excel）"

    '===================================================================
    '　機能：コンストラクタ
    '　引数：（I/ )pForm		：フォーム
    '　　　：（I/ )pDgv		：データグリッドビューオブジェクト
    '　　　：（I/ )pTempFile	：テンプレートファイル名
    '　　　：（I/O)pPutName	：出力先ファイル名
    '　　　：（I/O)pPutPath	：出力先ファイルパス
    '　　　：（I/ )pPrivacy	：個人情報できる・できないフラグ
    '===================================================================
    Public Sub New(ByVal pForm As frmBase _
                 , ByVal pDgv As DataGridView _
                 , ByVal pTempFile As String _
                 , ByVal pPutName As String _
                 , ByVal pPutPath As String _
                 , ByVal pPrivacy As Boolean)

        ' Passes every argument to the base class. This class keeps no state of its own.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)

    End Sub


    '===================================================================
    '　機能：Excel出力のSQL文取得
    '　引数：なし
    '===================================================================
    Protected Overrides Function getSelectSql() As String

        '開始ログ出力
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName().Name, Me.GetType.Name _
                           , "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

        ' Rows come only from MTW_SEARCH_WORK entries whose HOST_NM equals @HOST_NM, in OUT_ORDER
        ' order. The INNER JOIN to LORRIRIA_CH drops any work row that has no matching stay. Every
        ' other join is LEFT, so missing detail leaves NULL cells instead of removing the row.
        Try
            '貸出
            LendParam = True

            'Excel出力処理
            getSelectSql = " SELECT  " _
                        & " c.PATIENT_NO,c.HSP_HISTORY_NO,c.CH_NO," _
                        & "b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM," _
                        & " RTRIM(CONVERT(char, b.BIRTH_DT , 111)) " & " AS BIRTH_DT," _
                        & "MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM," _
                        & "bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM," _
                        & "MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM," _
                        & " RTRIM(CONVERT(char, d.DEATH_DT , 111)) " & " AS DEATH_DT," _
                        & "d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE," _
                        & "MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM," _
                        & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
                        & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK," _
                        & "d.AUTOPSY_NO," _
                        & "h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM," _
                        & " RTRIM(CONVERT(char, h.HSP_DT , 111)) " & " AS HSP_DT," _
                        & "h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM," _
                        & " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111)) " & " AS OUT_HSP_DT," _
                        & "h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM," _
                        & "H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM," _
                        & "h.HSP_DAYS,CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG," _
                        & "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG," _
                        & "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," _
                        & "c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM,FR_DEPT.DEPT_NM,FR_DEPT.DEPT_RNM," _
                        & "TO_DEPT.DEPT_NM,TO_DEPT.DEPT_RNM,C_WARD.WARD_NM,C_WARD.WARD_RNM,C_STAFF.STAFF_NM," _
                        & "c.ZIP_CD AS CH_ZIP_CD,C_AREA.AREA_NM,C_AREA.AREA_RNM,c.ADDRESS_NM,c.TELNUMBER," _
                        & " RTRIM(CONVERT(char, c.START_DT , 111)) " & " AS START_DT," _
                        & "c.START_TIME,c.START_AGE,c.START_MONTH_AGE,c.START_DAY_AGE," _
                        & "C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM,MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," _
                        & "CASE c.TIME_OUT_FLG  WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," _
                        & "CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM," _
                        & "MTM_HSP_AIM.HSP_AIM_NM,MTM_HSP_AIM.HSP_AIM_RNM," _
                        & " RTRIM(CONVERT(char, c.END_DT , 111)) " & " AS END_DT," _
                        & "c.END_TIME,c.END_AGE,c.END_MONTH_AGE,c.END_DAY_AGE," _
                        & "C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM," _
                        & "C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM," _
                        & "c.HSP_DAYS,MTM_HSP_FORM.HSP_FORM_NM,MTM_HSP_FORM.HSP_FORM_RNM," _
                        & "c.STATURE,c.WEIGHT," _
                        & "CASE c.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM," _
                        & "MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV," _
                        & " RTRIM(CONVERT(char, c.LAST_OUT_HSP_DT , 111)) " & " AS LAST_OUT_HSP_DT," _
                        & "CASE c.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM," _
                        & " RTRIM(CONVERT(char, c.SAME_DISEASE_LAST_HSP_DT , 111)) " & " AS SAME_DISEASE_LAST_HSP_DT," _
                        & "c.TOTAL_MED_COST," _
                        & "CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM," _
                        & "CASE c.OPE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OPE_CHK_NM," _
                        & "CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," _
                        & "CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," _
                        & "CASE c.OTHER_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OTHER_DEPT_CHK_NM," _
                        & " RTRIM(CONVERT(char, c.FIRST_DIAGNOSIS_DT , 111)) " & " AS FIRST_DIAGNOSIS_DT," _
                        & "CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM," _
                        & "c.INTRODUCED_NM,c.INTRODUCED_DOCTOR_NM,c.REFERENCE_NM,c.REFERENCE_DOCTOR_NM," _
                        & "MTM_INFECTION_FLG1.INFECTION_FLG_NM AS INFECTION_FLG_NM1,MTM_INFECTION_FLG2.INFECTION_FLG_NM AS INFECTION_FLG_NM2," _
                        & "MTM_INFECTION_FLG3.INFECTION_FLG_NM AS INFECTION_FLG_NM3,MTM_INFECTION_FLG4.INFECTION_FLG_NM AS INFECTION_FLG_NM4," _
                        & "MTM_INFECTION_FLG5.INFECTION_FLG_NM AS INFECTION_FLG_NM5,MTM_INFECTION_FLG6.INFECTION_FLG_NM AS INFECTION_FLG_NM6," _
                        & "c.OTHER_INFECTION," _
                        & "MTM_ALLERGY1.ALLERGY_NM AS ALLERGY_NM1,MTM_ALLERGY2.ALLERGY_NM AS ALLERGY_NM2,MTM_ALLERGY3.ALLERGY_NM AS ALLERGY_NM3," _
                        & "MTM_ALLERGY4.ALLERGY_NM AS ALLERGY_NM4,MTM_ALLERGY5.ALLERGY_NM AS ALLERGY_NM5,MTM_ALLERGY6.ALLERGY_NM AS ALLERGY_NM6," _
                        & "c.OTHER_ALLERGY," _
                        & "MTM_JOBC.JOB_NM AS JOB_NM_CUR,MTM_JOBC.JOB_RNM AS JOB_RNM_CUR,MTM_JOBP.JOB_NM AS JOB_NM_PAST,MTM_JOBP.JOB_RNM AS JOB_RNM_PAST," _
                        & "c.DPC_CD,c.REMARKS," _
                        & "MTM_INSURANCE1.INSURANCE_NM AS INSURANCE_NM1,MTM_INSURANCE1.INSURANCE_RNM AS INSURANCE_RNM1," _
                        & "MTM_INSURANCE2.INSURANCE_NM AS INSURANCE_NM2,MTM_INSURANCE2.INSURANCE_RNM AS INSURANCE_RNM2," _
                        & "MTM_INSURANCE3.INSURANCE_NM AS INSURANCE_NM3,MTM_INSURANCE3.INSURANCE_RNM AS INSURANCE_RNM3," _
                        & "c.HOUSEHOLDER_NM,MTM_RELATION.RELATION_NM,MTM_RELATION.RELATION_RNM,MTM_LIVE_TOGETHER_STATE.LIVE_TOGETHER_STATE_NM," _
                        & "c.COMMENT,c.CNR_REG_COUNT,c.CNR_REG_EXPECTED_COUNT,MTM_REG_STATUS.REG_STATUS_NM,MTM_REG_STATUS.REG_STATUS_RNM," _
                        & " RTRIM(CONVERT(char, c.REG_FINISHED_DT , 111)) " & " AS REG_FINISHED_DT," _
                        & "C_STAFF_R.STAFF_NM,CASE c.EXCLUDE_STATISTICS_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS EXCLUDE_STATISTICS_FLG_NM," _
                        & "c.DISEASE_COUNT,c.OPE_COUNT,c.CARE_COUNT,c.TEST_COUNT,c.ASST_ITM1_COUNT,c.ASST_ITM2_COUNT,c.CB_COUNT," _
                        & "c.EMERGENCY_COUNT,c.OTHER_DEPT_COUNT,c.MED_COST_COUNT,c.PATH_COUNT," _
                        & "da.ICD10_CD,da.DISEASE," _
                        & "a1.WARD_NM,a1.WARD_RNM," _
                        & "a2.WARD_NM,a2.WARD_RNM," _
                        & "a3.WARD_NM,a3.WARD_RNM," _
                        & "a4.WARD_NM,a4.WARD_RNM," _
                        & "a5.WARD_NM,a5.WARD_RNM," _
                        & "d1.DOCTOR_DIV_NM,d1.DOCTOR_DIV_RNM,d1.STAFF_NM," _
                        & "d2.DOCTOR_DIV_NM,d2.DOCTOR_DIV_RNM,d2.STAFF_NM," _
                        & "d3.DOCTOR_DIV_NM,d3.DOCTOR_DIV_RNM,d3.STAFF_NM," _
                        & "d4.DOCTOR_DIV_NM,d4.DOCTOR_DIV_RNM,d4.STAFF_NM," _
                        & "d5.DOCTOR_DIV_NM,d5.DOCTOR_DIV_RNM,d5.STAFF_NM," _
                        & "l.RECORD_RECEIPT_DT," _
                        & "L1_MNG.MNGSTATUS_NM,L1_MNG.MNGSTATUS1_RNM," _
                        & "l.SUMMARY_RECEIPT_DT," _
                        & "L2_MNG.MNGSTATUS_NM,L2_MNG.MNGSTATUS1_RNM," _
                        & "l.SUMMARY_APPROVAL_DT" _
                        & " FROM MTW_SEARCH_WORK AS w" _
                        & " INNER JOIN LORRIRIA_CH        AS c" _
                        & "            ON w.PATIENT_NO         =  c.PATIENT_NO" _
                        & "           AND w.HSP_HISTORY_NO     =  c.HSP_HISTORY_NO" _
                        & "           AND w.CH_NO              =  c.CH_NO" _
                        & " LEFT JOIN QUAVOTEC_BASICINFO AS b" _
                        & "            ON w.PATIENT_NO         =  b.PATIENT_NO" _
                        & " LEFT JOIN LORRIRIA_DEATH     AS d" _
                        & "            ON w.PATIENT_NO         =  d.PATIENT_NO" _
                        & " LEFT JOIN LORRIRIA_HSP       AS h" _
                        & "            ON w.PATIENT_NO         =  h.PATIENT_NO" _
                        & "           AND w.HSP_HISTORY_NO     =  h.HSP_HISTORY_NO" _
                        & " LEFT JOIN LORRIRIA_CH        AS bc" _
                        & "            ON w.PATIENT_NO         =  bc.PATIENT_NO" _
                        & "           AND w.NEW_HSP_NO         =  bc.HSP_HISTORY_NO" _
                        & "           AND w.NEW_CH_NO          =  bc.CH_NO" _
                        & " LEFT JOIN (SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO," _
                        & "CASE @LENDUNIT_M" _
                        & " WHEN @LENDUNIT_VALC THEN " & " RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111)) " _
                        & " WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111)) " _
                        & " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " _
                        & " ELSE NULL" _
                        & " END AS RECORD_RECEIPT_DT," _
                        & "CASE @LENDUNIT_M" _
                        & " WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD " _
                        & "  WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD " _
                        & "  WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD " _
                        & " ELSE NULL" _
                        & " END AS RECORD_MNGSTATUS_CD," _
                        & "CASE @LENDUNIT_S" _
                        & " WHEN @LENDUNIT_VALC THEN " & " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111)) " _
                        & " WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111)) " _
                        & " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111)) " _
                        & " ELSE NULL" _
                        & " END AS SUMMARY_RECEIPT_DT," _
                        & "CASE @LENDUNIT_S" _
                        & " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD " _
                        & " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD " _
                        & " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD " _
                        & " ELSE NULL" _
                        & " END AS SUMMARY_MNGSTATUS_CD," _
                        & "CASE @LENDUNIT_S" _
                        & " WHEN @LENDUNIT_VALC THEN " & " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111)) " _
                        & " WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111)) " _
                        & " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111)) " _
                        & " ELSE NULL" _
                        & " END AS SUMMARY_APPROVAL_DT" _
                        & " FROM MTW_SEARCH_WORK   AS r " _
                        & " LEFT JOIN LORRIRIA_LENDITM  AS ih	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
                        & " AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
                        & " AND 0				    = ih.CH_NO" _
                        & " LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
                        & " AND 0				    = ib.HSP_HISTORY_NO" _
                        & " AND 0				    = ib.CH_NO" _
                        & " LEFT JOIN LORRIRIA_LENDITM  AS ic	 ON r.PATIENT_NO		    = ic.PATIENT_NO" _
                        & " AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" _
                        & " AND r.CH_NO             = ic.CH_NO" _
                        & "  WHERE r.HOST_NM = @HOST_NM) AS l" _
                        & "       ON w.PATIENT_NO         =  l.PATIENT_NO" _
                        & "      AND w.HSP_HISTORY_NO     =  l.HSP_HISTORY_NO" _
                        & "      AND w.CH_NO              =  l.CH_NO" _
                        & " LEFT JOIN ( SELECT dc.PATIENT_NO,dc.HSP_HISTORY_NO,dc.CH_NO,di.ICD10_CD,di.DISEASE " _
                        & "  FROM MTW_SEARCH_WORK AS dc  " _
                        & "       INNER JOIN LORRIRIA_DISEASE AS di  " _
                        & "               ON dc.PATIENT_NO         = di.PATIENT_NO  " _
                        & "              AND dc.HSP_HISTORY_NO     = di.HSP_HISTORY_NO  " _
                        & "              AND dc.CH_NO              = di.CH_NO " _
                        & "       INNER JOIN MTM_DISEASE_DIV AS dm  " _
                        & "               ON di.DISEASE_DIV        = dm.DISEASE_DIV_CD  " _
                        & "              AND @FIXED_CD= dm.FIXED_CD" _
                        & " WHERE dc.HOST_NM = @HOST_NM) AS da" _
                        & "      ON w.PATIENT_NO         =  da.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  da.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  da.CH_NO" _
                        & " LEFT JOIN (" _
                        & " SELECT                                                                  " _
                        & " a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO, a.WARD_CD, " _
                        & "MTM_WARD.WARD_NM, MTM_WARD.WARD_RNM, " _
                        & " ROW_NUMBER() OVER                                                       " _
                        & "         (PARTITION BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "              ORDER BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "                     , a.WARD_SERIAL_NO) AS ROWNUM                       " _
                        & " FROM MTW_SEARCH_WORK   AS r " _
                        & "     INNER JOIN LORRIRIA_WARD AS a   " _
                        & "ON a.PATIENT_NO            =  r.PATIENT_NO " _
                        & "                                 AND a.HSP_HISTORY_NO        =  r.HSP_HISTORY_NO " _
                        & "                                 AND a.CH_NO                 =  r.CH_NO  " _
                        & "     LEFT JOIN MTM_WARD         " _
                        & "ON a.WARD_CD               =  MTM_WARD.WARD_CD " _
                        & " WHERE r.HOST_NM = @HOST_NM) AS a1" _
                        & "      ON w.PATIENT_NO         =  a1.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  a1.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  a1.CH_NO" _
                        & "     AND 1                    =  a1.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT                                                                  " _
                        & " a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO, a.WARD_CD, " _
                        & "MTM_WARD.WARD_NM, MTM_WARD.WARD_RNM, " _
                        & " ROW_NUMBER() OVER                                                       " _
                        & "         (PARTITION BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "              ORDER BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "                     , a.WARD_SERIAL_NO) AS ROWNUM                       " _
                        & " FROM MTW_SEARCH_WORK   AS r " _
                        & "     INNER JOIN LORRIRIA_WARD AS a   " _
                        & "ON a.PATIENT_NO            =  r.PATIENT_NO " _
                        & "                                 AND a.HSP_HISTORY_NO        =  r.HSP_HISTORY_NO " _
                        & "                                 AND a.CH_NO                 =  r.CH_NO  " _
                        & "     LEFT JOIN MTM_WARD         " _
                        & "ON a.WARD_CD               =  MTM_WARD.WARD_CD " _
                        & " WHERE r.HOST_NM = @HOST_NM) AS a2" _
                        & "      ON w.PATIENT_NO         =  a2.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  a2.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  a2.CH_NO" _
                        & "     AND 2                    =  a2.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT                                                                  " _
                        & " a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO, a.WARD_CD, " _
                        & "MTM_WARD.WARD_NM, MTM_WARD.WARD_RNM, " _
                        & " ROW_NUMBER() OVER                                                       " _
                        & "         (PARTITION BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "              ORDER BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "                     , a.WARD_SERIAL_NO) AS ROWNUM                       " _
                        & " FROM MTW_SEARCH_WORK   AS r " _
                        & "     INNER JOIN LORRIRIA_WARD AS a   " _
                        & "ON a.PATIENT_NO            =  r.PATIENT_NO " _
                        & "                                 AND a.HSP_HISTORY_NO        =  r.HSP_HISTORY_NO " _
                        & "                                 AND a.CH_NO                 =  r.CH_NO  " _
                        & "     LEFT JOIN MTM_WARD         " _
                        & "ON a.WARD_CD               =  MTM_WARD.WARD_CD " _
                        & " WHERE r.HOST_NM = @HOST_NM) AS a3" _
                        & "      ON w.PATIENT_NO         =  a3.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  a3.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  a3.CH_NO" _
                        & "     AND 3                    =  a3.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT                                                                  " _
                        & " a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO, a.WARD_CD, " _
                        & "MTM_WARD.WARD_NM, MTM_WARD.WARD_RNM, " _
                        & " ROW_NUMBER() OVER                                                       " _
                        & "         (PARTITION BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "              ORDER BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "                     , a.WARD_SERIAL_NO) AS ROWNUM                       " _
                        & " FROM MTW_SEARCH_WORK   AS r " _
                        & "     INNER JOIN LORRIRIA_WARD AS a   " _
                        & "ON a.PATIENT_NO            =  r.PATIENT_NO " _
                        & "                                 AND a.HSP_HISTORY_NO        =  r.HSP_HISTORY_NO " _
                        & "                                 AND a.CH_NO                 =  r.CH_NO  " _
                        & "     LEFT JOIN MTM_WARD         " _
                        & "ON a.WARD_CD               =  MTM_WARD.WARD_CD " _
                        & " WHERE r.HOST_NM = @HOST_NM) AS a4" _
                        & "      ON w.PATIENT_NO         =  a4.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  a4.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  a4.CH_NO" _
                        & "     AND 4                    =  a4.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT                                                                  " _
                        & " a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO, a.WARD_CD, " _
                        & "MTM_WARD.WARD_NM, MTM_WARD.WARD_RNM, " _
                        & " ROW_NUMBER() OVER                                                       " _
                        & "         (PARTITION BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "              ORDER BY a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO           " _
                        & "                     , a.WARD_SERIAL_NO) AS ROWNUM                       " _
                        & " FROM MTW_SEARCH_WORK   AS r " _
                        & "     INNER JOIN LORRIRIA_WARD AS a   " _
                        & "ON a.PATIENT_NO            =  r.PATIENT_NO " _
                        & "                                 AND a.HSP_HISTORY_NO        =  r.HSP_HISTORY_NO " _
                        & "                                 AND a.CH_NO                 =  r.CH_NO  " _
                        & "     LEFT JOIN MTM_WARD         " _
                        & "ON a.WARD_CD               =  MTM_WARD.WARD_CD " _
                        & " WHERE r.HOST_NM = @HOST_NM) AS a5" _
                        & "      ON w.PATIENT_NO         =  a5.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  a5.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  a5.CH_NO" _
                        & "     AND 5                    =  a5.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT " _
                        & " d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO," _
                        & " ROW_NUMBER() OVER" _
                        & " ( PARTITION BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO" _
                        & " ORDER BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO , d.DOCTOR_SERIAL_NO) AS ROWNUM," _
                        & " d.DOCTOR_DIV, d.DOCTOR_CD,MTM_DOCTOR_DIV.DOCTOR_DIV_NM,MTM_DOCTOR_DIV.DOCTOR_DIV_RNM,XTM_STAFF.STAFF_NM" _
                        & " FROM MTW_SEARCH_WORK   AS r" _
                        & "      INNER JOIN LORRIRIA_DOCTOR AS d" _
                        & "  ON d.PATIENT_NO		    =  r.PATIENT_NO" _
                        & " AND d.HSP_HISTORY_NO	    =  r.HSP_HISTORY_NO" _
                        & " AND d.CH_NO                 =  r.CH_NO" _
                        & "       LEFT JOIN MTM_DOCTOR_DIV" _
                        & "           ON d.DOCTOR_DIV            =  MTM_DOCTOR_DIV.DOCTOR_DIV_CD" _
                        & "       LEFT JOIN XTM_STAFF        " _
                        & "           ON d.DOCTOR_CD             =  XTM_STAFF.STAFF_CD" _
                        & " WHERE r.HOST_NM = @HOST_NM) AS d1" _
                        & "      ON w.PATIENT_NO         =  d1.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  d1.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  d1.CH_NO" _
                        & "     AND 1                    =  d1.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT " _
                        & " d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO," _
                        & " ROW_NUMBER() OVER" _
                        & " ( PARTITION BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO" _
                        & " ORDER BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO , d.DOCTOR_SERIAL_NO) AS ROWNUM," _
                        & " d.DOCTOR_DIV, d.DOCTOR_CD,MTM_DOCTOR_DIV.DOCTOR_DIV_NM,MTM_DOCTOR_DIV.DOCTOR_DIV_RNM,XTM_STAFF.STAFF_NM" _
                        & " FROM MTW_SEARCH_WORK   AS r" _
                        & "      INNER JOIN LORRIRIA_DOCTOR AS d" _
                        & "  ON d.PATIENT_NO		    =  r.PATIENT_NO" _
                        & " AND d.HSP_HISTORY_NO	    =  r.HSP_HISTORY_NO" _
                        & " AND d.CH_NO                 =  r.CH_NO" _
                        & "       LEFT JOIN MTM_DOCTOR_DIV" _
                        & "           ON d.DOCTOR_DIV            =  MTM_DOCTOR_DIV.DOCTOR_DIV_CD" _
                        & "       LEFT JOIN XTM_STAFF        " _
                        & "           ON d.DOCTOR_CD             =  XTM_STAFF.STAFF_CD" _
                        & " WHERE r.HOST_NM = @HOST_NM) AS d2" _
                        & "      ON w.PATIENT_NO         =  d2.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  d2.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  d2.CH_NO" _
                        & "     AND 2                    =  d2.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT " _
                        & " d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO," _
                        & " ROW_NUMBER() OVER" _
                        & " ( PARTITION BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO" _
                        & " ORDER BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO , d.DOCTOR_SERIAL_NO) AS ROWNUM," _
                        & " d.DOCTOR_DIV, d.DOCTOR_CD,MTM_DOCTOR_DIV.DOCTOR_DIV_NM,MTM_DOCTOR_DIV.DOCTOR_DIV_RNM,XTM_STAFF.STAFF_NM" _
                        & " FROM MTW_SEARCH_WORK   AS r" _
                        & "      INNER JOIN LORRIRIA_DOCTOR AS d" _
                        & "  ON d.PATIENT_NO		    =  r.PATIENT_NO" _
                        & " AND d.HSP_HISTORY_NO	    =  r.HSP_HISTORY_NO" _
                        & " AND d.CH_NO                 =  r.CH_NO" _
                        & "       LEFT JOIN MTM_DOCTOR_DIV" _
                        & "           ON d.DOCTOR_DIV            =  MTM_DOCTOR_DIV.DOCTOR_DIV_CD" _
                        & "       LEFT JOIN XTM_STAFF        " _
                        & "           ON d.DOCTOR_CD             =  XTM_STAFF.STAFF_CD" _
                        & " WHERE r.HOST_NM = @HOST_NM) AS d3" _
                        & "      ON w.PATIENT_NO         =  d3.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  d3.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  d3.CH_NO" _
                        & "     AND 3                    =  d3.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT " _
                        & " d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO," _
                        & " ROW_NUMBER() OVER" _
                        & " ( PARTITION BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO" _
                        & " ORDER BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO , d.DOCTOR_SERIAL_NO) AS ROWNUM," _
                        & " d.DOCTOR_DIV, d.DOCTOR_CD,MTM_DOCTOR_DIV.DOCTOR_DIV_NM,MTM_DOCTOR_DIV.DOCTOR_DIV_RNM,XTM_STAFF.STAFF_NM" _
                        & " FROM MTW_SEARCH_WORK   AS r" _
                        & "      INNER JOIN LORRIRIA_DOCTOR AS d" _
                        & "  ON d.PATIENT_NO		    =  r.PATIENT_NO" _
                        & " AND d.HSP_HISTORY_NO	    =  r.HSP_HISTORY_NO" _
                        & " AND d.CH_NO                 =  r.CH_NO" _
                        & "       LEFT JOIN MTM_DOCTOR_DIV" _
                        & "           ON d.DOCTOR_DIV            =  MTM_DOCTOR_DIV.DOCTOR_DIV_CD" _
                        & "       LEFT JOIN XTM_STAFF        " _
                        & "           ON d.DOCTOR_CD             =  XTM_STAFF.STAFF_CD" _
                        & " WHERE r.HOST_NM = @HOST_NM) AS d4" _
                        & "      ON w.PATIENT_NO         =  d4.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  d4.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  d4.CH_NO" _
                        & "     AND 4                    =  d4.ROWNUM" _
                        & " LEFT JOIN (" _
                        & " SELECT " _
                        & " d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO," _
                        & " ROW_NUMBER() OVER" _
                        & " ( PARTITION BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO" _
                        & " ORDER BY d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO , d.DOCTOR_SERIAL_NO) AS ROWNUM," _
                        & " d.DOCTOR_DIV, d.DOCTOR_CD,MTM_DOCTOR_DIV.DOCTOR_DIV_NM,MTM_DOCTOR_DIV.DOCTOR_DIV_RNM,XTM_STAFF.STAFF_NM" _
                        & " FROM MTW_SEARCH_WORK   AS r" _
                        & "      INNER JOIN LORRIRIA_DOCTOR AS d" _
                        & "  ON d.PATIENT_NO		    =  r.PATIENT_NO" _
                        & " AND d.HSP_HISTORY_NO	    =  r.HSP_HISTORY_NO" _
                        & " AND d.CH_NO                 =  r.CH_NO" _
                        & "       LEFT JOIN MTM_DOCTOR_DIV" _
                        & "           ON d.DOCTOR_DIV            =  MTM_DOCTOR_DIV.DOCTOR_DIV_CD" _
                        & "       LEFT JOIN XTM_STAFF        " _
                        & "           ON d.DOCTOR_CD             =  XTM_STAFF.STAFF_CD" _
                        & " WHERE r.HOST_NM = @HOST_NM) AS d5" _
                        & "      ON w.PATIENT_NO         =  d5.PATIENT_NO" _
                        & "     AND w.HSP_HISTORY_NO     =  d5.HSP_HISTORY_NO" _
                        & "     AND w.CH_NO              =  d5.CH_NO" _
                        & "     AND 5                    =  d5.ROWNUM" _
                        & " LEFT JOIN XTM_GENDER" _
                        & "           ON b.GENDER_CD                = XTM_GENDER.GENDER_CD" _
                        & " LEFT JOIN MTM_BLOODTYPE" _
                        & "           ON b.BLOODTYPE_CD             = MTM_BLOODTYPE.BLOODTYPE_CD" _
                        & " LEFT JOIN MTM_RH" _
                        & "           ON b.RH_CD                    = MTM_RH.RH_CD" _
                        & " LEFT JOIN MTM_AREA AS BC_AREA" _
                        & "           ON bc.AREA_CD                 = BC_AREA.AREA_CD" _
                        & " LEFT JOIN MTM_DEATH_LCT		 " _
                        & "           ON d.DEATH_LCT_CD			 = MTM_DEATH_LCT.DEATH_LCT_CD" _
                        & " LEFT JOIN MTM_DEATH_DIV" _
                        & "           ON d.DEATH_DIV                 = MTM_DEATH_DIV.DEATH_DIV_CD" _
                        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
                        & "           ON d.AFTER_OPE_DEATH_DIV       = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
                        & " LEFT JOIN MTM_DEPT             AS H_DEPT" _
                        & "           ON h.DEPT_CD                   = H_DEPT.DEPT_CD" _
                        & " LEFT JOIN MTM_WARD             AS H_WARD" _
                        & "           ON h.WARD_CD			         = H_WARD.WARD_CD" _
                        & " LEFT JOIN XTM_STAFF            AS H_STAFF" _
                        & "           ON h.DOCTOR_CD			     = H_STAFF.STAFF_CD" _
                        & " LEFT JOIN MTM_HSP_CNL          AS H_CNL" _
                        & "           ON h.HSP_CNL_CD                = H_CNL.HSP_CNL_CD" _
                        & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" _
                        & "           ON h.OUT_HSP_CNL_CD            = H_O_CNL.OUT_HSP_CNL_CD" _
                        & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" _
                        & "           ON h.OUT_HSP_OUTCOME_CD        = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
                        & " LEFT JOIN MTM_HSP_FORM			 " _
                        & "           ON h.HSP_FORM_CD			 = MTM_HSP_FORM.HSP_FORM_CD" _
                        & " LEFT JOIN MTM_DEPT             AS C_DEPT" _
                        & "           ON c.DEPT_CD                   = C_DEPT.DEPT_CD" _
                        & " LEFT JOIN MTM_WARD             AS C_WARD" _
                        & "           ON c.WARD_CD			         = C_WARD.WARD_CD" _
                        & " LEFT JOIN XTM_STAFF            AS C_STAFF" _
                        & "           ON c.DOCTOR_CD			     = C_STAFF.STAFF_CD" _
                        & " LEFT JOIN XTM_STAFF            AS C_STAFF_R" _
                        & "           ON c.REG_PERSON_CD    	     = C_STAFF_R.STAFF_CD" _
                        & " LEFT JOIN MTM_HSP_CNL          AS C_CNL" _
                        & "           ON c.START_CNL_CD              = C_CNL.HSP_CNL_CD" _
                        & " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" _
                        & "           ON c.END_CNL_CD                = C_O_CNL.OUT_HSP_CNL_CD" _
                        & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" _
                        & "           ON c.END_OUTCOME_CD            = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
                        & " LEFT JOIN MTM_AREA             AS C_AREA" _
                        & "           ON c.AREA_CD                   = C_AREA.AREA_CD" _
                        & " LEFT JOIN MTM_RELATION" _
                        & "           ON c.RELATION_CD               = MTM_RELATION.RELATION_CD" _
                        & " LEFT JOIN MTM_HSP_AIM" _
                        & "           ON c.HSP_AIM_CD                = MTM_HSP_AIM.HSP_AIM_CD" _
                        & " LEFT JOIN MTM_PLAN_EMERGENCY" _
                        & "           ON c.PLAN_EMERGENCY_CD         = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
                        & " LEFT JOIN MTM_JOB              AS MTM_JOBP" _
                        & "           ON c.PAST_JOB_CD               = MTM_JOBP.JOB_CD" _
                        & " LEFT JOIN MTM_JOB              AS MTM_JOBC" _
                        & "           ON c.CURRENT_JOB_CD            = MTM_JOBC.JOB_CD" _
                        & " LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE1" _
                        & "           ON c.INSURANCE_CD1             = MTM_INSURANCE1.INSURANCE_CD" _
                        & " LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE2" _
                        & "           ON c.INSURANCE_CD2             = MTM_INSURANCE2.INSURANCE_CD" _
                        & " LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE3" _
                        & "           ON c.INSURANCE_CD3             = MTM_INSURANCE3.INSURANCE_CD" _
                        & " LEFT JOIN MTM_SELF_OTHER_HSP_DIV" _
                        & "           ON c.LAST_SELF_OTHER_HSP_DIV   = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" _
                        & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY1" _
                        & "           ON c.ALLERGY1                  = MTM_ALLERGY1.ALLERGY_CD" _
                        & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY2" _
                        & "           ON c.ALLERGY2                  = MTM_ALLERGY2.ALLERGY_CD" _
                        & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY3" _
                        & "           ON c.ALLERGY3                  = MTM_ALLERGY3.ALLERGY_CD" _
                        & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY4" _
                        & "           ON c.ALLERGY4                  = MTM_ALLERGY4.ALLERGY_CD" _
                        & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY5" _
                        & "           ON c.ALLERGY5                  = MTM_ALLERGY5.ALLERGY_CD" _
                        & " LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY6" _
                        & "           ON c.ALLERGY6                  = MTM_ALLERGY6.ALLERGY_CD" _
                        & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG1" _
                        & "           ON c.INFECTION1                = MTM_INFECTION_FLG1.INFECTION_FLG_CD" _
                        & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG2" _
                        & "           ON c.INFECTION2                = MTM_INFECTION_FLG2.INFECTION_FLG_CD" _
                        & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG3" _
                        & "           ON c.INFECTION3                = MTM_INFECTION_FLG3.INFECTION_FLG_CD" _
                        & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG4" _
                        & "           ON c.INFECTION4                = MTM_INFECTION_FLG4.INFECTION_FLG_CD" _
                        & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG5" _
                        & "           ON c.INFECTION5                = MTM_INFECTION_FLG5.INFECTION_FLG_CD" _
                        & " LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG6" _
                        & "           ON c.INFECTION6                = MTM_INFECTION_FLG6.INFECTION_FLG_CD" _
                        & " LEFT JOIN MTM_REG_STATUS" _
                        & "           ON c.REG_STATUS_CD             = MTM_REG_STATUS.REG_STATUS_CD" _
                        & " LEFT JOIN MTM_LIVE_TOGETHER_STATE" _
                        & "           ON c.LIVE_TOGETHER_STATE_CD    = MTM_LIVE_TOGETHER_STATE.LIVE_TOGETHER_STATE_CD" _
                        & " LEFT JOIN LORRIRIA_CH AS FDC" _
                        & "           ON w.PATIENT_NO               = FDC.PATIENT_NO	" _
                        & "          AND w.HSP_HISTORY_NO           = FDC.HSP_HISTORY_NO	" _
                        & "          AND (SELECT MAX(A.CH_NO)			" _
                        & "                FROM LORRIRIA_CH AS A				" _
                        & "                     INNER JOIN MTM_OUT_HSP_CNL AS A_CNL								 " _
                        & "                 ON A.END_CNL_CD = A_CNL.OUT_HSP_CNL_CD			" _
                        & "               WHERE A.PATIENT_NO       = w.PATIENT_NO	" _
                        & "                 AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO	" _
                        & "                 AND A.CH_NO			< w.CH_NO			" _
                        & "                 AND A_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_OUT									 " _
                        & "												  ) = FDC.CH_NO										 " _
                        & "     AND C_CNL.FIXED_CD				= @FIXED_DEPT_CHANGE_HSP										" _
                        & " LEFT JOIN MTM_DEPT AS FR_DEPT" _
                        & "           ON FDC.DEPT_CD                  = FR_DEPT.DEPT_CD" _
                        & " LEFT JOIN LORRIRIA_CH AS TDC" _
                        & "           ON w.PATIENT_NO               = TDC.PATIENT_NO	" _
                        & "          AND w.HSP_HISTORY_NO           = TDC.HSP_HISTORY_NO	" _
                        & "          AND (SELECT MIN(A.CH_NO)			" _
                        & "                FROM LORRIRIA_CH AS A				" _
                        & "                     INNER JOIN MTM_HSP_CNL AS A_CNL								 " _
                        & "                 ON A.START_CNL_CD = A_CNL.HSP_CNL_CD			" _
                        & "               WHERE A.PATIENT_NO       = w.PATIENT_NO	" _
                        & "                 AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO	" _
                        & "                 AND A.CH_NO			> w.CH_NO			" _
                        & "                 AND A_CNL.FIXED_CD		= @FIXED_DEPT_CHANGE_HSP									 " _
                        & "												  ) = TDC.CH_NO										 " _
                        & "     AND C_O_CNL.FIXED_CD			= @FIXED_DEPT_CHANGE_OUT										" _
                        & " LEFT JOIN MTM_DEPT AS TO_DEPT" _
                        & "           ON TDC.DEPT_CD                = TO_DEPT.DEPT_CD" _
                        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L1_MNG" _
                        & "           ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND l.RECORD_MNGSTATUS_CD  = L1_MNG.MNGSTATUS_CD" _
                        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L2_MNG" _
                        & "           ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND l.SUMMARY_MNGSTATUS_CD = L2_MNG.MNGSTATUS_CD" _
                        & " WHERE w.HOST_NM = @HOST_NM" _
                        & " ORDER BY w.OUT_ORDER"

        Catch ex As Exception
            ' Rethrows the same exception with its original stack, so callers see it exactly as if
            ' there were no Try.
            Throw
        End Try

    End Function

    '===================================================================
    '　機能：SQLに渡すパラメータをセットする処理
    '　引数：（I/Ｏ）db : DB操作オブジェクト
    '===================================================================
    Protected Overrides Sub addParam(ByVal db As clsDB)

        'ログ出力
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName().Name, Me.GetType.Name _
                           , "addParam", "診療情報管理", CST_LOG_CLASS, "追加 START")

        ' Only the three fixed-code parameters of the department-change and disease lookups are
        ' set here.
        Try
            ' Each of the three names is declared as nvarchar with setParamDa and then given its
            ' value with setValDa, and each name must match a placeholder in the getSelectSql text
            ' character for character. Worked trace: a stay has CH_NO 1, 2 and 3, and stay 3
            ' starts on a route whose FIXED_CD is 1. Stays 1 and 2 both end on a route whose
            ' FIXED_CD is 1. The FDC subquery takes MAX(CH_NO) below 3, which is 2, so the 転科元
            ' columns show stay 2's department. If stay 3's start route had any other FIXED_CD,
            ' the FDC join would match nothing and those columns would be NULL.
            With db
                '固定CD
                .setParamDa("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Filters MTM_DISEASE_DIV in the da subquery, so only diseases whose division has
                ' FIXED_CD 1 fill the 主病名 columns.
                .setValDa("@FIXED_CD", 1, False)
                '固定CD(転科先)
                .setParamDa("@FIXED_DEPT_CHANGE_HSP", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Compared with FIXED_CD of MTM_HSP_CNL, the start routes. It is used both for
                ' this stay's start route (FDC) and for the later stay's start route (TDC).
                .setValDa("@FIXED_DEPT_CHANGE_HSP", 1, False)
                '固定CD(転科元)
                .setParamDa("@FIXED_DEPT_CHANGE_OUT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Compared with FIXED_CD of MTM_OUT_HSP_CNL, the end routes. It is used both for
                ' this stay's end route (TDC) and for the earlier stay's end route (FDC). This 1
                ' and the one above refer to rows in different tables.
                .setValDa("@FIXED_DEPT_CHANGE_OUT", 1, False)
            End With
        Catch ex As Exception
            ' Rethrows unchanged, so a failure while setting parameters reaches the caller as is.
            Throw
        End Try

    End Sub

    '===================================================================
    '　機能：データ部タイトル返却
    '　引数：なし
    '===================================================================
    Protected Overrides Function getHeader() As String

        'ログ開始
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName().Name, Me.GetType.Name _
                            , "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル返却 START")

        ' Starts as Nothing, which concatenates as an empty string. Each found name is added with
        ' a leading comma, so the result slots straight in after 紹介先医師名 in the header text.
        Dim wInfection As String = Nothing

        ' Builds the six infection titles first and then formats them into the header. In the
        ' format string, each doubled brace {{0}} is written out as the literal text {0}. It fills
        ' the title slots of the h.BYOREKI_NO and c.BYOREKI_NO columns. Only the single {0} after
        ' 紹介先医師名 receives wInfection. Worked example: codes 1 and 3 have the names A and C, and
        ' codes 2, 4, 5 and 6 have no row. Then wInfection is ",A,,C,,," and that part of the
        ' header reads "紹介先医師名,A,,C,,,,感染症その他". That gives six infection slots before 感染症その他.
        Try

            ' Both blocks dispose their objects when the six lookups end, even if a lookup throws.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' One DataTable serves all six lookups instead of one table per code. Its rows
                ' therefore have to be removed at the end of each pass for the Rows.Count test to
                ' reflect only the current code.
                Using dt As New DataTable

                    ' Codes 1 to 6, one for each INFECTION_FLG_NM1 to 6 column that the query
                    ' selects.
                    For i As Integer = 1 To 6

                        ' The code is written in quotes, so INFECTION_CD is compared as the text
                        ' '1' to '6'. Only the first row returned for a code is used.
                        db.setSQLDa(String.Format("SELECT INFECTION_NM FROM MTM_INFECTION WHERE INFECTION_CD='{0}'", i), False)

                        ' Fills dt from the query set just above, over the connection object built
                        ' from clsSysMst.ctlConfigData. If this call throws on any code, the loop
                        ' stops at once. The Using blocks then dispose dt and db, and the Catch
                        ' rethrows, so no header text is built from the codes already read.
                        ' Because the SELECT names a single column, Item(0) below is INFECTION_NM.
                        db.execQueryDa(dt)

                        ' A code with no row gets a blank title, so the titles after it stay over
                        ' their columns (the query always selects the six names).
                        If dt.Rows.Count <> 0 Then
                            '重複カラムありなので,で結ぶ
                            wInfection &= ("," & dt.Rows(0).Item(0))
                        Else
                            ' Worked example: only code 4 has no row, and the other codes have the
                            ' names n1, n2, n3, n5 and n6. This branch then makes the text
                            ' ",n1,n2,n3,,n5,n6". That is still six comma-led slots, so n5 and n6
                            ' stay over the INFECTION_FLG_NM5 and INFECTION_FLG_NM6 columns.
                            wInfection &= ","
                        End If

                        ' Cleared on every pass, so the row count and Rows(0) checked on the next
                        ' code come only from that code's query.
                        dt.Clear()

                    Next

                End Using
            End Using

            ' Returns the header titles as one comma-separated line. Its order must match the
            ' SELECT column order in getSelectSql one for one. Titles such as 診療科, 病棟 and 医師
            ' repeat because the query reads the same kind of column from both the admission (h)
            ' and the stay (c).
            Return String.Format("患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日," _
                               & "血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所," _
                               & "死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称)," _
                               & "術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称)," _
                               & "医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日," _
                               & "退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称)," _
                               & "在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),転科元名,転科元名(略称),転科先名," _
                               & "転科先名(略称),病棟,病棟(略称),医師,郵便番号,診療圏,診療圏(略称),住所,電話番号,開始日,開始時刻," _
                               & "開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),予定緊急,時間外フラグ,救急車搬送有無," _
                               & "入院目的,入院目的(略称),終了日,終了時刻," _
                               & "終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ," _
                               & "前回自他院,前回退院日," _
                               & "同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,輸血有無,手術有無,治験有無," _
                               & "院内感染,対診有無,初診日,紹介状有無,紹介元名,紹介元医師名" _
                               & ",紹介先名,紹介先医師名{0},感染症その他," _
                               & "アレルギー１,アレルギー２,アレルギー３,アレルギー４,アレルギー５,アレルギー６,アレルギーその他," _
                               & "現職,現職(略称)," _
                               & "既職,既職(略称),ＤＰＣ," _
                               & "備考,保険１,保険１(略称),保険２,保険２(略称),保険３,保険３(略称)," _
                               & "世帯主,続柄,続柄(略称),同居状況,コメント,がん登録数,がん登録予定数,登録状況,登録状況(略称),登録完了日," _
                               & "登録者,統計対象外フラグ," _
                               & "病名数,手術数,治療処置数,検査数,補足項目１数,補足項目２数,分娩数,救命救急数,対診科数,医療費数,パス数," _
                               & "主病名ＩＣＤ１０コード,主病名,病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称),医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師," _
                               & "カルテ受領日,カルテ管理状況,カルテ管理状況(略称),サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ承認日", wInfection)

        Catch ex As Exception
            ' Rethrows unchanged. A lookup failure therefore returns no header at all rather than
            ' a partial one.
            Throw
        End Try

    End Function

End Class
