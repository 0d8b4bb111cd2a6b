''' <summary>
''' Gathers the column names, CSV header names, parameter names and SQL text used to read
''' list-management item definitions and the patient records they draw on; nothing here runs a
''' query. sqlSel_LTM_MNGITEM_ALL joins LTM_MNGITEM to LTM_MNGITEM_DEFINITION with a LEFT JOIN, so
''' an item with no definition row still appears with its MD columns null. SELECTED and the four
''' count columns are literal zeros in every row. The LORRIRIA_HSP and LORRIRIA_CH queries are built
''' by concatenation: the base SELECT with its PATIENT_NO filter, then any AND fragments, then the
''' ORDER BY fragment, with one parameter per placeholder used.
''' </summary>
Public Class sqlLTM_MNGITEM_DEFINITION
	'/ <summary>
	'/ LTM_MNGITEM_DEFINITION操作
	'/ 作成日: 2015/05/20
	'/ </summary>
	'/ <remarks></remarks>

	'** フィールド
	' LTM_MNGITEM_DEFINITION(リスト管理項目定義)
	Public Const itmMNGITEM_CD As String = "MNGITEM_CD" '管理項目
	Public Const itmPRE_CD As String = "PRE_CD" 'リスト値_プレフィクス
	Public Const itmUNIT_CD As String = "UNIT_CD" '単位
	Public Const itmDATATYPE_CD As String = "DATATYPE_CD" 'データタイプ
	Public Const itmCOPYSTOP_FLG As String = "COPYSTOP_FLG" 'コピー対象外
	Public Const itmIMPSTOP_FLG As String = "IMPSTOP_FLG" '取込対象外
	Public Const itmBYOREKI_FLG As String = "BYOREKI_FLG" '病歴フラグ
	''' <summary>
	''' The string BYOREKI_NO is shared with CSV_BYOREKI_NO and is also selected from LORRIRIA_HSP
	''' and LORRIRIA_CH, so one name reads it from any of these sources.
	''' </summary>
	Public Const itmBYOREKI_NO As String = "BYOREKI_NO" '病歴NO
	''' <summary>
	''' From here on most values come in pairs of a _FLG column and a value column, and both
	''' definition queries select both members of every pair.
	''' </summary>
	Public Const itmDIV1_FLG As String = "DIV1_FLG" '区分1フラグ
	Public Const itmDIV1_CD As String = "DIV1_CD" 'テキスト区分1:区分1(3)
	''' <summary>
	''' In the join query, the DIV1 and DIV2 values sit beside MI.DIV1TITLE and MI.DIV2TITLE and
	''' beside MI.DIV1TEXT_FLG and MI.DIV2TEXT_FLG.
	''' </summary>
	Public Const itmDIV2_FLG As String = "DIV2_FLG" '区分2フラグ
	Public Const itmDIV2_CD As String = "DIV2_CD" 'テキスト区分2:区分2(3)
	Public Const itmFIRSTRECEIVING_FLG As String = "FIRSTRECEIVING_FLG" '初回受療フラグ
	Public Const itmFIRSTRECEIVING_DT As String = "FIRSTRECEIVING_DT" '初回受療日
	Public Const itmRECIPIENT_FLG As String = "RECIPIENT_FLG" '記入者フラグ
	Public Const itmRECIPIENT_CD As String = "RECIPIENT_CD" '記入者
	''' <summary>
	''' KEEPLCT_CD and MNGSTATUS_CD carry no flag column. Their names match key columns of
	''' LTM_MNGITEMKEEPLCT and LTM_MNGITEMMNGSTATUS, whose queries filter on them together with
	''' MNGITEM_CD.
	''' </summary>
	Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD" '保管場所
	Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD" '管理項目状態
	Public Const itmREMARKS_FLG As String = "REMARKS_FLG" '備考フラグ
	Public Const itmREMARKS As String = "REMARKS" '備考
	''' <summary>
	''' In the join query, DATE1 and DATE2 sit beside MI.DATE1TITLE and MI.DATE2TITLE and beside
	''' MI.DATE1NEED_FLG and MI.DATE2NEED_FLG.
	''' </summary>
	Public Const itmDATE1_FLG As String = "DATE1_FLG" '日付1フラグ
	Public Const itmDATE1 As String = "DATE1" 'テキスト日付1:日付1(10)
	Public Const itmDATE2_FLG As String = "DATE2_FLG" '日付2フラグ
	Public Const itmDATE2 As String = "DATE2" 'テキスト日付2:日付2(10)
	''' <summary>
	''' This DOCTOR_CD is the definition's column. The same name is also selected from LORRIRIA_HSP
	''' and LORRIRIA_CH and matches CSV_DOCTOR_CD, so a lookup by this name reads whichever source
	''' produced the rows.
	''' </summary>
	Public Const itmDOCTOR_FLG As String = "DOCTOR_FLG" '対応医フラグ
	Public Const itmDOCTOR_CD As String = "DOCTOR_CD" '対応医
	''' <summary>
	''' MNGITEMCMB1 and MNGITEMCMB2 sit beside MI.MNGITEMCMB1TITLE and MI.MNGITEMCMB2TITLE in the
	''' join query. No itm constant here names those LTM_MNGITEM title columns.
	''' </summary>
	Public Const itmMNGITEMCMB1_FLG As String = "MNGITEMCMB1_FLG" 'コンボ値1フラグ
	Public Const itmMNGITEMCMB1 As String = "MNGITEMCMB1" 'コンボ値1
	Public Const itmMNGITEMCMB2_FLG As String = "MNGITEMCMB2_FLG" 'コンボ値2フラグ
	Public Const itmMNGITEMCMB2 As String = "MNGITEMCMB2" 'コンボ値2
	Public Const itmMNGITEMTEXT1_FLG As String = "MNGITEMTEXT1_FLG" 'テキスト値1フラグ
	Public Const itmMNGITEMTEXT1 As String = "MNGITEMTEXT1" 'テキスト値1
	Public Const itmMNGITEMTEXT2_FLG As String = "MNGITEMTEXT2_FLG" 'テキスト値2フラグ
	Public Const itmMNGITEMTEXT2 As String = "MNGITEMTEXT2" 'テキスト値2
	''' <summary>
	''' In sqlSel_LTM_MNGITEM_ALL each check value n is matched by the MI columns MNGITEMCHKnTITLE,
	''' MNGITEMCHKnTITLE_RNM and MNGITEMCHKnTITLE1.
	''' </summary>
	Public Const itmMNGITEMCHK1_FLG As String = "MNGITEMCHK1_FLG" 'チェック値1フラグ
	Public Const itmMNGITEMCHK1 As String = "MNGITEMCHK1" 'チェック値1
	Public Const itmMNGITEMCHK2_FLG As String = "MNGITEMCHK2_FLG" 'チェック値2フラグ
	Public Const itmMNGITEMCHK2 As String = "MNGITEMCHK2" 'チェック値2
	Public Const itmMNGITEMCHK3_FLG As String = "MNGITEMCHK3_FLG" 'チェック値3フラグ
	Public Const itmMNGITEMCHK3 As String = "MNGITEMCHK3" 'チェック値3
	Public Const itmMNGITEMCHK4_FLG As String = "MNGITEMCHK4_FLG" 'チェック値4フラグ
	Public Const itmMNGITEMCHK4 As String = "MNGITEMCHK4" 'チェック値4
	''' <summary>
	''' DEFAULTDSP_FLG is selected only by sqlSel_LTM_MNGITEM_ALL, not by sqlSel_LTM_MNGITEM.
	''' Because of the LEFT JOIN, it is null there for an item with no definition row. That query
	''' sorts by MI.DSPORDER then MI.MNGITEM_CD.
	''' </summary>
	Public Const itmDEFAULTDSP_FLG As String = "DEFAULTDSP_FLG" '初期表示フラグ
	' LORRIRIA_HSP(患者)
	Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD" '最終更新者ID
	Public Const itmLASTUPD_DT As String = "LASTUPD_DT" '最終更新日時
	''' <summary>
	''' LASTDEPT_CD is a column of QUAVOTEC_BASICINFO, as strSql_Sel_BasicInfo selects it, not of
	''' LORRIRIA_HSP.
	''' </summary>
	Public Const itmLASTDEPT_CD As String = "LASTDEPT_CD" '前回診療科
	''' <summary>
	''' DEPT_CD is selected from both LORRIRIA_HSP and LORRIRIA_CH, and it is filtered by
	''' strSql_Sel_Hsp_Where_Dept_Cd and strSql_Sel_Ch_Where_Dept_Cd.
	''' </summary>
	Public Const itmDEPT_CD As String = "DEPT_CD" '診療科
	''' <summary>
	''' HSP_DT and OUT_HSP_DT are selected from LORRIRIA_HSP, and CSV_HSP_DT and CSV_OUT_HSP_DT use
	''' the same strings.
	''' </summary>
	Public Const itmHSP_DT As String = "HSP_DT" '入院年月日
	Public Const itmOUT_HSP_DT As String = "OUT_HSP_DT" '退院年月日
	''' <summary>
	''' START_DT and END_DT are columns of LORRIRIA_CH, as strSql_Sel_Ch selects them, not of
	''' LORRIRIA_HSP.
	''' </summary>
	Public Const itmSTART_DT As String = "START_DT" '診療開始日付
	''' <summary>
	''' START_DT and END_DT are also columns of LTT_RESULT_DSP in strSql_Sel_Result_Dsp.
	''' </summary>
	Public Const itmEND_DT As String = "END_DT" '診療終了日付

	'**** CSVデータのカラム箇所
	Public Const CSV_DATA_TYPE As String = "DATA_TYPE" 'データ種別
	''' <summary>
	''' Several CSV names share their text with itm constants, for example BYOREKI_NO, DEPT_CD,
	''' HSP_DT, OUT_HSP_DT, DOCTOR_CD and LASTDEPT_CD. Each is a separate constant, so changing one
	''' string does not carry over to its twin.
	''' </summary>
	Public Const CSV_BYOREKI_NO As String = "BYOREKI_NO" '病歴NO
	Public Const CSV_DEPT_CD As String = "DEPT_CD" '診療科
	Public Const CSV_HSP_DT As String = "HSP_DT" '入院年月日（初診年月日)
	Public Const CSV_OUT_HSP_DT As String = "OUT_HSP_DT" '退院年月日
	Public Const CSV_DOCTOR_CD As String = "DOCTOR_CD" '医師コード
	Public Const CSV_TO_DEPT_DOCTOR_CD As String = "TO_DEPT_DOCTOR_CD" '他科医師コード
	Public Const CSV_TO_DEPT_BYOREKI_NO As String = "TO_DEPT_BYOREKI_NO" '他科病歴NO
	''' <summary>入院袋チェック</summary>
	Public Const CSV_HSP_FLG As String = "HSP_FLG" '入院袋チェック
	''' <summary>退院袋チェック</summary>
	Public Const CSV_OUT_HSP_FLG As String = "OUT_HSP_FLG" '退院袋チェック

	''' <summary>データ種別値 - 入院</summary>
	Public Const CSV_DATA_TYPE_HSP As String = "A"
	''' <summary>データ種別値 - 退院</summary>
	Public Const CSV_DATA_TYPE_OUT_HSP As String = "B"
	''' <summary>データ種別値 - 転棟</summary>
	Public Const CSV_DATA_TYPE_MOVE As String = "C"

	''' <summary>初回初診年月日</summary>
	Public Const CSV_FIRSTHSPVST_DT As String = "FIRSTHSPVST_DT" '初回初診年月日
	''' <summary>最終初診年月日</summary>
	Public Const CSV_LASTHSPVST_DT As String = "LASTHSPVST_DT" '最終初診年月日
	''' <summary>診療科（最終入院科名）</summary>
	Public Const CSV_LASTDEPT_CD As String = "LASTDEPT_CD" '診療科（最終入院科名）
	''' <summary>最終退院年月日</summary>
	Public Const CSV_LASTLEFTHSP_DT As String = "LASTLEFTHSP_DT" '最終退院年月日
	''' <summary>再初診年月日</summary>
	Public Const CSV_SECOND_LASTHSPVST_DT As String = "SECOND_LASTHSPVST_DT" '再初診年月日

	'** SQLステートメント小分け文字列
	' LTM_MNGITEM_DEFINITION(リスト管理項目定義)
	Public Const prmMNGITEM_CD As String = "@MNGITEM_CD" '管理項目
	' LORRIRIA_HSP(患者)
	Public Const prmPATIENT_NO As String = "@PATIENT_NO" '患者ID
	Public Const prmDEPT_CD As String = "@DEPT_CD" '診療科
	Public Const prmSTART_DT As String = "@START_DT" '診療開始日付
	Public Const prmEND_DT As String = "@END_DT" '診療終了日付
	Public Const prmHSP_DT As String = "@HSP_DT" '入院年月
	Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT" '退院年月
	Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO" '入院履歴№

	Public Const prmCH_NO As String = "@CH_NO" '内科情報番号
	''' <summary>
	''' HSP_FLG and OUT_HSP_FLG are filtered only on LORRIRIA_CH; strSql_Sel_Hsp does not select
	''' these columns.
	''' </summary>
	Public Const prmHSP_FLG As String = "@HSP_FLG" '入院袋フラグ
	''' <summary>
	''' Both flag filters use =, so a NULL parameter value matches no row. To filter on both flags,
	''' append both fragments and add both parameters.
	''' </summary>
	Public Const prmOUT_HSP_FLG As String = "@OUT_HSP_FLG" '退院袋フラグ


	'** SQLステートメント
	' LTM_MNGITEM(リスト管理項目マスタ)
	Public Const sqlSel_LTM_MNGITEM_ALL As String = " SELECT " _
																		& " 0 AS SELECTED," _
																		& " MI.MNGITEM_CD," _
																		& " MI.MNGITEM_NM," _
																		& " 0 AS ALL_COUNT," _
																		& " 0 AS NORMAL_COUNT," _
																		& " 0 AS ERROR_COUNT," _
																		& " 0 AS SLIGHT_COUNT," _
																		& " MD.PRE_CD," _
																		& " MD.UNIT_CD," _
																		& " MD.DATATYPE_CD," _
																		& " MD.COPYSTOP_FLG," _
																		& " MD.IMPSTOP_FLG," _
																		& " MD.BYOREKI_FLG," _
																		& " MD.BYOREKI_NO," _
																		& " MD.DIV1_FLG," _
																		& " MD.DIV1_CD," _
																		& " MD.DIV2_FLG," _
																		& " MD.DIV2_CD," _
																		& " MD.FIRSTRECEIVING_FLG," _
																		& " MD.FIRSTRECEIVING_DT," _
																		& " MD.RECIPIENT_FLG," _
																		& " MD.RECIPIENT_CD," _
																		& " MD.KEEPLCT_CD," _
																		& " MD.MNGSTATUS_CD," _
																		& " MD.REMARKS_FLG," _
																		& " MD.REMARKS," _
																		& " MD.DATE1_FLG," _
																		& " MD.DATE1," _
																		& " MD.DATE2_FLG," _
																		& " MD.DATE2," _
																		& " MD.DOCTOR_FLG," _
																		& " MD.DOCTOR_CD," _
																		& " MD.MNGITEMCMB1_FLG," _
																		& " MD.MNGITEMCMB1," _
																		& " MD.MNGITEMCMB2_FLG," _
																		& " MD.MNGITEMCMB2," _
																		& " MD.MNGITEMTEXT1_FLG," _
																		& " MD.MNGITEMTEXT1," _
																		& " MD.MNGITEMTEXT2_FLG," _
																		& " MD.MNGITEMTEXT2," _
																		& " MD.MNGITEMCHK1_FLG," _
																		& " MD.MNGITEMCHK1," _
																		& " MD.MNGITEMCHK2_FLG," _
																		& " MD.MNGITEMCHK2," _
																		& " MD.MNGITEMCHK3_FLG," _
																		& " MD.MNGITEMCHK3," _
																		& " MD.MNGITEMCHK4_FLG," _
																		& " MD.MNGITEMCHK4," _
																		& " MD.DEFAULTDSP_FLG," _
																		& " MI.MNGITEM_RNM," _
																		& " MI.DIV1TITLE," _
																		& " MI.DIV1TITLE_RNM," _
																		& " MI.DIV1TEXT_FLG," _
																		& " MI.DIV2TITLE," _
																		& " MI.DIV2TITLE_RNM," _
																		& " MI.DIV2TEXT_FLG," _
																		& " MI.DATE1TITLE," _
																		& " MI.DATE1TITLE_RNM," _
																		& " MI.DATE1NEED_FLG," _
																		& " MI.DATE2TITLE," _
																		& " MI.DATE2TITLE_RNM," _
																		& " MI.DATE2NEED_FLG," _
																		& " MI.DOCTORDSP_FLG," _
																		& " MI.BYOREKITITLE," _
																		& " MI.BYOREKITITLE_RNM," _
																		& " MI.BYOREKINONEED_FLG," _
																		& " MI.MNGITEMCMB1TITLE," _
																		& " MI.MNGITEMCMB1TITLE_RNM," _
																		& " MI.MNGITEMCMB2TITLE," _
																		& " MI.MNGITEMCMB2TITLE_RNM," _
																		& " MI.MNGITEMTEXT1TITLE," _
																		& " MI.MNGITEMTEXT1TITLE_RNM," _
																		& " MI.MNGITEMTEXT2TITLE," _
																		& " MI.MNGITEMTEXT2TITLE_RNM," _
																		& " MI.MNGITEMTEXT3TITLE," _
																		& " MI.MNGITEMTEXT3TITLE_RNM," _
																		& " MI.MNGITEMCHK1TITLE," _
																		& " MI.MNGITEMCHK1TITLE_RNM," _
																		& " MI.MNGITEMCHK1TITLE1," _
																		& " MI.MNGITEMCHK2TITLE," _
																		& " MI.MNGITEMCHK2TITLE_RNM," _
																		& " MI.MNGITEMCHK2TITLE1," _
																		& " MI.MNGITEMCHK3TITLE," _
																		& " MI.MNGITEMCHK3TITLE_RNM," _
																		& " MI.MNGITEMCHK3TITLE1," _
																		& " MI.MNGITEMCHK4TITLE," _
																		& " MI.MNGITEMCHK4TITLE_RNM," _
																		& " MI.MNGITEMCHK4TITLE1," _
																		& " MI.COLOR_CD_R," _
																		& " MI.COLOR_CD_G," _
																		& " MI.COLOR_CD_B," _
																		& " MI.DSPORDER," _
																		& " MI.FIXED_CD1" _
																		& " FROM LTM_MNGITEM MI" _
																		& " LEFT JOIN LTM_MNGITEM_DEFINITION MD" _
																		& "    ON MD.MNGITEM_CD = MI.MNGITEM_CD" _
																		& " ORDER BY MI.DSPORDER, MI.MNGITEM_CD"
	' LTM_MNGITEM_DEFINITION(リスト管理項目定義)
	Public Const sqlSel_LTM_MNGITEM As String = " SELECT " _
																		& " PRE_CD," _
																		& " UNIT_CD," _
																		& " DATATYPE_CD," _
																		& " COPYSTOP_FLG," _
																		& " IMPSTOP_FLG," _
																		& " BYOREKI_FLG," _
																		& " BYOREKI_NO," _
																		& " DIV1_FLG," _
																		& " DIV1_CD," _
																		& " DIV2_FLG," _
																		& " DIV2_CD," _
																		& " FIRSTRECEIVING_FLG," _
																		& " FIRSTRECEIVING_DT," _
																		& " RECIPIENT_FLG," _
																		& " RECIPIENT_CD," _
																		& " KEEPLCT_CD," _
																		& " MNGSTATUS_CD," _
																		& " REMARKS_FLG," _
																		& " REMARKS," _
																		& " DATE1_FLG," _
																		& " DATE1," _
																		& " DATE2_FLG," _
																		& " DATE2," _
																		& " DOCTOR_FLG," _
																		& " DOCTOR_CD," _
																		& " MNGITEMCMB1_FLG," _
																		& " MNGITEMCMB1," _
																		& " MNGITEMCMB2_FLG," _
																		& " MNGITEMCMB2," _
																		& " MNGITEMTEXT1_FLG," _
																		& " MNGITEMTEXT1," _
																		& " MNGITEMTEXT2_FLG," _
																		& " MNGITEMTEXT2," _
																		& " MNGITEMCHK1_FLG," _
																		& " MNGITEMCHK1," _
																		& " MNGITEMCHK2_FLG," _
																		& " MNGITEMCHK2," _
																		& " MNGITEMCHK3_FLG," _
																		& " MNGITEMCHK3," _
																		& " MNGITEMCHK4_FLG," _
																		& " MNGITEMCHK4" _
																		& " FROM LTM_MNGITEM_DEFINITION " _
																		& " WHERE MNGITEM_CD = @MNGITEM_CD"

	'  LORRIRIA_HSP(患者)
	Public Const strSql_Sel_Hsp As String = "SELECT" _
															& " PATIENT_NO" _
															& ", HSP_HISTORY_NO" _
															& ", BYOREKI_NO" _
															& ", DEPT_CD" _
															& ", WARD_CD" _
															& ", DOCTOR_CD" _
															& ", HSP_CNL_CD" _
															& ", READMISSION_FLG" _
															& ", HSP_AIM_CD" _
															& ", HSP_FORM_CD" _
															& ", HSP_DT" _
															& ", HSP_TIME" _
															& ", HSP_AGE" _
															& ", HSP_MONTH_AGE" _
															& ", HSP_DAY_AGE" _
															& ", OUT_HSP_DT" _
															& ", OUT_HSP_TIME" _
															& ", OUT_HSP_AGE" _
															& ", OUT_HSP_MONTH_AGE" _
															& ", OUT_HSP_DAY_AGE" _
															& ", OUT_HSP_CNL_CD" _
															& ", OUT_HSP_OUTCOME_CD" _
															& ", HSP_DAYS" _
															& ", CHANGE_DEPT_CHK" _
															& ", HOLD_DEPT_CHK" _
															& ", TAKE_AMBULANCE_CHK" _
															& ", PLAN_EMERGENCY_CD" _
															& ", CLINICAL_TRIAL_CHK" _
															& ", LAST_SELF_OTHER_HSP_DIV" _
															& ", LAST_OUT_HSP_DT" _
															& ", DPC_NO" _
															& ", TOTAL_MED_COST" _
															& ", MED_COST_COUNT" _
															& ", EXCLUDE_STATISTICS_FLG" _
															& ", SAME_DISEASE_LAST_HSP_DT" _
															& ", REMARKS" _
															& ", HSP_INFECTION_CHK" _
															& ", HSP_FREEITEM1" _
															& ", HSP_FREEITEM2" _
															& ", HSP_FREEITEM3" _
															& ", HSP_FREEITEM4" _
															& ", HSP_FREEITEM5" _
															& ", HSP_FREEITEM6" _
															& ", DISEASE_READMISSION_FLG" _
															& ", STATURE" _
															& ", WEIGHT" _
															& ", TIME_OUT_FLG" _
															& ", DATA_CAPTURE_DT" _
															& ", NEW_REG_DT" _
															& " FROM LORRIRIA_HSP" _
															& " WHERE PATIENT_NO = @PATIENT_NO"
	Public Const strSql_Sel_Hsp_Where_Dept_Cd As String = "   AND DEPT_CD = @DEPT_CD"
	''' <summary>
	''' The date fragments compare with =, so they match only rows whose stored value equals the
	''' parameter exactly, and a NULL parameter matches none.
	''' </summary>
	Public Const strSql_Sel_Hsp_Where_Hsp_Dt As String = "   AND HSP_DT = @HSP_DT"
	Public Const strSql_Sel_Hsp_Where_Out_Hsp_Dt As String = "   AND OUT_HSP_DT = @OUT_HSP_DT"

	''' <summary>
	''' This fragment goes last. Because the base query fixes one PATIENT_NO, the first sort key
	''' never changes within a result, so rows come back in HSP_HISTORY_NO order.
	''' </summary>
	Public Const strSql_Sel_Hsp_Order As String = " ORDER BY PATIENT_NO, HSP_HISTORY_NO"
	''' <summary>
	''' Narrows the patient's rows to one history number, so together with the base filter it
	''' selects by patient and history number.
	''' </summary>
	Public Const strSql_Sel_Hsp_Where_Hsp_No As String = "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
	''' <summary>
	''' The IS NOT NULL fragments need no parameter. Appending both keeps only rows that have both
	''' an HSP_DT and an OUT_HSP_DT.
	''' </summary>
	Public Const strSql_Sel_Hsp_Where_Hsp_Dt_NotNull As String = "   AND HSP_DT IS NOT NULL"
	Public Const strSql_Sel_Hsp_Where_Out_Hsp_Dt_NotNull As String = "   AND OUT_HSP_DT IS NOT NULL"


	'  LORRIRIA_CH
	Public Const strSql_Sel_Ch As String = "SELECT" _
															& " PATIENT_NO" _
															& ", HSP_HISTORY_NO" _
															& ", CH_NO" _
															& ", BYOREKI_NO" _
															& ", DEPT_CD" _
															& ", WARD_CD" _
															& ", DOCTOR_CD" _
															& ", HSP_FLG" _
															& ", OUT_HSP_FLG" _
															& ", MAIN_DPM_FLG" _
															& ", ZIP_CD" _
															& ", AREA_CD" _
															& ", ADDRESS_NM" _
															& ", TELNUMBER" _
															& ", READMISSION_FLG" _
															& ", HSP_AIM_CD" _
															& ", HSP_FORM_CD" _
															& ", INTRODUCED_CD" _
															& ", INTRODUCED_NM" _
															& ", INTRODUCED_DOCTOR_NM" _
															& ", INTRODUCED_REMARKS" _
															& ", REFERENCE_CD" _
															& ", REFERENCE_NM" _
															& ", REFERENCE_DOCTOR_NM" _
															& ", REFERENCE_REMARKS" _
															& ", START_CNL_CD" _
															& ", START_DT" _
															& ", START_TIME" _
															& ", START_AGE" _
															& ", START_MONTH_AGE" _
															& ", START_DAY_AGE" _
															& ", END_DT" _
															& ", END_TIME" _
															& ", END_AGE" _
															& ", END_MONTH_AGE" _
															& ", END_DAY_AGE" _
															& ", HSP_DAYS" _
															& ", END_CNL_CD" _
															& ", END_OUTCOME_CD" _
															& ", STATURE" _
															& ", WEIGHT" _
															& ", INSURANCE_CD1" _
															& ", INSURANCE_CD2" _
															& ", INSURANCE_CD3" _
															& ", CURRENT_JOB_CD" _
															& ", FIRST_DIAGNOSIS_DT" _
															& ", OTHER_DEPT_CHK" _
															& ", BLOOD_TRAN_CHK" _
															& ", OPE_CHK" _
															& ", DPC_CD" _
															& ", TOTAL_MED_COST" _
															& ", INFECTION1" _
															& ", INFECTION2" _
															& ", INFECTION3" _
															& ", INFECTION4" _
															& ", INFECTION5" _
															& ", INFECTION6" _
															& ", OTHER_INFECTION" _
															& ", ALLERGY1" _
															& ", ALLERGY2" _
															& ", ALLERGY3" _
															& ", ALLERGY4" _
															& ", ALLERGY5" _
															& ", ALLERGY6" _
															& ", OTHER_ALLERGY" _
															& ", LAST_OUT_HSP_DT" _
															& ", LAST_SELF_OTHER_HSP_DIV" _
															& ", COMMENT" _
															& ", EXCLUDE_STATISTICS_FLG" _
															& ", REG_STATUS_CD" _
															& ", REG_FINISHED_DT" _
															& ", REG_PERSON_CD" _
															& ", DISEASE_COUNT" _
															& ", OPE_COUNT" _
															& ", CARE_COUNT" _
															& ", TEST_COUNT" _
															& ", ASST_ITM1_COUNT" _
															& ", ASST_ITM2_COUNT" _
															& ", CB_COUNT" _
															& ", EMERGENCY_COUNT" _
															& ", OTHER_DEPT_COUNT" _
															& ", MED_COST_COUNT" _
															& ", HOUSEHOLDER_NM" _
															& ", RELATION_CD" _
															& ", TAKE_AMBULANCE_CHK" _
															& ", PLAN_EMERGENCY_CD" _
															& ", CLINICAL_TRIAL_CHK" _
															& ", CNR_REG_COUNT" _
															& ", CNR_REG_EXPECTED_COUNT" _
															& ", SAME_DISEASE_LAST_HSP_DT" _
															& ", REMARKS" _
															& ", HSP_INFECTION_CHK" _
															& ", DISEASE_READMISSION_FLG" _
															& ", PATH_COUNT" _
															& ", PAST_JOB_CD" _
															& ", LIVE_TOGETHER_STATE_CD" _
															& ", INTRODUCTION_CHK" _
															& ", TIME_OUT_FLG" _
															& ", DATA_CAPTURE_DT" _
															& ", NEW_REG_DT" _
															& " FROM LORRIRIA_CH" _
															& " WHERE PATIENT_NO = @PATIENT_NO"

	''' <summary>
	''' Same rule as the LORRIRIA_HSP fragments: append after strSql_Sel_Ch, before
	''' strSql_Sel_Ch_Order, and add the matching parameter.
	''' </summary>
	Public Const strSql_Sel_Ch_Where_Dept_Cd As String = "   AND DEPT_CD = @DEPT_CD"
	''' <summary>
	''' These are equality filters on START_DT and END_DT in LORRIRIA_CH, with the same exact-match
	''' and NULL behavior as the LORRIRIA_HSP date fragments.
	''' </summary>
	Public Const strSql_Sel_Ch_Where_Start_Dt As String = "   AND START_DT = @START_DT"
	Public Const strSql_Sel_Ch_Where_End_Dt As String = "   AND END_DT = @END_DT"


	''' <summary>
	''' Within one patient the CH rows sort by HSP_HISTORY_NO then CH_NO, so rows sharing a history
	''' number come together in CH_NO order. For example, the pairs (1,2), (1,1), (2,1) come back as
	''' (1,1), (1,2), (2,1).
	''' </summary>
	Public Const strSql_Sel_Ch_Order As String = " ORDER BY PATIENT_NO, HSP_HISTORY_NO, CH_NO"
	''' <summary>
	''' Used alone, strSql_Sel_Ch_Where_Ch_no matches that CH_NO under every history number of the
	''' patient. Appending both fragments narrows the result to one history number and CH_NO pair.
	''' </summary>
	Public Const strSql_Sel_Ch_Where_Hsp_History_no As String = "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
	Public Const strSql_Sel_Ch_Where_Ch_no As String = "   AND CH_NO = @CH_NO"

	Public Const strSql_Sel_Ch_Where_Hsp_Flg_Ch As String = "   AND HSP_FLG = @HSP_FLG"
	Public Const strSql_Sel_Ch_Where_Out_Hsp_Flg_Ch As String = "   AND OUT_HSP_FLG = @OUT_HSP_FLG"

	' QUAVOTEC_BASICINFO
	Public Const strSql_Sel_BasicInfo As String = "SELECT PATIENT_NO, PATIENT_NM, PATIENT_KNM, PREVIOUS1_NM, PREVIOUS1_KNM, PREVIOUS2_NM, PREVIOUS2_KNM, GENDER_CD, BIRTH_DT, BLOODTYPE_CD, RH_CD, BLOOD_TRAN_CHK, RELATION_PATIENT_NO, SMOKING_CHK, SMOKING_START_AGE, SMOKING_END_AGE, SMOKING_COUNT, SMOKING_AGE, DRINKING_CHK, PREGNANCY_CHK, PREGNANCY_COUNT, CB_CHK, CB_COUNT, MENARCHE_AGE, MENOPAUSE_AGE, REMARKS, FIRSTHSPVST_DT, LASTHSPVST_DT, LASTDEPT_CD, LASTLEFTHSP_DT, NATIONALITY_CD, DOMICILE_ADDRESS_CD, DOMICILE_ADDRESS, CONTACT_PATIENT_NM, CONTACT_RELATION, CONTACT_ZIP_CD, CONTACT_TELNUMBER, CONTACT_ADDRESS" _
															& " FROM QUAVOTEC_BASICINFO" _
															& " WHERE PATIENT_NO = @PATIENT_NO"

End Class
