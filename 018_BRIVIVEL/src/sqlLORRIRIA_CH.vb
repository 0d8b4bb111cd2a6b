''' <summary>
''' 初診登録（LORRIRIA_CH）検索用、追加用、更新用、削除用パラメータークラス<br/>
''' Create Date: 2013/12/23<br/>
''' </summary>
Public NotInheritable Class sqlLORRIRIA_CH
    '------------------------------------------------------------------------------------------------------------'
    '   Field Name Define
    '------------------------------------------------------------------------------------------------------------'
#Region "Field Name Define..."
    ''' <summary>
    ''' Column name spliced into every statement below, so changing this value renames the column in
    ''' all of them at once. PATIENT_NO is the first filter of every statement that has a WHERE
    ''' clause. sqlSelChNew and sqlSelChDeathDtChk both list it first in ORDER BY. That has no
    ''' effect on the order, because their WHERE already fixes a single patient, so their rows
    ''' really sort by HSP_HISTORY_NO DESC and then CH_NO DESC.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"                            '患者番号主キー
    ''' <summary>
    ''' Second part of the record key. The list queries sort it descending, so sqlSelCh_Patient,
    ''' sqlSelCh_Plus_Patient and sqlSelCh_Key_Barcode return the highest HSP_HISTORY_NO first and,
    ''' within it, the highest CH_NO. For example, rows keyed (1,1), (1,2) and (2,1) come back as
    ''' (2,1), (1,2), (1,1). The _Hsp select and delete statements scope by PATIENT_NO plus this
    ''' number, and the _Patient statements by PATIENT_NO alone.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"                    '入院履歴番号主キー
    ''' <summary>
    ''' Third key part. Together with PATIENT_NO and HSP_HISTORY_NO it addresses one record in the
    ''' _OneRec statements and in each count UPDATE. sqlSelMaxChNo_Hsp returns MAX(CH_NO) under this
    ''' same name for one admission: CH_NO values 1, 2 and 5 give 5. An admission with no records
    ''' gives an empty result rather than a row holding NULL, because GROUP BY produces no group.
    ''' sqlUpdCh_OtherRegStatus uses the key the other way round and touches the admission's records
    ''' other than this one.
    ''' </summary>
    Public Const itmCH_NO As String = "CH_NO"                                      '初診_NO主キー
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"                            '病歴_NO
    ''' <summary>
    ''' sqlSelect_Ch_Plus LEFT JOINs MTM_DEPT, alias B, on this column to add DEPT_NM and DEPT_RNM.
    ''' A code with no master row keeps the record but yields NULL names. The same holds for every
    ''' LEFT JOIN in that query: a master holding two rows for one code would return the record once
    ''' per matching row.
    ''' </summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"                                  '診療科
    ''' <summary>
    ''' Joined to MTM_WARD, alias C, in sqlSelect_Ch_Plus for WARD_NM and WARD_RNM. An unknown or
    ''' NULL ward leaves both names NULL without dropping the record.
    ''' </summary>
    Public Const itmWARD_CD As String = "WARD_CD"                                  '病棟
    ''' <summary>
    ''' Matched to XTM_STAFF.STAFF_CD, alias G, in sqlSelect_Ch_Plus; the staff name comes back
    ''' renamed as DOCTOR_NM.
    ''' </summary>
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"                              '主治医
    Public Const itmHSP_FLG As String = "HSP_FLG"                                  '入院
    ''' <summary>
    ''' Its display form is OUT_HSP_FLG_DSP and its filter fragment is sqlWhere_OutHspFlg. Enum_Flg
    ''' has a member of the same name.
    ''' </summary>
    Public Const itmOUT_HSP_FLG As String = "OUT_HSP_FLG"                          '外来
    ''' <summary>
    ''' Its display form is MAIN_DPM_FLG_DSP and its filter fragment is sqlWhere_MainDpmFlg. Like
    ''' the other two flags, no UPDATE in this class changes it; only the full INSERT writes it.
    ''' </summary>
    Public Const itmMAIN_DPM_FLG As String = "MAIN_DPM_FLG"                        '主診療科
    ''' <summary>
    ''' sqlSelChNew returns this with TELNUMBER, ADDRESS_NM and RELATION_CD, newest admission and
    ''' record first. It returns only patients that also have a row in QUAVOTEC_BASICINFO, because that
    ''' join is INNER.
    ''' </summary>
    Public Const itmZIP_CD As String = "ZIP_CD"                                    '郵便番号
    Public Const itmAREA_CD As String = "AREA_CD"                                  '地区
    Public Const itmADDRESS_NM As String = "ADDRESS_NM"                            '住所
    Public Const itmTELNUMBER As String = "TELNUMBER"                              '電話番号
    Public Const itmREADMISSION_FLG As String = "READMISSION_FLG"                  '再入院
    Public Const itmHSP_AIM_CD As String = "HSP_AIM_CD"                            '入院目的
    Public Const itmHSP_FORM_CD As String = "HSP_FORM_CD"                          '入院形態
    ''' <summary>
    ''' The INTRODUCED_* and REFERENCE_* columns are carried only by the full SELECT lists,
    ''' sqlSelect_Ch_Plus and the full INSERT. None of them is joined to a master table or set by an
    ''' UPDATE here, so any name lookup for INTRODUCED_CD or REFERENCE_CD is not done by these
    ''' queries.
    ''' </summary>
    Public Const itmINTRODUCED_CD As String = "INTRODUCED_CD"                      '紹介元区分
    Public Const itmINTRODUCED_NM As String = "INTRODUCED_NM"                      '紹介元
    Public Const itmINTRODUCED_DOCTOR_NM As String = "INTRODUCED_DOCTOR_NM"        '紹介医
    Public Const itmINTRODUCED_REMARKS As String = "INTRODUCED_REMARKS"            '紹介元備考
    Public Const itmREFERENCE_CD As String = "REFERENCE_CD"                        '照会元区分
    Public Const itmREFERENCE_NM As String = "REFERENCE_NM"                        '照会元
    Public Const itmREFERENCE_DOCTOR_NM As String = "REFERENCE_DOCTOR_NM"          '照会医
    Public Const itmREFERENCE_REMARKS As String = "REFERENCE_REMARKS"              '照会元備考
    ''' <summary>
    ''' sqlSelect_Ch_Plus matches this column to MTM_HSP_CNL.HSP_CNL_CD, alias D, and renames D's
    ''' name, short name and two fixed codes to the START_CNL_* output columns. The renaming is
    ''' needed because E and F also contribute a FIXED_CD column; without AS the result would hold
    ''' several columns all called FIXED_CD.
    ''' </summary>
    Public Const itmSTART_CNL_CD As String = "START_CNL_CD"                        '入院経路
    Public Const itmSTART_DT As String = "START_DT"                                '入院日付
    Public Const itmSTART_TIME As String = "START_TIME"                            '入院時刻
    Public Const itmSTART_AGE As String = "START_AGE"                              '入院時年齢
    Public Const itmSTART_MONTH_AGE As String = "START_MONTH_AGE"                  '入院時月齢
    Public Const itmSTART_DAY_AGE As String = "START_DAY_AGE"                      '入院時日齢
    Public Const itmEND_DT As String = "END_DT"                                    '退院日付
    Public Const itmEND_TIME As String = "END_TIME"                                '退院時刻
    Public Const itmEND_AGE As String = "END_AGE"                                  '退院時年齢
    Public Const itmEND_MONTH_AGE As String = "END_MONTH_AGE"                      '退院時月齢
    Public Const itmEND_DAY_AGE As String = "END_DAY_AGE"                          '退院時日齢
    Public Const itmHSP_DAYS As String = "HSP_DAYS"                                '在院日数
    ''' <summary>
    ''' Joined in sqlSelect_Ch_Plus to MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD, alias E. E's name, short
    ''' name, FIXED_CD and FIXED_CD3 come back as the END_CNL_* columns.
    ''' </summary>
    Public Const itmEND_CNL_CD As String = "END_CNL_CD"                            '退院経路
    ''' <summary>
    ''' Joined to MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD, alias F, giving END_OUTCOME_NM,
    ''' END_OUTCOME_RNM and END_OUTCOME_FIXED_CD. Unlike the two route masters, no FIXED_CD3 is
    ''' taken from F.
    ''' </summary>
    Public Const itmEND_OUTCOME_CD As String = "END_OUTCOME_CD"                    '転帰
    ''' <summary>
    ''' STATURE, WEIGHT and the INSURANCE_CD columns are stored exactly as bound at insert. No
    ''' statement here converts, checks or updates them afterwards.
    ''' </summary>
    Public Const itmSTATURE As String = "STATURE"                                  '身長
    Public Const itmWEIGHT As String = "WEIGHT"                                    '体重
    Public Const itmINSURANCE_CD1 As String = "INSURANCE_CD1"                      '保険種別1
    Public Const itmINSURANCE_CD2 As String = "INSURANCE_CD2"                      '保険種別2
    Public Const itmINSURANCE_CD3 As String = "INSURANCE_CD3"                      '保険種別3
    Public Const itmCURRENT_JOB_CD As String = "CURRENT_JOB_CD"                    '職業_現在
    Public Const itmFIRST_DIAGNOSIS_DT As String = "FIRST_DIAGNOSIS_DT"            '初診日
    Public Const itmOTHER_DEPT_CHK As String = "OTHER_DEPT_CHK"                    '他科受診
    Public Const itmBLOOD_TRAN_CHK As String = "BLOOD_TRAN_CHK"                    '輸血
    ''' <summary>
    ''' Besides the INSERT, only sqlUpdCh_OpeCount_Plus rewrites this column, setting it together
    ''' with OPE_COUNT. sqlUpdCh_OpeCount changes OPE_COUNT alone and leaves this flag as it was.
    ''' </summary>
    Public Const itmOPE_CHK As String = "OPE_CHK"                                  '手術の有無
    Public Const itmDPC_CD As String = "DPC_CD"                                    'DPCコード
    Public Const itmTOTAL_MED_COST As String = "TOTAL_MED_COST"                    '総医療費（保険適応）
    ''' <summary>
    ''' INFECTION1 to INFECTION6 plus OTHER_INFECTION are written only by the full INSERT and read
    ''' by the full SELECT lists. No query here joins them to a name master or filters on them.
    ''' </summary>
    Public Const itmINFECTION1 As String = "INFECTION1"                            '感染症1
    Public Const itmINFECTION2 As String = "INFECTION2"                            '感染症2
    Public Const itmINFECTION3 As String = "INFECTION3"                            '感染症3
    Public Const itmINFECTION4 As String = "INFECTION4"                            '感染症4
    Public Const itmINFECTION5 As String = "INFECTION5"                            '感染症5
    Public Const itmINFECTION6 As String = "INFECTION6"                            '感染症6
    Public Const itmOTHER_INFECTION As String = "OTHER_INFECTION"                  'その他感染症内容
    ''' <summary>
    ''' ALLERGY1 to ALLERGY6 plus OTHER_ALLERGY follow the same pattern as the infection slots: they
    ''' are set at insert and returned unchanged by the full SELECT lists.
    ''' </summary>
    Public Const itmALLERGY1 As String = "ALLERGY1"                                'アレルギー1
    Public Const itmALLERGY2 As String = "ALLERGY2"                                'アレルギー2
    Public Const itmALLERGY3 As String = "ALLERGY3"                                'アレルギー3
    Public Const itmALLERGY4 As String = "ALLERGY4"                                'アレルギー4
    Public Const itmALLERGY5 As String = "ALLERGY5"                                'アレルギー5
    Public Const itmALLERGY6 As String = "ALLERGY6"                                'アレルギー6
    Public Const itmOTHER_ALLERGY As String = "OTHER_ALLERGY"                      'その他アレルギー内容
    Public Const itmLAST_OUT_HSP_DT As String = "LAST_OUT_HSP_DT"                  '外来前回受診日
    Public Const itmLAST_SELF_OTHER_HSP_DIV As String = "LAST_SELF_OTHER_HSP_DIV"  '前回他院歴区分
    Public Const itmCOMMENT As String = "COMMENT"                                  'コメント
    ''' <summary>
    ''' No statement or fragment in this class filters on this flag, so every query here returns
    ''' records whatever its value.
    ''' </summary>
    Public Const itmEXCLUDE_STATISTICS_FLG As String = "EXCLUDE_STATISTICS_FLG"    '統計除外
    Public Const itmREG_STATUS_CD As String = "REG_STATUS_CD"                      '登録.状態_CD
    Public Const itmREG_FINISHED_DT As String = "REG_FINISHED_DT"                  '登録完了日
    Public Const itmREG_PERSON_CD As String = "REG_PERSON_CD"                      '登録者ID
    ''' <summary>
    ''' Set by sqlUpdCh_DiseaseCount alone, or by sqlUpdCh_DiseaseCount_Plus together with both
    ''' cancer-registration counts. The value is whatever the caller binds and is not counted in
    ''' SQL, so it matches the related records only if the caller recomputes it before each update.
    ''' </summary>
    Public Const itmDISEASE_COUNT As String = "DISEASE_COUNT"                      '登録件数
    Public Const itmOPE_COUNT As String = "OPE_COUNT"                              '手術件数
    ''' <summary>
    ''' CARE_COUNT, TEST_COUNT, ASST_ITM1_COUNT, ASST_ITM2_COUNT, CB_COUNT, EMERGENCY_COUNT and
    ''' PATH_COUNT each have a single-column UPDATE of the same shape. Each sets the count plus
    ''' LASTUPDUSER_CD and LASTUPD_DT, keyed on all three key columns. A key that matches no row
    ''' changes nothing and raises no error, so a caller that needs to know must check the
    ''' affected-row count.
    ''' </summary>
    Public Const itmCARE_COUNT As String = "CARE_COUNT"                            '看護件数
    Public Const itmTEST_COUNT As String = "TEST_COUNT"                            '診査件数
    Public Const itmASST_ITM1_COUNT As String = "ASST_ITM1_COUNT"                  '第1項目件数
    Public Const itmASST_ITM2_COUNT As String = "ASST_ITM2_COUNT"                  '第2項目件数
    Public Const itmCB_COUNT As String = "CB_COUNT"                                'CB件数
    Public Const itmEMERGENCY_COUNT As String = "EMERGENCY_COUNT"                  '救命区分件数
    ''' <summary>
    ''' No UPDATE here sets OTHER_DEPT_COUNT or MED_COST_COUNT. Only the full INSERT writes them.
    ''' </summary>
    Public Const itmOTHER_DEPT_COUNT As String = "OTHER_DEPT_COUNT"                '他科受診件数
    Public Const itmMED_COST_COUNT As String = "MED_COST_COUNT"                    '総医療費（保険適応）（件数用）
    Public Const itmHOUSEHOLDER_NM As String = "HOUSEHOLDER_NM"                    '世帯主氏名
    Public Const itmRELATION_CD As String = "RELATION_CD"                          '続柄
    Public Const itmTAKE_AMBULANCE_CHK As String = "TAKE_AMBULANCE_CHK"            '救急車
    ''' <summary>
    ''' Joined to MTM_PLAN_EMERGENCY, alias J, on the same-named column. J's PLAN_EMERGENCY_NM is
    ''' selected without AS, so the column must exist under exactly that name in J.
    ''' </summary>
    Public Const itmPLAN_EMERGENCY_CD As String = "PLAN_EMERGENCY_CD"              '計画緊急
    Public Const itmCLINICAL_TRIAL_CHK As String = "CLINICAL_TRIAL_CHK"            '治験参加
    ''' <summary>
    ''' Written together with DISEASE_COUNT and CNR_REG_EXPECTED_COUNT by
    ''' sqlUpdCh_DiseaseCount_Plus. The plain sqlUpdCh_DiseaseCount leaves both cancer-registration
    ''' counts unchanged.
    ''' </summary>
    Public Const itmCNR_REG_COUNT As String = "CNR_REG_COUNT"                      'がん登録（確定登録件数）
    Public Const itmCNR_REG_EXPECTED_COUNT As String = "CNR_REG_EXPECTED_COUNT"    'がん登録（見込登録件数）
    Public Const itmSAME_DISEASE_LAST_HSP_DT As String = "SAME_DISEASE_LAST_HSP_DT"    '同一病名前回入院日
    Public Const itmREMARKS As String = "REMARKS"                                  '備考
    Public Const itmHSP_INFECTION_CHK As String = "HSP_INFECTION_CHK"              '入院後感染症
    Public Const itmDISEASE_READMISSION_FLG As String = "DISEASE_READMISSION_FLG"  '同一病名再入院期間
    Public Const itmPATH_COUNT As String = "PATH_COUNT"                            'クリティカルパス件数
    Public Const itmPAST_JOB_CD As String = "PAST_JOB_CD"                          '職業_過去
    Public Const itmLIVE_TOGETHER_STATE_CD As String = "LIVE_TOGETHER_STATE_CD"    '同居状況
    Public Const itmINTRODUCTION_CHK As String = "INTRODUCTION_CHK"                '紹介状
    Public Const itmTIME_OUT_FLG As String = "TIME_OUT_FLG"                        'タイムアウト
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"                  'データ取込日
    ''' <summary>
    ''' Written only by sqlInsCh_OneRec. No UPDATE here touches it, so it keeps the value bound at
    ''' insert.
    ''' </summary>
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"                            '新規登録日
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"                    '最終更新者ID
    ''' <summary>
    ''' Last column of every full column list (sqlSelect_Ch, sqlSelCh_Patient, sqlSelCh_Hsp,
    ''' sqlSelCh_OneRec, the A. part of sqlSelect_Ch_Plus and the INSERT), and all of these lists
    ''' share one order. A new column must be added to each list, and to the INSERT's VALUES at the
    ''' same position.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"                            '最終更新日

    ' 初診情報　VIEW検索用
    Public Const itmDEPT_NM As String = "DEPT_NM"
    ''' <summary>
    ''' DEPT_NM, DEPT_RNM, WARD_NM and WARD_RNM are selected from B and C without AS, so each
    ''' constant must equal the master table's real column name. By contrast, the START_CNL_*,
    ''' END_CNL_*, END_OUTCOME_* and DOCTOR_NM constants are AS aliases and only name the output
    ''' column.
    ''' </summary>
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    Public Const itmWARD_NM As String = "WARD_NM"
    Public Const itmWARD_RNM As String = "WARD_RNM"
    ''' <summary>
    ''' Alias for D.HSP_CNL_NM, and START_CNL_RNM for D.HSP_CNL_RNM. Both are NULL when START_CNL_CD
    ''' is NULL or has no row in MTM_HSP_CNL.
    ''' </summary>
    Public Const itmSTART_CNL_NM As String = "START_CNL_NM"
    Public Const itmSTART_CNL_RNM As String = "START_CNL_RNM"
    ''' <summary>
    ''' Aliases for D.FIXED_CD and D.FIXED_CD3, kept apart from the route-out and outcome fixed
    ''' codes, which come from the same-named columns of E and F.
    ''' </summary>
    Public Const itmSTART_CNL_FIXED_CD As String = "START_CNL_FIXED_CD"
    Public Const itmSTART_CNL_FIXED_CD3 As String = "START_CNL_FIXED_CD3"
    ''' <summary>
    ''' Alias for E.OUT_HSP_CNL_NM. END_CNL_RNM, END_CNL_FIXED_CD and END_CNL_FIXED_CD3 likewise
    ''' rename E's short name and fixed codes.
    ''' </summary>
    Public Const itmEND_CNL_NM As String = "END_CNL_NM"
    Public Const itmEND_CNL_RNM As String = "END_CNL_RNM"
    Public Const itmEND_CNL_FIXED_CD As String = "END_CNL_FIXED_CD"
    Public Const itmEND_CNL_FIXED_CD3 As String = "END_CNL_FIXED_CD3"
    ''' <summary>
    ''' Alias for F.OUT_HSP_OUTCOME_NM, and END_OUTCOME_RNM for F.OUT_HSP_OUTCOME_RNM.
    ''' END_OUTCOME_FIXED_CD renames F.FIXED_CD.
    ''' </summary>
    Public Const itmEND_OUTCOME_NM As String = "END_OUTCOME_NM"
    Public Const itmEND_OUTCOME_RNM As String = "END_OUTCOME_RNM"
    Public Const itmEND_OUTCOME_FIXED_CD As String = "END_OUTCOME_FIXED_CD"
    ''' <summary>
    ''' Alias for G.STAFF_NM. It is NULL when DOCTOR_CD is NULL or matches no XTM_STAFF row, and the
    ''' record is still returned.
    ''' </summary>
    Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
    ''' <summary>
    ''' REG_STATUS_NM and REG_STATUS_RNM are read from H without AS and must be H's real column
    ''' names. H.FIXED_CD1 is renamed to REG_STATUS_FIXED_CD1.
    ''' </summary>
    Public Const itmREG_STATUS_NM As String = "REG_STATUS_NM"
    Public Const itmREG_STATUS_RNM As String = "REG_STATUS_RNM"
    Public Const itmREG_STATUS_FIXED_CD1 As String = "REG_STATUS_FIXED_CD1"
    ''' <summary>
    ''' Alias for I.CHK_NM. CLINICAL_TRIAL_CHK_NM and HSP_INFECTION_CHK_NM are the same column taken
    ''' from the K and L joins of XTM_CHK.
    ''' </summary>
    Public Const itmTAKE_AMBULANCE_CHK_NM As String = "TAKE_AMBULANCE_CHK_NM"
    Public Const itmPLAN_EMERGENCY_NM As String = "PLAN_EMERGENCY_NM"
    Public Const itmCLINICAL_TRIAL_CHK_NM As String = "CLINICAL_TRIAL_CHK_NM"
    Public Const itmHSP_INFECTION_CHK_NM As String = "HSP_INFECTION_CHK_NM"
    Public Const itmHSP_FLG_DSP As String = "HSP_FLG_DSP"
    Public Const itmMAIN_DPM_FLG_DSP As String = "MAIN_DPM_FLG_DSP"
    Public Const itmOUT_HSP_FLG_DSP As String = "OUT_HSP_FLG_DSP"
    '----------------------------------------------------------------------------------------------------
#End Region '"Field Name Define..."

    '------------------------------------------------------------------------------------------------------------'
    '   Prefix Name Define
    '------------------------------------------------------------------------------------------------------------'
#Region "Prefix Name Define..."
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"                            '患者番号主キー
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"                    '入院履歴番号主キー
    Public Const prmCH_NO As String = "@CH_NO"                                      '初診_NO主キー
    ''' <summary>
    ''' Bound only when sqlWhere_ByorekiNo is appended. That fragment, like sqlWhere_DeptCd,
    ''' sqlWhere_StartDt and sqlWhere_EndDt, spells its column and placeholder as literal text
    ''' rather than through these constants, so renaming a constant's value would not carry over
    ''' into the fragment.
    ''' </summary>
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"                            '病歴_NO
    Public Const prmDEPT_CD As String = "@DEPT_CD"                                  '診療科
    Public Const prmWARD_CD As String = "@WARD_CD"                                  '病棟
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"                              '主治医
    Public Const prmHSP_FLG As String = "@HSP_FLG"                                  '入院
    Public Const prmOUT_HSP_FLG As String = "@OUT_HSP_FLG"                          '外来
    Public Const prmMAIN_DPM_FLG As String = "@MAIN_DPM_FLG"                        '主診療科
    Public Const prmZIP_CD As String = "@ZIP_CD"                                    '郵便番号
    Public Const prmAREA_CD As String = "@AREA_CD"                                  '地区
    Public Const prmADDRESS_NM As String = "@ADDRESS_NM"                            '住所
    Public Const prmTELNUMBER As String = "@TELNUMBER"                              '電話番号
    Public Const prmREADMISSION_FLG As String = "@READMISSION_FLG"                  '再入院
    Public Const prmHSP_AIM_CD As String = "@HSP_AIM_CD"                            '入院目的
    Public Const prmHSP_FORM_CD As String = "@HSP_FORM_CD"                          '入院形態
    Public Const prmINTRODUCED_CD As String = "@INTRODUCED_CD"                      '紹介元区分
    Public Const prmINTRODUCED_NM As String = "@INTRODUCED_NM"                      '紹介元
    Public Const prmINTRODUCED_DOCTOR_NM As String = "@INTRODUCED_DOCTOR_NM"        '紹介医
    Public Const prmINTRODUCED_REMARKS As String = "@INTRODUCED_REMARKS"            '紹介元備考
    Public Const prmREFERENCE_CD As String = "@REFERENCE_CD"                        '照会元区分
    Public Const prmREFERENCE_NM As String = "@REFERENCE_NM"                        '照会元
    Public Const prmREFERENCE_DOCTOR_NM As String = "@REFERENCE_DOCTOR_NM"          '照会医
    Public Const prmREFERENCE_REMARKS As String = "@REFERENCE_REMARKS"              '照会元備考
    Public Const prmSTART_CNL_CD As String = "@START_CNL_CD"                        '入院経路
    Public Const prmSTART_DT As String = "@START_DT"                                '入院日付
    Public Const prmSTART_TIME As String = "@START_TIME"                            '入院時刻
    Public Const prmSTART_AGE As String = "@START_AGE"                              '入院時年齢
    Public Const prmSTART_MONTH_AGE As String = "@START_MONTH_AGE"                  '入院時月齢
    Public Const prmSTART_DAY_AGE As String = "@START_DAY_AGE"                      '入院時日齢
    Public Const prmEND_DT As String = "@END_DT"                                    '退院日付
    Public Const prmEND_TIME As String = "@END_TIME"                                '退院時刻
    Public Const prmEND_AGE As String = "@END_AGE"                                  '退院時年齢
    Public Const prmEND_MONTH_AGE As String = "@END_MONTH_AGE"                      '退院時月齢
    Public Const prmEND_DAY_AGE As String = "@END_DAY_AGE"                          '退院時日齢
    Public Const prmHSP_DAYS As String = "@HSP_DAYS"                                '在院日数
    Public Const prmEND_CNL_CD As String = "@END_CNL_CD"                            '退院経路
    Public Const prmEND_OUTCOME_CD As String = "@END_OUTCOME_CD"                    '転帰
    Public Const prmSTATURE As String = "@STATURE"                                  '身長
    Public Const prmWEIGHT As String = "@WEIGHT"                                    '体重
    Public Const prmINSURANCE_CD1 As String = "@INSURANCE_CD1"                      '保険種別1
    Public Const prmINSURANCE_CD2 As String = "@INSURANCE_CD2"                      '保険種別2
    Public Const prmINSURANCE_CD3 As String = "@INSURANCE_CD3"                      '保険種別3
    Public Const prmCURRENT_JOB_CD As String = "@CURRENT_JOB_CD"                    '職業_現在
    Public Const prmFIRST_DIAGNOSIS_DT As String = "@FIRST_DIAGNOSIS_DT"            '初診日
    Public Const prmOTHER_DEPT_CHK As String = "@OTHER_DEPT_CHK"                    '他科受診
    Public Const prmBLOOD_TRAN_CHK As String = "@BLOOD_TRAN_CHK"                    '輸血
    ''' <summary>
    ''' Needed by sqlUpdCh_OpeCount_Plus as well as by the INSERT. sqlUpdCh_OpeCount has no such
    ''' placeholder.
    ''' </summary>
    Public Const prmOPE_CHK As String = "@OPE_CHK"                                  '手術の有無
    Public Const prmDPC_CD As String = "@DPC_CD"                                    'DPCコード
    Public Const prmTOTAL_MED_COST As String = "@TOTAL_MED_COST"                    '総医療費（保険適応）
    Public Const prmINFECTION1 As String = "@INFECTION1"                            '感染症1
    Public Const prmINFECTION2 As String = "@INFECTION2"                            '感染症2
    Public Const prmINFECTION3 As String = "@INFECTION3"                            '感染症3
    Public Const prmINFECTION4 As String = "@INFECTION4"                            '感染症4
    Public Const prmINFECTION5 As String = "@INFECTION5"                            '感染症5
    Public Const prmINFECTION6 As String = "@INFECTION6"                            '感染症6
    Public Const prmOTHER_INFECTION As String = "@OTHER_INFECTION"                  'その他感染症内容
    Public Const prmALLERGY1 As String = "@ALLERGY1"                                'アレルギー1
    Public Const prmALLERGY2 As String = "@ALLERGY2"                                'アレルギー2
    Public Const prmALLERGY3 As String = "@ALLERGY3"                                'アレルギー3
    Public Const prmALLERGY4 As String = "@ALLERGY4"                                'アレルギー4
    Public Const prmALLERGY5 As String = "@ALLERGY5"                                'アレルギー5
    Public Const prmALLERGY6 As String = "@ALLERGY6"                                'アレルギー6
    Public Const prmOTHER_ALLERGY As String = "@OTHER_ALLERGY"                      'その他アレルギー内容
    Public Const prmLAST_OUT_HSP_DT As String = "@LAST_OUT_HSP_DT"                  '外来前回受診日
    Public Const prmLAST_SELF_OTHER_HSP_DIV As String = "@LAST_SELF_OTHER_HSP_DIV"  '前回他院歴区分
    Public Const prmCOMMENT As String = "@COMMENT"                                  'コメント
    Public Const prmEXCLUDE_STATISTICS_FLG As String = "@EXCLUDE_STATISTICS_FLG"    '統計除外
    Public Const prmREG_STATUS_CD As String = "@REG_STATUS_CD"                      '登録.状態_CD
    Public Const prmREG_FINISHED_DT As String = "@REG_FINISHED_DT"                  '登録完了日
    Public Const prmREG_PERSON_CD As String = "@REG_PERSON_CD"                      '登録者ID
    ''' <summary>
    ''' Bound by both sqlUpdCh_DiseaseCount and sqlUpdCh_DiseaseCount_Plus, and by the INSERT.
    ''' </summary>
    Public Const prmDISEASE_COUNT As String = "@DISEASE_COUNT"                      '登録件数
    Public Const prmOPE_COUNT As String = "@OPE_COUNT"                              '手術件数
    Public Const prmCARE_COUNT As String = "@CARE_COUNT"                            '看護件数
    Public Const prmTEST_COUNT As String = "@TEST_COUNT"                            '診査件数
    Public Const prmASST_ITM1_COUNT As String = "@ASST_ITM1_COUNT"                  '第1項目件数
    Public Const prmASST_ITM2_COUNT As String = "@ASST_ITM2_COUNT"                  '第2項目件数
    Public Const prmCB_COUNT As String = "@CB_COUNT"                                'CB件数
    Public Const prmEMERGENCY_COUNT As String = "@EMERGENCY_COUNT"                  '救命区分件数
    Public Const prmOTHER_DEPT_COUNT As String = "@OTHER_DEPT_COUNT"                '他科受診件数
    Public Const prmMED_COST_COUNT As String = "@MED_COST_COUNT"                    '総医療費（保険適応）（件数用）
    Public Const prmHOUSEHOLDER_NM As String = "@HOUSEHOLDER_NM"                    '世帯主氏名
    Public Const prmRELATION_CD As String = "@RELATION_CD"                          '続柄
    Public Const prmTAKE_AMBULANCE_CHK As String = "@TAKE_AMBULANCE_CHK"            '救急車
    Public Const prmPLAN_EMERGENCY_CD As String = "@PLAN_EMERGENCY_CD"              '計画緊急
    Public Const prmCLINICAL_TRIAL_CHK As String = "@CLINICAL_TRIAL_CHK"            '治験参加
    Public Const prmCNR_REG_COUNT As String = "@CNR_REG_COUNT"                      'がん登録（確定登録件数）
    Public Const prmCNR_REG_EXPECTED_COUNT As String = "@CNR_REG_EXPECTED_COUNT"    'がん登録（見込登録件数）
    Public Const prmSAME_DISEASE_LAST_HSP_DT As String = "@SAME_DISEASE_LAST_HSP_DT"    '同一病名前回入院日
    Public Const prmREMARKS As String = "@REMARKS"                                  '備考
    Public Const prmHSP_INFECTION_CHK As String = "@HSP_INFECTION_CHK"              '入院後感染症
    Public Const prmDISEASE_READMISSION_FLG As String = "@DISEASE_READMISSION_FLG"  '同一病名再入院期間
    Public Const prmPATH_COUNT As String = "@PATH_COUNT"                            'クリティカルパス件数
    Public Const prmPAST_JOB_CD As String = "@PAST_JOB_CD"                          '職業_過去
    Public Const prmLIVE_TOGETHER_STATE_CD As String = "@LIVE_TOGETHER_STATE_CD"    '同居状況
    Public Const prmINTRODUCTION_CHK As String = "@INTRODUCTION_CHK"                '紹介状
    Public Const prmTIME_OUT_FLG As String = "@TIME_OUT_FLG"                        'タイムアウト
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"                  'データ取込日
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"                            '新規登録日
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"                    '最終更新者ID
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                            '最終更新日

    Public Const prmCheckOn As String = "@CheckOn"
    Public Const prmCheckOff As String = "@CheckOff"
    ''' <summary>
    ''' Only sqlSelect_Ch_Plus and the statements built on it contain the display pair.
    ''' sqlSelect_Ch, sqlSelCh_Patient, sqlSelCh_Hsp and sqlSelCh_OneRec need none of the four check
    ''' parameters.
    ''' </summary>
    Public Const prmCheckOnDisp As String = "@CheckOnDisp"
    Public Const prmCheckOffDisp As String = "@CheckOffDisp"
    Public Const prmDEATH_DT As String = "@DEATH_DT"
    Public Const prmREG_STATUS_CD_HSP As String = "@REG_STATUS_CD_HSP"
    Public Const prmREG_STATUS_CD_OUT_HSP As String = "@REG_STATUS_CD_OUT_HSP"
    '----------------------------------------------------------------------------------------------------
#End Region '"Prefix Name Define..."

    '------------------------------------------------------------------------------------------------------------'
    '   SQL Condition Define
    '------------------------------------------------------------------------------------------------------------'
#Region "SQL Condition Define..."
    ''' <summary>
    ''' An SQL block comment placed in sqlSelCh_Plus_Hsp and sqlSelCh_Key_Barcode right after the
    ''' last WHERE predicate and before ORDER BY, with a space on each side. Left in place, the
    ''' server ignores it. Replacing it with text that begins with AND, as the sqlWhere_* fragments
    ''' do, extends the filter. For example, sqlWhere_HspFlg followed by a space and
    ''' sqlWhere_MainDpmFlg keeps only records with both flags on.
    ''' </summary>
    Public Const strCONDITION As String = "/* CONDITION */"

    '----------------------------------------------------------------------------------------------------
#End Region '"SQL Condition Define..."

    '------------------------------------------------------------------------------------------------------------'
    '   SQL Statment Define
    '------------------------------------------------------------------------------------------------------------'
#Region "SQL Statment Define..."
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）SELECT
    ''' </summary>
    Public Const sqlSelect_Ch As String =
                "SELECT " & itmPATIENT_NO & ", " & itmHSP_HISTORY_NO & ", " & itmCH_NO & ", " &
                itmBYOREKI_NO & ", " & itmDEPT_CD & ", " & itmWARD_CD & ", " & itmDOCTOR_CD & ", " &
                itmHSP_FLG & ", " & itmOUT_HSP_FLG & ", " & itmMAIN_DPM_FLG & ", " & itmZIP_CD & ", " &
                itmAREA_CD & ", " & itmADDRESS_NM & ", " & itmTELNUMBER & ", " & itmREADMISSION_FLG & ", " &
                itmHSP_AIM_CD & ", " & itmHSP_FORM_CD & ", " & itmINTRODUCED_CD & ", " & itmINTRODUCED_NM & ", " &
                itmINTRODUCED_DOCTOR_NM & ", " & itmINTRODUCED_REMARKS & ", " & itmREFERENCE_CD & ", " & itmREFERENCE_NM & ", " &
                itmREFERENCE_DOCTOR_NM & ", " & itmREFERENCE_REMARKS & ", " & itmSTART_CNL_CD & ", " & itmSTART_DT & ", " &
                itmSTART_TIME & ", " & itmSTART_AGE & ", " & itmSTART_MONTH_AGE & ", " & itmSTART_DAY_AGE & ", " &
                itmEND_DT & ", " & itmEND_TIME & ", " & itmEND_AGE & ", " & itmEND_MONTH_AGE & ", " &
                itmEND_DAY_AGE & ", " & itmHSP_DAYS & ", " & itmEND_CNL_CD & ", " & itmEND_OUTCOME_CD & ", " &
                itmSTATURE & ", " & itmWEIGHT & ", " & itmINSURANCE_CD1 & ", " & itmINSURANCE_CD2 & ", " &
                itmINSURANCE_CD3 & ", " & itmCURRENT_JOB_CD & ", " & itmFIRST_DIAGNOSIS_DT & ", " & itmOTHER_DEPT_CHK & ", " &
                itmBLOOD_TRAN_CHK & ", " & itmOPE_CHK & ", " & itmDPC_CD & ", " & itmTOTAL_MED_COST & ", " &
                itmINFECTION1 & ", " & itmINFECTION2 & ", " & itmINFECTION3 & ", " & itmINFECTION4 & ", " &
                itmINFECTION5 & ", " & itmINFECTION6 & ", " & itmOTHER_INFECTION & ", " & itmALLERGY1 & ", " &
                itmALLERGY2 & ", " & itmALLERGY3 & ", " & itmALLERGY4 & ", " & itmALLERGY5 & ", " &
                itmALLERGY6 & ", " & itmOTHER_ALLERGY & ", " & itmLAST_OUT_HSP_DT & ", " & itmLAST_SELF_OTHER_HSP_DIV & ", " &
                itmCOMMENT & ", " & itmEXCLUDE_STATISTICS_FLG & ", " & itmREG_STATUS_CD & ", " & itmREG_FINISHED_DT & ", " &
                itmREG_PERSON_CD & ", " & itmDISEASE_COUNT & ", " & itmOPE_COUNT & ", " & itmCARE_COUNT & ", " &
                itmTEST_COUNT & ", " & itmASST_ITM1_COUNT & ", " & itmASST_ITM2_COUNT & ", " & itmCB_COUNT & ", " &
                itmEMERGENCY_COUNT & ", " & itmOTHER_DEPT_COUNT & ", " & itmMED_COST_COUNT & ", " & itmHOUSEHOLDER_NM & ", " &
                itmRELATION_CD & ", " & itmTAKE_AMBULANCE_CHK & ", " & itmPLAN_EMERGENCY_CD & ", " & itmCLINICAL_TRIAL_CHK & ", " &
                itmCNR_REG_COUNT & ", " & itmCNR_REG_EXPECTED_COUNT & ", " & itmSAME_DISEASE_LAST_HSP_DT & ", " & itmREMARKS & ", " &
                itmHSP_INFECTION_CHK & ", " & itmDISEASE_READMISSION_FLG & ", " & itmPATH_COUNT & ", " & itmPAST_JOB_CD & ", " &
                itmLIVE_TOGETHER_STATE_CD & ", " & itmINTRODUCTION_CHK & ", " & itmTIME_OUT_FLG & ", " & itmDATA_CAPTURE_DT & ", " &
                itmNEW_REG_DT & ", " & itmLASTUPDUSER_CD & ", " & itmLASTUPD_DT &
                " FROM" & _
                " LORRIRIA_CH"

    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）SELECT
    ''' </summary>
    Public Const sqlSelect_Ch_Plus As String =
                "SELECT A." & itmPATIENT_NO & ", A." & itmHSP_HISTORY_NO & ", A." & itmCH_NO & ", " &
                "A." & itmBYOREKI_NO & ", A." & itmDEPT_CD & ", A." & itmWARD_CD & ", A." & itmDOCTOR_CD & ", " &
                "A." & itmHSP_FLG & ", A." & itmOUT_HSP_FLG & ", A." & itmMAIN_DPM_FLG & ", A." & itmZIP_CD & ", " &
                "A." & itmAREA_CD & ", A." & itmADDRESS_NM & ", A." & itmTELNUMBER & ", A." & itmREADMISSION_FLG & ", " &
                "A." & itmHSP_AIM_CD & ", A." & itmHSP_FORM_CD & ", A." & itmINTRODUCED_CD & ", A." & itmINTRODUCED_NM & ", " &
                "A." & itmINTRODUCED_DOCTOR_NM & ", A." & itmINTRODUCED_REMARKS & ", A." & itmREFERENCE_CD & ", A." & itmREFERENCE_NM & ", " &
                "A." & itmREFERENCE_DOCTOR_NM & ", A." & itmREFERENCE_REMARKS & ", A." & itmSTART_CNL_CD & ", A." & itmSTART_DT & ", " &
                "A." & itmSTART_TIME & ", A." & itmSTART_AGE & ", A." & itmSTART_MONTH_AGE & ", A." & itmSTART_DAY_AGE & ", " &
                "A." & itmEND_DT & ", A." & itmEND_TIME & ", A." & itmEND_AGE & ", A." & itmEND_MONTH_AGE & ", " &
                "A." & itmEND_DAY_AGE & ", A." & itmHSP_DAYS & ", A." & itmEND_CNL_CD & ", A." & itmEND_OUTCOME_CD & ", " &
                "A." & itmSTATURE & ", A." & itmWEIGHT & ", A." & itmINSURANCE_CD1 & ", A." & itmINSURANCE_CD2 & ", " &
                "A." & itmINSURANCE_CD3 & ", A." & itmCURRENT_JOB_CD & ", A." & itmFIRST_DIAGNOSIS_DT & ", A." & itmOTHER_DEPT_CHK & ", " &
                "A." & itmBLOOD_TRAN_CHK & ", A." & itmOPE_CHK & ", A." & itmDPC_CD & ", A." & itmTOTAL_MED_COST & ", " &
                "A." & itmINFECTION1 & ", A." & itmINFECTION2 & ", A." & itmINFECTION3 & ", A." & itmINFECTION4 & ", " &
                "A." & itmINFECTION5 & ", A." & itmINFECTION6 & ", A." & itmOTHER_INFECTION & ", A." & itmALLERGY1 & ", " &
                "A." & itmALLERGY2 & ", A." & itmALLERGY3 & ", A." & itmALLERGY4 & ", A." & itmALLERGY5 & ", " &
                "A." & itmALLERGY6 & ", A." & itmOTHER_ALLERGY & ", A." & itmLAST_OUT_HSP_DT & ", A." & itmLAST_SELF_OTHER_HSP_DIV & ", " &
                "A." & itmCOMMENT & ", A." & itmEXCLUDE_STATISTICS_FLG & ", A." & itmREG_STATUS_CD & ", A." & itmREG_FINISHED_DT & ", " &
                "A." & itmREG_PERSON_CD & ", A." & itmDISEASE_COUNT & ", A." & itmOPE_COUNT & ", A." & itmCARE_COUNT & ", " &
                "A." & itmTEST_COUNT & ", A." & itmASST_ITM1_COUNT & ", A." & itmASST_ITM2_COUNT & ", A." & itmCB_COUNT & ", " &
                "A." & itmEMERGENCY_COUNT & ", A." & itmOTHER_DEPT_COUNT & ", A." & itmMED_COST_COUNT & ", A." & itmHOUSEHOLDER_NM & ", " &
                "A." & itmRELATION_CD & ", A." & itmTAKE_AMBULANCE_CHK & ", A." & itmPLAN_EMERGENCY_CD & ", A." & itmCLINICAL_TRIAL_CHK & ", " &
                "A." & itmCNR_REG_COUNT & ", A." & itmCNR_REG_EXPECTED_COUNT & ", A." & itmSAME_DISEASE_LAST_HSP_DT & ", A." & itmREMARKS & ", " &
                "A." & itmHSP_INFECTION_CHK & ", A." & itmDISEASE_READMISSION_FLG & ", A." & itmPATH_COUNT & ", A." & itmPAST_JOB_CD & ", " &
                "A." & itmLIVE_TOGETHER_STATE_CD & ", A." & itmINTRODUCTION_CHK & ", A." & itmTIME_OUT_FLG & ", A." & itmDATA_CAPTURE_DT & ", " &
                "A." & itmNEW_REG_DT & ", A." & itmLASTUPDUSER_CD & ", A." & itmLASTUPD_DT & ", B." & itmDEPT_NM & ", " &
                "B." & itmDEPT_RNM & ", C." & itmWARD_NM & ", C." & itmWARD_RNM & ", D.HSP_CNL_NM AS " & itmSTART_CNL_NM & ", " &
                "D.HSP_CNL_RNM AS " & itmSTART_CNL_RNM & ", D.FIXED_CD AS " & itmSTART_CNL_FIXED_CD & ", D.FIXED_CD3 AS " & itmSTART_CNL_FIXED_CD3 & ", " &
                "E.OUT_HSP_CNL_NM AS " & itmEND_CNL_NM & ", E.OUT_HSP_CNL_RNM AS " & itmEND_CNL_RNM & ", E.FIXED_CD AS " & itmEND_CNL_FIXED_CD & ", E.FIXED_CD3 AS " & itmEND_CNL_FIXED_CD3 & ", " &
                "F.OUT_HSP_OUTCOME_NM AS " & itmEND_OUTCOME_NM & ", F.OUT_HSP_OUTCOME_RNM AS " & itmEND_OUTCOME_RNM & ", F.FIXED_CD AS " & itmEND_OUTCOME_FIXED_CD & ", G.STAFF_NM AS " & itmDOCTOR_NM & ", " &
                "H." & itmREG_STATUS_NM & ", H." & itmREG_STATUS_RNM & ", H.FIXED_CD1 AS " & itmREG_STATUS_FIXED_CD1 & ", I.CHK_NM AS " & itmTAKE_AMBULANCE_CHK_NM & ", " &
                "J." & itmPLAN_EMERGENCY_NM & ", K.CHK_NM AS " & itmCLINICAL_TRIAL_CHK_NM & ", L.CHK_NM AS " & itmHSP_INFECTION_CHK_NM & ", " &
                "CASE ISNULL(A." & itmHSP_FLG & ", " & prmCheckOff & ") WHEN " & prmCheckOn & " THEN " & prmCheckOnDisp & " ELSE " & prmCheckOffDisp & " END AS " & itmHSP_FLG_DSP & ", " &
                "CASE ISNULL(A." & itmMAIN_DPM_FLG & ", " & prmCheckOff & ") WHEN " & prmCheckOn & " THEN " & prmCheckOnDisp & " ELSE " & prmCheckOffDisp & " END AS " & itmMAIN_DPM_FLG_DSP & ", " &
                "CASE ISNULL(A." & itmOUT_HSP_FLG & ", " & prmCheckOff & ") WHEN " & prmCheckOn & " THEN " & prmCheckOnDisp & " ELSE " & prmCheckOffDisp & " END AS " & itmOUT_HSP_FLG_DSP &
                " FROM" & _
                " LORRIRIA_CH AS A" & _
                " LEFT JOIN MTM_DEPT AS B ON A." & itmDEPT_CD & " = B." & itmDEPT_CD & _
                " LEFT JOIN MTM_WARD AS C ON A." & itmWARD_CD & " = C." & itmWARD_CD & _
                " LEFT JOIN MTM_HSP_CNL AS D ON A." & itmSTART_CNL_CD & " = D.HSP_CNL_CD" & _
                " LEFT JOIN MTM_OUT_HSP_CNL AS E ON A." & itmEND_CNL_CD & " = E.OUT_HSP_CNL_CD" & _
                " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F ON A." & itmEND_OUTCOME_CD & " = F.OUT_HSP_OUTCOME_CD" & _
                " LEFT JOIN XTM_STAFF AS G ON A." & itmDOCTOR_CD & " = G.STAFF_CD" & _
                " LEFT JOIN MTM_REG_STATUS AS H ON A." & itmREG_STATUS_CD & " = H." & itmREG_STATUS_CD & _
                " LEFT JOIN XTM_CHK AS I ON A." & itmTAKE_AMBULANCE_CHK & " = I.CHK_CD" & _
                " LEFT JOIN MTM_PLAN_EMERGENCY AS J ON A." & itmPLAN_EMERGENCY_CD & " = J." & itmPLAN_EMERGENCY_CD & _
                " LEFT JOIN XTM_CHK AS K ON A." & itmCLINICAL_TRIAL_CHK & " = K.CHK_CD" & _
                " LEFT JOIN XTM_CHK AS L ON A." & itmHSP_INFECTION_CHK & " = L.CHK_CD"
    ''' <summary>
    ''' 患者内初診(LORRIRIA_CH)SELECT WHERE PATIENT_NO
    ''' </summary>
    Public Const sqlSelCh_Patient As String =
                "SELECT " & itmPATIENT_NO & ", " & itmHSP_HISTORY_NO & ", " & itmCH_NO & ", " &
                    itmBYOREKI_NO & ", " & itmDEPT_CD & ", " & itmWARD_CD & ", " & itmDOCTOR_CD & ", " &
                    itmHSP_FLG & ", " & itmOUT_HSP_FLG & ", " & itmMAIN_DPM_FLG & ", " & itmZIP_CD & ", " &
                    itmAREA_CD & ", " & itmADDRESS_NM & ", " & itmTELNUMBER & ", " & itmREADMISSION_FLG & ", " &
                    itmHSP_AIM_CD & ", " & itmHSP_FORM_CD & ", " & itmINTRODUCED_CD & ", " & itmINTRODUCED_NM & ", " &
                    itmINTRODUCED_DOCTOR_NM & ", " & itmINTRODUCED_REMARKS & ", " & itmREFERENCE_CD & ", " & itmREFERENCE_NM & ", " &
                    itmREFERENCE_DOCTOR_NM & ", " & itmREFERENCE_REMARKS & ", " & itmSTART_CNL_CD & ", " & itmSTART_DT & ", " &
                    itmSTART_TIME & ", " & itmSTART_AGE & ", " & itmSTART_MONTH_AGE & ", " & itmSTART_DAY_AGE & ", " &
                    itmEND_DT & ", " & itmEND_TIME & ", " & itmEND_AGE & ", " & itmEND_MONTH_AGE & ", " &
                    itmEND_DAY_AGE & ", " & itmHSP_DAYS & ", " & itmEND_CNL_CD & ", " & itmEND_OUTCOME_CD & ", " &
                    itmSTATURE & ", " & itmWEIGHT & ", " & itmINSURANCE_CD1 & ", " & itmINSURANCE_CD2 & ", " &
                    itmINSURANCE_CD3 & ", " & itmCURRENT_JOB_CD & ", " & itmFIRST_DIAGNOSIS_DT & ", " & itmOTHER_DEPT_CHK & ", " &
                    itmBLOOD_TRAN_CHK & ", " & itmOPE_CHK & ", " & itmDPC_CD & ", " & itmTOTAL_MED_COST & ", " &
                    itmINFECTION1 & ", " & itmINFECTION2 & ", " & itmINFECTION3 & ", " & itmINFECTION4 & ", " &
                    itmINFECTION5 & ", " & itmINFECTION6 & ", " & itmOTHER_INFECTION & ", " & itmALLERGY1 & ", " &
                    itmALLERGY2 & ", " & itmALLERGY3 & ", " & itmALLERGY4 & ", " & itmALLERGY5 & ", " &
                    itmALLERGY6 & ", " & itmOTHER_ALLERGY & ", " & itmLAST_OUT_HSP_DT & ", " & itmLAST_SELF_OTHER_HSP_DIV & ", " &
                    itmCOMMENT & ", " & itmEXCLUDE_STATISTICS_FLG & ", " & itmREG_STATUS_CD & ", " & itmREG_FINISHED_DT & ", " &
                    itmREG_PERSON_CD & ", " & itmDISEASE_COUNT & ", " & itmOPE_COUNT & ", " & itmCARE_COUNT & ", " &
                    itmTEST_COUNT & ", " & itmASST_ITM1_COUNT & ", " & itmASST_ITM2_COUNT & ", " & itmCB_COUNT & ", " &
                    itmEMERGENCY_COUNT & ", " & itmOTHER_DEPT_COUNT & ", " & itmMED_COST_COUNT & ", " & itmHOUSEHOLDER_NM & ", " &
                    itmRELATION_CD & ", " & itmTAKE_AMBULANCE_CHK & ", " & itmPLAN_EMERGENCY_CD & ", " & itmCLINICAL_TRIAL_CHK & ", " &
                    itmCNR_REG_COUNT & ", " & itmCNR_REG_EXPECTED_COUNT & ", " & itmSAME_DISEASE_LAST_HSP_DT & ", " & itmREMARKS & ", " &
                    itmHSP_INFECTION_CHK & ", " & itmDISEASE_READMISSION_FLG & ", " & itmPATH_COUNT & ", " & itmPAST_JOB_CD & ", " &
                    itmLIVE_TOGETHER_STATE_CD & ", " & itmINTRODUCTION_CHK & ", " & itmTIME_OUT_FLG & ", " & itmDATA_CAPTURE_DT & ", " &
                    itmNEW_REG_DT & ", " & itmLASTUPDUSER_CD & ", " & itmLASTUPD_DT &
                " FROM" & _
                    " LORRIRIA_CH" & _
                " WHERE" & _
                    " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                " ORDER BY " & itmHSP_HISTORY_NO & " DESC, " & itmCH_NO & " DESC"
    ''' <summary>
    ''' 入院内の初診(LORRIRIA_CH)SELECT
    ''' </summary>
    Public Const sqlSelCh_Hsp As String =
                "SELECT " & itmPATIENT_NO & ", " & itmHSP_HISTORY_NO & ", " & itmCH_NO & ", " &
                    itmBYOREKI_NO & ", " & itmDEPT_CD & ", " & itmWARD_CD & ", " & itmDOCTOR_CD & ", " &
                    itmHSP_FLG & ", " & itmOUT_HSP_FLG & ", " & itmMAIN_DPM_FLG & ", " & itmZIP_CD & ", " &
                    itmAREA_CD & ", " & itmADDRESS_NM & ", " & itmTELNUMBER & ", " & itmREADMISSION_FLG & ", " &
                    itmHSP_AIM_CD & ", " & itmHSP_FORM_CD & ", " & itmINTRODUCED_CD & ", " & itmINTRODUCED_NM & ", " &
                    itmINTRODUCED_DOCTOR_NM & ", " & itmINTRODUCED_REMARKS & ", " & itmREFERENCE_CD & ", " & itmREFERENCE_NM & ", " &
                    itmREFERENCE_DOCTOR_NM & ", " & itmREFERENCE_REMARKS & ", " & itmSTART_CNL_CD & ", " & itmSTART_DT & ", " &
                    itmSTART_TIME & ", " & itmSTART_AGE & ", " & itmSTART_MONTH_AGE & ", " & itmSTART_DAY_AGE & ", " &
                    itmEND_DT & ", " & itmEND_TIME & ", " & itmEND_AGE & ", " & itmEND_MONTH_AGE & ", " &
                    itmEND_DAY_AGE & ", " & itmHSP_DAYS & ", " & itmEND_CNL_CD & ", " & itmEND_OUTCOME_CD & ", " &
                    itmSTATURE & ", " & itmWEIGHT & ", " & itmINSURANCE_CD1 & ", " & itmINSURANCE_CD2 & ", " &
                    itmINSURANCE_CD3 & ", " & itmCURRENT_JOB_CD & ", " & itmFIRST_DIAGNOSIS_DT & ", " & itmOTHER_DEPT_CHK & ", " &
                    itmBLOOD_TRAN_CHK & ", " & itmOPE_CHK & ", " & itmDPC_CD & ", " & itmTOTAL_MED_COST & ", " &
                    itmINFECTION1 & ", " & itmINFECTION2 & ", " & itmINFECTION3 & ", " & itmINFECTION4 & ", " &
                    itmINFECTION5 & ", " & itmINFECTION6 & ", " & itmOTHER_INFECTION & ", " & itmALLERGY1 & ", " &
                    itmALLERGY2 & ", " & itmALLERGY3 & ", " & itmALLERGY4 & ", " & itmALLERGY5 & ", " &
                    itmALLERGY6 & ", " & itmOTHER_ALLERGY & ", " & itmLAST_OUT_HSP_DT & ", " & itmLAST_SELF_OTHER_HSP_DIV & ", " &
                    itmCOMMENT & ", " & itmEXCLUDE_STATISTICS_FLG & ", " & itmREG_STATUS_CD & ", " & itmREG_FINISHED_DT & ", " &
                    itmREG_PERSON_CD & ", " & itmDISEASE_COUNT & ", " & itmOPE_COUNT & ", " & itmCARE_COUNT & ", " &
                    itmTEST_COUNT & ", " & itmASST_ITM1_COUNT & ", " & itmASST_ITM2_COUNT & ", " & itmCB_COUNT & ", " &
                    itmEMERGENCY_COUNT & ", " & itmOTHER_DEPT_COUNT & ", " & itmMED_COST_COUNT & ", " & itmHOUSEHOLDER_NM & ", " &
                    itmRELATION_CD & ", " & itmTAKE_AMBULANCE_CHK & ", " & itmPLAN_EMERGENCY_CD & ", " & itmCLINICAL_TRIAL_CHK & ", " &
                    itmCNR_REG_COUNT & ", " & itmCNR_REG_EXPECTED_COUNT & ", " & itmSAME_DISEASE_LAST_HSP_DT & ", " & itmREMARKS & ", " &
                    itmHSP_INFECTION_CHK & ", " & itmDISEASE_READMISSION_FLG & ", " & itmPATH_COUNT & ", " & itmPAST_JOB_CD & ", " &
                    itmLIVE_TOGETHER_STATE_CD & ", " & itmINTRODUCTION_CHK & ", " & itmTIME_OUT_FLG & ", " & itmDATA_CAPTURE_DT & ", " &
                    itmNEW_REG_DT & ", " & itmLASTUPDUSER_CD & ", " & itmLASTUPD_DT &
                " FROM" & _
                    " LORRIRIA_CH" & _
                " WHERE" & _
                    " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                    " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                " ORDER BY " & itmCH_NO & " DESC"
    ''' <summary>
    ''' 初診(LORRIRIA_CH)SELECT
    ''' </summary>
    Public Const sqlSelCh_OneRec As String =
                "SELECT " & itmPATIENT_NO & ", " & itmHSP_HISTORY_NO & ", " & itmCH_NO & ", " &
                    itmBYOREKI_NO & ", " & itmDEPT_CD & ", " & itmWARD_CD & ", " & itmDOCTOR_CD & ", " &
                    itmHSP_FLG & ", " & itmOUT_HSP_FLG & ", " & itmMAIN_DPM_FLG & ", " & itmZIP_CD & ", " &
                    itmAREA_CD & ", " & itmADDRESS_NM & ", " & itmTELNUMBER & ", " & itmREADMISSION_FLG & ", " &
                    itmHSP_AIM_CD & ", " & itmHSP_FORM_CD & ", " & itmINTRODUCED_CD & ", " & itmINTRODUCED_NM & ", " &
                    itmINTRODUCED_DOCTOR_NM & ", " & itmINTRODUCED_REMARKS & ", " & itmREFERENCE_CD & ", " & itmREFERENCE_NM & ", " &
                    itmREFERENCE_DOCTOR_NM & ", " & itmREFERENCE_REMARKS & ", " & itmSTART_CNL_CD & ", " & itmSTART_DT & ", " &
                    itmSTART_TIME & ", " & itmSTART_AGE & ", " & itmSTART_MONTH_AGE & ", " & itmSTART_DAY_AGE & ", " &
                    itmEND_DT & ", " & itmEND_TIME & ", " & itmEND_AGE & ", " & itmEND_MONTH_AGE & ", " &
                    itmEND_DAY_AGE & ", " & itmHSP_DAYS & ", " & itmEND_CNL_CD & ", " & itmEND_OUTCOME_CD & ", " &
                    itmSTATURE & ", " & itmWEIGHT & ", " & itmINSURANCE_CD1 & ", " & itmINSURANCE_CD2 & ", " &
                    itmINSURANCE_CD3 & ", " & itmCURRENT_JOB_CD & ", " & itmFIRST_DIAGNOSIS_DT & ", " & itmOTHER_DEPT_CHK & ", " &
                    itmBLOOD_TRAN_CHK & ", " & itmOPE_CHK & ", " & itmDPC_CD & ", " & itmTOTAL_MED_COST & ", " &
                    itmINFECTION1 & ", " & itmINFECTION2 & ", " & itmINFECTION3 & ", " & itmINFECTION4 & ", " &
                    itmINFECTION5 & ", " & itmINFECTION6 & ", " & itmOTHER_INFECTION & ", " & itmALLERGY1 & ", " &
                    itmALLERGY2 & ", " & itmALLERGY3 & ", " & itmALLERGY4 & ", " & itmALLERGY5 & ", " &
                    itmALLERGY6 & ", " & itmOTHER_ALLERGY & ", " & itmLAST_OUT_HSP_DT & ", " & itmLAST_SELF_OTHER_HSP_DIV & ", " &
                    itmCOMMENT & ", " & itmEXCLUDE_STATISTICS_FLG & ", " & itmREG_STATUS_CD & ", " & itmREG_FINISHED_DT & ", " &
                    itmREG_PERSON_CD & ", " & itmDISEASE_COUNT & ", " & itmOPE_COUNT & ", " & itmCARE_COUNT & ", " &
                    itmTEST_COUNT & ", " & itmASST_ITM1_COUNT & ", " & itmASST_ITM2_COUNT & ", " & itmCB_COUNT & ", " &
                    itmEMERGENCY_COUNT & ", " & itmOTHER_DEPT_COUNT & ", " & itmMED_COST_COUNT & ", " & itmHOUSEHOLDER_NM & ", " &
                    itmRELATION_CD & ", " & itmTAKE_AMBULANCE_CHK & ", " & itmPLAN_EMERGENCY_CD & ", " & itmCLINICAL_TRIAL_CHK & ", " &
                    itmCNR_REG_COUNT & ", " & itmCNR_REG_EXPECTED_COUNT & ", " & itmSAME_DISEASE_LAST_HSP_DT & ", " & itmREMARKS & ", " &
                    itmHSP_INFECTION_CHK & ", " & itmDISEASE_READMISSION_FLG & ", " & itmPATH_COUNT & ", " & itmPAST_JOB_CD & ", " &
                    itmLIVE_TOGETHER_STATE_CD & ", " & itmINTRODUCTION_CHK & ", " & itmTIME_OUT_FLG & ", " & itmDATA_CAPTURE_DT & ", " &
                    itmNEW_REG_DT & ", " & itmLASTUPDUSER_CD & ", " & itmLASTUPD_DT &
                " FROM" & _
                    " LORRIRIA_CH" & _
                " WHERE" & _
                    " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                    " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                    " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 患者内初診(LORRIRIA_CH)SELECT WHERE PATIENT_NO
    ''' </summary>
    Public Const sqlSelCh_Plus_Patient As String =
                sqlSelect_Ch_Plus & _
                " WHERE" & _
                " A." & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                " ORDER BY A." & itmHSP_HISTORY_NO & " DESC, A." & itmCH_NO & " DESC"
    ''' <summary>
    ''' 入院内の初診(LORRIRIA_CH)SELECT
    ''' </summary>
    Public Const sqlSelCh_Plus_Hsp As String =
                sqlSelect_Ch_Plus & _
                " WHERE" & _
                " A." & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                " AND A." & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                " " & strCONDITION & _
                " ORDER BY A." & itmCH_NO & " DESC"
    ''' <summary>
    ''' 初診(LORRIRIA_CH)SELECT
    ''' </summary>
    Public Const sqlSelCh_Plus_OneRec As String =
                sqlSelect_Ch_Plus & _
                " WHERE" & _
                " A." & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                " AND A." & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                " AND A." & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診情報SELECT
    ''' </summary>
    ''' <remarks>（初診情報を返さないCHECK用）</remarks>
    Public Const sqlSelChNew As String = _
                "SELECT A." & itmPATIENT_NO & "," & _
                "A." & itmHSP_HISTORY_NO & "," & _
                "A." & itmCH_NO & ", " & _
                "A." & itmZIP_CD & ",A." & itmTELNUMBER & ",A." & itmADDRESS_NM & ",A." & itmRELATION_CD & " FROM LORRIRIA_CH AS A " & _
                "INNER JOIN QUAVOTEC_BASICINFO AS B ON A." & itmPATIENT_NO & "=B." & itmPATIENT_NO & " WHERE A." & itmPATIENT_NO & "=" & prmPATIENT_NO & " " & _
                "ORDER BY A." & itmPATIENT_NO & "," & _
                "A." & itmHSP_HISTORY_NO & " DESC," & _
                "A." & itmCH_NO & " DESC"
    ''' <summary>
    ''' 諸口初診情報取込(CheckData)
    ''' </summary>
    ''' <remarks>（初診情報を返すCHECK用）</remarks>
    Public Const sqlSelChDeathDtChk As String = _
                "SELECT A." & itmPATIENT_NO & "," & _
                "A." & itmHSP_HISTORY_NO & "," & _
                "A." & itmCH_NO & _
                " FROM LORRIRIA_CH AS A" & _
                " WHERE A." & itmPATIENT_NO & "=" & prmPATIENT_NO & _
                " AND (A." & itmSTART_DT & ">" & prmDEATH_DT & " OR A." & itmEND_DT & ">" & prmDEATH_DT & ") " & _
                "ORDER BY A." & itmPATIENT_NO & "," & _
                "A." & itmHSP_HISTORY_NO & " DESC," & _
                "A." & itmCH_NO & " DESC"
    ''' <summary>
    ''' 入院内の最新CH_NOを取得するためのSELECT（ワークテーブルMAX_CH_NO_HSPに格納）
    ''' </summary>
    Public Const sqlSelMaxChNo_Hsp As String = _
                "SELECT " & itmPATIENT_NO & ", " & itmHSP_HISTORY_NO & ", " & "MAX(" & itmCH_NO & ")" & " AS " & itmCH_NO & _
                " FROM" & _
                    " LORRIRIA_CH" & _
                " WHERE " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                " GROUP BY " & itmPATIENT_NO & ", " & itmHSP_HISTORY_NO
    ''' <summary>
    ''' バーコードによる患者選択サーチ用初診(LORRIRIA_CH)検索SELECT WHERE PATIENT_NO
    ''' </summary>
    Public Const sqlSelCh_Key_Barcode As String =
                "SELECT " & itmPATIENT_NO & ", " & itmHSP_HISTORY_NO & ", " & itmCH_NO & " FROM" & _
                " LORRIRIA_CH" & _
                " WHERE" & _
                    " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                    " " & strCONDITION & _
                " ORDER BY " & itmHSP_HISTORY_NO & " DESC, " & itmCH_NO & " DESC"

    ''' <summary>
    ''' Each fragment begins with AND and carries no leading or trailing space. It relies on the
    ''' spaces around the CONDITION marker, and two fragments joined together need a space placed
    ''' between them.
    ''' </summary>
    Public Const sqlWhere_ByorekiNo As String = "AND BYOREKI_NO = @BYOREKI_NO"      '病歴_NO
    ''' <summary>
    ''' Unqualified, so it is unambiguous only where LORRIRIA_CH is the sole source with a DEPT_CD
    ''' column, as in sqlSelCh_Key_Barcode. sqlSelect_Ch_Plus also exposes B.DEPT_CD through its
    ''' MTM_DEPT join.
    ''' </summary>
    Public Const sqlWhere_DeptCd As String = "AND DEPT_CD = @DEPT_CD"              '診療科
    Public Const sqlWhere_StartDt As String = "AND START_DT = @START_DT"            '入院日付
    ''' <summary>
    ''' Same rule for END_DT: records still without a discharge date, where END_DT is NULL, are
    ''' excluded whenever this fragment is used.
    ''' </summary>
    Public Const sqlWhere_EndDt As String = "AND END_DT = @END_DT"                  '退院日付
    Public Const sqlWhere_HspFlg As String = "AND ISNULL(A.HSP_FLG, " & prmCheckOff & ") = " & prmCheckOn  '入院
    ''' <summary>
    ''' Same ISNULL test on OUT_HSP_FLG, with the same need for alias A.
    ''' </summary>
    Public Const sqlWhere_OutHspFlg As String = "AND ISNULL(A.OUT_HSP_FLG, " & prmCheckOff & ") = " & prmCheckOn  '外来
    Public Const sqlWhere_MainDpmFlg As String = "AND ISNULL(A.MAIN_DPM_FLG, " & prmCheckOff & ") = " & prmCheckOn  '主診療科
    ''' <summary>
    ''' 初診(LORRIRIA_CH)DELETE WHERE PATIENT_NO
    ''' </summary>
    Public Const sqlDelCh_Patient As String =
                   "DELETE FROM" & _
                        " LORRIRIA_CH" & _
                   " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO
    ''' <summary>
    ''' 初診(LORRIRIA_CH)DELETE WHERE PATIENT_NO, HSP_HISTORY_NO
    ''' </summary>
    Public Const sqlDelCh_Hsp As String =
                     "DELETE FROM" & _
                        " LORRIRIA_CH" & _
                     " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                        " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO
    ''' <summary>
    ''' 初診(LORRIRIA_CH)DELETE WHERE PATIENT_NO, HSP_HISTORY_NO, CH_NO
    ''' </summary>
    Public Const sqlDelCh_OneRec As String =
                     "DELETE FROM" & _
                        " LORRIRIA_CH" & _
                     " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                        " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                        " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診(LORRIRIA_CH)INSERT
    ''' </summary>
    Public Const sqlInsCh_OneRec As String =
                   "INSERT INTO" & _
                        " LORRIRIA_CH" & _
                        " ( " & itmPATIENT_NO & ", " & itmHSP_HISTORY_NO & ", " & itmCH_NO & ", " &
                                itmBYOREKI_NO & ", " & itmDEPT_CD & ", " & itmWARD_CD & ", " & itmDOCTOR_CD & ", " &
                                itmHSP_FLG & ", " & itmOUT_HSP_FLG & ", " & itmMAIN_DPM_FLG & ", " & itmZIP_CD & ", " &
                                itmAREA_CD & ", " & itmADDRESS_NM & ", " & itmTELNUMBER & ", " & itmREADMISSION_FLG & ", " &
                                itmHSP_AIM_CD & ", " & itmHSP_FORM_CD & ", " & itmINTRODUCED_CD & ", " & itmINTRODUCED_NM & ", " &
                                itmINTRODUCED_DOCTOR_NM & ", " & itmINTRODUCED_REMARKS & ", " & itmREFERENCE_CD & ", " & itmREFERENCE_NM & ", " &
                                itmREFERENCE_DOCTOR_NM & ", " & itmREFERENCE_REMARKS & ", " & itmSTART_CNL_CD & ", " & itmSTART_DT & ", " &
                                itmSTART_TIME & ", " & itmSTART_AGE & ", " & itmSTART_MONTH_AGE & ", " & itmSTART_DAY_AGE & ", " &
                                itmEND_DT & ", " & itmEND_TIME & ", " & itmEND_AGE & ", " & itmEND_MONTH_AGE & ", " &
                                itmEND_DAY_AGE & ", " & itmHSP_DAYS & ", " & itmEND_CNL_CD & ", " & itmEND_OUTCOME_CD & ", " &
                                itmSTATURE & ", " & itmWEIGHT & ", " & itmINSURANCE_CD1 & ", " & itmINSURANCE_CD2 & ", " &
                                itmINSURANCE_CD3 & ", " & itmCURRENT_JOB_CD & ", " & itmFIRST_DIAGNOSIS_DT & ", " & itmOTHER_DEPT_CHK & ", " &
                                itmBLOOD_TRAN_CHK & ", " & itmOPE_CHK & ", " & itmDPC_CD & ", " & itmTOTAL_MED_COST & ", " &
                                itmINFECTION1 & ", " & itmINFECTION2 & ", " & itmINFECTION3 & ", " & itmINFECTION4 & ", " &
                                itmINFECTION5 & ", " & itmINFECTION6 & ", " & itmOTHER_INFECTION & ", " & itmALLERGY1 & ", " &
                                itmALLERGY2 & ", " & itmALLERGY3 & ", " & itmALLERGY4 & ", " & itmALLERGY5 & ", " &
                                itmALLERGY6 & ", " & itmOTHER_ALLERGY & ", " & itmLAST_OUT_HSP_DT & ", " & itmLAST_SELF_OTHER_HSP_DIV & ", " &
                                itmCOMMENT & ", " & itmEXCLUDE_STATISTICS_FLG & ", " & itmREG_STATUS_CD & ", " & itmREG_FINISHED_DT & ", " &
                                itmREG_PERSON_CD & ", " & itmDISEASE_COUNT & ", " & itmOPE_COUNT & ", " & itmCARE_COUNT & ", " &
                                itmTEST_COUNT & ", " & itmASST_ITM1_COUNT & ", " & itmASST_ITM2_COUNT & ", " & itmCB_COUNT & ", " &
                                itmEMERGENCY_COUNT & ", " & itmOTHER_DEPT_COUNT & ", " & itmMED_COST_COUNT & ", " & itmHOUSEHOLDER_NM & ", " &
                                itmRELATION_CD & ", " & itmTAKE_AMBULANCE_CHK & ", " & itmPLAN_EMERGENCY_CD & ", " & itmCLINICAL_TRIAL_CHK & ", " &
                                itmCNR_REG_COUNT & ", " & itmCNR_REG_EXPECTED_COUNT & ", " & itmSAME_DISEASE_LAST_HSP_DT & ", " & itmREMARKS & ", " &
                                itmHSP_INFECTION_CHK & ", " & itmDISEASE_READMISSION_FLG & ", " & itmPATH_COUNT & ", " & itmPAST_JOB_CD & ", " &
                                itmLIVE_TOGETHER_STATE_CD & ", " & itmINTRODUCTION_CHK & ", " & itmTIME_OUT_FLG & ", " & itmDATA_CAPTURE_DT & ", " &
                                itmNEW_REG_DT & ", " & itmLASTUPDUSER_CD & ", " & itmLASTUPD_DT & ")" &
                   " VALUES" & _
                        " (" & prmPATIENT_NO & "," & prmHSP_HISTORY_NO & "," & prmCH_NO & "," & _
                                prmBYOREKI_NO & "," & prmDEPT_CD & "," & prmWARD_CD & "," & prmDOCTOR_CD & "," & _
                                prmHSP_FLG & "," & prmOUT_HSP_FLG & "," & prmMAIN_DPM_FLG & "," & prmZIP_CD & "," & _
                                prmAREA_CD & "," & prmADDRESS_NM & "," & prmTELNUMBER & "," & prmREADMISSION_FLG & "," & _
                                prmHSP_AIM_CD & "," & prmHSP_FORM_CD & "," & prmINTRODUCED_CD & "," & prmINTRODUCED_NM & "," & _
                                prmINTRODUCED_DOCTOR_NM & "," & prmINTRODUCED_REMARKS & "," & prmREFERENCE_CD & "," & prmREFERENCE_NM & "," & _
                                prmREFERENCE_DOCTOR_NM & "," & prmREFERENCE_REMARKS & "," & prmSTART_CNL_CD & "," & prmSTART_DT & "," & _
                                prmSTART_TIME & "," & prmSTART_AGE & "," & prmSTART_MONTH_AGE & "," & prmSTART_DAY_AGE & "," & _
                                prmEND_DT & "," & prmEND_TIME & "," & prmEND_AGE & "," & prmEND_MONTH_AGE & "," & _
                                prmEND_DAY_AGE & "," & prmHSP_DAYS & "," & prmEND_CNL_CD & "," & prmEND_OUTCOME_CD & "," & _
                                prmSTATURE & "," & prmWEIGHT & "," & prmINSURANCE_CD1 & "," & prmINSURANCE_CD2 & "," & _
                                prmINSURANCE_CD3 & "," & prmCURRENT_JOB_CD & "," & prmFIRST_DIAGNOSIS_DT & "," & prmOTHER_DEPT_CHK & "," & _
                                prmBLOOD_TRAN_CHK & "," & prmOPE_CHK & "," & prmDPC_CD & "," & prmTOTAL_MED_COST & "," & _
                                prmINFECTION1 & "," & prmINFECTION2 & "," & prmINFECTION3 & "," & prmINFECTION4 & "," & _
                                prmINFECTION5 & "," & prmINFECTION6 & "," & prmOTHER_INFECTION & "," & prmALLERGY1 & "," & _
                                prmALLERGY2 & "," & prmALLERGY3 & "," & prmALLERGY4 & "," & prmALLERGY5 & "," & _
                                prmALLERGY6 & "," & prmOTHER_ALLERGY & "," & prmLAST_OUT_HSP_DT & "," & prmLAST_SELF_OTHER_HSP_DIV & "," & _
                                prmCOMMENT & "," & prmEXCLUDE_STATISTICS_FLG & "," & prmREG_STATUS_CD & "," & prmREG_FINISHED_DT & "," & _
                                prmREG_PERSON_CD & "," & prmDISEASE_COUNT & "," & prmOPE_COUNT & "," & prmCARE_COUNT & "," & _
                                prmTEST_COUNT & "," & prmASST_ITM1_COUNT & "," & prmASST_ITM2_COUNT & "," & prmCB_COUNT & "," & _
                                prmEMERGENCY_COUNT & "," & prmOTHER_DEPT_COUNT & "," & prmMED_COST_COUNT & "," & prmHOUSEHOLDER_NM & "," & _
                                prmRELATION_CD & "," & prmTAKE_AMBULANCE_CHK & "," & prmPLAN_EMERGENCY_CD & "," & prmCLINICAL_TRIAL_CHK & "," & _
                                prmCNR_REG_COUNT & "," & prmCNR_REG_EXPECTED_COUNT & "," & prmSAME_DISEASE_LAST_HSP_DT & "," & prmREMARKS & "," & _
                                prmHSP_INFECTION_CHK & "," & prmDISEASE_READMISSION_FLG & "," & prmPATH_COUNT & "," & prmPAST_JOB_CD & "," & _
                                prmLIVE_TOGETHER_STATE_CD & "," & prmINTRODUCTION_CHK & "," & prmTIME_OUT_FLG & "," & prmDATA_CAPTURE_DT & "," & _
                                prmNEW_REG_DT & "," & prmLASTUPDUSER_CD & "," & prmLASTUPD_DT & ")"
    ''' <summary>
    ''' 同一入院内の他の初診登録（LORRIRIA_CH）UPDATE・他の初診の登録状態を入院中→退院に変更 - 20200525 -
    ''' </summary>
    Public Const sqlUpdCh_OtherRegStatus As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmREG_STATUS_CD & " = " & prmREG_STATUS_CD_OUT_HSP & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " <> " & prmCH_NO & _
                            " AND " & itmREG_STATUS_CD & " = " & prmREG_STATUS_CD_HSP
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_DiseaseCount As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmDISEASE_COUNT & " = " & prmDISEASE_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_DiseaseCount_Plus As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmDISEASE_COUNT & " = " & prmDISEASE_COUNT & "," & _
                           " " & itmCNR_REG_COUNT & " = " & prmCNR_REG_COUNT & "," & _
                           " " & itmCNR_REG_EXPECTED_COUNT & " = " & prmCNR_REG_EXPECTED_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_OpeCount As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmOPE_COUNT & " = " & prmOPE_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_OpeCount_Plus As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmOPE_COUNT & " = " & prmOPE_COUNT & "," & _
                           " " & itmOPE_CHK & " = " & prmOPE_CHK & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_CareCount As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmCARE_COUNT & " = " & prmCARE_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_TestCount As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmTEST_COUNT & " = " & prmTEST_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_AsstItm1Count As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmASST_ITM1_COUNT & " = " & prmASST_ITM1_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_AsstItm2Count As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmASST_ITM2_COUNT & " = " & prmASST_ITM2_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' CB登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_CbCount As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmCB_COUNT & " = " & prmCB_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE
    ''' </summary>
    Public Const sqlUpdCh_EmergencyCount As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmEMERGENCY_COUNT & " = " & prmEMERGENCY_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO
    ''' <summary>
    ''' 初診登録（LORRIRIA_CH）主治医送信ボタン押下時UPDATE 20200529
    ''' </summary>
    Public Const sqlUpdCh_PathCount As String =
                    "UPDATE" & _
                        " LORRIRIA_CH" & _
                    " SET" & _
                           " " & itmPATH_COUNT & " = " & prmPATH_COUNT & "," & _
                           " " & itmLASTUPDUSER_CD & " = " & prmLASTUPDUSER_CD & "," & _
                           " " & itmLASTUPD_DT & " = " & prmLASTUPD_DT & _
                    " WHERE" & _
                        " " & itmPATIENT_NO & " = " & prmPATIENT_NO & _
                            " AND " & itmHSP_HISTORY_NO & " = " & prmHSP_HISTORY_NO & _
                            " AND " & itmCH_NO & " = " & prmCH_NO

#End Region 'SQL Statment Define

    '------------------------------------------------------------------------------------------------------------'
    '   Const ENUM Define
    '------------------------------------------------------------------------------------------------------------'
#Region "Const ENUM Define..."
    ''' <summary>
    ''' Numbers the three flag columns 1 to 3 and has no zero member, so an Enum_Flg variable left
    ''' at its default of 0 names none of them.
    ''' </summary>
    Public Enum Enum_Flg As Integer
        HSP_FLG = 1
        OUT_HSP_FLG = 2
        MAIN_DPM_FLG = 3
    End Enum

    ''' <summary>
    ''' sqlNull = 0 is the value an Enum_SqlNo variable holds before assignment. Members 1 to 12
    ''' pair each statement name with a _Da twin on the next even number. 13 has no twin, and the
    ''' _Da forms of 14 to 16 follow as 17 to 19 rather than right after each one. Nothing in this
    ''' class maps a member to its SQL text; the shared name is the only link.
    ''' </summary>
    Public Enum Enum_SqlNo As Integer
        sqlNull = 0
        sqlSelCh_Patient = 1
        sqlSelCh_Patient_Da = 2
        sqlSelCh_Hsp = 3
        sqlSelCh_Hsp_Da = 4
        sqlSelCh_OneRec = 5
        sqlSelCh_OneRec_Da = 6
        sqlSelCh_Plus_Patient = 7
        sqlSelCh_Plus_Patient_Da = 8
        sqlSelCh_Plus_Hsp = 9
        sqlSelCh_Plus_Hsp_Da = 10
        sqlSelCh_Plus_OneRec = 11
        sqlSelCh_Plus_OneRec_Da = 12
        ''' <summary>
        ''' Unlike the twelve members before it, this one has no _Da counterpart.
        ''' </summary>
        sqlSelMaxChNo_Hsp = 13
        ''' <summary>
        ''' No statement constant carries this name or the next two. Their names line up with
        ''' sqlWhere_HspFlg, sqlWhere_OutHspFlg and sqlWhere_MainDpmFlg placed into
        ''' sqlSelCh_Plus_Hsp.
        ''' </summary>
        sqlSelCh_Plus_HspFlg = 14
        sqlSelCh_Plus_OutHspFlg = 15
        sqlSelCh_Plus_MainDpmFlg = 16
        sqlSelCh_Plus_HspFlg_Da = 17
        sqlSelCh_Plus_OutHspFlg_Da = 18
        sqlSelCh_Plus_MainDpmFlg_Da = 19
    End Enum

    '----------------------------------------------------------------------------------------------------
#End Region '"Const ENUM Define..."

End Class
