''' <summary>
''' Holds the SQL and header text for a CSV or Excel export of test records. Each record is joined
''' with its patient's basic details, latest address, death record, admission, and
''' department-history record. A caller fills MTW_SEARCH_WORK with rows for its host name and then
''' runs sqlSel, binding the check and flag parameters. The caption strings follow the SELECT column
''' order one-to-one, so adding, removing or moving a column in one place needs the same change in
''' the other. The private pieces split the same query and header into a patient/admission part and
''' a test part.
''' </summary>
Public NotInheritable Class sqlMRP090E010

	''' <summary>
	''' Column captions for sqlSel, one per selected column and in the same order: 26 patient and
	''' death captions, {0}, 23 admission captions, {0}, 20 department-history captions and 10 test
	''' captions, 81 in all. Both {0} slots sit where h.BYOREKI_NO and c.BYOREKI_NO are selected.
	''' With String.Format, one argument fills both slots with the same caption.
	''' </summary>
	Public Const excel_Header As String = _
		"患者番号,入退院歴番号," & _
		"科歴番号,氏名,氏名カナ," & _
		"性別,生年月日,血液型," & _
		"Ｒｈ,最新住所郵便番号,最新住所診療圏," & _
		"最新住所診療圏(略称),最新住所,死亡場所," & _
		"死亡場所(略称),死亡日,死亡時刻," & _
		"死亡時年齢,死亡時月齢,死亡時日齢," & _
		"死亡区分,死亡区分(略称),術後死亡区分," & _
		"術後死亡区分(略称),剖検有無,剖検番号," & _
		"{0}," & _
		"診療科,診療科(略称),病棟," & _
		"病棟(略称),医師,入院日," & _
		"入院時年齢,入院時月齢,入院時日齢," & _
		"入院経路,入院経路(略称),退院日," & _
		"退院時年齢,退院時月齢,退院時日齢," & _
		"退院経路,退院経路(略称),退院転帰," & _
		"退院転帰(略称),在院日数,入院フラグ," & _
		"退院フラグ,主科フラグ," & _
		"{0}," & _
		"診療科,診療科(略称),病棟," & _
		"病棟(略称),医師,開始日," & _
		"開始時年齢,開始時月齢,開始時日齢," & _
		"開始経路,開始経路(略称),終了日," & _
		"終了時年齢,終了時月齢,終了時日齢," & _
		"終了経路,終了経路(略称),終了転帰," & _
		"終了転帰(略称),在院日数,検査区分," & _
		"検査区分(略称),ＩＣＤ９ＣＭコード,点数表コード," & _
		"検査名,実施日,補助区分," & _
		"補助区分(略称),備考１,備考２"

	''' <summary>
	''' Same captions as excel_Header but ending at the department-history stay length, without the
	''' ten test captions. It has the same two {0} slots, so it lines up with sqlColBHC the way
	''' excel_Header lines up with sqlSel.
	''' </summary>
	Private Const excel_HeaderBHC As String = _
		"患者番号,入退院歴番号," & _
		"科歴番号,氏名,氏名カナ," & _
		"性別,生年月日,血液型," & _
		"Ｒｈ,最新住所郵便番号,最新住所診療圏," & _
		"最新住所診療圏(略称),最新住所,死亡場所," & _
		"死亡場所(略称),死亡日,死亡時刻," & _
		"死亡時年齢,死亡時月齢,死亡時日齢," & _
		"死亡区分,死亡区分(略称),術後死亡区分," & _
		"術後死亡区分(略称),剖検有無,剖検番号," & _
		"{0}," & _
		"診療科,診療科(略称),病棟," & _
		"病棟(略称),医師,入院日," & _
		"入院時年齢,入院時月齢,入院時日齢," & _
		"入院経路,入院経路(略称),退院日," & _
		"退院時年齢,退院時月齢,退院時日齢," & _
		"退院経路,退院経路(略称),退院転帰," & _
		"退院転帰(略称),在院日数,入院フラグ," & _
		"退院フラグ,主科フラグ," & _
		"{0}," & _
		"診療科,診療科(略称),病棟," & _
		"病棟(略称),医師,開始日," & _
		"開始時年齢,開始時月齢,開始時日齢," & _
		"開始経路,開始経路(略称),終了日," & _
		"終了時年齢,終了時月齢,終了時日齢," & _
		"終了経路,終了経路(略称),終了転帰," & _
		"終了転帰(略称),在院日数"

	''' <summary>
	''' Starts with a comma so it can be appended straight after excel_HeaderBHC. For example,
	''' excel_HeaderBHC &amp; excel_HeaderMe gives the same caption list as excel_Header.
	''' </summary>
	Private Const excel_HeaderMe As String = _
		",検査区分," & _
		"検査区分(略称),ＩＣＤ９ＣＭコード,点数表コード," & _
		"検査名,実施日,補助区分," & _
		"補助区分(略称),備考１,備考２"

	''' <summary>
	''' Export query. Work rows are INNER JOINed to LORRIRIA_TEST on patient, admission,
	''' department-history and serial number, so a work row with no matching test produces no
	''' output. Every other join is LEFT, so a missing master or history row only leaves its columns
	''' NULL. Dates use CONVERT style 111 (yyyy/mm/dd) into an untyped char, which SQL Server pads
	''' to 30 characters, so RTRIM strips the trailing spaces. The autopsy CASE maps only the ON and
	''' OFF codes, and any other code gives NULL. Each flag CASE maps only the ON code, so an off
	''' flag is exported blank rather than as a name. LORRIRIA_DEATH is matched on patient number
	''' alone, so each death row for that patient pairs with each of its work rows. The address
	''' columns come from a second LORRIRIA_CH join (bc) keyed by NEW_HSP_NO and NEW_CH_NO rather
	''' than the row's own admission. The WHERE clause limits output to the caller's host name, and
	''' OUT_ORDER sets the row order.
	''' </summary>
	Public Const sqlSel As String _
		= "SELECT " _
		& " w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO" _
		& ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
		& ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT,MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM" _
		& ",bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM" _
		& ",bc.ADDRESS_NM,MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM" _
		& ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT,d.DEATH_TIME,d.DEATH_AGE" _
		& ",d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE,MTM_DEATH_DIV.DEATH_DIV_NM" _
		& ",MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
		& ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
		& " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" _
		& ",d.AUTOPSY_NO,h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM" _
		& ",H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM" _
		& ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT,h.HSP_AGE,h.HSP_MONTH_AGE" _
		& ",h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM" _
		& ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT,h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE" _
		& ",h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM" _
		& ",H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS" _
		& ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
		& ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
		& ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
		& ",c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM" _
		& ",C_WARD.WARD_NM,C_WARD.WARD_RNM,C_STAFF.STAFF_NM" _
		& ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT,c.START_AGE,c.START_MONTH_AGE" _
		& ",c.START_DAY_AGE,C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM" _
		& ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT,c.END_AGE,c.END_MONTH_AGE" _
		& ",c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM" _
		& ",C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS" _
		& ",MTM_TEST_DIV.TEST_DIV_NM,MTM_TEST_DIV.TEST_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.TEST_NM" _
		& ", RTRIM(CONVERT(char, i.TEST_DT , 111))  AS TEST_DT,MTM_TEST_ASST_DIV.TEST_ASST_DIV_NM,MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM" _
		& ",i.REMARKS1,i.REMARKS2" _
		& " FROM MTW_SEARCH_WORK AS w" _
		& " INNER JOIN LORRIRIA_TEST AS i" _
		& "           ON w.PATIENT_NO         = i.PATIENT_NO" _
		& "                                   AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
		& "                                   AND w.CH_NO              = i.CH_NO" _
		& "                                   AND w.SERIAL_NO          = i.TEST_SERIAL_NO" _
		& " LEFT JOIN MTM_TEST_DIV" _
		& "             ON i.TEST_DIV           = MTM_TEST_DIV.TEST_DIV_CD" _
		& " LEFT JOIN MTM_TEST_ASST_DIV" _
		& "        ON i.ASST_DIV           = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD " _
		& " LEFT JOIN QUAVOTEC_BASICINFO        AS b" _
		& "         ON w.PATIENT_NO          = b.PATIENT_NO " _
		& " LEFT JOIN LORRIRIA_HSP              AS h" _
		& "         ON w.PATIENT_NO          = h.PATIENT_NO" _
		& "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
		& " LEFT JOIN LORRIRIA_CH               AS c" _
		& "         ON w.PATIENT_NO          = c.PATIENT_NO" _
		& "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
		& "                                             AND w.CH_NO               = c.CH_NO " _
		& " LEFT JOIN LORRIRIA_DEATH            AS d" _
		& "         ON w.PATIENT_NO          = d.PATIENT_NO " _
		& " LEFT JOIN LORRIRIA_CH               AS bc" _
		& "        ON w.PATIENT_NO          = bc.PATIENT_NO" _
		& "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
		& "                                             AND w.NEW_CH_NO           = bc.CH_NO " _
		& " LEFT JOIN XTM_GENDER" _
		& "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
		& " LEFT JOIN MTM_BLOODTYPE" _
		& "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
		& " LEFT JOIN MTM_RH" _
		& "                            ON b.RH_CD               = MTM_RH.RH_CD " _
		& " LEFT JOIN MTM_AREA             AS BC_AREA" _
		& "   ON bc.AREA_CD            = BC_AREA.AREA_CD " _
		& " LEFT JOIN MTM_DEATH_LCT				" _
		& "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
		& " LEFT JOIN MTM_DEATH_DIV" _
		& "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
		& " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
		& "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
		& " LEFT JOIN MTM_DEPT             AS H_DEPT" _
		& "    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
		& " LEFT JOIN MTM_WARD             AS H_WARD" _
		& "    ON h.WARD_CD			  = H_WARD.WARD_CD " _
		& " LEFT JOIN XTM_STAFF            AS H_STAFF" _
		& "   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
		& " LEFT JOIN MTM_HSP_CNL          AS H_CNL" _
		& "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
		& " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" _
		& "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
		& " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" _
		& " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
		& " LEFT JOIN MTM_DEPT             AS C_DEPT" _
		& "    ON c.DEPT_CD             = C_DEPT.DEPT_CD " _
		& " LEFT JOIN MTM_WARD             AS C_WARD" _
		& "    ON c.WARD_CD			  = C_WARD.WARD_CD " _
		& " LEFT JOIN XTM_STAFF            AS C_STAFF" _
		& "   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " _
		& " LEFT JOIN MTM_HSP_CNL          AS C_CNL" _
		& "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " _
		& " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" _
		& "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " _
		& " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" _
		& " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
		& " WHERE w.HOST_NM = @HOST_NM" _
		& " ORDER BY w.OUT_ORDER"

	''' <summary>
	''' Patient, death, admission and department-history columns of sqlSel, in the same order and
	''' with the same parameterised CASE expressions, ending at c.HSP_DAYS. It has no leading SELECT
	''' or trailing comma, so whatever follows must begin with a comma, as sqlColMe does.
	''' </summary>
	Private Const sqlColBHC As String = " w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO" _
		& ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
		& ", RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT,MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM" _
		& ",bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM" _
		& ",bc.ADDRESS_NM,MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM" _
		& ", RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT,d.DEATH_TIME,d.DEATH_AGE" _
		& ",d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE,MTM_DEATH_DIV.DEATH_DIV_NM" _
		& ",MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
		& ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" _
		& " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK" _
		& ",d.AUTOPSY_NO,h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM" _
		& ",H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM" _
		& ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT,h.HSP_AGE,h.HSP_MONTH_AGE" _
		& ",h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM" _
		& ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT,h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE" _
		& ",h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM" _
		& ",H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS" _
		& ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
		& ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
		& ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
		& ",c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM" _
		& ",C_WARD.WARD_NM,C_WARD.WARD_RNM,C_STAFF.STAFF_NM" _
		& ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT,c.START_AGE,c.START_MONTH_AGE" _
		& ",c.START_DAY_AGE,C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM" _
		& ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT,c.END_AGE,c.END_MONTH_AGE" _
		& ",c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM" _
		& ",C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS"
	''' <summary>
	''' The LEFT JOINs from sqlSel that feed the sqlColBHC columns, copied in the same order with
	''' the same aliases b, h, c, d and bc. It starts with a join rather than FROM, so it needs a
	''' preceding FROM that introduces alias w. The ON clauses read w.PATIENT_NO, w.HSP_HISTORY_NO,
	''' w.CH_NO, w.NEW_HSP_NO and w.NEW_CH_NO, so w must provide those columns.
	''' </summary>
	Private Const sqlTblBHC As String _
		= "  LEFT JOIN QUAVOTEC_BASICINFO        AS b" _
		& "         ON w.PATIENT_NO          = b.PATIENT_NO " _
		& " LEFT JOIN LORRIRIA_HSP              AS h" _
		& "         ON w.PATIENT_NO          = h.PATIENT_NO" _
		& "                                              AND w.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
		& " LEFT JOIN LORRIRIA_CH               AS c" _
		& "         ON w.PATIENT_NO          = c.PATIENT_NO" _
		& "                                              AND w.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
		& "                                             AND w.CH_NO               = c.CH_NO " _
		& " LEFT JOIN LORRIRIA_DEATH            AS d" _
		& "         ON w.PATIENT_NO          = d.PATIENT_NO " _
		& " LEFT JOIN LORRIRIA_CH               AS bc" _
		& "        ON w.PATIENT_NO          = bc.PATIENT_NO" _
		& "                                              AND w.NEW_HSP_NO          = bc.HSP_HISTORY_NO" _
		& "                                             AND w.NEW_CH_NO           = bc.CH_NO " _
		& " LEFT JOIN XTM_GENDER" _
		& "                        ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
		& " LEFT JOIN MTM_BLOODTYPE" _
		& "                     ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
		& " LEFT JOIN MTM_RH" _
		& "                            ON b.RH_CD               = MTM_RH.RH_CD " _
		& " LEFT JOIN MTM_AREA             AS BC_AREA" _
		& "   ON bc.AREA_CD            = BC_AREA.AREA_CD " _
		& " LEFT JOIN MTM_DEATH_LCT				" _
		& "     ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
		& " LEFT JOIN MTM_DEATH_DIV" _
		& "                     ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
		& " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
		& "           ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
		& " LEFT JOIN MTM_DEPT             AS H_DEPT" _
		& "    ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
		& " LEFT JOIN MTM_WARD             AS H_WARD" _
		& "    ON h.WARD_CD			  = H_WARD.WARD_CD " _
		& " LEFT JOIN XTM_STAFF            AS H_STAFF" _
		& "   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD " _
		& " LEFT JOIN MTM_HSP_CNL          AS H_CNL" _
		& "     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
		& " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL" _
		& "   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
		& " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME" _
		& " ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
		& " LEFT JOIN MTM_DEPT             AS C_DEPT" _
		& "    ON c.DEPT_CD             = C_DEPT.DEPT_CD " _
		& " LEFT JOIN MTM_WARD             AS C_WARD" _
		& "    ON c.WARD_CD			  = C_WARD.WARD_CD " _
		& " LEFT JOIN XTM_STAFF            AS C_STAFF" _
		& "   ON c.DOCTOR_CD			  = C_STAFF.STAFF_CD " _
		& " LEFT JOIN MTM_HSP_CNL          AS C_CNL" _
		& "     ON c.START_CNL_CD        = C_CNL.HSP_CNL_CD " _
		& " LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL" _
		& "   ON c.END_CNL_CD          = C_O_CNL.OUT_HSP_CNL_CD " _
		& " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME" _
		& " ON c.END_OUTCOME_CD      = C_OUTCOME.OUT_HSP_OUTCOME_CD"

	''' <summary>
	''' Test columns from sqlSel, starting with a comma so they follow sqlColBHC directly. Together
	''' they give the same 81 columns, in the same order, as sqlSel's select list. These columns use
	''' alias i, so sqlTblMe must also be in the FROM clause.
	''' </summary>
	Private Const sqlColMe As String _
		= ",MTM_TEST_DIV.TEST_DIV_NM,MTM_TEST_DIV.TEST_DIV_RNM,i.ICD9CM_CD,i.SCORE_CD,i.TEST_NM" _
		& ", RTRIM(CONVERT(char, i.TEST_DT , 111))  AS TEST_DT,MTM_TEST_ASST_DIV.TEST_ASST_DIV_NM,MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM" _
		& ",i.REMARKS1,i.REMARKS2"
	''' <summary>
	''' Test joins from sqlSel. The INNER JOIN keeps only work rows with a matching test, and
	''' w.SERIAL_NO is matched to i.TEST_SERIAL_NO. Each ON clause here refers only to w, i and the
	''' two test lookup tables. So the row filter is the same whether this text comes before or
	''' after sqlTblBHC, as long as alias w is already defined.
	''' </summary>
	Private Const sqlTblMe As String _
		= " INNER JOIN LORRIRIA_TEST AS i" _
		& "           ON w.PATIENT_NO         = i.PATIENT_NO" _
		& "                                   AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
		& "                                   AND w.CH_NO              = i.CH_NO" _
		& "                                   AND w.SERIAL_NO          = i.TEST_SERIAL_NO" _
		& " LEFT JOIN MTM_TEST_DIV" _
		& "             ON i.TEST_DIV           = MTM_TEST_DIV.TEST_DIV_CD" _
		& " LEFT JOIN MTM_TEST_ASST_DIV" _
		& "        ON i.ASST_DIV           = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD"

End Class


Public NotInheritable Class sqlMRP090R010

	''' <summary>
	''' Removes only this host's rows, leaving other hosts' search results in place. Running it
	''' before a new round of inserts stops rows from an earlier search from mixing with the new
	''' ones.
	''' </summary>
	Public Const sqlDel As String = "DELETE FROM MTW_SEARCH_TEST WHERE HOST_NM=@HOST_NM"

	Public Const sqlIns As String = _
		  "INSERT INTO MTW_SEARCH_TEST ( " _
		& "HOST_NM" _
		& ",DSPORDER,PATIENT_NO" _
		& ",HSP_HISTORY_NO,CH_NO,TEST_SERIAL_NO,LASTUPDUSER_CD" _
		& ",LASTUPD_DT" _
		& ") VALUES ( " _
		& "@HOST_NM" _
		& ",@DSPORDER,@PATIENT_NO" _
		& ",@HSP_HISTORY_NO,@CH_NO,@SERIAL_NO,@LASTUPDUSER_CD" _
		& ",@LASTUPD_DT" _
		& ")"

	Public Const sqlUpd As String _
		= "UPDATE MTW_SEARCH_TEST" _
		& " SET" _
		& " PATIENT_NM          =  b.PATIENT_NM" _
		& ",TEST_DIV            =  i.TEST_DIV" _
		& ",TEST_NM             =  i.TEST_NM" _
		& ",TEST_DT             =  i.TEST_DT" _
		& ",GENDER_CD           =  b.GENDER_CD" _
		& ",BIRTH_DT            =  b.BIRTH_DT" _
		& ",PATIENT_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)" _
		& ",PATIENT_MONTH_AGE	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)" _
		& ",PATIENT_DAY_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)" _
		& ",BYOREKI_NO          =  c.BYOREKI_NO" _
		& ",DEPT_CD             =  c.DEPT_CD" _
		& ",WARD_CD             =  c.WARD_CD" _
		& ",DOCTOR_CD           =  c.DOCTOR_CD" _
		& ",START_CNL_CD        =  c.START_CNL_CD" _
		& ",START_DT            =  c.START_DT" _
		& ",END_CNL_CD          =  c.END_CNL_CD" _
		& ",END_OUTCOME_CD      =  c.END_OUTCOME_CD" _
		& ",END_DT              =  c.END_DT" _
		& ",HSP_DAYS            =  c.HSP_DAYS" _
		& ",ICD9CM_CD			=  i.ICD9CM_CD" _
		& ",PATIENT_KNM			=  b.PATIENT_KNM" _
		& ",START_AGE			=  c.START_AGE" _
		& ",START_MONTH_AGE		=  c.START_MONTH_AGE" _
		& ",START_DAY_AGE		=  c.START_DAY_AGE" _
		& ",END_AGE				=  c.END_AGE" _
		& ",END_MONTH_AGE		=  c.END_MONTH_AGE" _
		& ",END_DAY_AGE			=  c.END_DAY_AGE" _
		& ",LASTUPDUSER_CD		= @LASTUPDUSER_CD" _
		& ",LASTUPD_DT			= @LASTUPD_DT" _
		& " FROM MTW_SEARCH_TEST AS w " _
		& "      LEFT JOIN QUAVOTEC_BASICINFO AS B " _
		& "                ON w.PATIENT_NO     = B.PATIENT_NO  " _
		& "    LEFT JOIN LORRIRIA_CH AS c " _
		& "                ON w.PATIENT_NO     = c.PATIENT_NO " _
		& "               AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO " _
		& "               AND w.CH_NO          = c.CH_NO  " _
		& "    LEFT JOIN LORRIRIA_TEST AS i " _
		& "                ON w.PATIENT_NO     = i.PATIENT_NO " _
		& "               AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO " _
		& "               AND w.CH_NO          = i.CH_NO " _
		& "               AND w.TEST_SERIAL_NO = i.TEST_SERIAL_NO" _
		& " WHERE w.HOST_NM=@HOST_NM"

End Class
