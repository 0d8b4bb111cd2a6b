''' <summary>
''' Fixed query texts and spreadsheet headings for the inpatient-stay export. Headings and selected
''' columns are matched by position, so a column added to or removed from sqlSel needs the same
''' change in excel_Header.
''' </summary>
Public NotInheritable Class sqlMRP040E020
    ''' <summary>
    ''' Formatted twice. The first pass turns {{0}} into {0}, fills the free-item headings at {0}
    ''' and the trailing blocks at {1}{2}. The second pass fills the heading for h.BYOREKI_NO.
    ''' </summary>
    Public Const excel_Header As String = "患者番号,入退院歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),退院日,退院時刻,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,ＤＰＣ,備考,転科有無,兼科有無,治験有無,院内感染有無{0},主傷病名,ＩＣＤ１０コード,入院の契機となった傷病名,ＩＣＤ１０コード,医療資源を最も投入した傷病名,ＩＣＤ１０コード,医療資源を２番目に投入した傷病名,ＩＣＤ１０コード,入院時並存症名１,ＩＣＤ１０コード,入院時並存症名２,ＩＣＤ１０コード,入院時並存症名３,ＩＣＤ１０コード,入院時並存症名４,ＩＣＤ１０コード,入院後発症疾患名１,ＩＣＤ１０コード,入院後発症疾患名２,ＩＣＤ１０コード,入院後発症疾患名３,ＩＣＤ１０コード,入院後発症疾患名４,ＩＣＤ１０コード,手術名１,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名２,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名３,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名４,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名５,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),患者番号,入退院歴番号{1}{2}"
    ''' <summary>
    ''' Each free item gives two columns, CNT_NM and CNT_RNM. Six slots must therefore add twelve
    ''' headings, in the same order as H_FREE1 to H_FREE6.
    ''' </summary>
    Public Const excel_FreeFormat As String = ",{0},{1}"                                                                   '//CUPデータ対応  フリー項目のParam
    ''' <summary>
    ''' Two empty cells for an item with no heading, so the later headings still line up with their
    ''' columns.
    ''' </summary>
    Public Const excel_FreeFormatEmpty As String = ",,"                                                                   '//CUPデータ対応  フリー項目の空データ

    ''' <summary>
    ''' Same text as the matching runs of excel_Header, including the {{0}} and {0} in HeaderH. A
    ''' heading change has to be made in both places.
    ''' </summary>
    Private Const excel_HeaderB As String = ",氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号"
    ''' <summary>
    ''' Counting {{0}} as one heading, this run has 44 headings before {0}, and they pair one for
    ''' one with the 44 sqlColH columns from h.BYOREKI_NO through HSP_INFECTION_CHK_NM. The twelve
    ''' H_FREE columns that follow in sqlColH take their headings from {0}. So 診療科, the first
    ''' heading after {{0}}, sits over H_DEPT.DEPT_NM, and 院内感染有無 sits over HSP_INFECTION_CHK_NM. If
    ''' a column moves within sqlColH and this run does not move with it, every heading after that
    ''' point is off by one cell.
    ''' </summary>
    Private Const excel_HeaderH As String = ",{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),退院日,退院時刻,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,ＤＰＣ,備考,転科有無,兼科有無,治験有無,院内感染有無{0}"
    ''' <summary>
    ''' Sixty-four headings that follow sqlColP1 column for column. The first 24 are twelve
    ''' name-and-ICD10 pairs, from DISEASE01 with ICD10_CD01 through DISEASE12 with ICD10_CD12. The
    ''' other 40 are five operation blocks of eight each: name, ICD9CM code, SCORE_CD, count, part,
    ''' date, anesthesia name and anesthesia short name. For example, 手術名３ heads p.OPE_NM03, and the
    ''' 麻酔(略称) that ends its block heads P_ANES3.ANESTHESIA_RNM. A sixth operation slot would need
    ''' eight more headings here and eight more columns there.
    ''' </summary>
    Private Const excel_HeaderP As String = ",主傷病名,ＩＣＤ１０コード,入院の契機となった傷病名,ＩＣＤ１０コード,医療資源を最も投入した傷病名,ＩＣＤ１０コード,医療資源を２番目に投入した傷病名,ＩＣＤ１０コード,入院時並存症名１,ＩＣＤ１０コード,入院時並存症名２,ＩＣＤ１０コード,入院時並存症名３,ＩＣＤ１０コード,入院時並存症名４,ＩＣＤ１０コード,入院後発症疾患名１,ＩＣＤ１０コード,入院後発症疾患名２,ＩＣＤ１０コード,入院後発症疾患名３,ＩＣＤ１０コード,入院後発症疾患名４,ＩＣＤ１０コード,手術名１,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名２,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名３,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名４,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名５,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称)"
    ''' <summary>
    ''' Thirty-five headings matched to the sqlColL columns by position: nine for the record block,
    ''' eight for the summary block and six for each of the three other blocks. Only the record
    ''' block has a recipient and an arrangement-status pair. Only the summary block has a maker and
    ''' an approval date. In the summary block the maker heading comes after the keep-location pair,
    ''' just as L_STAF2.STAFF_NM does in sqlColL. After this run the fixed text of excel_Header goes
    ''' on with the repeated 患者番号,入退院歴番号 pair.
    ''' </summary>
    Private Const excel_HeaderL As String = ",カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称)"

    Public Const sqlSel As String = "SELECT  h.PATIENT_NO,h.HSP_HISTORY_NO" + sqlColB + sqlColD + sqlColH + sqlColP1 + sqlColL + ",h.PATIENT_NO,h.HSP_HISTORY_NO" + sqlColP2 + sqlColM _
                                  + " FROM MTW_SEARCH_WORK AS w" + sqlTblTarn + sqlTblB + sqlTblD + sqlTblH + sqlTBLP + sqlTblL _
                                  + " WHERE w.HOST_NM = @HOST_NM ORDER BY w.OUT_ORDER"

    ''' <summary>
    ''' CONVERT style 111 gives yyyy/mm/dd. char without a length is padded to 30, hence the RTRIM.
    ''' A NULL date stays NULL.
    ''' </summary>
    Private Const sqlColB As String = ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM, RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT,MTM_BLOODTYPE.BLOODTYPE_NM,MTM_RH.RH_NM,bc.ZIP_CD,BC_AREA.AREA_NM,BC_AREA.AREA_RNM,bc.ADDRESS_NM"
    ''' <summary>
    ''' Only the two given codes are turned into names. Any other AUTOPSY_CHK value, or no death row
    ''' at all, gives NULL.
    ''' </summary>
    Private Const sqlColD As String = ",MTM_DEATH_LCT.DEATH_LCT_NM,MTM_DEATH_LCT.DEATH_LCT_RNM, RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT,d.DEATH_TIME,d.DEATH_AGE,d.DEATH_MONTH_AGE,d.DEATH_DAY_AGE,MTM_DEATH_DIV.DEATH_DIV_NM,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM,CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK,d.AUTOPSY_NO"
    Private Const sqlColH As String = ",h.BYOREKI_NO,H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM,H_WARD.WARD_NM,H_WARD.WARD_RNM,H_STAFF.STAFF_NM, RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT,h.HSP_TIME,h.HSP_AGE,h.HSP_MONTH_AGE,h.HSP_DAY_AGE,H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM,MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM,CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM,CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM,MTM_HSP_AIM.HSP_AIM_NM,MTM_HSP_AIM.HSP_AIM_RNM, RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT,h.OUT_HSP_TIME,h.OUT_HSP_AGE,h.OUT_HSP_MONTH_AGE,h.OUT_HSP_DAY_AGE,H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM,H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM,h.HSP_DAYS,MTM_HSP_FORM.HSP_FORM_NM,MTM_HSP_FORM.HSP_FORM_RNM,h.STATURE,h.WEIGHT,CASE h.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM,MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV, RTRIM(CONVERT(char, h.LAST_OUT_HSP_DT , 111))  AS LAST_OUT_HSP_DT,CASE h.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM, RTRIM(CONVERT(char, h.SAME_DISEASE_LAST_HSP_DT , 111))  AS SAME_DISEASE_LAST_HSP_DT,h.TOTAL_MED_COST,h.DPC_NO,h.REMARKS,CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM,CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM,CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM,CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM,H_FREE1.CNT_NM,H_FREE1.CNT_RNM,H_FREE2.CNT_NM,H_FREE2.CNT_RNM,H_FREE3.CNT_NM,H_FREE3.CNT_RNM,H_FREE4.CNT_NM,H_FREE4.CNT_RNM,H_FREE5.CNT_NM,H_FREE5.CNT_RNM,H_FREE6.CNT_NM,H_FREE6.CNT_RNM"

    ''' <summary>
    ''' These columns come from the LEFT JOINed MTW_SEARCH_DPC row p. A stay with no such row
    ''' therefore gets NULL in all 64 cells, and the count, part and anesthesia names are NULL too,
    ''' because their joins key on p codes. All five operation slots return the same unaliased
    ''' names, OPE_COUNT, OPE_PART, ANESTHESIA_NM and ANESTHESIA_RNM, so those cells can be told
    ''' apart only by ordinal. Only the operation dates get distinct aliases, OPE_DT01 to OPE_DT05.
    ''' Slot n always pairs OPE_NM0n with the P_CNTn, P_PARTn and P_ANESn aliases of the same
    ''' number.
    ''' </summary>
    Private Const sqlColP1 As String = ",p.DISEASE01,p.ICD10_CD01,p.DISEASE02,p.ICD10_CD02,p.DISEASE03,p.ICD10_CD03,p.DISEASE04,p.ICD10_CD04,p.DISEASE05,p.ICD10_CD05,p.DISEASE06,p.ICD10_CD06,p.DISEASE07,p.ICD10_CD07,p.DISEASE08,p.ICD10_CD08,p.DISEASE09,p.ICD10_CD09,p.DISEASE10,p.ICD10_CD10,p.DISEASE11,p.ICD10_CD11,p.DISEASE12,p.ICD10_CD12,p.OPE_NM01,p.ICD9CM_CD01,p.SCORE_CD01,P_CNT1.OPE_COUNT,P_PART1.OPE_PART, RTRIM(CONVERT(char, p.OPE_DT01 , 111))  AS OPE_DT01,P_ANES1.ANESTHESIA_NM,P_ANES1.ANESTHESIA_RNM,p.OPE_NM02,p.ICD9CM_CD02,p.SCORE_CD02,P_CNT2.OPE_COUNT,P_PART2.OPE_PART, RTRIM(CONVERT(char, p.OPE_DT02 , 111))  AS OPE_DT02,P_ANES2.ANESTHESIA_NM,P_ANES2.ANESTHESIA_RNM,p.OPE_NM03,p.ICD9CM_CD03,p.SCORE_CD03,P_CNT3.OPE_COUNT,P_PART3.OPE_PART, RTRIM(CONVERT(char, p.OPE_DT03 , 111))  AS OPE_DT03,P_ANES3.ANESTHESIA_NM,P_ANES3.ANESTHESIA_RNM,p.OPE_NM04,p.ICD9CM_CD04,p.SCORE_CD04,P_CNT4.OPE_COUNT,P_PART4.OPE_PART, RTRIM(CONVERT(char, p.OPE_DT04 , 111))  AS OPE_DT04,P_ANES4.ANESTHESIA_NM,P_ANES4.ANESTHESIA_RNM,p.OPE_NM05,p.ICD9CM_CD05,p.SCORE_CD05,P_CNT5.OPE_COUNT,P_PART5.OPE_PART, RTRIM(CONVERT(char, p.OPE_DT05 , 111))  AS OPE_DT05,P_ANES5.ANESTHESIA_NM,P_ANES5.ANESTHESIA_RNM"
    ''' <summary>
    ''' Two hundred columns: ASST001 to ASST100, each followed by its ASST_RNM. They all come from
    ''' the same p row as sqlColP1, so they are NULL together when the stay has no MTW_SEARCH_DPC
    ''' row. Counting from the start of this block, ASSTn sits at position 2n−1 and ASST_RNMn at
    ''' position 2n, so ASST010 is the 19th column. The block comes after the repeated patient and
    ''' stay numbers, where the fixed text of excel_Header has already ended, so headings for these
    ''' cells and for sqlColM can come only through {1} and {2}.
    ''' </summary>
    Private Const sqlColP2 As String = ",p.ASST001,p.ASST_RNM001,p.ASST002,p.ASST_RNM002,p.ASST003,p.ASST_RNM003,p.ASST004,p.ASST_RNM004,p.ASST005,p.ASST_RNM005,p.ASST006,p.ASST_RNM006,p.ASST007,p.ASST_RNM007,p.ASST008,p.ASST_RNM008,p.ASST009,p.ASST_RNM009,p.ASST010,p.ASST_RNM010,p.ASST011,p.ASST_RNM011,p.ASST012,p.ASST_RNM012,p.ASST013,p.ASST_RNM013,p.ASST014,p.ASST_RNM014,p.ASST015,p.ASST_RNM015,p.ASST016,p.ASST_RNM016,p.ASST017,p.ASST_RNM017,p.ASST018,p.ASST_RNM018,p.ASST019,p.ASST_RNM019,p.ASST020,p.ASST_RNM020,p.ASST021,p.ASST_RNM021,p.ASST022,p.ASST_RNM022,p.ASST023,p.ASST_RNM023,p.ASST024,p.ASST_RNM024,p.ASST025,p.ASST_RNM025,p.ASST026,p.ASST_RNM026,p.ASST027,p.ASST_RNM027,p.ASST028,p.ASST_RNM028,p.ASST029,p.ASST_RNM029,p.ASST030,p.ASST_RNM030,p.ASST031,p.ASST_RNM031,p.ASST032,p.ASST_RNM032,p.ASST033,p.ASST_RNM033,p.ASST034,p.ASST_RNM034,p.ASST035,p.ASST_RNM035,p.ASST036,p.ASST_RNM036,p.ASST037,p.ASST_RNM037,p.ASST038,p.ASST_RNM038,p.ASST039,p.ASST_RNM039,p.ASST040,p.ASST_RNM040,p.ASST041,p.ASST_RNM041,p.ASST042,p.ASST_RNM042,p.ASST043,p.ASST_RNM043,p.ASST044,p.ASST_RNM044,p.ASST045,p.ASST_RNM045,p.ASST046,p.ASST_RNM046,p.ASST047,p.ASST_RNM047,p.ASST048,p.ASST_RNM048,p.ASST049,p.ASST_RNM049,p.ASST050,p.ASST_RNM050,p.ASST051,p.ASST_RNM051,p.ASST052,p.ASST_RNM052,p.ASST053,p.ASST_RNM053,p.ASST054,p.ASST_RNM054,p.ASST055,p.ASST_RNM055,p.ASST056,p.ASST_RNM056,p.ASST057,p.ASST_RNM057,p.ASST058,p.ASST_RNM058,p.ASST059,p.ASST_RNM059,p.ASST060,p.ASST_RNM060,p.ASST061,p.ASST_RNM061,p.ASST062,p.ASST_RNM062,p.ASST063,p.ASST_RNM063,p.ASST064,p.ASST_RNM064,p.ASST065,p.ASST_RNM065,p.ASST066,p.ASST_RNM066,p.ASST067,p.ASST_RNM067,p.ASST068,p.ASST_RNM068,p.ASST069,p.ASST_RNM069,p.ASST070,p.ASST_RNM070,p.ASST071,p.ASST_RNM071,p.ASST072,p.ASST_RNM072,p.ASST073,p.ASST_RNM073,p.ASST074,p.ASST_RNM074,p.ASST075,p.ASST_RNM075,p.ASST076,p.ASST_RNM076,p.ASST077,p.ASST_RNM077,p.ASST078,p.ASST_RNM078,p.ASST079,p.ASST_RNM079,p.ASST080,p.ASST_RNM080,p.ASST081,p.ASST_RNM081,p.ASST082,p.ASST_RNM082,p.ASST083,p.ASST_RNM083,p.ASST084,p.ASST_RNM084,p.ASST085,p.ASST_RNM085,p.ASST086,p.ASST_RNM086,p.ASST087,p.ASST_RNM087,p.ASST088,p.ASST_RNM088,p.ASST089,p.ASST_RNM089,p.ASST090,p.ASST_RNM090,p.ASST091,p.ASST_RNM091,p.ASST092,p.ASST_RNM092,p.ASST093,p.ASST_RNM093,p.ASST094,p.ASST_RNM094,p.ASST095,p.ASST_RNM095,p.ASST096,p.ASST_RNM096,p.ASST097,p.ASST_RNM097,p.ASST098,p.ASST_RNM098,p.ASST099,p.ASST_RNM099,p.ASST100,p.ASST_RNM100"
    ''' <summary>
    ''' The receipt and approval dates are already text in yyyy/mm/dd form from sqlSubLI. The
    ''' recipient and maker codes reach the output only as staff names through L_STAF1 and L_STAF2.
    ''' </summary>
    Private Const sqlColL As String = ",l.RECORD_COUNT,l.RECORD_RECEIPT_DT,L_STAF1.STAFF_NM,L_MNG1.MNGSTATUS_NM ,L_MNG1.MNGSTATUS1_RNM,L_LCT1.KEEPLCT_NM   ,L_LCT1.KEEPLCT_RNM,L_ARG1.ARG_STATUS_NM,L_ARG1.ARG_STATUS_RNM,l.SUMMARY_COUNT,l.SUMMARY_RECEIPT_DT,L_MNG2.MNGSTATUS_NM ,L_MNG2.MNGSTATUS1_RNM,L_LCT2.KEEPLCT_NM   ,L_LCT2.KEEPLCT_RNM,L_STAF2.STAFF_NM,l.SUMMARY_APPROVAL_DT,l.OTHER1_COUNT,l.OTHER1_RECEIPT_DT,L_MNG3.MNGSTATUS_NM ,L_MNG3.MNGSTATUS1_RNM,L_LCT3.KEEPLCT_NM   ,L_LCT3.KEEPLCT_RNM,l.OTHER2_COUNT,l.OTHER2_RECEIPT_DT,L_MNG4.MNGSTATUS_NM ,L_MNG4.MNGSTATUS1_RNM,L_LCT4.KEEPLCT_NM   ,L_LCT4.KEEPLCT_RNM,l.OTHER3_COUNT,l.OTHER3_RECEIPT_DT,L_MNG5.MNGSTATUS_NM ,L_MNG5.MNGSTATUS1_RNM,L_LCT5.KEEPLCT_NM   ,L_LCT5.KEEPLCT_RNM"
    ''' <summary>
    ''' Forty-five cost columns in fixed order. All of them are NULL when the chosen cost source has
    ''' no row for the stay.
    ''' </summary>
    Private Const sqlColM As String = ",m.MED_COST01,m.MED_COST02,m.MED_COST03,m.MED_COST04,m.MED_COST05,m.MED_COST06,m.MED_COST07,m.MED_COST08,m.MED_COST09,m.MED_COST10,m.MED_COST11,m.MED_COST12,m.MED_COST13,m.MED_COST14,m.MED_COST15,m.MED_COST16,m.MED_COST17,m.MED_COST18,m.MED_COST19,m.MED_COST20,m.MED_COST21,m.MED_COST22,m.MED_COST23,m.MED_COST24,m.MED_COST25,m.MED_COST26,m.MED_COST27,m.MED_COST28,m.MED_COST29,m.MED_COST30,m.MED_COST31,m.MED_COST32,m.MED_COST33,m.MED_COST34,m.MED_COST35,m.MED_COST36,m.MED_COST37,m.MED_COST38,m.MED_COST39,m.MED_COST40,m.MED_COST41,m.MED_COST42,m.MED_COST43,m.MED_COST44,m.MED_COST45"

    ''' <summary>
    ''' The INNER JOIN drops any work row with no matching LORRIRIA_HSP stay. All other joins are LEFT,
    ''' so a missing detail row leaves blank cells instead of losing the stay.
    ''' </summary>
    Private Const sqlTblTarn As String = " INNER JOIN LORRIRIA_HSP       AS h       ON w.PATIENT_NO         = h.PATIENT_NO" _
                                       + "                                    AND w.HSP_HISTORY_NO     = h.HSP_HISTORY_NO" _
                                       + "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON w.PATIENT_NO         = b.PATIENT_NO" _
                                       + "  LEFT JOIN LORRIRIA_DEATH     AS d       ON w.PATIENT_NO         = d.PATIENT_NO" _
                                       + "  LEFT JOIN LORRIRIA_CH        AS bc      ON w.PATIENT_NO         = bc.PATIENT_NO" _
                                       + "                                    AND w.NEW_HSP_NO         = bc.HSP_HISTORY_NO" _
                                       + "                                    AND w.NEW_CH_NO          = bc.CH_NO" _
                                       + "  LEFT JOIN MTW_SEARCH_DPC		 AS p		ON w.PATIENT_NO         = p.PATIENT_NO" _
                                       + "                                    AND w.HSP_HISTORY_NO     = p.HSP_HISTORY_NO" _
                                       + "  LEFT JOIN (" + sqlSubLI + ") AS  l ON w.PATIENT_NO         = l.PATIENT_NO" _
                                       + "                                    AND w.HSP_HISTORY_NO     = l.HSP_HISTORY_NO" _
                                       + "  LEFT JOIN {0}				  AS  m ON w.PATIENT_NO         = m.PATIENT_NO" _
                                       + "                                    AND w.HSP_HISTORY_NO     = m.HSP_HISTORY_NO" _
                                       + "                                    AND 0					= m.CH_NO"

    Private Const sqlSubLI As String = "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO" _
            + sqlCASE_UNIT_S + "@LENDUNIT_M" + sqlCASE_UNIT_C + "ic.RECORD_COUNT         " _
                             + sqlCASE_UNIT_H + "ih.RECORD_COUNT         " _
                             + sqlCASE_UNIT_B + "ib.RECORD_COUNT         " _
                             + sqlCASE_UNIT_E + "RECORD_COUNT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_M" + sqlCASE_UNIT_C + " RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_H + " RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_B + " RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_E + "RECORD_RECEIPT_DT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_M" + sqlCASE_UNIT_C + "ic.RECORD_RECIPIENT_CD  " _
                             + sqlCASE_UNIT_H + "ih.RECORD_RECIPIENT_CD  " _
                             + sqlCASE_UNIT_B + "ib.RECORD_RECIPIENT_CD  " _
                             + sqlCASE_UNIT_E + "RECORD_RECIPIENT_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_M" + sqlCASE_UNIT_C + "ic.RECORD_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_H + "ih.RECORD_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_B + "ib.RECORD_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_E + "RECORD_KEEPLCT_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_M" + sqlCASE_UNIT_C + "ic.RECORD_ARG_STATUS_CD " _
                             + sqlCASE_UNIT_H + "ih.RECORD_ARG_STATUS_CD " _
                             + sqlCASE_UNIT_B + "ib.RECORD_ARG_STATUS_CD " _
                             + sqlCASE_UNIT_E + "RECORD_ARG_STATUS_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_M" + sqlCASE_UNIT_C + "ic.RECORD_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_H + "ih.RECORD_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_B + "ib.RECORD_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_E + "RECORD_MNGSTATUS_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_S" + sqlCASE_UNIT_C + "ic.SUMMARY_COUNT        " _
                             + sqlCASE_UNIT_H + "ih.SUMMARY_COUNT        " _
                             + sqlCASE_UNIT_B + "ib.SUMMARY_COUNT        " _
                             + sqlCASE_UNIT_E + "SUMMARY_COUNT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_S" + sqlCASE_UNIT_C + " RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT    , 111)) " _
                             + sqlCASE_UNIT_H + " RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT    , 111)) " _
                             + sqlCASE_UNIT_B + " RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT    , 111)) " _
                             + sqlCASE_UNIT_E + "SUMMARY_RECEIPT_DT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_S" + sqlCASE_UNIT_C + "ic.SUMMARY_KEEPLCT_CD   " _
                             + sqlCASE_UNIT_H + "ih.SUMMARY_KEEPLCT_CD   " _
                             + sqlCASE_UNIT_B + "ib.SUMMARY_KEEPLCT_CD   " _
                             + sqlCASE_UNIT_E + "SUMMARY_KEEPLCT_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_S" + sqlCASE_UNIT_C + "ic.SUMMARY_MAKER_CD     " _
                             + sqlCASE_UNIT_H + "ih.SUMMARY_MAKER_CD     " _
                             + sqlCASE_UNIT_B + "ib.SUMMARY_MAKER_CD     " _
                             + sqlCASE_UNIT_E + "SUMMARY_MAKER_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_S" + sqlCASE_UNIT_C + "ic.SUMMARY_MNGSTATUS_CD " _
                             + sqlCASE_UNIT_H + "ih.SUMMARY_MNGSTATUS_CD " _
                             + sqlCASE_UNIT_B + "ib.SUMMARY_MNGSTATUS_CD " _
                             + sqlCASE_UNIT_E + "SUMMARY_MNGSTATUS_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_S" + sqlCASE_UNIT_C + " RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT   , 111)) " _
                             + sqlCASE_UNIT_H + " RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT   , 111)) " _
                             + sqlCASE_UNIT_B + " RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT   , 111)) " _
                             + sqlCASE_UNIT_E + "SUMMARY_APPROVAL_DT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_1" + sqlCASE_UNIT_C + "ic.OTHER1_COUNT         " _
                             + sqlCASE_UNIT_H + "ih.OTHER1_COUNT         " _
                             + sqlCASE_UNIT_B + "ib.OTHER1_COUNT         " _
                             + sqlCASE_UNIT_E + "OTHER1_COUNT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_1" + sqlCASE_UNIT_C + " RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_H + " RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_B + " RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_E + "OTHER1_RECEIPT_DT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_1" + sqlCASE_UNIT_C + "ic.OTHER1_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_H + "ih.OTHER1_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_B + "ib.OTHER1_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_E + "OTHER1_KEEPLCT_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_1" + sqlCASE_UNIT_C + "ic.OTHER1_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_H + "ih.OTHER1_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_B + "ib.OTHER1_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_E + "OTHER1_MNGSTATUS_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_2" + sqlCASE_UNIT_C + "ic.OTHER2_COUNT         " _
                             + sqlCASE_UNIT_H + "ih.OTHER2_COUNT         " _
                             + sqlCASE_UNIT_B + "ib.OTHER2_COUNT         " _
                             + sqlCASE_UNIT_E + "OTHER2_COUNT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_2" + sqlCASE_UNIT_C + " RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_H + " RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_B + " RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_E + "OTHER2_RECEIPT_DT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_2" + sqlCASE_UNIT_C + "ic.OTHER2_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_H + "ih.OTHER2_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_B + "ib.OTHER2_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_E + "OTHER2_KEEPLCT_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_2" + sqlCASE_UNIT_C + "ic.OTHER2_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_H + "ih.OTHER2_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_B + "ib.OTHER2_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_E + "OTHER2_MNGSTATUS_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_3" + sqlCASE_UNIT_C + "ic.OTHER3_COUNT         " _
                             + sqlCASE_UNIT_H + "ih.OTHER3_COUNT         " _
                             + sqlCASE_UNIT_B + "ib.OTHER3_COUNT         " _
                             + sqlCASE_UNIT_E + "OTHER3_COUNT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_3" + sqlCASE_UNIT_C + " RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_H + " RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_B + " RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT     , 111)) " _
                             + sqlCASE_UNIT_E + "OTHER3_RECEIPT_DT" _
            + sqlCASE_UNIT_S + "@LENDUNIT_3" + sqlCASE_UNIT_C + "ic.OTHER3_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_H + "ih.OTHER3_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_B + "ib.OTHER3_KEEPLCT_CD    " _
                             + sqlCASE_UNIT_E + "OTHER3_KEEPLCT_CD" _
            + sqlCASE_UNIT_S + "@LENDUNIT_3" + sqlCASE_UNIT_C + "ic.OTHER3_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_H + "ih.OTHER3_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_B + "ib.OTHER3_MNGSTATUS_CD  " _
                             + sqlCASE_UNIT_E + "OTHER3_MNGSTATUS_CD" _
                 + " FROM MTW_SEARCH_WORK   AS r" _
                 + "  LEFT JOIN LORRIRIA_LENDITM  AS ih	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
                 + "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
                 + "									AND 0					    = ih.CH_NO" _
                 + "  LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
                 + "									AND 0					    = ib.HSP_HISTORY_NO" _
                 + "									AND 0					    = ib.CH_NO" _
                 + "  LEFT JOIN LORRIRIA_CH                ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO" _
                 + "									AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO" _
                 + "									AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG" _
                 + "  LEFT JOIN LORRIRIA_LENDITM  AS ic    ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO" _
                 + "									AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" _
                 + "									AND LORRIRIA_CH.CH_NO            = ic.CH_NO" _
             + " WHERE r.HOST_NM = @HOST_NM"


    ''' <summary>
    ''' A code with no master row gives a NULL name, and the stay is kept.
    ''' </summary>
    Private Const sqlTblB As String = "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
                                 + "  LEFT JOIN MTM_BLOODTYPE            ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD" _
                                 + "  LEFT JOIN MTM_RH                   ON b.RH_CD               = MTM_RH.RH_CD" _
                                 + "  LEFT JOIN MTM_AREA AS BC_AREA      ON bc.AREA_CD            = BC_AREA.AREA_CD"


    ''' <summary>
    ''' Turns the death codes of d into names. In sqlTblTarn, d is joined on PATIENT_NO alone, so
    ''' every stay of a patient is matched to the same death rows. A patient with no LORRIRIA_DEATH
    ''' row gets NULL in all three names. The death division is matched from d.DEATH_DIV, which has
    ''' no _CD suffix, to DEATH_DIV_CD. The post-operation division is matched the same way, from
    ''' d.AFTER_OPE_DEATH_DIV.
    ''' </summary>
    Private Const sqlTblD As String = "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
                                 + "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
                                 + "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"


    ''' <summary>
    ''' ITEM_CD '001' to '006' ties each H_FREEn alias to HSP_FREEITEMn. Renumbering one side
    ''' without the other gives wrong names for the free items.
    ''' </summary>
    Private Const sqlTblH As String = "  LEFT JOIN MTM_DEPT             AS H_DEPT    ON h.DEPT_CD             = H_DEPT.DEPT_CD" _
                                 + "  LEFT JOIN MTM_WARD             AS H_WARD    ON h.WARD_CD			  = H_WARD.WARD_CD" _
                                 + "  LEFT JOIN XTM_STAFF            AS H_STAFF   ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
                                 + "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD" _
                                 + "  LEFT JOIN MTM_PLAN_EMERGENCY                ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
                                 + "  LEFT JOIN MTM_HSP_AIM                       ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" _
                                 + "  LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD" _
                                 + "  LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD" _
                                 + "  LEFT JOIN MTM_SELF_OTHER_HSP_DIV            ON h.LAST_SELF_OTHER_HSP_DIV = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" _
                                 + "  LEFT JOIN MTM_HSP_FORM			             ON h.HSP_FORM_CD		  = MTM_HSP_FORM.HSP_FORM_CD" _
                                 + "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE1	 ON '001' = H_FREE1.ITEM_CD AND h.HSP_FREEITEM1 = H_FREE1.CNT_CD" _
                                 + "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE2	 ON '002' = H_FREE2.ITEM_CD AND h.HSP_FREEITEM2 = H_FREE2.CNT_CD" _
                                 + "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE3	 ON '003' = H_FREE3.ITEM_CD AND h.HSP_FREEITEM3 = H_FREE3.CNT_CD" _
                                 + "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE4	 ON '004' = H_FREE4.ITEM_CD AND h.HSP_FREEITEM4 = H_FREE4.CNT_CD" _
                                 + "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE5	 ON '005' = H_FREE5.ITEM_CD AND h.HSP_FREEITEM5 = H_FREE5.CNT_CD" _
                                 + "  LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE6	 ON '006' = H_FREE6.ITEM_CD AND h.HSP_FREEITEM6 = H_FREE6.CNT_CD"

    ''' <summary>
    ''' Each of the five operation slots needs its own alias, because the same lookup table is read
    ''' once per slot.
    ''' </summary>
    Private Const sqlTBLP As String = "  LEFT JOIN MTM_ANESTHESIA		AS P_ANES1	 ON p.ANESTHESIA_CD01 = P_ANES1.ANESTHESIA_CD" _
                                 + "  LEFT JOIN MTM_OPE_CNT			AS P_CNT1	 ON p.OPE_COUNT_CD01  = P_CNT1.OPE_COUNT_CD" _
                                 + "  LEFT JOIN MTM_OPE_PART_CNT		AS P_PART1	 ON p.OPE_PART_CD01   = P_PART1.OPE_PART_CD" _
                                 + "  LEFT JOIN MTM_ANESTHESIA		AS P_ANES2	 ON p.ANESTHESIA_CD02 = P_ANES2.ANESTHESIA_CD" _
                                 + "  LEFT JOIN MTM_OPE_CNT			AS P_CNT2	 ON p.OPE_COUNT_CD02  = P_CNT2.OPE_COUNT_CD" _
                                 + "  LEFT JOIN MTM_OPE_PART_CNT		AS P_PART2	 ON p.OPE_PART_CD02   = P_PART2.OPE_PART_CD" _
                                 + "  LEFT JOIN MTM_ANESTHESIA		AS P_ANES3	 ON p.ANESTHESIA_CD03 = P_ANES3.ANESTHESIA_CD" _
                                 + "  LEFT JOIN MTM_OPE_CNT			AS P_CNT3	 ON p.OPE_COUNT_CD03  = P_CNT3.OPE_COUNT_CD" _
                                 + "  LEFT JOIN MTM_OPE_PART_CNT		AS P_PART3	 ON p.OPE_PART_CD03   = P_PART3.OPE_PART_CD" _
                                 + "  LEFT JOIN MTM_ANESTHESIA		AS P_ANES4	 ON p.ANESTHESIA_CD04 = P_ANES4.ANESTHESIA_CD" _
                                 + "  LEFT JOIN MTM_OPE_CNT			AS P_CNT4	 ON p.OPE_COUNT_CD04  = P_CNT4.OPE_COUNT_CD" _
                                 + "  LEFT JOIN MTM_OPE_PART_CNT		AS P_PART4	 ON p.OPE_PART_CD04   = P_PART4.OPE_PART_CD" _
                                 + "  LEFT JOIN MTM_ANESTHESIA		AS P_ANES5	 ON p.ANESTHESIA_CD05 = P_ANES5.ANESTHESIA_CD" _
                                 + "  LEFT JOIN MTM_OPE_CNT			AS P_CNT5	 ON p.OPE_COUNT_CD05  = P_CNT5.OPE_COUNT_CD" _
                                 + "  LEFT JOIN MTM_OPE_PART_CNT		AS P_PART5	 ON p.OPE_PART_CD05   = P_PART5.OPE_PART_CD"

    Private Const sqlTblL As String = " LEFT JOIN XTM_STAFF				  AS L_STAF1 ON l.RECORD_RECIPIENT_CD  = L_STAF1.STAFF_CD" _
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

#Region "ヘッダー用SQL"
    ''' <summary>
    ''' Rows with an empty or NULL ITEM_NM are left out, since NULL &lt;&gt; '' is not true. There
    ''' is no ORDER BY, so the row order is up to the server.
    ''' </summary>
    Public Const sqlSel_Header_Hsp As String = "SELECT ITEM_CD,ITEM_RNM,ITEM_NM " _
                                             + " FROM MTM_HSP_ITM WHERE ITEM_NM <> ''"
    ''' <summary>
    ''' Aliased to ITEM_CD, ITEM_NM and ITEM_RNM so both heading queries can be read the same way.
    ''' The column order differs from sqlSel_Header_Hsp, so they match only when read by name. There
    ''' is no separate short name, so ITEM_RNM repeats the full name.
    ''' </summary>
    Public Const sqlSel_Header_Med As String = "SELECT MED_COST_CD AS ITEM_CD,MED_COST_NM AS ITEM_NM,MED_COST_NM AS ITEM_RNM " _
                                             + " FROM MTM_MED_COST_ITM WHERE MED_COST_NM <> ''"
#End Region


#Region "sel用SQL"

    ''' <summary>
    ''' Each lending field is built as S + unit parameter + C + ic column + H + ih column + B + ib
    ''' column + E + alias. The first WHEN that matches wins, so if two VAL parameters are equal, ic
    ''' takes priority over ih, and ih over ib.
    ''' </summary>
    Private Const sqlCASE_UNIT_S As String = ",CASE "                                '//条件項目クエリー用（Start）
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN "            '//条件項目クエリー用（中間１）（中間）
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN "            '//条件項目クエリー用（中間２）（中間）
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN "            '//条件項目クエリー用（中間３）（中間）
    ''' <summary>
    ''' A unit parameter that matches none of VALC, VALH or VALB gives NULL for that field, not an
    ''' error.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "                    '//条件項目クエリー用（End）

#End Region
#Region "利用時点編集クエリ"



    ''' <summary>
    ''' Used as is in the {0} join slot. Only the CH_NO 0 row of each stay is read.
    ''' </summary>
    Public Const sqlTbl_MED_COST_H As String = "LORRIRIA_MED_COST"                       '//医療費テーブル名
    ''' <summary>
    ''' Adds up every LORRIRIA_MED_COST row of the stay, whatever its CH_NO. For example, rows holding
    ''' 100 and 250 in MED_COST01 give 350.
    ''' </summary>
    Public Const sqlTbl_MED_COST_C As String = "(SELECT	n.PATIENT_NO,n.HSP_HISTORY_NO,0 AS CH_NO" _
                                              + ",SUM(n.MED_COST01) AS MED_COST01,SUM(n.MED_COST02) AS MED_COST02,SUM(n.MED_COST03) AS MED_COST03,SUM(n.MED_COST04) AS MED_COST04,SUM(n.MED_COST05) AS MED_COST05,SUM(n.MED_COST06) AS MED_COST06,SUM(n.MED_COST07) AS MED_COST07,SUM(n.MED_COST08) AS MED_COST08,SUM(n.MED_COST09) AS MED_COST09,SUM(n.MED_COST10) AS MED_COST10" _
                                              + ",SUM(n.MED_COST11) AS MED_COST11,SUM(n.MED_COST12) AS MED_COST12,SUM(n.MED_COST13) AS MED_COST13,SUM(n.MED_COST14) AS MED_COST14,SUM(n.MED_COST15) AS MED_COST15,SUM(n.MED_COST16) AS MED_COST16,SUM(n.MED_COST17) AS MED_COST17,SUM(n.MED_COST18) AS MED_COST18,SUM(n.MED_COST19) AS MED_COST19,SUM(n.MED_COST20) AS MED_COST20" _
                                              + ",SUM(n.MED_COST21) AS MED_COST21,SUM(n.MED_COST22) AS MED_COST22,SUM(n.MED_COST23) AS MED_COST23,SUM(n.MED_COST24) AS MED_COST24,SUM(n.MED_COST25) AS MED_COST25,SUM(n.MED_COST26) AS MED_COST26,SUM(n.MED_COST27) AS MED_COST27,SUM(n.MED_COST28) AS MED_COST28,SUM(n.MED_COST29) AS MED_COST29,SUM(n.MED_COST30) AS MED_COST30" _
                                              + ",SUM(n.MED_COST31) AS MED_COST31,SUM(n.MED_COST32) AS MED_COST32,SUM(n.MED_COST33) AS MED_COST33,SUM(n.MED_COST34) AS MED_COST34,SUM(n.MED_COST35) AS MED_COST35,SUM(n.MED_COST36) AS MED_COST36,SUM(n.MED_COST37) AS MED_COST37,SUM(n.MED_COST38) AS MED_COST38,SUM(n.MED_COST39) AS MED_COST39,SUM(n.MED_COST40) AS MED_COST40" _
                                              + ",SUM(n.MED_COST41) AS MED_COST41,SUM(n.MED_COST42) AS MED_COST42,SUM(n.MED_COST43) AS MED_COST43,SUM(n.MED_COST44) AS MED_COST44,SUM(n.MED_COST45) AS MED_COST45" _
                                         + "  FROM MTW_SEARCH_WORK   AS r" _
                                         + " INNER JOIN LORRIRIA_MED_COST	AS n	 ON r.PATIENT_NO		    = n.PATIENT_NO" _
                                                                           + "									AND r.HSP_HISTORY_NO		= n.HSP_HISTORY_NO" _
                                     + " WHERE r.HOST_NM = @HOST_NM" _
                                     + " GROUP BY	n.PATIENT_NO,n.HSP_HISTORY_NO)"


#End Region

End Class
