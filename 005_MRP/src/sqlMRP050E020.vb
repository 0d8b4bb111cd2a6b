Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports MRP.MRPCommon
Imports XCM.CaseCommon

''' <summary>
''' Holds only constants: the SQL text and the header of the patient data export.
''' </summary>
Public NotInheritable Class sqlMRP050E020
  ''' <summary>
  ''' These are parameter names, not values. They are concatenated into sqlTblDept, so the command
  ''' must carry values under exactly these names.
  ''' </summary>
  Public Const prmFIXED_DEPT_CHANGE_HSP As String = "@FIXED_DEPT_CHANGE_HSP"
  ''' <summary>
  ''' Both names appear twice in sqlTblDept, in crossed roles. _OUT marks the end route of the
  ''' earlier stay that FDC looks for, and also the current stay's end route that the TDC join
  ''' requires. _HSP marks the current stay's start route that the FDC join requires, and also the
  ''' start route of the later stay that TDC looks for. Each value is compared with FIXED_CD of a
  ''' route master.
  ''' </summary>
  Public Const prmFIXED_DEPT_CHANGE_OUT As String = "@FIXED_DEPT_CHANGE_OUT"
  ''' <summary>
  ''' After one String.Format pass, {0} is replaced and each {{0}} becomes {0}, ready for a second
  ''' pass. The two {{0}} slots line up with h.BYOREKI_NO and c.BYOREKI_NO. The {0} after 紹介先医師名 has
  ''' no comma before it, so the text put there must bring its own leading commas and cover the six
  ''' INFECTION_FLG_NM columns that precede 感染症その他.
  ''' </summary>
  Public Const excel_Header As String = _
    "患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所," & _
    "死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号," & _
    "{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数," & _
    "入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),転科元名,転科元名(略称),転科先名,転科先名(略称),病棟,病棟(略称),医師,郵便番号,診療圏,診療圏(略称),住所,電話番号,開始日,開始時刻,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),終了日,終了時刻,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,輸血有無,手術有無,治験有無,院内感染,対診有無,初診日,紹介状有無,紹介元名,紹介元医師名,紹介先名,紹介先医師名{0},感染症その他,アレルギー１,アレルギー２,アレルギー３,アレルギー４,アレルギー５,アレルギー６,アレルギーその他,現職,現職(略称),既職,既職(略称),ＤＰＣ,備考,保険１,保険１(略称),保険２,保険２(略称),保険３,保険３(略称),世帯主,続柄,続柄(略称),同居状況,コメント,がん登録数,がん登録予定数,登録状況,登録状況(略称),登録完了日,登録者,統計対象外フラグ,病名数,手術数,治療処置数,検査数,補足項目１数,補足項目２数,分娩数,救命救急数,対診科数,医療費数,パス数,主病名ＩＣＤ１０コード,主病名," & _
    "病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称)," & _
    "医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師," & _
    "カルテ受領日,カルテ管理状況,カルテ管理状況(略称),サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ承認日"
  ''' <summary>
  ''' "患者番号,入退院歴番号,科歴番号" followed by BH, C, Wa, Doc and L spells the same columns as excel_Header,
  ''' including the {0} and {{0}} slots. A column change must be made in both.
  ''' </summary>
  Private Const excel_HeaderBH As String = _
    ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所," & _
    "死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号," & _
    "{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数"
  ''' <summary>
  ''' Starts with a comma so it can follow excel_HeaderBH directly, and ends without one so that
  ''' excel_HeaderWa, which also opens with a comma, can follow it. Its columns run in the order of
  ''' sqlColC up to da.DISEASE. The ward and doctor columns at the end of sqlColC are split out into
  ''' excel_HeaderWa and excel_HeaderDoc. Several selected columns share names such as DEPT_NM or
  ''' STAFF_NM, so only position ties a value to its header text, and an added column must sit at
  ''' the same place in both.
  ''' </summary>
  Private Const excel_HeaderC As String = _
    ",入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),転科元名,転科元名(略称),転科先名,転科先名(略称),病棟,病棟(略称),医師,郵便番号,診療圏,診療圏(略称),住所,電話番号,開始日,開始時刻,開始時年齢,開始時月齢,開始時日齢," & _
    "開始経路,開始経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),終了日,終了時刻,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数," & _
    "入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,輸血有無,手術有無,治験有無,院内感染,対診有無,初診日,紹介状有無,紹介元名,紹介元医師名,紹介先名,紹介先医師名{0},感染症その他," & _
    "アレルギー１,アレルギー２,アレルギー３,アレルギー４,アレルギー５,アレルギー６,アレルギーその他,現職,現職(略称),既職,既職(略称),ＤＰＣ,備考,保険１,保険１(略称),保険２,保険２(略称),保険３,保険３(略称),世帯主,続柄,続柄(略称),同居状況,コメント,がん登録数,がん登録予定数,登録状況,登録状況(略称),登録完了日,登録者,統計対象外フラグ,病名数,手術数,治療処置数,検査数,補足項目１数,補足項目２数,分娩数,救命救急数,対診科数,医療費数,パス数,主病名ＩＣＤ１０コード,主病名"
  ''' <summary>
  ''' Five 病棟 and 病棟(略称) pairs, matching WARD_NM and WARD_RNM of a1 to a5 in that order. Showing a
  ''' sixth ward would take another LEFT JOIN of sqlSubWard with ROWNUM 6, two more columns in
  ''' sqlColC, and another pair here and in excel_Header.
  ''' </summary>
  Private Const excel_HeaderWa As String = _
    ",病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称),病棟,病棟(略称)"
  ''' <summary>
  ''' Five triples of 医師区分, 医師区分(略称) and 医師, matching DOCTOR_DIV_NM, DOCTOR_DIV_RNM and STAFF_NM of
  ''' d1 to d5 in sqlColC. A slot with no doctor row still yields three NULL columns, so the column
  ''' count stays fixed whatever the number of doctors.
  ''' </summary>
  Private Const excel_HeaderDoc As String = _
    ",医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師,医師区分,医師区分(略称),医師"
  ''' <summary>
  ''' Seven columns matching sqlColL: the record receipt date and its status name pair, then the
  ''' summary receipt date, its status name pair and the approval date. As the last fragment it
  ''' carries no trailing comma.
  ''' </summary>
  Private Const excel_HeaderL As String = _
    ",カルテ受領日,カルテ管理状況,カルテ管理状況(略称),サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ承認日"

  Public Const sqlSel As String = _
  "SELECT  c.PATIENT_NO,c.HSP_HISTORY_NO,c.CH_NO" & sqlColB & sqlColD & sqlColH & sqlColC & sqlColL &
   " FROM MTW_SEARCH_WORK AS w" & sqlTblTarn &
   sqlTblB & sqlTblD & sqlTblH & sqlTblC & sqlTblDept & sqlTblL &
   " WHERE w.HOST_NM = @HOST_NM" &
   " ORDER BY w.OUT_ORDER"
  ''' <summary>
  ''' CONVERT(char, x, 111) gives yyyy/mm/dd padded to char's default 30 characters, and RTRIM
  ''' strips the padding. A NULL date stays NULL. Every date column in this class uses the same
  ''' pattern.
  ''' </summary>
  Private Const sqlColB As String =
    ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM," &
    " RTRIM(CONVERT(char, b.BIRTH_DT , 111)) " &
    " AS BIRTH_DT,MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM,bc.ZIP_CD," &
    "BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM"
  ''' <summary>
  ''' AUTOPSY_CHK gets a name only for the ON and OFF check codes; any other value is NULL.
  ''' </summary>
  Private Const sqlColD As String =
    ",MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM," &
    " RTRIM(CONVERT(char, d.DEATH_DT , 111)) " &
    " AS DEATH_DT,d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE," &
    "MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM," &
    "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," &
    "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," &
    "CASE d.AUTOPSY_CHK" &
    " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
    " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
    " END AS AUTOPSY_CHK,d.AUTOPSY_NO"
  ''' <summary>
  ''' Columns of the admission row h. Because h joins on PATIENT_NO and HSP_HISTORY_NO only, these
  ''' 21 columns repeat unchanged on every department stay of the same admission. h.BYOREKI_NO fills
  ''' the first {{0}} header slot. Unlike sqlColC, no time columns are taken here. An unknown code
  ''' gives NULL name columns but keeps the row, since every join in sqlTblH is a LEFT JOIN.
  ''' </summary>
  Private Const sqlColH As String =
    ",h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM," &
    " RTRIM(CONVERT(char, h.HSP_DT , 111)) " &
    " AS HSP_DT,h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE," &
    "H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM," &
    " RTRIM(CONVERT(char, h.OUT_HSP_DT , 111)) " &
    " AS OUT_HSP_DT,h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE," &
    "H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM," &
    "H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS"

  Private Const sqlColC As String =
    ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG," &
    "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG," &
    "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG," &
    "c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM,FR_DEPT.DEPT_NM,FR_DEPT.DEPT_RNM,TO_DEPT.DEPT_NM,TO_DEPT.DEPT_RNM,C_WARD.WARD_NM,C_WARD.WARD_RNM," &
    "C_STAFF.STAFF_NM,c.ZIP_CD AS CH_ZIP_CD,C_AREA.AREA_NM,C_AREA.AREA_RNM,c.ADDRESS_NM,c.TELNUMBER," &
    " RTRIM(CONVERT(char, c.START_DT , 111)) " &
    " AS START_DT,c.START_TIME,c.START_AGE,c.START_MONTH_AGE,c.START_DAY_AGE,C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM," &
    "MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," &
    "CASE c.TIME_OUT_FLG " &
    " WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," &
    "CASE c.TAKE_AMBULANCE_CHK " &
    "WHEN @CHK_CD_ON THEN @CHK_NM_ON " &
    "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
    " END AS TAKE_AMBULANCE_CHK_NM," &
    "MTM_HSP_AIM.HSP_AIM_NM,MTM_HSP_AIM.HSP_AIM_RNM," &
    " RTRIM(CONVERT(char, c.END_DT , 111)) " &
    " AS END_DT,c.END_TIME,c.END_AGE,c.END_MONTH_AGE,c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM," &
    "C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS," &
    "MTM_HSP_FORM.HSP_FORM_NM,MTM_HSP_FORM.HSP_FORM_RNM," &
    "c.STATURE,c.WEIGHT,CASE c.READMISSION_FLG" &
    " WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM,MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV," &
    " RTRIM(CONVERT(char, c.LAST_OUT_HSP_DT , 111)) " &
    " AS LAST_OUT_HSP_DT," &
    "CASE c.DISEASE_READMISSION_FLG" &
    " WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM," &
    " RTRIM(CONVERT(char, c.SAME_DISEASE_LAST_HSP_DT , 111)) " &
    " AS SAME_DISEASE_LAST_HSP_DT,c.TOTAL_MED_COST,CASE c.BLOOD_TRAN_CHK" &
    " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
    " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
    " END AS BLOOD_TRAN_CHK_NM,CASE c.OPE_CHK" &
    " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
    " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
    " END AS OPE_CHK_NM,CASE c.CLINICAL_TRIAL_CHK" &
    " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
    " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
    " END AS CLINICAL_TRIAL_CHK_NM,CASE c.HSP_INFECTION_CHK" &
    " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
    " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
    " END AS HSP_INFECTION_CHK_NM,CASE c.OTHER_DEPT_CHK" &
    " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
    " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
    " END AS OTHER_DEPT_CHK_NM," &
    " RTRIM(CONVERT(char, c.FIRST_DIAGNOSIS_DT , 111)) " &
    " AS FIRST_DIAGNOSIS_DT,CASE c.INTRODUCTION_CHK" &
    " WHEN @CHK_CD_ON THEN @CHK_NM_ON" &
    " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" &
    " END AS INTRODUCTION_CHK_NM,c.INTRODUCED_NM,c.INTRODUCED_DOCTOR_NM,c.REFERENCE_NM,c.REFERENCE_DOCTOR_NM," &
    "MTM_INFECTION_FLG1.INFECTION_FLG_NM AS INFECTION_FLG_NM1," &
    "MTM_INFECTION_FLG2.INFECTION_FLG_NM AS INFECTION_FLG_NM2," &
    "MTM_INFECTION_FLG3.INFECTION_FLG_NM AS INFECTION_FLG_NM3," &
    "MTM_INFECTION_FLG4.INFECTION_FLG_NM AS INFECTION_FLG_NM4," &
    "MTM_INFECTION_FLG5.INFECTION_FLG_NM AS INFECTION_FLG_NM5," &
    "MTM_INFECTION_FLG6.INFECTION_FLG_NM AS INFECTION_FLG_NM6,c.OTHER_INFECTION," &
    "MTM_ALLERGY1.ALLERGY_NM AS ALLERGY_NM1,MTM_ALLERGY2.ALLERGY_NM AS ALLERGY_NM2,MTM_ALLERGY3.ALLERGY_NM AS ALLERGY_NM3," &
    "MTM_ALLERGY4.ALLERGY_NM AS ALLERGY_NM4,MTM_ALLERGY5.ALLERGY_NM AS ALLERGY_NM5,MTM_ALLERGY6.ALLERGY_NM AS ALLERGY_NM6,c.OTHER_ALLERGY," &
    "MTM_JOBC.JOB_NM AS JOB_NM_CUR,MTM_JOBC.JOB_RNM AS JOB_RNM_CUR," &
    "MTM_JOBP.JOB_NM AS JOB_NM_PAST,MTM_JOBP.JOB_RNM AS JOB_RNM_PAST,c.DPC_CD,c.REMARKS," &
    "MTM_INSURANCE1.INSURANCE_NM AS INSURANCE_NM1,MTM_INSURANCE1.INSURANCE_RNM AS INSURANCE_RNM1," &
    "MTM_INSURANCE2.INSURANCE_NM AS INSURANCE_NM2,MTM_INSURANCE2.INSURANCE_RNM AS INSURANCE_RNM2," &
    "MTM_INSURANCE3.INSURANCE_NM AS INSURANCE_NM3,MTM_INSURANCE3.INSURANCE_RNM AS INSURANCE_RNM3," &
    "c.HOUSEHOLDER_NM,MTM_RELATION.RELATION_NM,MTM_RELATION.RELATION_RNM," &
    "MTM_LIVE_TOGETHER_STATE.LIVE_TOGETHER_STATE_NM,c.COMMENT,c.CNR_REG_COUNT,c.CNR_REG_EXPECTED_COUNT," &
    "MTM_REG_STATUS.REG_STATUS_NM,MTM_REG_STATUS.REG_STATUS_RNM," &
    " RTRIM(CONVERT(char, c.REG_FINISHED_DT , 111)) " &
    " AS REG_FINISHED_DT," &
    "C_STAFF_R.STAFF_NM,CASE c.EXCLUDE_STATISTICS_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS EXCLUDE_STATISTICS_FLG_NM," &
    "c.DISEASE_COUNT,c.OPE_COUNT,c.CARE_COUNT,c.TEST_COUNT,c.ASST_ITM1_COUNT,c.ASST_ITM2_COUNT," &
    "c.CB_COUNT,c.EMERGENCY_COUNT,c.OTHER_DEPT_COUNT,c.MED_COST_COUNT,c.PATH_COUNT," &
    "da.ICD10_CD,da.DISEASE," &
    "a1.WARD_NM,a1.WARD_RNM,a2.WARD_NM,a2.WARD_RNM,a3.WARD_NM,a3.WARD_RNM,a4.WARD_NM,a4.WARD_RNM,a5.WARD_NM,a5.WARD_RNM," &
    "d1.DOCTOR_DIV_NM,d1.DOCTOR_DIV_RNM,d1.STAFF_NM,d2.DOCTOR_DIV_NM,d2.DOCTOR_DIV_RNM,d2.STAFF_NM," &
    "d3.DOCTOR_DIV_NM,d3.DOCTOR_DIV_RNM,d3.STAFF_NM,d4.DOCTOR_DIV_NM,d4.DOCTOR_DIV_RNM,d4.STAFF_NM,d5.DOCTOR_DIV_NM,d5.DOCTOR_DIV_RNM,d5.STAFF_NM"

  ''' <summary>
  ''' The receipt and approval values already arrive as yyyy/mm/dd text from sqlSubLI, so no CONVERT
  ''' is applied here. The two status pairs come from separate aliases of one master: L1_MNG for the
  ''' record item and L2_MNG for the summary item.
  ''' </summary>
  Private Const sqlColL As String =
    ",l.RECORD_RECEIPT_DT,L1_MNG.MNGSTATUS_NM,L1_MNG.MNGSTATUS1_RNM," &
    "l.SUMMARY_RECEIPT_DT,L2_MNG.MNGSTATUS_NM,L2_MNG.MNGSTATUS1_RNM,l.SUMMARY_APPROVAL_DT"

  ''' <summary>
  ''' c is the only INNER JOIN, so a work row with no matching LORRIRIA_CH row is dropped. b and d join
  ''' on PATIENT_NO alone, and h on the admission, so their values repeat on every stay row of that
  ''' patient or admission. bc uses the work row's NEW_HSP_NO and NEW_CH_NO, so the 最新住所 columns
  ''' come from that stay, not the exported one. a1–a5 and d1–d5 each take one ROWNUM from 1 to 5.
  ''' Only the first five wards and doctors reach the sheet, and missing ones give NULL columns.
  ''' </summary>
  Private Const sqlTblTarn As String =
" INNER JOIN LORRIRIA_CH        AS c" &
"            ON w.PATIENT_NO         =  c.PATIENT_NO" &
"                                          AND w.HSP_HISTORY_NO     =  c.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  c.CH_NO" &
"  LEFT JOIN QUAVOTEC_BASICINFO AS b" &
"            ON w.PATIENT_NO         =  b.PATIENT_NO" &
"  LEFT JOIN LORRIRIA_DEATH     AS d" &
"            ON w.PATIENT_NO         =  d.PATIENT_NO" &
"  LEFT JOIN LORRIRIA_HSP       AS h" &
"            ON w.PATIENT_NO         =  h.PATIENT_NO" &
"                                          AND w.HSP_HISTORY_NO     =  h.HSP_HISTORY_NO" &
"  LEFT JOIN LORRIRIA_CH        AS bc" &
"           ON w.PATIENT_NO         =  bc.PATIENT_NO" &
"                                         AND w.NEW_HSP_NO         =  bc.HSP_HISTORY_NO" &
"                                         AND w.NEW_CH_NO          =  bc.CH_NO" &
"  LEFT JOIN (" & sqlSubLI & ") AS l" &
"       ON w.PATIENT_NO         =  l.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  l.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  l.CH_NO" &
"  LEFT JOIN (" & sqlSubDI & ") AS da" &
"      ON w.PATIENT_NO         =  da.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  da.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  da.CH_NO" &
"  LEFT JOIN (" & sqlSubWard & ") AS a1" &
"    ON w.PATIENT_NO         =  a1.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  a1.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  a1.CH_NO" &
"                                         AND                1     =  a1.ROWNUM" &
"  LEFT JOIN (" & sqlSubWard & ") AS a2" &
"    ON w.PATIENT_NO         =  a2.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  a2.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  a2.CH_NO" &
"                                         AND                2     =  a2.ROWNUM" &
"  LEFT JOIN (" & sqlSubWard & ") AS a3" &
"    ON w.PATIENT_NO         =  a3.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  a3.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  a3.CH_NO" &
"                                         AND                3     =  a3.ROWNUM" &
"  LEFT JOIN (" & sqlSubWard & ") AS a4" &
"    ON w.PATIENT_NO         =  a4.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  a4.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  a4.CH_NO" &
"                                         AND                4     =  a4.ROWNUM" &
"  LEFT JOIN (" & sqlSubWard & ") AS a5" &
"    ON w.PATIENT_NO         =  a5.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  a5.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  a5.CH_NO" &
"                                         AND                5     =  a5.ROWNUM" &
"  LEFT JOIN (" & sqlSubDoctor & ") AS d1" &
"  ON w.PATIENT_NO         =  d1.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  d1.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  d1.CH_NO" &
"                                         AND                1     =  d1.ROWNUM" &
"  LEFT JOIN (" & sqlSubDoctor & ") AS d2" &
"  ON w.PATIENT_NO         =  d2.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  d2.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  d2.CH_NO" &
"                                         AND                2     =  d2.ROWNUM" &
"  LEFT JOIN (" & sqlSubDoctor & ") AS d3" &
"  ON w.PATIENT_NO         =  d3.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  d3.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  d3.CH_NO" &
"                                         AND                3     =  d3.ROWNUM" &
"  LEFT JOIN (" & sqlSubDoctor & ") AS d4" &
"  ON w.PATIENT_NO         =  d4.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  d4.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  d4.CH_NO" &
"                                         AND                4     =  d4.ROWNUM" &
"  LEFT JOIN (" & sqlSubDoctor & ") AS d5" &
"  ON w.PATIENT_NO         =  d5.PATIENT_NO" &
"                                         AND w.HSP_HISTORY_NO     =  d5.HSP_HISTORY_NO" &
"                                         AND w.CH_NO              =  d5.CH_NO" &
"                                         AND                5     =  d5.ROWNUM"

  Private Const sqlSubLI As String =
    "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO," &
    "CASE @LENDUNIT_M" &
    " WHEN @LENDUNIT_VALC THEN " & " RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111)) " &
    " WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111)) " &
    " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " &
    " ELSE NULL END AS RECORD_RECEIPT_DT," &
    "CASE @LENDUNIT_M" &
    " WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD  " &
    " WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD  " &
    " WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD  " &
    " ELSE NULL" &
    " END AS RECORD_MNGSTATUS_CD," &
    "CASE @LENDUNIT_S" &
    " WHEN @LENDUNIT_VALC THEN " & " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111)) " &
    " WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111)) " &
    " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111)) " &
    " ELSE NULL END AS SUMMARY_RECEIPT_DT," &
    "CASE @LENDUNIT_S" &
    " WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD " &
    " WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD " &
    " WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD " &
    " ELSE NULL" &
    " END AS SUMMARY_MNGSTATUS_CD," &
    "CASE @LENDUNIT_S" &
    " WHEN @LENDUNIT_VALC THEN " & " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111)) " &
    " WHEN @LENDUNIT_VALH THEN " & " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111)) " &
    " WHEN @LENDUNIT_VALB THEN " & " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111)) " &
    " ELSE NULL END AS SUMMARY_APPROVAL_DT" &
    " FROM MTW_SEARCH_WORK " &
    "  AS r" &
    "  LEFT JOIN LORRIRIA_LENDITM  AS ih" &
    "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" &
    "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" &
    "									AND 0					    = ih.CH_NO" &
    "  LEFT JOIN LORRIRIA_LENDITM	AS ib" &
    "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" &
    "									AND 0					    = ib.HSP_HISTORY_NO" &
    "									AND 0					    = ib.CH_NO" &
    "  LEFT JOIN LORRIRIA_LENDITM  AS ic" &
    "    ON r.PATIENT_NO		    = ic.PATIENT_NO" &
    "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" &
    "									AND r.CH_NO                 = ic.CH_NO" &
    " WHERE r.HOST_NM = @HOST_NM"
  ''' <summary>
  ''' Fragments in the form of the lending-unit CASE used in sqlSubLI. ",CASE " opens a new select
  ''' item, so the selector must follow it, and the text after " END AS " must be a column alias.
  ''' </summary>
  Private Const sqlCASE_UNIT_S = ",CASE "
  Private Const sqlCASE_UNIT_C = " WHEN @LENDUNIT_VALC THEN "
  Private Const sqlCASE_UNIT_H = " WHEN @LENDUNIT_VALH THEN "
  Private Const sqlCASE_UNIT_B = " WHEN @LENDUNIT_VALB THEN "
  ''' <summary>
  ''' A selector equal to none of the three values falls through to NULL, as in sqlSubLI.
  ''' </summary>
  Private Const sqlCASE_UNIT_E = " ELSE NULL END AS "
  ''' <summary>
  ''' Numbers each stay's wards by WARD_SERIAL_NO, starting at 1 for each PATIENT_NO,
  ''' HSP_HISTORY_NO, CH_NO. The partition columns in ORDER BY are constant within a partition and
  ''' change nothing. MTM_WARD is a LEFT JOIN, so a ward code missing from the master still takes a
  ''' slot, with empty names.
  ''' </summary>
  Private Const sqlSubWard As String =
    " SELECT   a.PATIENT_NO, a.HSP_HISTORY_NO, a.CH_NO, a.WARD_CD," &
    " MTM_WARD.WARD_NM, MTM_WARD.WARD_RNM," &
    " ROW_NUMBER() OVER (PARTITION BY a.PATIENT_NO," &
    " a.HSP_HISTORY_NO, a.CH_NO ORDER BY a.PATIENT_NO," &
    " a.HSP_HISTORY_NO, a.CH_NO, a.WARD_SERIAL_NO) AS ROWNUM" &
    " FROM MTW_SEARCH_WORK " &
    "  AS r" &
    "      INNER JOIN LORRIRIA_WARD AS a" &
    "    ON a.PATIENT_NO            =  r.PATIENT_NO" &
    "                                 AND a.HSP_HISTORY_NO        =  r.HSP_HISTORY_NO" &
    "                                 AND a.CH_NO                 =  r.CH_NO" &
    "       LEFT JOIN MTM_WARD         ON a.WARD_CD               =  MTM_WARD.WARD_CD" &
    " WHERE r.HOST_NM = @HOST_NM"
  ''' <summary>
  ''' Same numbering as sqlSubWard, by DOCTOR_SERIAL_NO. An unknown DOCTOR_DIV or DOCTOR_CD still
  ''' takes a slot, with empty names.
  ''' </summary>
  Private Const sqlSubDoctor As String =
    " SELECT   d.PATIENT_NO, d.HSP_HISTORY_NO, d.CH_NO," &
    " ROW_NUMBER() OVER (PARTITION BY d.PATIENT_NO," &
    " d.HSP_HISTORY_NO, d.CH_NO ORDER BY d.PATIENT_NO," &
    " d.HSP_HISTORY_NO, d.CH_NO, d.DOCTOR_SERIAL_NO) AS ROWNUM," &
    " d.DOCTOR_DIV, d.DOCTOR_CD, MTM_DOCTOR_DIV.DOCTOR_DIV_NM, MTM_DOCTOR_DIV.DOCTOR_DIV_RNM, XTM_STAFF.STAFF_NM" &
    " FROM MTW_SEARCH_WORK " &
    "  AS r" &
    "      INNER JOIN LORRIRIA_DOCTOR AS d" &
    "  ON d.PATIENT_NO		    =  r.PATIENT_NO" &
    "                                 AND d.HSP_HISTORY_NO	    =  r.HSP_HISTORY_NO" &
    "                                 AND d.CH_NO                 =  r.CH_NO" &
    "       LEFT JOIN MTM_DOCTOR_DIV   ON d.DOCTOR_DIV            =  MTM_DOCTOR_DIV.DOCTOR_DIV_CD" &
    "       LEFT JOIN XTM_STAFF        ON d.DOCTOR_CD             =  XTM_STAFF.STAFF_CD" &
    " WHERE r.HOST_NM = @HOST_NM"

  Private Const sqlTblDept As String =
    "  LEFT JOIN LORRIRIA_CH AS FDC" &
    "                              ON w.PATIENT_NO               = FDC.PATIENT_NO	" &
    "                                                     AND w.HSP_HISTORY_NO           = FDC.HSP_HISTORY_NO	" &
    "                                                     AND (SELECT MAX(A.CH_NO)			" &
    "                                                    FROM LORRIRIA_CH AS A			" &
    "                                                         INNER JOIN MTM_OUT_HSP_CNL AS A_CNL																			 ON A.END_CNL_CD = A_CNL.OUT_HSP_CNL_CD			" &
    "                                                   WHERE A.PATIENT_NO       = w.PATIENT_NO			" &
    "                                                     AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO			" &
    "                                                     AND A.CH_NO			< w.CH_NO			" &
    "                                                     AND A_CNL.FIXED_CD		= " & prmFIXED_DEPT_CHANGE_OUT &
    "																					  ) = FDC.CH_NO														" &
    " AND C_CNL.FIXED_CD				= " & prmFIXED_DEPT_CHANGE_HSP &
    "  LEFT JOIN MTM_DEPT AS FR_DEPT" &
    "                      ON FDC.DEPT_CD                  = FR_DEPT.DEPT_CD" &
    "  LEFT JOIN LORRIRIA_CH AS TDC" &
    "                              ON w.PATIENT_NO               = TDC.PATIENT_NO	" &
    "                                                     AND w.HSP_HISTORY_NO           = TDC.HSP_HISTORY_NO	" &
    "                                                     AND (SELECT MIN(A.CH_NO)			" &
    "                                                    FROM LORRIRIA_CH AS A			" &
    "                                                         INNER JOIN MTM_HSP_CNL AS A_CNL																			 ON A.START_CNL_CD = A_CNL.HSP_CNL_CD			" &
    "                                                   WHERE A.PATIENT_NO       = w.PATIENT_NO			" &
    "                                                     AND A.HSP_HISTORY_NO   = w.HSP_HISTORY_NO			" &
    "                                                     AND A.CH_NO			> w.CH_NO			" &
    "                                                     AND A_CNL.FIXED_CD		= " & prmFIXED_DEPT_CHANGE_HSP &
    "																					  ) = TDC.CH_NO														" &
    " AND C_O_CNL.FIXED_CD			= " & prmFIXED_DEPT_CHANGE_OUT &
    "  LEFT JOIN MTM_DEPT AS TO_DEPT" &
    "                        ON TDC.DEPT_CD                = TO_DEPT.DEPT_CD"
  ''' <summary>
  ''' b and bc come from sqlTblTarn, so this text must follow it.
  ''' </summary>
  Private Const sqlTblB As String =
    "  LEFT JOIN XTM_GENDER                                 ON b.GENDER_CD                = XTM_GENDER.GENDER_CD" &
    "  LEFT JOIN MTM_BLOODTYPE                              ON b.BLOODTYPE_CD             = MTM_BLOODTYPE.BLOODTYPE_CD" &
    "  LEFT JOIN MTM_RH                                     ON b.RH_CD                    = MTM_RH.RH_CD" &
    "  LEFT JOIN MTM_AREA AS BC_AREA                        ON bc.AREA_CD                 = BC_AREA.AREA_CD"
  ''' <summary>
  ''' d joins on PATIENT_NO alone, so these names repeat on every stay row of the patient. An
  ''' unknown code leaves the name columns NULL without dropping the row.
  ''' </summary>
  Private Const sqlTblD As String =
    "  LEFT JOIN MTM_DEATH_LCT							  ON d.DEATH_LCT_CD				 = MTM_DEATH_LCT.DEATH_LCT_CD" &
    "  LEFT JOIN MTM_DEATH_DIV                              ON d.DEATH_DIV                 = MTM_DEATH_DIV.DEATH_DIV_CD" &
    "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV                    ON d.AFTER_OPE_DEATH_DIV       = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"
  ''' <summary>
  ''' The only join fragment declared Public. MTM_HSP_FORM is joined on h.HSP_FORM_CD without an
  ''' alias, so the 入院形態 pair selected in sqlColC shows the admission's value on every stay, and no
  ''' other fragment can join MTM_HSP_FORM under its bare name. The H_ aliases keep these route
  ''' masters apart from the C_ ones that sqlTblDept reads.
  ''' </summary>
  Public Const sqlTblH As String =
    "  LEFT JOIN MTM_DEPT             AS H_DEPT             ON h.DEPT_CD                   = H_DEPT.DEPT_CD" &
    "  LEFT JOIN MTM_WARD             AS H_WARD             ON h.WARD_CD			         = H_WARD.WARD_CD" &
    "  LEFT JOIN XTM_STAFF            AS H_STAFF            ON h.DOCTOR_CD			     = H_STAFF.STAFF_CD" &
    "  LEFT JOIN MTM_HSP_CNL          AS H_CNL              ON h.HSP_CNL_CD                = H_CNL.HSP_CNL_CD" &
    "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL            ON h.OUT_HSP_CNL_CD            = H_O_CNL.OUT_HSP_CNL_CD" &
    "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME          ON h.OUT_HSP_OUTCOME_CD        = H_OUTCOME.OUT_HSP_OUTCOME_CD" &
    "  LEFT JOIN MTM_HSP_FORM			                      ON h.HSP_FORM_CD		         = MTM_HSP_FORM.HSP_FORM_CD"
  ''' <summary>
  ''' Each alias here backs columns of sqlColC. START_CNL_CD and END_CNL_CD resolve through the same
  ''' route masters as the admission and discharge routes, which gives C_CNL and C_O_CNL the
  ''' FIXED_CD that sqlTblDept tests. The numbered allergy, infection and insurance slots each need
  ''' their own alias because one row carries up to six or three codes. A NULL code in any slot
  ''' leaves its names NULL.
  ''' </summary>
  Private Const sqlTblC As String =
    "  LEFT JOIN MTM_DEPT             AS C_DEPT             ON c.DEPT_CD                   = C_DEPT.DEPT_CD" &
    "  LEFT JOIN MTM_WARD             AS C_WARD             ON c.WARD_CD			         = C_WARD.WARD_CD" &
    "  LEFT JOIN XTM_STAFF            AS C_STAFF            ON c.DOCTOR_CD			     = C_STAFF.STAFF_CD" &
    "  LEFT JOIN XTM_STAFF            AS C_STAFF_R          ON c.REG_PERSON_CD    	     = C_STAFF_R.STAFF_CD" &
    "  LEFT JOIN MTM_HSP_CNL          AS C_CNL              ON c.START_CNL_CD              = C_CNL.HSP_CNL_CD" &
    "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL            ON c.END_CNL_CD                = C_O_CNL.OUT_HSP_CNL_CD" &
    "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME          ON c.END_OUTCOME_CD            = C_OUTCOME.OUT_HSP_OUTCOME_CD" &
    "  LEFT JOIN MTM_AREA             AS C_AREA             ON c.AREA_CD                   = C_AREA.AREA_CD" &
    "  LEFT JOIN MTM_RELATION                               ON c.RELATION_CD               = MTM_RELATION.RELATION_CD" &
    "  LEFT JOIN MTM_HSP_AIM                                ON c.HSP_AIM_CD                = MTM_HSP_AIM.HSP_AIM_CD" &
    "  LEFT JOIN MTM_PLAN_EMERGENCY                         ON c.PLAN_EMERGENCY_CD         = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" &
    "  LEFT JOIN MTM_JOB              AS MTM_JOBP           ON c.PAST_JOB_CD               = MTM_JOBP.JOB_CD" &
    "  LEFT JOIN MTM_JOB              AS MTM_JOBC           ON c.CURRENT_JOB_CD            = MTM_JOBC.JOB_CD" &
    "  LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE1     ON c.INSURANCE_CD1             = MTM_INSURANCE1.INSURANCE_CD" &
    "  LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE2     ON c.INSURANCE_CD2             = MTM_INSURANCE2.INSURANCE_CD" &
    "  LEFT JOIN MTM_INSURANCE        AS MTM_INSURANCE3     ON c.INSURANCE_CD3             = MTM_INSURANCE3.INSURANCE_CD" &
    "  LEFT JOIN MTM_SELF_OTHER_HSP_DIV                     ON c.LAST_SELF_OTHER_HSP_DIV   = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" &
    "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY1       ON c.ALLERGY1                  = MTM_ALLERGY1.ALLERGY_CD" &
    "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY2       ON c.ALLERGY2                  = MTM_ALLERGY2.ALLERGY_CD" &
    "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY3       ON c.ALLERGY3                  = MTM_ALLERGY3.ALLERGY_CD" &
    "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY4       ON c.ALLERGY4                  = MTM_ALLERGY4.ALLERGY_CD" &
    "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY5       ON c.ALLERGY5                  = MTM_ALLERGY5.ALLERGY_CD" &
    "  LEFT JOIN MTM_ALLERGY          AS MTM_ALLERGY6       ON c.ALLERGY6                  = MTM_ALLERGY6.ALLERGY_CD" &
    "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG1 ON c.INFECTION1                = MTM_INFECTION_FLG1.INFECTION_FLG_CD" &
    "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG2 ON c.INFECTION2                = MTM_INFECTION_FLG2.INFECTION_FLG_CD" &
    "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG3 ON c.INFECTION3                = MTM_INFECTION_FLG3.INFECTION_FLG_CD" &
    "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG4 ON c.INFECTION4                = MTM_INFECTION_FLG4.INFECTION_FLG_CD" &
    "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG5 ON c.INFECTION5                = MTM_INFECTION_FLG5.INFECTION_FLG_CD" &
    "  LEFT JOIN MTM_INFECTION_FLG    AS MTM_INFECTION_FLG6 ON c.INFECTION6                = MTM_INFECTION_FLG6.INFECTION_FLG_CD" &
    "  LEFT JOIN MTM_REG_STATUS                             ON c.REG_STATUS_CD             = MTM_REG_STATUS.REG_STATUS_CD" &
    "  LEFT JOIN MTM_LIVE_TOGETHER_STATE                    ON c.LIVE_TOGETHER_STATE_CD    = MTM_LIVE_TOGETHER_STATE.LIVE_TOGETHER_STATE_CD"
  Private Const sqlTblL As String =
    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L1_MNG   ON @LENDITEM_M = L1_MNG.LENDITEM_CD" &
    " AND l.RECORD_MNGSTATUS_CD  = L1_MNG.MNGSTATUS_CD" &
    "  LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L2_MNG   ON @LENDITEM_S = L2_MNG.LENDITEM_CD" &
    " AND l.SUMMARY_MNGSTATUS_CD = L2_MNG.MNGSTATUS_CD"
  Private Const sqlSubDI As String =
    " SELECT dc.PATIENT_NO,dc.HSP_HISTORY_NO,dc.CH_NO,di.ICD10_CD,di.DISEASE   " &
    "FROM MTW_SEARCH_WORK AS dc" &
    "        INNER JOIN LORRIRIA_DISEASE AS di" &
    "                ON dc.PATIENT_NO         = di.PATIENT_NO" &
    "               AND dc.HSP_HISTORY_NO     = di.HSP_HISTORY_NO" &
    "               AND dc.CH_NO              = di.CH_NO" &
    "        INNER JOIN MTM_DISEASE_DIV AS dm" &
    "                ON di.DISEASE_DIV        = dm.DISEASE_DIV_CD" &
    "               AND @FIXED_CD= dm.FIXED_CD" &
    " WHERE dc.HOST_NM = @HOST_NM"

  ''' <summary>
  ''' Returns INFECTION_NM for one INFECTION_CD put into {0} with String.Format. No row comes back
  ''' when the code is unknown.
  ''' </summary>
  Public Const sqlHeader_INFECTION As String =
    "SELECT INFECTION_NM FROM MTM_INFECTION WHERE INFECTION_CD='{0}'"

End Class
