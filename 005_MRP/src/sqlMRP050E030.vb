' Builds the SQL text and the matching CSV header text for a per-stay export. The export reads one
' host's rows from the search work table (@HOST_NM) in OUT_ORDER and attaches patient, death,
' admission, stay, disease, operation, childbirth, newborn and lending-record detail to each row.
' The column fragments are concatenated into sqlSel in the same order as the titles in
' excel_Header, so the Nth title labels the Nth selected column. Both strings keep the slots {0}
' to {3} at matching positions for columns built by the caller, and sqlSel has two more slots,
' {4}{5}, for the extra joins those columns need. The header-item queries return ITEM_CD, ITEM_NM
' and ITEM_RNM rows, and the remaining public fragments are String.Format templates that turn such
' item codes into column and join text.
Option Explicit On 
Imports System
''' <summary>
''' Contains only constants, so it is never instantiated for state; NotInheritable keeps anyone from
''' deriving from it. Every query here expects the caller to bind each @-parameter it names.
''' </summary>
Public NotInheritable Class sqlMRP050E030
    ''' <summary>
    ''' Column name that sqlSel_Header_Asst2 selects, kept as a constant so code reading that result
    ''' uses the same name the query returns.
    ''' </summary>
    Public Const itmITEM_TYPE As String = "ITEM_TYPE"    '項目の種類
    ''' <summary>
    ''' Second extra column of sqlSel_Header_Asst2, read by name from that query's result in the
    ''' same way.
    ''' </summary>
    Public Const itmSPT_FIELD_NM As String = "SPT_FIELD_NM"   'スポット欄名

    '２行目ヘッダー
    Public Const excel_Header As String = " 患者番号,入退院歴番号,科歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,郵便番号,診療圏,診療圏(略称),住所,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),予定緊急,救急車搬送有無,終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,医療費合計,輸血有無,治験有無,院内感染,初診日,紹介状有無,紹介元名,紹介元医師名,紹介先名,紹介先医師名,ＤＰＣ,登録状況,登録状況(略称),登録完了日,主病名ＩＣＤ１０コード,主病名,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,麻酔区分１,麻酔区分１(略称),手術回数,手術側数,手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,麻酔区分１,麻酔区分１(略称),手術回数,手術側数,手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,麻酔区分１,麻酔区分１(略称),手術回数,手術側数,分娩日,在胎週数,在胎日数,児数,出血量,帝王切開区分,早産フラグ,流産フラグ,子性別,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産" + vbTab + ",子性別,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産" + vbTab + ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),患者番号,入退院歴番号,科歴番号{0}{1}{2},患者番号,入退院歴番号,科歴番号{3}"
    ''' <summary>
    ''' Titles for the ten basic-info columns of sqlColB, the thirteen death columns of sqlColD and
    ''' the admission columns of sqlColH, with {{0}} above h.BYOREKI_NO.
    ''' </summary>
    Private Const excel_HeaderBH As String = ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),退院日,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数"
    ''' <summary>
    ''' Titles for sqlColC: three flags, the {{0}} cell above c.BYOREKI_NO, the stay detail, and the
    ''' two main-disease titles at the end, which come from da.
    ''' </summary>
    Private Const excel_HeaderC As String = ",入院フラグ,退院フラグ,主科フラグ,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,郵便番号,診療圏,診療圏(略称),住所,開始日,開始時年齢,開始時月齢,開始時日齢,開始経路,開始経路(略称),予定緊急,救急車搬送有無,終了日,終了時年齢,終了時月齢,終了時日齢,終了経路,終了経路(略称),終了転帰,終了転帰(略称),在院日数,医療費合計,輸血有無,治験有無,院内感染,初診日,紹介状有無,紹介元名,紹介元医師名,紹介先名,紹介先医師名,ＤＰＣ,登録状況,登録状況(略称),登録完了日,主病名ＩＣＤ１０コード,主病名"
    ''' <summary>
    ''' Five identical eight-title blocks, one for each disease slot di1 to di5 in sqlColDI.
    ''' </summary>
    Private Const excel_HeaderD As String = ",病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード,病名区分,病名区分(略称),ＩＣＤ１０コード,病名,病名転帰,病名転帰(略称),複数分類コード,ＩＣＤ９コード"
    ''' <summary>
    ''' Three identical ten-title blocks, one for each operation slot op1 to op3.
    ''' </summary>
    Private Const excel_HeaderOpe As String = ",手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,麻酔区分１,麻酔区分１(略称),手術回数,手術側数,手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,麻酔区分１,麻酔区分１(略称),手術回数,手術側数,手術区分,手術区分(略称),ＩＣＤ９ＣＭコード,点数表コード,手術名,手術開始日,麻酔区分１,麻酔区分１(略称),手術回数,手術側数"
    ''' <summary>
    ''' Eight childbirth titles, one for each column of sqlColCB.
    ''' </summary>
    Private Const excel_HeaderCB As String = ",分娩日,在胎週数,在胎日数,児数,出血量,帝王切開区分,早産フラグ,流産フラグ"
    ''' <summary>
    ''' Two newborn blocks of ten titles, for cd1 and cd2. Each block ends in a vbTab, so splitting
    ''' on commas leaves the tab at the end of that block's last title without changing the column
    ''' count.
    ''' </summary>
    Private Const excel_HeaderCB_CD As String = ",子性別,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産" + vbTab + ",子性別,新生児番号,患者番号,新生児身長,新生児体重,アプガー指数１分名,アプガー指数５分名,未熟,奇形,死産" + vbTab + ""
    ''' <summary>
    ''' Lending titles: nine for the record, eight for the summary and six for each of others 1 to
    ''' 3, which makes 35 and matches sqlColL.
    ''' </summary>
    Private Const excel_HeaderL As String = ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"

    ''' <summary>
    ''' Column order is the three stay keys, then the B, D, H, C, DI, Ope, CB, CB_CD and L
    ''' fragments, then the keys again before {0}{1}{2} and before {3}. This is the order of
    ''' excel_Header, so moving or adding a fragment here without the same change there shifts every
    ''' later title. sqlTblTarn must precede sqlTblB through sqlTblL, because those joins use the
    ''' aliases b, bc, d, h, c, cb and l that it creates. {4}{5} come after all fixed joins, so join
    ''' text placed there can refer to any of those aliases.
    ''' </summary>
    Public Const sqlSel As String = "" _
        + "SELECT  c.PATIENT_NO,c.HSP_HISTORY_NO,c.CH_NO" _
        + sqlColB + sqlColD + sqlColH + sqlColC + sqlColDI + sqlColOpe + sqlColCB + sqlColCB_CD + sqlColL _
        + ",c.PATIENT_NO,c.HSP_HISTORY_NO,c.CH_NO{0}{1}{2},c.PATIENT_NO,c.HSP_HISTORY_NO,c.CH_NO{3}" _
        + " FROM MTW_SEARCH_WORK AS w" _
        + sqlTblTarn _
        + sqlTblB + sqlTblD + sqlTblH + sqlTblC + sqlTblCB + sqlTblL _
        + "{4}{5}" _
        + " WHERE w.HOST_NM = @HOST_NM ORDER BY w.OUT_ORDER"

    ''' <summary>
    ''' Basic-info columns come from b. The latest address comes from bc, the stay row found through
    ''' the work row's NEW_HSP_NO and NEW_CH_NO rather than through the exported stay. CONVERT style
    ''' 111 gives yyyy/mm/dd; converting to char without a length pads the result to 30 characters,
    ''' and RTRIM removes the padding.
    ''' </summary>
    Private Const sqlColB As String = ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM, RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT" _
        + ",MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM,bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM"

    Private Const sqlColD As String = ",MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM, RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT" _
        + ",d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE,MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM" _
        + ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
        + ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK,d.AUTOPSY_NO"

    ''' <summary>
    ''' Admission columns from h. BYOREKI_NO sits under a {{0}} title, so its heading is not fixed
    ''' here. The ages come in year, month and day parts for both admission and discharge.
    ''' </summary>
    Private Const sqlColH As String = ",h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM" _
        + ", RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT,h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM" _
        + ", RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT,h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE" _
        + ",H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS"

    Private Const sqlColC As String = ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG" _
        + ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG" _
        + ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG" _
        + ",c.BYOREKI_NO,C_DEPT.DEPT_NM,C_DEPT.DEPT_RNM,C_WARD.WARD_NM,C_WARD.WARD_RNM,C_STAFF.STAFF_NM,c.ZIP_CD AS CH_ZIP_CD,C_AREA.AREA_NM,C_AREA.AREA_RNM,c.ADDRESS_NM" _
        + ", RTRIM(CONVERT(char, c.START_DT , 111))  AS START_DT,c.START_AGE,c.START_MONTH_AGE,c.START_DAY_AGE,C_CNL.HSP_CNL_NM,C_CNL.HSP_CNL_RNM,MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" _
        + ",CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" _
        + ", RTRIM(CONVERT(char, c.END_DT , 111))  AS END_DT,c.END_AGE,c.END_MONTH_AGE,c.END_DAY_AGE,C_O_CNL.OUT_HSP_CNL_NM,C_O_CNL.OUT_HSP_CNL_RNM" _
        + ",C_OUTCOME.OUT_HSP_OUTCOME_NM,C_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS,c.TOTAL_MED_COST" _
        + ",CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM" _
        + ",CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" _
        + ",CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" _
        + ", RTRIM(CONVERT(char, c.FIRST_DIAGNOSIS_DT , 111))  AS FIRST_DIAGNOSIS_DT" _
        + ",CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM" _
        + ",c.INTRODUCED_NM,c.INTRODUCED_DOCTOR_NM,c.REFERENCE_NM,c.REFERENCE_DOCTOR_NM,c.DPC_CD,MTM_REG_STATUS.REG_STATUS_NM,MTM_REG_STATUS.REG_STATUS_RNM" _
        + ", RTRIM(CONVERT(char, c.REG_FINISHED_DT , 111))  AS REG_FINISHED_DT,da.ICD10_CD,da.DISEASE"

    ''' <summary>
    ''' Slot n holds the disease with ROWNUM n in sqlSubDisease. A stay with fewer than five
    ''' diseases leaves the later slots NULL, and a sixth or later disease is not exported.
    ''' </summary>
    Private Const sqlColDI As String = "" _
        + ",di1.DISEASE_DIV_NM, di1.DISEASE_DIV_RNM,di1.ICD10_CD,di1.DISEASE,di1.DISEASE_OUTCOME_NM, di1.DISEASE_OUTCOME_RNM,di1.PLURAL_GRP_CD,di1.ICD9_CD" _
        + ",di2.DISEASE_DIV_NM, di2.DISEASE_DIV_RNM,di2.ICD10_CD,di2.DISEASE,di2.DISEASE_OUTCOME_NM, di2.DISEASE_OUTCOME_RNM,di2.PLURAL_GRP_CD,di2.ICD9_CD" _
        + ",di3.DISEASE_DIV_NM, di3.DISEASE_DIV_RNM,di3.ICD10_CD,di3.DISEASE,di3.DISEASE_OUTCOME_NM, di3.DISEASE_OUTCOME_RNM,di3.PLURAL_GRP_CD,di3.ICD9_CD" _
        + ",di4.DISEASE_DIV_NM, di4.DISEASE_DIV_RNM,di4.ICD10_CD,di4.DISEASE,di4.DISEASE_OUTCOME_NM, di4.DISEASE_OUTCOME_RNM,di4.PLURAL_GRP_CD,di4.ICD9_CD" _
        + ",di5.DISEASE_DIV_NM, di5.DISEASE_DIV_RNM,di5.ICD10_CD,di5.DISEASE,di5.DISEASE_OUTCOME_NM, di5.DISEASE_OUTCOME_RNM,di5.PLURAL_GRP_CD,di5.ICD9_CD"

    ''' <summary>
    ''' Slot n holds the operation numbered n by OPE_SERIAL_NO within the stay. OPE_DT arrives
    ''' already formatted by sqlSubOpe.
    ''' </summary>
    Private Const sqlColOpe As String = "" _
        + ",op1.OPE_DIV_NM ,op1.OPE_DIV_RNM,op1.ICD9CM_CD,op1.SCORE_CD,op1.OPE_NM,op1.OPE_DT,op1.ANESTHESIA_NM, op1.ANESTHESIA_RNM,op1.OPE_COUNT,op1.OPE_PART" _
        + ",op2.OPE_DIV_NM ,op2.OPE_DIV_RNM,op2.ICD9CM_CD,op2.SCORE_CD,op2.OPE_NM,op2.OPE_DT,op2.ANESTHESIA_NM, op2.ANESTHESIA_RNM,op2.OPE_COUNT,op2.OPE_PART" _
        + ",op3.OPE_DIV_NM, op3.OPE_DIV_RNM,op3.ICD9CM_CD,op3.SCORE_CD,op3.OPE_NM,op3.OPE_DT,op3.ANESTHESIA_NM, op3.ANESTHESIA_RNM,op3.OPE_COUNT,op3.OPE_PART"

    Private Const sqlColCB As String = ", RTRIM(CONVERT(char, cb.CB_DT , 111)) " _
        + ",cb.GESTATIONAL_WEEK_COUNT,cb.GESTATIONAL_DAY_COUNT,cb.CHD_COUNT,cb.BLEEDING_VOLUME,MTM_CAESAREAN_OPERATION.CHK_NM" _
        + ",CASE cb.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" _
        + ",CASE cb.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM"

    ''' <summary>
    ''' cd1 and cd2 are the first two children of the stay by CB_SERIAL_NO; a third child has no
    ''' slot.
    ''' </summary>
    Private Const sqlColCB_CD As String = "" _
        + ", cd1.GENDER_NM, cd1.NEWBORN_NO, cd1.CHD_PATIENT_NO, cd1.NEWBORN_STATURE, cd1.NEWBORN_WEIGHT, cd1.APGARSCORE1, cd1.APGARSCORE5, cd1.IMMATURE_NM , cd1.DEFORMITY_NM , cd1.STILLBIRTH_NM " _
        + ", cd2.GENDER_NM, cd2.NEWBORN_NO, cd2.CHD_PATIENT_NO, cd2.NEWBORN_STATURE, cd2.NEWBORN_WEIGHT, cd2.APGARSCORE1, cd2.APGARSCORE5, cd2.IMMATURE_NM , cd2.DEFORMITY_NM , cd2.STILLBIRTH_NM "

    Public Const sqlColDEPT As String = ",CASE de.OTHER_DEPT{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OTHER_DEPT{0}_NM"
    ''' <summary>
    ''' {0} is appended to MED_COST, so "2" selects MED_COST2. The name has no table prefix, so SQL
    ''' Server resolves it against the joined tables. sqlTblMed is the fragment that joins
    ''' LORRIRIA_MED_COST, and it reaches sqlSel only through {4} or {5}.
    ''' </summary>
    Public Const sqlColM As String = ",MED_COST{0}"
    ''' <summary>
    ''' Same flag pattern as sqlColDEPT, but on ast1. For example, "5" gives ast1.ASST_ITM5 under
    ''' the name ASST_ITM5_NM.
    ''' </summary>
    Public Const sqlColAST1 As String = ",CASE ast1.ASST_ITM{0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM{0}_NM"
    ''' <summary>
    ''' {0} is inserted as is, so it must be an existing column name of LORRIRIA_ASST2.
    ''' </summary>
    Public Const sqlColAST2_1 As String = ",ast2.{0}"
    ''' <summary>
    ''' Decodes an ast2 code into its content name and short name through the alias At2_CNT{0}. That
    ''' alias exists only if sqlSel_Asst2_Join was formatted with the same value as its {1} and
    ''' passed in through {4} or {5}. Without it, the query fails on an unknown alias.
    ''' </summary>
    Public Const sqlColAST2_2 As String = ", At2_CNT{0}.CNT_NM, At2_CNT{0}.CNT_RNM"
    ''' <summary>
    ''' Like sqlColAST2_1, but renders the column as a trimmed yyyy/mm/dd string; the result column
    ''' is unnamed.
    ''' </summary>
    Public Const sqlColAST2_3 As String = ", RTRIM(CONVERT(char, ast2.{0} , 111)) "
    ''' <summary>
    ''' Adds one column that is always NULL and reads no table, so a column slot can be filled
    ''' without a source.
    ''' </summary>
    Public Const sqlColNull As String = ", Null"

    ''' <summary>
    ''' The codes in l are turned into names through the aliases joined in sqlTblL (L_STAF, L_MNG,
    ''' L_LCT and L_ARG). The date columns are read directly because sqlSubLI already formats them.
    ''' </summary>
    Private Const sqlColL As String = _
    ",l.RECORD_COUNT,l.RECORD_RECEIPT_DT,L_STAF1.STAFF_NM,L_MNG1.MNGSTATUS_NM " _
    + ",L_MNG1.MNGSTATUS1_RNM,L_LCT1.KEEPLCT_NM   ,L_LCT1.KEEPLCT_RNM,L_ARG1.ARG_STATUS_NM,L_ARG1.ARG_STATUS_RNM,l.SUMMARY_COUNT" _
    + ",l.SUMMARY_RECEIPT_DT,L_MNG2.MNGSTATUS_NM ,L_MNG2.MNGSTATUS1_RNM,L_LCT2.KEEPLCT_NM   ,L_LCT2.KEEPLCT_RNM,L_STAF2.STAFF_NM" _
    + ",l.SUMMARY_APPROVAL_DT,l.OTHER1_COUNT,l.OTHER1_RECEIPT_DT,L_MNG3.MNGSTATUS_NM ,L_MNG3.MNGSTATUS1_RNM,L_LCT3.KEEPLCT_NM" _
    + "   ,L_LCT3.KEEPLCT_RNM,l.OTHER2_COUNT,l.OTHER2_RECEIPT_DT,L_MNG4.MNGSTATUS_NM ,L_MNG4.MNGSTATUS1_RNM,L_LCT4.KEEPLCT_NM" _
    + "   ,L_LCT4.KEEPLCT_RNM,l.OTHER3_COUNT,l.OTHER3_RECEIPT_DT,L_MNG5.MNGSTATUS_NM ,L_MNG5.MNGSTATUS1_RNM,L_LCT5.KEEPLCT_NM" _
    + "   ,L_LCT5.KEEPLCT_RNM"

    ''' <summary>
    ''' Only LORRIRIA_CH is inner-joined, so a work row with no matching stay is dropped from the export.
    ''' Every other join is LEFT, so missing detail gives empty cells, not lost rows. Death and
    ''' basic info are keyed by patient alone, and admission (h) by patient and history. One stay
    ''' row is therefore repeated if those tables hold more than one match.
    ''' </summary>
    Private Const sqlTblTarn As String = "" _
        + " INNER JOIN LORRIRIA_CH          AS c			    ON w.PATIENT_NO         =  c.PATIENT_NO 											   AND w.HSP_HISTORY_NO     =  c.HSP_HISTORY_NO											   AND w.CH_NO              =  c.CH_NO" _
        + "  LEFT JOIN QUAVOTEC_BASICINFO   AS b			    ON w.PATIENT_NO         =  b.PATIENT_NO" _
        + "  LEFT JOIN LORRIRIA_DEATH       AS d			    ON w.PATIENT_NO         =  d.PATIENT_NO" _
        + "  LEFT JOIN LORRIRIA_HSP         AS h			    ON w.PATIENT_NO         =  h.PATIENT_NO 											   AND w.HSP_HISTORY_NO     =  h.HSP_HISTORY_NO" _
        + "  LEFT JOIN LORRIRIA_CH          AS bc		    ON w.PATIENT_NO         =  bc.PATIENT_NO											   AND w.NEW_HSP_NO         =  bc.HSP_HISTORY_NO											   AND w.NEW_CH_NO          =  bc.CH_NO" _
        + "  LEFT JOIN LORRIRIA_CB          AS cb		    ON w.PATIENT_NO         =  cb.PATIENT_NO 											   AND w.HSP_HISTORY_NO     =  cb.HSP_HISTORY_NO											   AND w.CH_NO              =  cb.CH_NO" _
        + "  LEFT JOIN LORRIRIA_ASST1       AS ast1		    ON w.PATIENT_NO         =  ast1.PATIENT_NO											   AND w.HSP_HISTORY_NO     =  ast1.HSP_HISTORY_NO											   AND w.CH_NO              =  ast1.CH_NO" _
        + "  LEFT JOIN LORRIRIA_ASST2       AS ast2		    ON w.PATIENT_NO         =  ast2.PATIENT_NO											   AND w.HSP_HISTORY_NO     =  ast2.HSP_HISTORY_NO											   AND w.CH_NO              =  ast2.CH_NO" _
        + "  LEFT JOIN LORRIRIA_OTHER_DEPT  AS de		    ON w.PATIENT_NO         =  de.PATIENT_NO											   AND w.HSP_HISTORY_NO     =  de.HSP_HISTORY_NO											   AND w.CH_NO              =  de.CH_NO" _
        + "  LEFT JOIN (" + sqlSubLI + ")      AS  l" _
        + "	ON w.PATIENT_NO         =  l.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  l.HSP_HISTORY_NO                                            AND w.CH_NO              =  l.CH_NO" _
        + "  LEFT JOIN (" + sqlSubDI + ")      AS da" _
        + "    ON w.PATIENT_NO         =  da.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  da.HSP_HISTORY_NO                                            AND w.CH_NO              =  da.CH_NO" _
        + "  LEFT JOIN (" + sqlSubDisease + ") AS di1" _
        + "   ON w.PATIENT_NO         =  di1.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  di1.HSP_HISTORY_NO                                            AND w.CH_NO              =  di1.CH_NO                                            AND                1     =  di1.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubDisease + ") AS di2" _
        + "   ON w.PATIENT_NO         =  di2.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  di2.HSP_HISTORY_NO                                            AND w.CH_NO              =  di2.CH_NO                                            AND                2     =  di2.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubDisease + ") AS di3" _
        + "   ON w.PATIENT_NO         =  di3.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  di3.HSP_HISTORY_NO                                            AND w.CH_NO              =  di3.CH_NO                                            AND                3     =  di3.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubDisease + ") AS di4" _
        + "   ON w.PATIENT_NO         =  di4.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  di4.HSP_HISTORY_NO                                            AND w.CH_NO              =  di4.CH_NO                                            AND                4     =  di4.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubDisease + ") AS di5" _
        + "   ON w.PATIENT_NO         =  di5.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  di5.HSP_HISTORY_NO                                            AND w.CH_NO              =  di5.CH_NO                                            AND                5     =  di5.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubOpe + ")     AS op1" _
        + "   ON w.PATIENT_NO         =  op1.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  op1.HSP_HISTORY_NO                                            AND w.CH_NO              =  op1.CH_NO                                            AND                1     =  op1.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubOpe + ")     AS op2" _
        + "   ON w.PATIENT_NO         =  op2.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  op2.HSP_HISTORY_NO                                            AND w.CH_NO              =  op2.CH_NO                                            AND                2     =  op2.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubOpe + ")     AS op3" _
        + "   ON w.PATIENT_NO         =  op3.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  op3.HSP_HISTORY_NO                                            AND w.CH_NO              =  op3.CH_NO                                            AND                3     =  op3.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubCB_CD + ")   AS cd1" _
        + "   ON w.PATIENT_NO         =  cd1.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  cd1.HSP_HISTORY_NO                                            AND w.CH_NO              =  cd1.CH_NO                                            AND                1     =  cd1.ROWNUM" _
        + "  LEFT JOIN (" + sqlSubCB_CD + ")   AS cd2" _
        + "   ON w.PATIENT_NO         =  cd2.PATIENT_NO                                            AND w.HSP_HISTORY_NO     =  cd2.HSP_HISTORY_NO                                            AND w.CH_NO              =  cd2.CH_NO                                            AND                2     =  cd2.ROWNUM"

    ''' <summary>
    ''' Joins LORRIRIA_MED_COST as m on the three stay keys. It is not in sqlSel's fixed FROM list,
    ''' so it has to be passed through {4} or {5}.
    ''' </summary>
    Public Const sqlTblMed As String = "" _
        + "  LEFT JOIN LORRIRIA_MED_COST    AS m			    ON w.PATIENT_NO         =  m.PATIENT_NO											   AND w.HSP_HISTORY_NO     =  m.HSP_HISTORY_NO											   AND w.CH_NO              =  m.CH_NO"

    ''' <summary>
    ''' ITEM_RNM is returned under both ITEM_NM and ITEM_RNM, which gives the same three-column
    ''' shape as the Dept and Med queries. Rows with an empty or NULL ITEM_NM are left out, because
    ''' the &lt;&gt; test is not true for NULL.
    ''' </summary>
    Public Const sqlSel_Header_Asst1 As String = " SELECT ITEM_CD AS ITEM_CD,ITEM_RNM AS ITEM_NM,ITEM_RNM AS ITEM_RNM " _
        + " FROM MTM_ASST1_ITM WHERE ITEM_NM<> '' ORDER BY ITEM_CD"

    ''' <summary>
    ''' OTHER_DEPT_NM fills both name columns, so the full and short titles are the same. Rows are
    ''' ordered by OTHER_DEPT_CD.
    ''' </summary>
    Public Const sqlSel_Header_Dept As String = " SELECT OTHER_DEPT_CD AS ITEM_CD,OTHER_DEPT_NM AS ITEM_NM,OTHER_DEPT_NM AS ITEM_RNM " _
       + " FROM MTM_OTHER_DEPT ORDER BY OTHER_DEPT_CD"

    ''' <summary>
    ''' MED_COST_NM fills both name columns, giving the same shape as the other header queries.
    ''' </summary>
    Public Const sqlSel_Header_Med As String = "SELECT MED_COST_CD AS ITEM_CD,MED_COST_NM AS ITEM_NM,MED_COST_NM AS ITEM_RNM " _
         + " FROM MTM_MED_COST_ITM"

    ''' <summary>
    ''' Returns ITEM_RNM as a separate short name, plus ITEM_TYPE and SPT_FIELD_NM, which are read
    ''' through itmITEM_TYPE and itmSPT_FIELD_NM. Rows are ordered by OUT_DSPORDER, with ITEM_CD
    ''' breaking ties.
    ''' </summary>
    Public Const sqlSel_Header_Asst2 As String = " SELECT ITEM_CD,ITEM_NM,ITEM_RNM,ITEM_TYPE,SPT_FIELD_NM " _
         + " FROM MTM_ASST2_ITM ORDER BY OUT_DSPORDER,ITEM_CD"

    ''' <summary>
    ''' Returns every content row without a filter. ITEM_CD together with CNT_CD is the pair that
    ''' sqlSel_Asst2_Join matches on.
    ''' </summary>
    Public Const sqlSel_Asst2_Cnt As String = " SELECT ITEM_CD,CNT_CD,CNT_NM,CNT_RNM " _
         + " FROM MTM_ASST2_CNT"

    ''' <summary>
    ''' {0} is an ast2 column and {1} an item code, used both as a quoted literal and as the alias
    ''' suffix. For example, ("X", "12") joins MTM_ASST2_CNT AS At2_CNT12 ON '12' =
    ''' At2_CNT12.ITEM_CD AND ast2.X = At2_CNT12.CNT_CD. {1} must therefore be usable in an
    ''' identifier and must not contain a quote.
    ''' </summary>
    Public Const sqlSel_Asst2_Join As String = "" _
         + "       LEFT JOIN MTM_ASST2_CNT AS At2_CNT{1}    ON '{1}'                    = At2_CNT{1}.ITEM_CD" _
         + "                                                AND ast2.{0}                = At2_CNT{1}.CNT_CD"

    Private Const sqlSubDI As String = " SELECT dc.PATIENT_NO,dc.HSP_HISTORY_NO,dc.CH_NO,di.ICD10_CD,di.DISEASE" _
                          + "   FROM MTW_SEARCH_WORK AS dc" _
                          + "        INNER JOIN LORRIRIA_DISEASE AS di" _
                          + "                ON dc.PATIENT_NO         = di.PATIENT_NO" _
                          + "               AND dc.HSP_HISTORY_NO     = di.HSP_HISTORY_NO" _
                          + "               AND dc.CH_NO              = di.CH_NO" _
                          + "        INNER JOIN MTM_DISEASE_DIV AS dm" _
                          + "                ON di.DISEASE_DIV        = dm.DISEASE_DIV_CD" _
                          + "               AND @FIXED_CD= dm.FIXED_CD" _
                          + " WHERE dc.HOST_NM = @HOST_NM"

    ''' <summary>
    ''' Numbers each stay's diseases 1, 2, 3 and so on by DISEASE_SERIAL_NO, so di1 to di5 can each
    ''' pick one row. For example, serials 3, 7 and 9 become ROWNUM 1, 2 and 3, filling di1 to di3
    ''' and leaving di4 and di5 NULL. The division and outcome masters are LEFT-joined, so an
    ''' unknown code blanks only that name and the disease still keeps its slot.
    ''' </summary>
    Private Const sqlSubDisease As String = " SELECT   dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO," _
                      + " ROW_NUMBER() OVER (PARTITION BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO" _
                      + " ORDER BY dis.PATIENT_NO, dis.HSP_HISTORY_NO, dis.CH_NO," _
                      + " dis.DISEASE_SERIAL_NO) AS ROWNUM," _
                      + " MTM_DISEASE_DIV.DISEASE_DIV_NM, MTM_DISEASE_DIV.DISEASE_DIV_RNM, dis.ICD10_CD, dis.DISEASE," _
                      + " MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM, MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM, dis.PLURAL_GRP_CD, dis.ICD9_CD" _
                      + " FROM MTW_SEARCH_WORK   AS r" _
                      + "      INNER JOIN LORRIRIA_DISEASE  AS dis" _
                      + "                     ON r.PATIENT_NO                 = dis.PATIENT_NO" _
                      + "                                                        AND r.HSP_HISTORY_NO             = dis.HSP_HISTORY_NO" _
                      + "                                                        AND r.CH_NO                      = dis.CH_NO" _
                      + "       LEFT JOIN MTM_DISEASE_DIV" _
                      + "                         ON dis.DISEASE_DIV              = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
                      + "       LEFT JOIN MTM_DISEASE_OUTCOME" _
                      + "                     ON dis.DISEASE_OUTCOME_CD       = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" _
                      + " WHERE r.HOST_NM = @HOST_NM"

    ''' <summary>
    ''' Same numbering as sqlSubDisease, by OPE_SERIAL_NO, for op1 to op3. The count and part values
    ''' are taken from MTM_OPE_CNT and MTM_OPE_PART_CNT by code, so a code missing from those
    ''' masters shows as NULL. The operation date is formatted here to yyyy/mm/dd.
    ''' </summary>
    Private Const sqlSubOpe As String = " SELECT   op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO," _
                      + "ROW_NUMBER() OVER (PARTITION BY op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO" _
                      + " ORDER BY op.PATIENT_NO,op.HSP_HISTORY_NO,op.CH_NO,op.OPE_SERIAL_NO)" _
                      + " AS ROWNUM,MTM_OPE_DIV.OPE_DIV_NM,MTM_OPE_DIV.OPE_DIV_RNM,op.ICD9CM_CD," _
                      + "op.SCORE_CD,op.OPE_NM, " + "RTRIM(CONVERT(char, op.OPE_DT , 111)) " + " AS OPE_DT ," _
                      + "MTM_ANESTHESIA.ANESTHESIA_NM,MTM_ANESTHESIA.ANESTHESIA_RNM,MTM_OPE_CNT.OPE_COUNT," _
                      + "MTM_OPE_PART_CNT.OPE_PART" _
                      + " FROM MTW_SEARCH_WORK   AS r" _
                      + "      INNER JOIN LORRIRIA_OPE       AS op" _
                      + "                     ON r.PATIENT_NO                 = op.PATIENT_NO" _
                      + "                                                        AND r.HSP_HISTORY_NO             = op.HSP_HISTORY_NO" _
                      + "                                                        AND r.CH_NO                      = op.CH_NO" _
                      + "       LEFT JOIN MTM_OPE_DIV" _
                      + "                             ON op.OPE_DIV                   = MTM_OPE_DIV.OPE_DIV_CD" _
                      + "       LEFT JOIN MTM_ANESTHESIA" _
                      + "                          ON op.ANESTHESIA_DIV1           = MTM_ANESTHESIA.ANESTHESIA_CD" _
                      + "       LEFT JOIN MTM_OPE_CNT" _
                      + "                             ON op.OPE_COUNT_CD              = MTM_OPE_CNT.OPE_COUNT_CD" _
                      + "       LEFT JOIN MTM_OPE_PART_CNT" _
                      + "                        ON op.OPE_PART_CD               = MTM_OPE_PART_CNT.OPE_PART_CD" _
                      + " WHERE r.HOST_NM = @HOST_NM"

    Private Const sqlSubCB_CD As String = " SELECT   ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO," _
                      + " ROW_NUMBER() OVER (PARTITION BY ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO" _
                      + " ORDER BY ci.PATIENT_NO, ci.HSP_HISTORY_NO, ci.CH_NO," _
                      + " ci.CB_SERIAL_NO) AS ROWNUM," _
                      + " MTM_CB_GENDER.GENDER_NM, ci.NEWBORN_NO, ci.CHD_PATIENT_NO, ci.NEWBORN_STATURE," _
                      + " ci.NEWBORN_WEIGHT, MTM_CB_APG1.APGARSCORE AS APGARSCORE1, MTM_CB_APG5.APGARSCORE AS APGARSCORE5," _
                      + "CASE ci.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM ,CASE ci.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM ,CASE ci.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM " _
                      + " FROM MTW_SEARCH_WORK   AS r" _
                      + "      INNER JOIN LORRIRIA_CB_CHILD AS ci" _
                      + "                      ON r.PATIENT_NO                 = ci.PATIENT_NO" _
                      + "                                                        AND r.HSP_HISTORY_NO             = ci.HSP_HISTORY_NO" _
                      + "                                                        AND r.CH_NO                      = ci.CH_NO" _
                      + "       LEFT JOIN MTM_CB_GENDER" _
                      + "                           ON ci.GENDER_CD                 = MTM_CB_GENDER.GENDER_CD" _
                      + "       LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APG1" _
                      + "        ON ci.APGARSCORE_1MIN           = MTM_CB_APG1.APGARSCORE_CD" _
                      + "       LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APG5" _
                      + "        ON ci.APGARSCORE_5MIN           = MTM_CB_APG5.APGARSCORE_CD" _
                      + " WHERE r.HOST_NM = @HOST_NM"

    Private Const sqlSubLI As String = "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO" _
                    + ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT" _
                    + "          WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT" _
                    + "          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT" _
                    + "          ELSE NULL END AS RECORD_COUNT" _
                    + ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN " _
                    + " RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALH THEN " _
                    + " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALB THEN " _
                    + " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT , 111)) " _
                    + " ELSE NULL END AS RECORD_RECEIPT_DT" _
                    + ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD" _
                    + "   WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD" _
                    + "   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD" _
                    + "   ELSE NULL END AS RECORD_RECIPIENT_CD" _
                    + ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD" _
                    + "     WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD" _
                    + "     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD" _
                    + "     ELSE NULL END AS RECORD_KEEPLCT_CD" _
                    + ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD" _
                    + "  WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD" _
                    + "  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD" _
                    + "  ELSE NULL END AS RECORD_ARG_STATUS_CD" _
                    + ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD" _
                    + "   WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD" _
                    + "   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD" _
                    + "   ELSE NULL END AS RECORD_MNGSTATUS_CD" _
                    + ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT" _
                    + "         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT" _
                    + "         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT" _
                    + "         ELSE NULL END AS SUMMARY_COUNT" _
                    + ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN " _
                    + " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALH THEN " _
                    + " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALB THEN " _
                    + " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT , 111)) " _
                    + " ELSE NULL END AS SUMMARY_RECEIPT_DT" _
                    + ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD" _
                    + "    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD" _
                    + "    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD" _
                    + "    ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
                    + ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD" _
                    + "      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD" _
                    + "      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD" _
                    + "      ELSE NULL END AS SUMMARY_MAKER_CD" _
                    + ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD" _
                    + "  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD" _
                    + "  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD" _
                    + "  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
                    + ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN " _
                    + " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALH THEN " _
                    + " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALB THEN " _
                    + " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT , 111)) " _
                    + " ELSE NULL END AS SUMMARY_APPROVAL_DT" _
                    + ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT" _
                    + "          WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT" _
                    + "          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT " _
                    + "         ELSE NULL END AS OTHER1_COUNT" _
                    + ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN " _
                    + " RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALH THEN " _
                    + " RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALB THEN " _
                    + " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT , 111)) " _
                    + " ELSE NULL END AS OTHER1_RECEIPT_DT" _
                    + ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD" _
                    + "     WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD" _
                    + "     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD" _
                    + "     ELSE NULL END AS OTHER1_KEEPLCT_CD" _
                    + ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD" _
                    + "   WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD" _
                    + "   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD" _
                    + "   ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
                    + ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT" _
                    + "          WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT" _
                    + "          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT " _
                    + "         ELSE NULL END AS OTHER2_COUNT" _
                    + ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN " _
                    + " RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALH THEN " _
                    + " RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALB THEN " _
                    + " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT , 111)) " _
                    + " ELSE NULL END AS OTHER2_RECEIPT_DT" _
                    + ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD" _
                    + "     WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD" _
                    + "     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD" _
                    + "     ELSE NULL END AS OTHER2_KEEPLCT_CD" _
                    + ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD" _
                    + "   WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD" _
                    + "   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD" _
                    + "   ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
                    + ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT" _
                    + "          WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT" _
                    + "          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT " _
                    + "         ELSE NULL END AS OTHER3_COUNT" _
                    + ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN " _
                    + " RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALH THEN " _
                    + " RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT , 111)) " _
                    + " WHEN @LENDUNIT_VALB THEN " _
                    + " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT , 111)) " _
                    + " ELSE NULL END AS OTHER3_RECEIPT_DT" _
                    + ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD" _
                    + "     WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD" _
                    + "     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD" _
                    + "     ELSE NULL END AS OTHER3_KEEPLCT_CD" _
                    + ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD" _
                    + "   WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD" _
                    + "   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD" _
                    + "   ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
                    + " FROM MTW_SEARCH_WORK   AS r" _
                    + "  LEFT JOIN LORRIRIA_LENDITM  AS ih	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
                    + "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
                    + "									AND 0					    = ih.CH_NO" _
                    + "  LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
                    + "									AND 0					    = ib.HSP_HISTORY_NO" _
                    + "									AND 0					    = ib.CH_NO" _
                    + "  LEFT JOIN LORRIRIA_LENDITM  AS ic    ON r.PATIENT_NO		    = ic.PATIENT_NO" _
                    + "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" _
                    + "									AND r.CH_NO                 = ic.CH_NO" _
                    + " WHERE r.HOST_NM = @HOST_NM"
    ''' <summary>
    ''' These fragments, concatenated as S, a unit parameter, C with an ic column, H with ih, B with
    ''' ib, then E with a name, give the same shape as one CASE block of sqlSubLI.
    ''' </summary>
    Private Const sqlCASE_UNIT_S As String = ",CASE "
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN "
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN "
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN "
    ''' <summary>
    ''' Any unit value not covered by the three WHEN branches falls through to NULL here.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "


    ''' <summary>
    ''' BC_AREA reads bc's AREA_CD, so the area name belongs to the latest address and not to the
    ''' exported stay.
    ''' </summary>
    Private Const sqlTblB As String = "" _
        + "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
        + "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
        + "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
        + "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"

    ''' <summary>
    ''' All three lookups hang off d, so a patient without a death row gets NULL in every one of
    ''' these names.
    ''' </summary>
    Private Const sqlTblD As String = "" _
        + "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
        + "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
        + "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"

    ''' <summary>
    ''' The H_ aliases let the same department, ward, staff and route masters be joined again under
    ''' C_ names for the stay in sqlTblC.
    ''' </summary>
    Private Const sqlTblH As String = "" _
        + "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
        + "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
        + "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
        + "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
        + "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
        + "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' The stay's START_CNL_CD and END_CNL_CD are decoded with the admission-route and
    ''' discharge-route masters, the same ones h uses. C_AREA uses the stay's own AREA_CD, while
    ''' BC_AREA uses the latest address.
    ''' </summary>
    Private Const sqlTblC As String = "" _
    + "  LEFT JOIN MTM_DEPT             AS C_DEPT             ON c.DEPT_CD                   = C_DEPT.DEPT_CD" _
    + "  LEFT JOIN MTM_WARD             AS C_WARD             ON c.WARD_CD			         = C_WARD.WARD_CD" _
    + "  LEFT JOIN XTM_STAFF            AS C_STAFF            ON c.DOCTOR_CD			     = C_STAFF.STAFF_CD" _
    + "  LEFT JOIN MTM_HSP_CNL          AS C_CNL              ON c.START_CNL_CD              = C_CNL.HSP_CNL_CD" _
    + "  LEFT JOIN MTM_OUT_HSP_CNL      AS C_O_CNL            ON c.END_CNL_CD                = C_O_CNL.OUT_HSP_CNL_CD" _
    + "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS C_OUTCOME          ON c.END_OUTCOME_CD            = C_OUTCOME.OUT_HSP_OUTCOME_CD" _
    + "  LEFT JOIN MTM_AREA             AS C_AREA             ON c.AREA_CD                   = C_AREA.AREA_CD" _
    + "  LEFT JOIN MTM_PLAN_EMERGENCY                         ON c.PLAN_EMERGENCY_CD         = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
    + "  LEFT JOIN MTM_REG_STATUS                             ON c.REG_STATUS_CD             = MTM_REG_STATUS.REG_STATUS_CD"

    ''' <summary>
    ''' The caesarean code is matched against CHK_CD of MTM_CAESAREAN_OPERATION, and that row's
    ''' CHK_NM becomes the title selected in sqlColCB.
    ''' </summary>
    Private Const sqlTblCB As String = "" _
        + "  LEFT JOIN MTM_CAESAREAN_OPERATION                    ON cb.CAESAREAN_OPE_CD         = MTM_CAESAREAN_OPERATION.CHK_CD"

    Private Const sqlTblL As String = _
    " LEFT JOIN XTM_STAFF				  AS L_STAF1 ON l.RECORD_RECIPIENT_CD  = L_STAF1.STAFF_CD" _
    + " LEFT JOIN XTM_STAFF				  AS L_STAF2 ON l.SUMMARY_MAKER_CD     = L_STAF2.STAFF_CD" _
    + " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG1	 ON @LENDITEM_M = L_MNG1.LENDITEM_CD AND l.RECORD_MNGSTATUS_CD  = L_MNG1.MNGSTATUS_CD" _
    + " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT1	 ON @LENDITEM_M = L_LCT1.LENDITEM_CD AND l.RECORD_KEEPLCT_CD	   = L_LCT1.KEEPLCT_CD" _
    + " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS L_ARG1	 ON @LENDITEM_M = L_ARG1.LENDITEM_CD AND l.RECORD_ARG_STATUS_CD = L_ARG1.ARG_STATUS_CD" _
    + " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG2	 ON @LENDITEM_S = L_MNG2.LENDITEM_CD AND l.SUMMARY_MNGSTATUS_CD = L_MNG2.MNGSTATUS_CD" _
    + " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT2	 ON @LENDITEM_S = L_LCT2.LENDITEM_CD AND l.SUMMARY_KEEPLCT_CD   = L_LCT2.KEEPLCT_CD" _
    + " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG3	 ON @LENDITEM_1 = L_MNG3.LENDITEM_CD AND l.OTHER1_MNGSTATUS_CD  = L_MNG3.MNGSTATUS_CD" _
    + " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT3	 ON @LENDITEM_1 = L_LCT3.LENDITEM_CD AND l.OTHER1_KEEPLCT_CD	   = L_LCT3.KEEPLCT_CD" _
    + " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG4	 ON @LENDITEM_2 = L_MNG4.LENDITEM_CD AND l.OTHER2_MNGSTATUS_CD  = L_MNG4.MNGSTATUS_CD" _
    + " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT4	 ON @LENDITEM_2 = L_LCT4.LENDITEM_CD AND l.OTHER2_KEEPLCT_CD	   = L_LCT4.KEEPLCT_CD" _
    + " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG5	 ON @LENDITEM_3 = L_MNG5.LENDITEM_CD AND l.OTHER3_MNGSTATUS_CD  = L_MNG5.MNGSTATUS_CD" _
    + " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT5	 ON @LENDITEM_3 = L_LCT5.LENDITEM_CD AND l.OTHER3_KEEPLCT_CD	   = L_LCT5.KEEPLCT_CD"

End Class
