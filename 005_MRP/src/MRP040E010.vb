Option Strict On

''' <summary>
''' Admission and discharge list export. It supplies MRP000E010 with the query, the two
''' fixed-code parameters and the caption row, and the constructor passes every argument through
''' unchanged.
''' </summary>
Public Class MRP040E010
    Inherits MRP000E010

    ''////////////////////////////////////////////////
    ''定数定義
    ''////////////////////////////////////////////////
    Private Const CST_LOG_CLASS As String = "入退院情報一覧（Excel）"

    '------------------------------------------------------------------------------------------
    ' 機能:コンストラクタ
    ' 返値:なし
    ' 引数: ByVal pForm As TELREMEX.frmBase              [IN ]親フォーム
    ' 　　　ByVal pDgv As System.Windows.Forms.DataGridView  [IN ]データグリッドビュー
    ' 　　　ByVal pTempFile As String               [IN ]テンプレート名
    ' 　　　ByVal pPutName As String                [IN ]出力ファイル名
    ' 　　　ByVal pPutPath As String                [IN ]出力先フォルダ
    ' 　　　ByVal pPrivacy As Boolean               [IN ]シートの保護
    ' 機能説明:必要なメンバ変数の初期化を行う。
    ' 備考:
    '------------------------------------------------------------------------------------------
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As System.Windows.Forms.DataGridView, ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, ByVal pPrivacy As Boolean)
        ' A VB constructor must call MyBase.New as its first statement, so any setup added to this
        ' class has to go after this line. At that point the base class already holds all six
        ' arguments.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
    End Sub

    '------------------------------------------------------------------------------------------
    ' 機能:Excel出力用SQLの取得
    ' 返値:String   SELECT文
    ' 引数: なし
    ' 機能説明: Excel出力用のSQLを生成する
    ' 備考:
    '------------------------------------------------------------------------------------------
    Protected Overrides Function getSelectSql() As String
        ' Rows come from MTW_SEARCH_WORK for @HOST_NM, inner-joined to LORRIRIA_HSP and sorted by
        ' OUT_ORDER. Every other source is a LEFT JOIN, so a missing lookup blanks cells without
        ' dropping the row. In c1 to c5, ROW_NUMBER is applied after the subquery's WHERE, so it
        ' counts only qualifying changes in CH_NO order. A stay with two such changes fills c1 and
        ' c2 and leaves c3 to c5 blank, and a sixth is not shown. In l, @LENDUNIT_M and
        ' @LENDUNIT_S pick each date from ih (CH_NO 0 of the stay), ib (stay 0, CH_NO 0) or ic
        ' (the MAIN_DPM_FLG change), and other values give NULL.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", "診療情報管理", CST_LOG_CLASS, "Excel出力用SQLを取得 START")

        ' LendParam is set on every call, before the SQL is returned. The @LENDUNIT_,
        ' @LENDITEM_, @CHK_, @FLG_ and @HOST_NM parameters used in the query are not added by
        ' addParam in this class.
        Try
            '貸出情報取得のパラメータをセット
            Me.LendParam = True
            ' Columns come back in the same order as the caption list built in getHeader, one
            ' to one. Several names repeat (CNT_NM, DEPT_NM, START_DT), so a column added,
            ' removed or moved here needs the same change in the header string there.
            Return "SELECT  " &
                                "h.PATIENT_NO" &
                               ",h.HSP_HISTORY_NO" &
                               ",b.PATIENT_NM" &
                               ",b.PATIENT_KNM" &
                               ",XTM_GENDER.GENDER_NM" &
                               ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" &
                               ",MTM_BLOODTYPE.BLOODTYPE_NM" &
                               ",MTM_RH.RH_NM" &
                               ",bc.ZIP_CD" &
                               ",BC_AREA.AREA_NM" &
                               ",BC_AREA.AREA_RNM" &
                               ",bc.ADDRESS_NM" &
                               ",MTM_DEATH_LCT.DEATH_LCT_NM" &
                               ",MTM_DEATH_LCT.DEATH_LCT_RNM" &
                               ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" &
                               ",d.DEATH_TIME" &
                               ",d.DEATH_AGE" &
                               ",d.DEATH_MONTH_AGE" &
                               ",d.DEATH_DAY_AGE" &
                               ",MTM_DEATH_DIV.DEATH_DIV_NM" &
                               ",MTM_DEATH_DIV.DEATH_DIV_RNM" &
                               ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" &
                               ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" &
                               ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" &
                               ",d.AUTOPSY_NO" &
                               ",h.BYOREKI_NO" &
                               ",H_DEPT.DEPT_NM" &
                               ",H_DEPT.DEPT_RNM" &
                               ",H_WARD.WARD_NM" &
                               ",H_WARD.WARD_RNM" &
                               ",H_STAFF.STAFF_NM" &
                               ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT" &
                               ",h.HSP_TIME" &
                               ",h.HSP_AGE" &
                               ",h.HSP_MONTH_AGE" &
                               ",h.HSP_DAY_AGE" &
                               ",H_CNL.HSP_CNL_NM" &
                               ",H_CNL.HSP_CNL_RNM" &
                               ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" &
                               ",CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" &
                               ",CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" &
                               ",MTM_HSP_AIM.HSP_AIM_NM" &
                               ",MTM_HSP_AIM.HSP_AIM_RNM" &
                               ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT" &
                               ",h.OUT_HSP_TIME" &
                               ",h.OUT_HSP_AGE" &
                               ",h.OUT_HSP_MONTH_AGE" &
                               ",h.OUT_HSP_DAY_AGE" &
                               ",H_O_CNL.OUT_HSP_CNL_NM" &
                               ",H_O_CNL.OUT_HSP_CNL_RNM" &
                               ",H_OUTCOME.OUT_HSP_OUTCOME_NM" &
                               ",H_OUTCOME.OUT_HSP_OUTCOME_RNM" &
                               ",h.HSP_DAYS" &
                               ",MTM_HSP_FORM.HSP_FORM_NM" &
                               ",MTM_HSP_FORM.HSP_FORM_RNM" &
                               ",h.STATURE" &
                               ",h.WEIGHT" &
                               ",CASE h.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM" &
                               ",MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV" &
                               ", RTRIM(CONVERT(char, h.LAST_OUT_HSP_DT , 111))  AS LAST_OUT_HSP_DT" &
                               ",CASE h.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM" &
                               ", RTRIM(CONVERT(char, h.SAME_DISEASE_LAST_HSP_DT , 111))  AS SAME_DISEASE_LAST_HSP_DT" &
                               ",h.TOTAL_MED_COST" &
                               ",h.DPC_NO" &
                               ",h.REMARKS" &
                               ",CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM" &
                               ",CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM" &
                               ",CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" &
                               ",CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" &
                               ",H_FREE1.CNT_NM" &
                               ",H_FREE1.CNT_RNM" &
                               ",H_FREE2.CNT_NM" &
                               ",H_FREE2.CNT_RNM" &
                               ",H_FREE3.CNT_NM" &
                               ",H_FREE3.CNT_RNM" &
                               ",H_FREE4.CNT_NM" &
                               ",H_FREE4.CNT_RNM" &
                               ",H_FREE5.CNT_NM" &
                               ",H_FREE5.CNT_RNM" &
                               ",H_FREE6.CNT_NM" &
                               ",H_FREE6.CNT_RNM" &
                               ",c1.DEPT_NM" &
                               ",c1.DEPT_RNM" &
                               ",c1.START_DT" &
                               ",c2.DEPT_NM" &
                               ",c2.DEPT_RNM" &
                               ",c2.START_DT" &
                               ",c3.DEPT_NM" &
                               ",c3.DEPT_RNM" &
                               ",c3.START_DT" &
                               ",c4.DEPT_NM" &
                               ",c4.DEPT_RNM" &
                               ",c4.START_DT" &
                               ",c5.DEPT_NM" &
                               ",c5.DEPT_RNM" &
                               ",c5.START_DT" &
                               ",l.RECORD_RECEIPT_DT" &
                               ",L1_MNG.MNGSTATUS_NM" &
                               ",L1_MNG.MNGSTATUS1_RNM" &
                               ",l.SUMMARY_RECEIPT_DT" &
                               ",L2_MNG.MNGSTATUS_NM" &
                               ",L2_MNG.MNGSTATUS1_RNM" &
                               ",l.SUMMARY_APPROVAL_DT" &
                           " FROM MTW_SEARCH_WORK AS w" &
                               " INNER JOIN LORRIRIA_HSP       AS h" &
                                    " ON w.PATIENT_NO          = h.PATIENT_NO" &
                                   " AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" &
                               " LEFT JOIN QUAVOTEC_BASICINFO AS b" &
                                      " ON w.PATIENT_NO          = b.PATIENT_NO" &
                               " LEFT JOIN LORRIRIA_DEATH     AS d" &
                                      " ON w.PATIENT_NO          = d.PATIENT_NO" &
                               " LEFT JOIN LORRIRIA_CH        AS bc" &
                                      " ON w.PATIENT_NO          = bc.PATIENT_NO" &
                                     " AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" &
                                     " AND w.NEW_CH_NO           = bc.CH_NO" &
                               " LEFT JOIN (" &
                                    "SELECT " &
                                            " LORRIRIA_CH.PATIENT_NO" &
                                           ",LORRIRIA_CH.HSP_HISTORY_NO" &
                                           ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" &
                                           ",DEPT_NM" &
                                           ",DEPT_RNM" &
                                           ", RTRIM(CONVERT(char, START_DT , 111))  AS START_DT " &
                                    " FROM " &
                                            "MTW_SEARCH_WORK " &
                                    " INNER JOIN LORRIRIA_CH " &
                                    "               ON MTW_SEARCH_WORK.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO" &
                                    "               AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" &
                                    " INNER JOIN MTM_HSP_CNL" &
                                    "               ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD " &
                                    " LEFT JOIN MTM_OUT_HSP_CNL " &
                                    "               ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " &
                                    " LEFT JOIN MTM_DEPT " &
                                    "               ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" &
                                    " WHERE " &
                                            "MTW_SEARCH_WORK.HOST_NM		= @HOST_NM  " &
                                    " AND ( " &
                                    "            MTM_HSP_CNL.FIXED_CD		= @FIXED_CD " &
                                    "     OR MTM_OUT_HSP_CNL.FIXED_CD       = @OUT_HSP_CNL_FIXED_CD " &
                                    "      )) AS c1 ON w.PATIENT_NO          = c1.PATIENT_NO" &
                                    "              AND w.HSP_HISTORY_NO      = c1.HSP_HISTORY_NO" &
                                    "              AND 1                     = c1.ROW_NO" &
                               " LEFT JOIN (" &
                                    "SELECT " &
                                            " LORRIRIA_CH.PATIENT_NO" &
                                           ",LORRIRIA_CH.HSP_HISTORY_NO" &
                                           ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" &
                                           ",DEPT_NM" &
                                           ",DEPT_RNM" &
                                           ", RTRIM(CONVERT(char, START_DT , 111))  AS START_DT " &
                                    " FROM " &
                                            "MTW_SEARCH_WORK " &
                                    " INNER JOIN LORRIRIA_CH " &
                                    "               ON MTW_SEARCH_WORK.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO" &
                                    "               AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" &
                                    " INNER JOIN MTM_HSP_CNL" &
                                    "               ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD " &
                                    " LEFT JOIN MTM_OUT_HSP_CNL " &
                                    "               ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " &
                                    " LEFT JOIN MTM_DEPT " &
                                    "               ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" &
                                    " WHERE " &
                                            "MTW_SEARCH_WORK.HOST_NM		= @HOST_NM  " &
                                    " AND ( " &
                                    "            MTM_HSP_CNL.FIXED_CD		= @FIXED_CD " &
                                    "     OR MTM_OUT_HSP_CNL.FIXED_CD       = @OUT_HSP_CNL_FIXED_CD " &
                                    "      )) AS c2 ON w.PATIENT_NO          = c2.PATIENT_NO" &
                                    "              AND w.HSP_HISTORY_NO      = c2.HSP_HISTORY_NO" &
                                    "              AND 2                     = c2.ROW_NO" &
                               " LEFT JOIN (" &
                                    "SELECT " &
                                            " LORRIRIA_CH.PATIENT_NO" &
                                           ",LORRIRIA_CH.HSP_HISTORY_NO" &
                                           ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" &
                                           ",DEPT_NM" &
                                           ",DEPT_RNM" &
                                           ", RTRIM(CONVERT(char, START_DT , 111))  AS START_DT " &
                                    " FROM " &
                                            "MTW_SEARCH_WORK " &
                                    " INNER JOIN LORRIRIA_CH " &
                                    "               ON MTW_SEARCH_WORK.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO" &
                                    "               AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" &
                                    " INNER JOIN MTM_HSP_CNL" &
                                    "               ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD " &
                                    " LEFT JOIN MTM_OUT_HSP_CNL " &
                                    "               ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " &
                                    " LEFT JOIN MTM_DEPT " &
                                    "               ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" &
                                    " WHERE " &
                                            "MTW_SEARCH_WORK.HOST_NM		= @HOST_NM  " &
                                    " AND ( " &
                                    "            MTM_HSP_CNL.FIXED_CD		= @FIXED_CD " &
                                    "     OR MTM_OUT_HSP_CNL.FIXED_CD       = @OUT_HSP_CNL_FIXED_CD " &
                                    "      )) AS c3 ON w.PATIENT_NO          = c3.PATIENT_NO" &
                                    "              AND w.HSP_HISTORY_NO      = c3.HSP_HISTORY_NO" &
                                    "              AND 3                     = c3.ROW_NO" &
                               " LEFT JOIN (" &
                                    "SELECT " &
                                            " LORRIRIA_CH.PATIENT_NO" &
                                           ",LORRIRIA_CH.HSP_HISTORY_NO" &
                                           ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" &
                                           ",DEPT_NM" &
                                           ",DEPT_RNM" &
                                           ", RTRIM(CONVERT(char, START_DT , 111))  AS START_DT " &
                                    " FROM " &
                                            "MTW_SEARCH_WORK " &
                                    " INNER JOIN LORRIRIA_CH " &
                                    "               ON MTW_SEARCH_WORK.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO" &
                                    "               AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" &
                                    " INNER JOIN MTM_HSP_CNL" &
                                    "               ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD " &
                                    " LEFT JOIN MTM_OUT_HSP_CNL " &
                                    "               ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " &
                                    " LEFT JOIN MTM_DEPT " &
                                    "               ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" &
                                    " WHERE " &
                                            "MTW_SEARCH_WORK.HOST_NM		= @HOST_NM  " &
                                    " AND ( " &
                                    "            MTM_HSP_CNL.FIXED_CD		= @FIXED_CD " &
                                    "     OR MTM_OUT_HSP_CNL.FIXED_CD       = @OUT_HSP_CNL_FIXED_CD " &
                                    "      )) AS c4 ON w.PATIENT_NO          = c4.PATIENT_NO" &
                                    "              AND w.HSP_HISTORY_NO      = c4.HSP_HISTORY_NO" &
                                    "              AND 4                     = c4.ROW_NO" &
                               " LEFT JOIN (" &
                                    "SELECT " &
                                            " LORRIRIA_CH.PATIENT_NO" &
                                           ",LORRIRIA_CH.HSP_HISTORY_NO" &
                                           ",ROW_NUMBER() OVER(PARTITION BY LORRIRIA_CH.PATIENT_NO,LORRIRIA_CH.HSP_HISTORY_NO ORDER BY LORRIRIA_CH.CH_NO ) AS ROW_NO" &
                                           ",DEPT_NM" &
                                           ",DEPT_RNM" &
                                           ", RTRIM(CONVERT(char, START_DT , 111))  AS START_DT " &
                                    " FROM " &
                                            "MTW_SEARCH_WORK " &
                                    " INNER JOIN LORRIRIA_CH " &
                                    "               ON MTW_SEARCH_WORK.PATIENT_NO		= LORRIRIA_CH.PATIENT_NO" &
                                    "               AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = LORRIRIA_CH.HSP_HISTORY_NO" &
                                    " INNER JOIN MTM_HSP_CNL" &
                                    "               ON LORRIRIA_CH.START_CNL_CD				= MTM_HSP_CNL.HSP_CNL_CD " &
                                    " LEFT JOIN MTM_OUT_HSP_CNL " &
                                    "               ON LORRIRIA_CH.END_CNL_CD				= MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " &
                                    " LEFT JOIN MTM_DEPT " &
                                    "               ON LORRIRIA_CH.DEPT_CD					= MTM_DEPT.DEPT_CD" &
                                    " WHERE " &
                                            "MTW_SEARCH_WORK.HOST_NM		= @HOST_NM  " &
                                    " AND ( " &
                                    "            MTM_HSP_CNL.FIXED_CD		= @FIXED_CD " &
                                    "     OR MTM_OUT_HSP_CNL.FIXED_CD       = @OUT_HSP_CNL_FIXED_CD " &
                                    "      )) AS c5 ON w.PATIENT_NO          = c5.PATIENT_NO" &
                                    "              AND w.HSP_HISTORY_NO      = c5.HSP_HISTORY_NO" &
                                    "              AND 5                     = c5.ROW_NO" &
                               " LEFT JOIN ( " &
                                    "SELECT " &
                                            "r.PATIENT_NO" &
                                            ",r.HSP_HISTORY_NO" &
                                            ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN " &
                                                " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT   , 111)) " &
                                            " WHEN @LENDUNIT_VALB THEN " &
                                                " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " &
                                            " ELSE NULL END AS RECORD_RECEIPT_DT" &
                                            ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN " &
                                                "ih.RECORD_MNGSTATUS_CD  " &
                                            " WHEN @LENDUNIT_VALB THEN " &
                                                "ib.RECORD_MNGSTATUS_CD  " &
                                            " ELSE NULL END AS RECORD_MNGSTATUS_CD" &
                                            ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN " &
                                                " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT    , 111)) " &
                                            " WHEN @LENDUNIT_VALH THEN " &
                                                " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT    , 111)) " &
                                            " WHEN @LENDUNIT_VALB THEN " &
                                                " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT    , 111)) " &
                                            " ELSE NULL END AS SUMMARY_RECEIPT_DT" &
                                            ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN " &
                                                "ic.SUMMARY_MNGSTATUS_CD  " &
                                            " WHEN @LENDUNIT_VALH THEN " &
                                                "ih.SUMMARY_MNGSTATUS_CD  " &
                                            " WHEN @LENDUNIT_VALB THEN " &
                                                "ib.SUMMARY_MNGSTATUS_CD  " &
                                            " ELSE NULL END AS SUMMARY_MNGSTATUS_CD" &
                                            ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN " &
                                                " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT   , 111)) " &
                                            " WHEN @LENDUNIT_VALH THEN " &
                                                " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT   , 111)) " &
                                            " WHEN @LENDUNIT_VALB THEN " &
                                                " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT   , 111)) " &
                                            " ELSE NULL END AS SUMMARY_APPROVAL_DT " &
                                    " FROM " &
                                            "MTW_SEARCH_WORK   AS r " &
                                    " LEFT JOIN LORRIRIA_LENDITM  AS ih " &
                                    "        ON r.PATIENT_NO		    = ih.PATIENT_NO" &
                                    "	     AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" &
                                    "	     AND 0			 		    = ih.CH_NO " &
                                    " LEFT JOIN LORRIRIA_LENDITM	AS ib " &
                                    "        ON r.PATIENT_NO		    = ib.PATIENT_NO" &
                                    "	     AND 0					    = ib.HSP_HISTORY_NO" &
                                    "	     AND 0					    = ib.CH_NO " &
                                    " LEFT JOIN LORRIRIA_CH                ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO" &
                                    "	     AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO" &
                                    "	     AND @FLG_CD_ON 		    = LORRIRIA_CH.MAIN_DPM_FLG " &
                                    " LEFT JOIN LORRIRIA_LENDITM	AS ic " &
                                    "        ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO" &
                                    "	     AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" &
                                    "	     AND LORRIRIA_CH.CH_NO           = ic.CH_NO " &
                                     " WHERE " &
                                            "r.HOST_NM = @HOST_NM" &
                               ") AS  l ON w.PATIENT_NO          = l.PATIENT_NO" &
                               "       AND w.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" &
                               " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" &
                               " LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" &
                               " LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" &
                               " LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD" &
                               " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" &
                               " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" &
                               " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
                               " LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" &
                               " LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" &
                               " LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" &
                               " LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" &
                               " LEFT JOIN MTM_PLAN_EMERGENCY                ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" &
                               " LEFT JOIN MTM_HSP_AIM                       ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" &
                               " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" &
                               " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" &
                               " LEFT JOIN MTM_SELF_OTHER_HSP_DIV            ON h.LAST_SELF_OTHER_HSP_DIV = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" &
                               " LEFT JOIN MTM_HSP_FORM			             ON h.HSP_FORM_CD		  = MTM_HSP_FORM.HSP_FORM_CD" &
                               " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE1	 ON '001' = H_FREE1.ITEM_CD AND h.HSP_FREEITEM1 = H_FREE1.CNT_CD" &
                               " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE2	 ON '002' = H_FREE2.ITEM_CD AND h.HSP_FREEITEM2 = H_FREE2.CNT_CD" &
                               " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE3	 ON '003' = H_FREE3.ITEM_CD AND h.HSP_FREEITEM3 = H_FREE3.CNT_CD" &
                               " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE4	 ON '004' = H_FREE4.ITEM_CD AND h.HSP_FREEITEM4 = H_FREE4.CNT_CD" &
                               " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE5	 ON '005' = H_FREE5.ITEM_CD AND h.HSP_FREEITEM5 = H_FREE5.CNT_CD" &
                               " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE6	 ON '006' = H_FREE6.ITEM_CD AND h.HSP_FREEITEM6 = H_FREE6.CNT_CD" &
                               " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L1_MNG  ON @LENDITEM_M = L1_MNG.LENDITEM_CD AND l.RECORD_MNGSTATUS_CD  = L1_MNG.MNGSTATUS_CD" &
                               " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L2_MNG  ON @LENDITEM_S = L2_MNG.LENDITEM_CD AND l.SUMMARY_MNGSTATUS_CD = L2_MNG.MNGSTATUS_CD" &
                               " WHERE w.HOST_NM = @HOST_NM ORDER BY w.OUT_ORDER"


        Catch ex As Exception
            ' A bare Throw passes the exception on with its original stack trace.
            Throw
        End Try

    End Function

    '------------------------------------------------------------------------------------------
    ' 機能:SQLパラメータの追加
    ' 返値:なし
    ' 引数: ByVal db As TELREMEX.clsDB                   [IN ]DBクラス
    ' 機能説明: Excel出力用SQLのパラメータを追加する
    ' 備考:
    '------------------------------------------------------------------------------------------
    Protected Overrides Sub addParam(ByVal db As TELREMEX.clsDB)
        ' Only @FIXED_CD and @OUT_HSP_CNL_FIXED_CD are added here, and both appear only inside the
        ' c1 to c5 subqueries. Changing either value therefore changes which department changes
        ' fill the five department column groups, but not which stays are listed or in what order.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "addParam", "診療情報管理", CST_LOG_CLASS, "追加 START")

        ' The Catch below only rethrows. Any failure in setParamDa or setValDa leaves this method
        ' as it arrived, and the START line is the only log entry written here.
        Try

            ' The parameter names used here must match the tokens in the getSelectSql text
            ' character for character, including the leading @.
            With db
                ' Both fixed codes are 1. In c1 to c5 this means a change row qualifies when
                ' either its start path master or its end path master has fixed code 1.
                .setParamDa("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' With @FIXED_CD equal to 1, a change whose start path master has FIXED_CD 1 is
                ' numbered even when its end path is missing or has a different fixed code.
                .setValDa("@FIXED_CD", 1, False)

                ' This value is matched against MTM_OUT_HSP_CNL, which is left-joined. A
                ' change with no end path therefore qualifies only through its start path.
                .setParamDa("@OUT_HSP_CNL_FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' For example, a change whose start path has fixed code 2 and whose end path has
                ' fixed code 1 still qualifies and takes the next ROW_NO. A change with start 2
                ' and no end path is skipped and does not use up one of the five slots.
                .setValDa("@OUT_HSP_CNL_FIXED_CD", 1, False)

            End With

        Catch ex As Exception
            ' Nothing is logged on failure here, so any record of a parameter error depends on how
            ' the caller handles the rethrown exception.
            Throw
        End Try

    End Sub


    '------------------------------------------------------------------------------------------
    ' 機能:カラム名のヘッダ部作成
    ' 返値:String   ヘッダ文字列
    ' 機能説明: データ部タイトルを作成する
    ' 備考:
    '------------------------------------------------------------------------------------------
    Protected Overrides Function getHeader() As String
        ' The header is one comma-separated caption line. Fixed captions cover the columns that
        ' come straight from the query, and twelve free-item captions are read from MTM_HSP_ITM on
        ' each call and inserted after 院内感染有無. That position puts them over H_FREE1 to H_FREE6,
        ' which follow HSP_INFECTION_CHK_NM in the select list.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", "診療情報管理", CST_LOG_CLASS, "データ部タイトル START")

        ' This starts as Nothing, and &= treats Nothing as an empty string, so the first
        ' append needs no special case.
        Dim data As String = Nothing
        ' tRows is reused for all six lookups, and after the loop it holds whatever the last
        ' dt.Select returned.
        Dim tRows() As DataRow = Nothing

        ' If the caption query or a lookup fails, no header is returned. The Using blocks still
        ' dispose the DataTable and the connection as the exception passes out.
        Try

            ' This connection is opened here for the captions alone and is separate from the
            ' db that addParam receives.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' dt is filled once with every named item, so the six lookups below filter in
                ' memory rather than querying the database once per code.
                Using dt As New DataTable

                    ' Rows whose ITEM_NM is empty are excluded, and so are rows where it is
                    ' NULL, since NULL <> '' is never true. Such items get blank captions
                    ' below.
                    db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_HSP_ITM WHERE ITEM_NM <> ''", False)
                    ' Item codes in the master other than 001 to 006 are read into dt here but
                    ' never matched by the loop.
                    db.execQueryDa(dt)

                    ' In VB the value in New String(5) is the upper bound, not the length, so this
                    ' array has six elements, indices 0 to 5.
                    Dim l_items() As String = New String(5) {}

                    ' The codes go in the order 001 to 006 to match H_FREE1 to H_FREE6 in the
                    ' query. Reordering them would put captions over the wrong values.
                    l_items(0) = "001"
                    l_items(1) = "002"
                    l_items(2) = "003"
                    l_items(3) = "004"
                    l_items(4) = "005"
                    ' A seventh code would need a seventh H_FREE join and its two select columns
                    ' in getSelectSql, plus a larger array bound here. Otherwise captions and
                    ' values drift apart from that point on.
                    l_items(5) = "006"


                    ' Each code adds a leading comma and two captions, so data always holds 12
                    ' fields. For example, if only 002 is set, data is
                    ' ",,,Name,Short,,,,,,,,": two empty fields, the two captions, then eight
                    ' empty fields.
                    For Each l_key As String In l_items

                        ' The keys are fixed three-character codes, so the filter string needs
                        ' no escaping.
                        tRows = dt.Select("ITEM_CD='" & l_key & "'")

                        ' A code that is missing from dt still adds two empty columns. This
                        ' keeps every later caption above its SQL column.
                        If tRows IsNot Nothing AndAlso tRows.Length >= 1 Then
                            ' If a code appears more than once in the master, only the first
                            ' row returned is used.
                            data &= String.Format(",{0},{1}", tRows(0).Item("ITEM_NM").ToString, tRows(0).Item("ITEM_RNM").ToString)
                        Else
                            ' For example, with no row for 004, this branch still adds two empty
                            ' fields. Data keeps its 12 fields, and the captions for 005 stay in
                            ' fields 9 and 10, above H_FREE5.
                            data &= ",,"
                        End If

                    Next

                End Using
            End Using

            ' {0} comes right after 院内感染有無 with no comma because data begins with its own
            ' comma.
            Return String.Format("患者番号,入退院歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),退院日,退院時刻,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,ＤＰＣ,備考,転科有無,兼科有無,治験有無,院内感染有無{0},診療科１,診療科１(略称),診療科１開始日,診療科２,診療科２(略称),診療科２開始日,診療科３,診療科３(略称),診療科３開始日,診療科４,診療科４(略称),診療科４開始日,診療科５,診療科５(略称),診療科５開始日,カルテ受領日,カルテ管理状況,カルテ管理状況(略称),サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ承認日", data)

        Catch ex As Exception
            ' Because the exception is rethrown, a failed caption lookup stops the header entirely
            ' rather than falling back to the fixed captions with blank free items.
            Throw
        Finally
            ' Clearing these in Finally only drops the local references and has no effect on
            ' the returned string.
            data = Nothing
            tRows = Nothing
        End Try

    End Function


End Class
