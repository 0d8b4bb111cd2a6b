' Holds, as constants, the SQL text and the result-column and parameter names for a printout built
' over the heading rows that MTW_DPC_CH_PRINT_HEADING keeps under one HOST_NM. The host's work
' rows are cleared with sqlDel_DPC_Head and sqlDel_DPC_Detail, refilled with one heading row per
' PATIENT_NO, HSP_HISTORY_NO and CH_NO through sqlIns_DPC_Head, and completed by sqlUpd_DPC_Head.
' Every sqlSel_ statement that reads a section joins that heading table to its section table and
' filters on @HOST_NM, so it only returns rows for heading rows inserted for the same host
' beforehand. The itm constants are the aliases a reader of those results looks up, several with a
' {0} slot for a running number, while sections with a variable column count leave a {0} slot in
' the statement for repeated sqlFld_ fragments. Code-to-label CASE expressions take both codes and
' labels from parameters such as @CHK_CD_ON and @FLG_NM_OFF, so a stored value matching neither
' code comes back as NULL.
Option Explicit On
Option Strict On

''' <summary>
''' Only constants are declared, so every member is read through the class name and nothing is
''' created or changed at run time; NotInheritable stops other types from deriving from it.
''' </summary>
Public NotInheritable Class sqlMRP050R110
#Region "Const for item"
''' <summary>
''' Raw gender code from QUAVOTEC_BASICINFO in sqlSel_Basic, returned untranslated; sqlSel_CB_CHILD
''' instead returns a looked-up GENDER_NM.
''' </summary>
Public Const itmGENDER_CD As String = "GENDER_CD"
''' <summary>
''' DETAILS_SERIAL_NO, DETAILS and INFO_ITEM_NO are column names of MTW_DPC_CH_PRINT_DETAILS as
''' written by sqlINS_DPC_Detail.
''' </summary>
Public Const itmDETAILS_SERIAL_NO As String = "DETAILS_SERIAL_NO"
Public Const itmDETAILS As String = "DETAILS"
''' <summary>
''' MAIN_DPM_FLG is returned raw by sqlSel_CH and sqlSel_DEATH, copied into the heading by
''' sqlUpd_DPC_Head and also written per detail line by sqlINS_DPC_Detail.
''' </summary>
Public Const itmMAIN_DPM_FLG As String = "MAIN_DPM_FLG"
Public Const itmINFO_ITEM_NO As String = "INFO_ITEM_NO"
''' <summary>
''' BLOODTYPE_NM and RH_NM are produced by both sqlSel_Basic, from the patient's codes, and
''' sqlSel_CB_CHILD, from CHD_BLOODTYPE_CD and CHD_RH_CD, so this one key reads either result.
''' </summary>
Public Const itmBLOODTYPE_NM As String = "BLOODTYPE_NM"
Public Const itmRH_NM As String = "RH_NM"
''' <summary>
''' Not the patient's own name: sqlSel_Basic joins a second copy of QUAVOTEC_BASICINFO on
''' RELATION_PATIENT_NO, so the value is that related row's PATIENT_NM and is NULL when
''' RELATION_PATIENT_NO finds no row.
''' </summary>
Public Const itmPATIENT_NM_R As String = "PATIENT_NM"
Public Const itmBLOOD_TRAN_CHK_NM As String = "BLOOD_TRAN_CHK_NM"
''' <summary>
''' Looked up from NATIONALITY_CD by LEFT JOIN, so an unknown code gives NULL while the row stays.
''' </summary>
Public Const itmNATIONALITY_RNM As String = "NATIONALITY_RNM"
''' <summary>
''' Name looked up from DOMICILE_ADDRESS_CD against MTM_PREFECTURE, returned beside the free-text
''' DOMICILE_ADDRESS.
''' </summary>
Public Const itmPREFECTURE_NM As String = "PREFECTURE_NM"
Public Const itmDOMICILE_ADDRESS As String = "DOMICILE_ADDRESS"
''' <summary>
''' REMARKS is the alias of sqlSel_Basic, sqlSel_CH, sqlSel_PATH and sqlSel_CB_CHILD, each taking it
''' from its own table; every one of those results has a single REMARKS column, so this key serves
''' them all.
''' </summary>
Public Const itmREMARKS As String = "REMARKS"
''' <summary>
''' The contact name is stored as text in QUAVOTEC_BASICINFO, not looked up like PATIENT_NM.
''' </summary>
Public Const itmCONTACT_PATIENT_NM As String = "CONTACT_PATIENT_NM"
''' <summary>
''' In sqlSel_Basic this name comes from CONTACT_RELATION, in sqlSel_CH from the stored RELATION_CD;
''' both use MTM_RELATION and the same alias.
''' </summary>
Public Const itmRELATION_NM As String = "RELATION_NM"
Public Const itmCONTACT_ZIP_CD As String = "CONTACT_ZIP_CD"
Public Const itmCONTACT_TELNUMBER As String = "CONTACT_TELNUMBER"
Public Const itmCONTACT_ADDRESS As String = "CONTACT_ADDRESS"
''' <summary>
''' Comes from the MTM_SMOKING_CHK master, not from a CASE on the CHK parameters as DRINKING_CHK_NM
''' does.
''' </summary>
Public Const itmSMOKING_CHK_NM As String = "SMOKING_CHK_NM"
''' <summary>
''' SMOKING_START_AGE, SMOKING_END_AGE, SMOKING_COUNT and SMOKING_AGE are returned as stored; the
''' query computes no age.
''' </summary>
Public Const itmSMOKING_START_AGE As String = "SMOKING_START_AGE"
Public Const itmSMOKING_END_AGE As String = "SMOKING_END_AGE"
Public Const itmSMOKING_COUNT As String = "SMOKING_COUNT"
Public Const itmSMOKING_AGE As String = "SMOKING_AGE"
Public Const itmDRINKING_CHK_NM As String = "DRINKING_CHK_NM"
''' <summary>
''' PREGNANCY_CHK_NM and CB_CHK_NM follow the same two-way CASE rule, while the counts beside them
''' are returned raw.
''' </summary>
Public Const itmPREGNANCY_CHK_NM As String = "PREGNANCY_CHK_NM"
Public Const itmPREGNANCY_COUNT As String = "PREGNANCY_COUNT"
Public Const itmCB_CHK_NM As String = "CB_CHK_NM"
Public Const itmCB_COUNT As String = "CB_COUNT"
Public Const itmMENARCHE_AGE As String = "MENARCHE_AGE"
Public Const itmMENOPAUSE_AGE As String = "MENOPAUSE_AGE"
''' <summary>
''' The basic-data dates, like every _DT alias the selects here return, are CONVERT style 111
''' strings in yyyy/mm/dd form, so they sort correctly as text but are not date values.
''' </summary>
Public Const itmFIRSTHSPVST_DT As String = "FIRSTHSPVST_DT"
Public Const itmLASTHSPVST_DT As String = "LASTHSPVST_DT"
''' <summary>
''' Name of LASTDEPT_CD from QUAVOTEC_BASICINFO, not of the heading's DEPT_CD, which sqlUpd_DPC_Head
''' copies from LORRIRIA_CH.
''' </summary>
Public Const itmDEPT_NM As String = "DEPT_NM"
Public Const itmLASTLEFTHSP_DT As String = "LASTLEFTHSP_DT"
''' <summary>
''' ZIP_CD, TELNUMBER and AREA_NM come from the LORRIRIA_CH row in sqlSel_CH, separate from the
''' CONTACT_ columns sqlSel_Basic returns.
''' </summary>
Public Const itmZIP_CD As String = "ZIP_CD"
Public Const itmTELNUMBER As String = "TELNUMBER"
Public Const itmAREA_NM As String = "AREA_NM"
''' <summary>
''' The constant name drops the _NM suffix, but the value is the HOUSEHOLDER_NM column sqlSel_CH
''' returns.
''' </summary>
Public Const itmHOUSEHOLDER As String = "HOUSEHOLDER_NM"
Public Const itmADDRESS_NM As String = "ADDRESS_NM"
''' <summary>
''' WARD_RNM comes from MTM_WARD in both sqlSel_CH, by the LORRIRIA_CH WARD_CD, and sqlSel_WARD, by
''' each LORRIRIA_WARD row's WARD_CD.
''' </summary>
Public Const itmWARD_RNM As String = "WARD_RNM"
Public Const itmHSP_AIM As String = "HSP_AIM_RNM"
''' <summary>
''' Same value as itmPLAN_EMERGENCY_NM; sqlSel_CH fills it from MTM_PLAN_EMERGENCY and sqlSel_OPE
''' from MTM_OPE_PLAN_EMERGENCY.
''' </summary>
Public Const itmPLAN_EMERGENCY As String = "PLAN_EMERGENCY_NM"
Public Const itmTAKE_AMBULANCE As String = "TAKE_AMBULANCE_CHK_NM"
Public Const itmTIME_OUT As String = "TIME_OUT_FLG_NM"
''' <summary>
''' Two-way CHK label; the INTRODUCED_ and REFERENCE_ names that follow are stored text in
''' LORRIRIA_CH, not master lookups.
''' </summary>
Public Const itmINTRODUCTION As String = "INTRODUCTION_CHK_NM"
Public Const itmINTRODUCED As String = "INTRODUCED_NM"
Public Const itmINTRODUCED_DOCTOR As String = "INTRODUCED_DOCTOR_NM"
Public Const itmREFERENCE As String = "REFERENCE_NM"
Public Const itmREFERENCE_DOCTOR As String = "REFERENCE_DOCTOR_NM"
''' <summary>
''' STATURE and WEIGHT are returned from LORRIRIA_CH as stored, without conversion.
''' </summary>
Public Const itmSTATURE As String = "STATURE"
Public Const itmWEIGHT As String = "WEIGHT"
Public Const itmFIRST_DIAGNOSIS_DT As String = "FIRST_DIAGNOSIS_DT"
''' <summary>
''' MTM_JOB is joined twice, as MTM_JOB1 on PAST_JOB_CD and MTM_JOB2 on CURRENT_JOB_CD, and the
''' aliases JOB_NM_PAST and JOB_NM_CUR keep the two apart.
''' </summary>
Public Const itmJOB_NM_PAST As String = "JOB_NM_PAST"
Public Const itmJOB_NM_CUR As String = "JOB_NM_CUR"
''' <summary>
''' Same value as itmBLOOD_TRAN_CHK_NM. sqlSel_Basic and sqlSel_CH both return a BLOOD_TRAN_CHK_NM
''' column, taken from QUAVOTEC_BASICINFO and LORRIRIA_CH respectively.
''' </summary>
Public Const itmBLOOD_TRAN_CHK As String = "BLOOD_TRAN_CHK_NM"
''' <summary>
''' OPE_CHK_NM, OTHER_DEPT_CHK_NM, CLINICAL_TRIAL_CHK_NM and HSP_INFECTION_CHK_NM are two-way CHK
''' labels in sqlSel_CH.
''' </summary>
Public Const itmOPE_CHK_NM As String = "OPE_CHK_NM"
Public Const itmOTHER_DEPT As String = "OTHER_DEPT_CHK_NM"
Public Const itmCLINICAL_TRIAL As String = "CLINICAL_TRIAL_CHK_NM"
Public Const itmHSP_INFECTION As String = "HSP_INFECTION_CHK_NM"
''' <summary>
''' Filled with 1 to 3: String.Format(itmINSURANCE_NM, 2) gives INSURANCE_NM2, the alias of
''' MTM_INSURANCE2 joined on INSURANCE_CD2.
''' </summary>
Public Const itmINSURANCE_NM As String = "INSURANCE_NM{0}"
''' <summary>
''' On-only CASE, so the label is NULL whenever READMISSION_FLG is not the on code.
''' </summary>
Public Const itmREADMISSION As String = "READMISSION_FLG_NM"
''' <summary>
''' Converted with style 111 like the other dates.
''' </summary>
Public Const itmLAST_OUT_HSP_DT As String = "LAST_OUT_HSP_DT"
''' <summary>
''' The master's own SELF_OTHER_HSP_DIV column, looked up from LAST_SELF_OTHER_HSP_DIV, returned
''' under the master's column name instead of an _NM alias.
''' </summary>
Public Const itmSELF_OTHER_HSP_DIV As String = "SELF_OTHER_HSP_DIV"
''' <summary>
''' On-only CASE like READMISSION_FLG_NM; SAME_DISEASE_LAST_HSP_DT beside it is a style 111 string.
''' </summary>
Public Const itmDISEASE_READMISSION As String = "DISEASE_READMISSION_FLG_NM"
Public Const itmSAME_DISEASE_LAST_HSP_DT As String = "SAME_DISEASE_LAST_HSP_DT"
''' <summary>
''' INFECTION_CD and INFECTION_NM are the two columns of sqlSel_InfectionMst.
''' </summary>
Public Const itmINFECTION_CD As String = "INFECTION_CD"
Public Const itmINFECTION_NM As String = "INFECTION_NM"
''' <summary>
''' Filled with 1 to 6, each matching the MTM_INFECTION_FLG copy joined on INFECTION1 to INFECTION6;
''' 4 gives INFECTION_FLG_NM4.
''' </summary>
Public Const itmINFECTION_FLG As String = "INFECTION_FLG_NM{0}"
Public Const itmOTHER_INFECTION As String = "OTHER_INFECTION"
''' <summary>
''' Filled with 1 to 6 in the same way, pairing ALLERGY1 to ALLERGY6 with ALLERGY_NM1 to
''' ALLERGY_NM6.
''' </summary>
Public Const itmALLERGY_NM As String = "ALLERGY_NM{0}"
Public Const itmOTHER_ALLERGY As String = "OTHER_ALLERGY"
''' <summary>
''' TOTAL_MED_COST, DPC_CD and COMMENT are returned from LORRIRIA_CH as stored.
''' </summary>
Public Const itmTOTAL_MED_COST As String = "TOTAL_MED_COST"
Public Const itmDPC_CD As String = "DPC_CD"
Public Const itmCOMMENT As String = "COMMENT"
''' <summary>
''' DEATH_LCT_RNM is the name looked up from DEATH_LCT_CD, while DEATH_LCT is a separate stored
''' column of LORRIRIA_DEATH; sqlSel_DEATH returns both.
''' </summary>
Public Const itmDEATH_LCT_RNM As String = "DEATH_LCT_RNM"
Public Const itmDEATH_LCT As String = "DEATH_LCT"
Public Const itmDEATH_DT As String = "DEATH_DT"
''' <summary>
''' DEATH_TIME is returned as stored, while DEATH_DT goes through CONVERT style 111.
''' </summary>
Public Const itmDEATH_TIME As String = "DEATH_TIME"
Public Const itmDEATH_DIV_RNM As String = "DEATH_DIV_RNM"
''' <summary>
''' Both division names are LEFT JOIN lookups, NULL when no LORRIRIA_DEATH row matched.
''' </summary>
Public Const itmAFTER_OPE_DEATH_DIV_RNM As String = "AFTER_OPE_DEATH_DIV_RNM"
Public Const itmAUTOPSY_CHK_NM As String = "AUTOPSY_CHK_NM"
Public Const itmAUTOPSY_NO As String = "AUTOPSY_NO"
''' <summary>
''' The two death disease codes and texts are stored side by side in LORRIRIA_DEATH; the query looks
''' neither up.
''' </summary>
Public Const itmDEATH_DISEASE1_CD As String = "DEATH_DISEASE1_CD"
Public Const itmDEATH_DISEASE1 As String = "DEATH_DISEASE1"
Public Const itmDEATH_DISEASE2_CD As String = "DEATH_DISEASE2_CD"
Public Const itmDEATH_DISEASE2 As String = "DEATH_DISEASE2"
Public Const itmDEATH_REMARKS As String = "DEATH_REMARKS"
''' <summary>
''' Two-way FLG label on each LORRIRIA_WARD row's MAIN_WARD_FLG, returned with that ward's start and
''' end dates.
''' </summary>
Public Const itmMAIN_WARD_FLG_NM As String = "MAIN_WARD_FLG_NM"
Public Const itmWARD_START_DT As String = "WARD_START_DT"
Public Const itmWARD_END_DT As String = "WARD_END_DT"
''' <summary>
''' Same value as itmROW_NO, so both keys address one ROW_NO column.
''' </summary>
Public Const itmROWNO As String = "ROW_NO"
Public Const itmROWCNT As String = "ROW_CNT"
''' <summary>
''' Two-way FLG label on each LORRIRIA_DOCTOR row's MAIN_DOCTOR_FLG.
''' </summary>
Public Const itmMAIN_DOCTOR_FLG_NM As String = "MAIN_DOCTOR_FLG_NM"
Public Const itmDOCTOR_DIV_NM As String = "DOCTOR_DIV_NM"
''' <summary>
''' STAFF_NM is resolved from a different code in each query: REG_PERSON_CD in sqlSel_CH, DOCTOR_CD
''' in sqlSel_DOCTOR, sqlSel_PATH and sqlSel_OPE_DOCTOR, and AUDITOR_CD in sqlSel_INSPECT;
''' sqlSel_Staff lists all of them.
''' </summary>
Public Const itmSTAFF_NM As String = "STAFF_NM"
''' <summary>
''' PATH_CD is returned raw next to its MTM_PATH name, so a code with no master row still shows.
''' </summary>
Public Const itmPATH_CD As String = "PATH_CD"
Public Const itmPATH_NM As String = "PATH_NM"
''' <summary>
''' START_DT is aliased only in sqlSel_PATH, while END_DT is also returned by sqlSel_DISEASE and
''' sqlSel_OPE, all as style 111 strings.
''' </summary>
Public Const itmSTART_DT As String = "START_DT"
Public Const itmEND_DT As String = "END_DT"
''' <summary>
''' VARIANCE_DAY also passes through CONVERT with style 111 in sqlSel_PATH.
''' </summary>
Public Const itmVARIANCE_DAY As String = "VARIANCE_DAY"
Public Const itmVARIANCE_CHK_NM As String = "VARIANCE_CHK_NM"
Public Const itmVARIANCE_TYPE_NM As String = "VARIANCE_TYPE_NM"
''' <summary>
''' Filled with 1 to 4, matching the four MTM_VARIANCE_REASON copies joined on REASON1_CD to
''' REASON4_CD.
''' </summary>
Public Const itmREASON_NM As String = "REASON_NM{0}"
''' <summary>
''' OTHER_DEPT_CD and OTHER_DEPT_NM are the master columns of sqlSel_DeptMst.
''' </summary>
Public Const itmOTHER_DEPT_CD As String = "OTHER_DEPT_CD"
''' <summary>
''' The SQL alias is padded to two digits by sqlFld_OTHER_DEPT, so this key finds OTHER_DEPT_NM03
''' only when given the text 03, not the integer 3.
''' </summary>
Public Const itmOTHER_DEPT_VAL As String = "OTHER_DEPT_NM{0}"
Public Const itmOTHER_DEPT_NM As String = "OTHER_DEPT_NM"
''' <summary>
''' MED_COST_CD and MED_COST_NM are the master columns of sqlSel_MedCostMst.
''' </summary>
Public Const itmMED_COST_CD As String = "MED_COST_CD"
Public Const itmMED_COST_NM As String = "MED_COST_NM"
''' <summary>
''' Like itmOTHER_DEPT_VAL, it must receive the two-digit text that sqlFld_MED_COST produced, for
''' example 07 for MED_COST07.
''' </summary>
Public Const itmMED_COST As String = "MED_COST{0}"
''' <summary>
''' DISEASE_DIV_RNM and DISEASE_OUTCOME_RNM are LEFT JOIN lookups in sqlSel_DISEASE, NULL for
''' unknown codes.
''' </summary>
Public Const itmDISEASE_DIV_RNM As String = "DISEASE_DIV_RNM"
''' <summary>
''' ICD10_CD, ICD9_CD and DISEASE are returned from LORRIRIA_DISEASE as stored.
''' </summary>
Public Const itmICD10_CD As String = "ICD10_CD"
Public Const itmICD9_CD As String = "ICD9_CD"
Public Const itmDISEASE As String = "DISEASE"
Public Const itmDISEASE_OUTCOME As String = "DISEASE_OUTCOME_RNM"
''' <summary>
''' The disease flags from here to DIRECT_DEATH_DISEASE_FLG come back as stored codes;
''' sqlSel_DISEASE applies no CASE label to them.
''' </summary>
Public Const itmHSP_CHANCE_DISEASE_FLG As String = "HSP_CHANCE_DISEASE_FLG"
Public Const itmDISEASE_MED_RES_FLG1 As String = "DISEASE_MED_RES_FLG1"
Public Const itmDISEASE_MED_RES_FLG2 As String = "DISEASE_MED_RES_FLG2"
Public Const itmHSP_DISEASE_FLG As String = "HSP_DISEASE_FLG"
Public Const itmAFTER_HSP_DISEASE_FLG As String = "AFTER_HSP_DISEASE_FLG"
Public Const itmDEATH_DISEASE_FLG As String = "DEATH_DISEASE_FLG"
Public Const itmDIRECT_DEATH_DISEASE_FLG As String = "DIRECT_DEATH_DISEASE_FLG"
''' <summary>
''' PLURAL_GRP_CD and the cause group columns are stored in LORRIRIA_DISEASE and are not looked up.
''' </summary>
Public Const itmPLURAL_GRP_CD As String = "PLURAL_GRP_CD"
Public Const itmONSET_DT As String = "ONSET_DT"
Public Const itmDIAGNOSIS_DT As String = "DIAGNOSIS_DT"
Public Const itmCAUSE_GRP_CD As String = "CAUSE_GRP_CD"
Public Const itmCAUSE_GRP_NM As String = "CAUSE_GRP_NM"
Public Const itmDEATH_CAUSE_FLG As String = "DEATH_CAUSE_FLG"
Public Const itmCAUSE_4DIGS_CD As String = "CAUSE_4DIGS_CD"
Public Const itmCAUSE_4GRP_NM As String = "CAUSE_4GRP_NM"
''' <summary>
''' REMARKS1 and REMARKS2 are also returned by sqlSel_OPE, sqlSel_CARE and sqlSel_TEST under the
''' same names.
''' </summary>
Public Const itmREMARKS1 As String = "REMARKS1"
Public Const itmREMARKS2 As String = "REMARKS2"
Public Const itmICDO_FORM_CD As String = "ICDO_FORM_CD"
Public Const itmICDO_FORM_NM As String = "ICDO_FORM_NM"
''' <summary>
''' SPECIMEN_NO and ICDO_FORM_6DIGS_CD are stored values; FORM6_NM is looked up from
''' ICDO_FORM_6DIGS_CD against FORM6_CD.
''' </summary>
Public Const itmSPECIMEN_NO As String = "SPECIMEN_NO"
Public Const itmICDO_FORM_6DIGS_CD As String = "ICDO_FORM_6DIGS_CD"
Public Const itmFORM6_NM As String = "FORM6_NM"
''' <summary>
''' sqlSel_CH takes REG_STATUS_NM from MTM_REG_STATUS and sqlSel_DISEASE from MTM_CNR_REG_STATUS, so
''' the same key reads names from two different masters.
''' </summary>
Public Const itmREG_STATUS_NM As String = "REG_STATUS_NM"
''' <summary>
''' CNR_REG_EXTRACT_DT and REG_FINISHED_DT are style 111 strings.
''' </summary>
Public Const itmCNR_REG_EXTRACT_DT As String = "CNR_REG_EXTRACT_DT"
Public Const itmREG_FINISHED_DT As String = "REG_FINISHED_DT"
''' <summary>
''' Same value as itmROWNO.
''' </summary>
Public Const itmROW_NO As String = "ROW_NO"
Public Const itmROW_NO_OPE As String = "ROW_NO_OPE"
''' <summary>
''' OPE_DIV_RNM is looked up from the OPE_DIV of each LORRIRIA_OPE row.
''' </summary>
Public Const itmOPE_DIV_RNM As String = "OPE_DIV_RNM"
''' <summary>
''' ICD9CM_CD is returned raw by sqlSel_OPE, sqlSel_CARE and sqlSel_TEST alike.
''' </summary>
Public Const itmICD9CM_CD As String = "ICD9CM_CD"
Public Const itmOPE_NM As String = "OPE_NM"
Public Const itmSCORE_CD As String = "SCORE_CD"
''' <summary>
''' OPE_DT and END_DT are converted with style 111, while OPE_TIME and END_TIME are returned as
''' stored.
''' </summary>
Public Const itmOPE_DT As String = "OPE_DT"
Public Const itmOPE_TIME As String = "OPE_TIME"
Public Const itmEND_TIME As String = "END_TIME"
''' <summary>
''' OPE_REQUIRED_TIME and the three OPE age columns are stored values; the query derives none of
''' them.
''' </summary>
Public Const itmOPE_REQUIRED_TIME As String = "OPE_REQUIRED_TIME"
Public Const itmOPE_DAY_AGE As String = "OPE_DAY_AGE"
Public Const itmOPE_AGE As String = "OPE_AGE"
Public Const itmOPE_MONTH_AGE As String = "OPE_MONTH_AGE"
''' <summary>
''' Same value as itmPLAN_EMERGENCY.
''' </summary>
Public Const itmPLAN_EMERGENCY_NM As String = "PLAN_EMERGENCY_NM"
''' <summary>
''' OPE_COUNT and OPE_PART are the master column names of MTM_OPE_CNT and MTM_OPE_PART_CNT, looked
''' up from OPE_COUNT_CD and OPE_PART_CD.
''' </summary>
Public Const itmOPE_COUNT As String = "OPE_COUNT"
Public Const itmOPE_PART As String = "OPE_PART"
Public Const itmASA_PS_GRP_RNM As String = "ASA_PS_GRP_RNM"
''' <summary>
''' MTM_ANESTHESIA is joined twice, on ANESTHESIA_DIV1 and ANESTHESIA_DIV2, and the numbered aliases
''' keep the two names apart.
''' </summary>
Public Const itmANESTHESIA_RNM1 As String = "ANESTHESIA_RNM1"
Public Const itmANESTHESIA_RNM2 As String = "ANESTHESIA_RNM2"
Public Const itmANESTHESIA_TIME As String = "ANESTHESIA_TIME"
''' <summary>
''' BLEEDING_VOLUME is returned raw by both sqlSel_OPE and sqlSel_CB.
''' </summary>
Public Const itmBLEEDING_VOLUME As String = "BLEEDING_VOLUME"
Public Const itmBLOOD_TRAN_VOLUME As String = "BLOOD_TRAN_VOLUME"
Public Const itmPRE_OPE_DAYS As String = "PRE_OPE_DAYS"
Public Const itmAFTER_OPE_DAYS As String = "AFTER_OPE_DAYS"
''' <summary>
''' The constant name omits CHK, but the value is the AFTER_OPE_CMPC_CHK_NM alias, a two-way CHK
''' label.
''' </summary>
Public Const itmAFTER_OPE_CMPC_NM As String = "AFTER_OPE_CMPC_CHK_NM"
''' <summary>
''' The two names come from two separate tables, MTM_OPE_ASST_DIV on ASST_DIV1 and MTM_OPE_ASST_DIV2
''' on ASST_DIV2.
''' </summary>
Public Const itmOPE_ASST_DIV_RNM1 As String = "OPE_ASST_DIV_RNM1"
Public Const itmOPE_ASST_DIV_RNM2 As String = "OPE_ASST_DIV_RNM2"
''' <summary>
''' Stored ICD10 code and name from LORRIRIA_OPE, not looked up.
''' </summary>
Public Const itmSPT_DISEASE_ICD10_CD As String = "SPT_DISEASE_ICD10_CD"
Public Const itmSPT_DISEASE_NM As String = "SPT_DISEASE_NM"
''' <summary>
''' From sqlSel_OPE_DOCTOR, looked up from each row's OPE_DOCTOR_DIV.
''' </summary>
Public Const itmOPE_DOCTOR_DIV_RNM As String = "OPE_DOCTOR_DIV_RNM"
''' <summary>
''' Raw TIME_OUT_FLG of sqlSel_OPE, unlike the labelled TIME_OUT_FLG_NM of sqlSel_CH.
''' </summary>
Public Const itmTIME_OUT_FLG As String = "TIME_OUT_FLG"
''' <summary>
''' CARE_DIV_RNM and CARE_ASST_DIV_RNM are looked up from CARE_DIV and ASST_DIV of each
''' LORRIRIA_CARE row.
''' </summary>
Public Const itmCARE_DIV_RNM As String = "CARE_DIV_RNM"
Public Const itmCARE_ASST_DIV_RNM As String = "CARE_ASST_DIV_RNM"
Public Const itmCARE_NM As String = "CARE_NM"
Public Const itmCARE_DT As String = "CARE_DT"
''' <summary>
''' TEST_DIV_RNM and TEST_ASST_DIV_RNM are looked up from TEST_DIV and ASST_DIV of each
''' LORRIRIA_TEST row.
''' </summary>
Public Const itmTEST_DIV_RNM As String = "TEST_DIV_RNM"
Public Const itmTEST_NM As String = "TEST_NM"
Public Const itmTEST_DT As String = "TEST_DT"
Public Const itmTEST_ASST_DIV_RNM As String = "TEST_ASST_DIV_RNM"
''' <summary>
''' CB_DT is a style 111 string, while CB_AGE and CB_MONTH_AGE are stored values.
''' </summary>
Public Const itmCB_DT As String = "CB_DT"
Public Const itmCB_AGE As String = "CB_AGE"
Public Const itmCB_MONTH_AGE As String = "CB_MONTH_AGE"
''' <summary>
''' The constant names are shortened, but the values are the full GESTATIONAL_WEEK_COUNT and
''' GESTATIONAL_DAY_COUNT columns.
''' </summary>
Public Const itmGE_WEEK_COUNT As String = "GESTATIONAL_WEEK_COUNT"
Public Const itmGE_DAY_COUNT As String = "GESTATIONAL_DAY_COUNT"
Public Const itmCHD_COUNT As String = "CHD_COUNT"
Public Const itmPREMATURE_BIRTH As String = "PREMATURE_BIRTH_NM"
Public Const itmMISCARRIAGE As String = "MISCARRIAGE_NM"
''' <summary>
''' Name from MTM_CAESAREAN_OPERATION matched on CAESAREAN_OPE_CD.
''' </summary>
Public Const itmCHK_NM As String = "CHK_NM"
''' <summary>
''' Filled with 1 to 4 in both sqlSel_CB and sqlSel_CB_CHILD, but the slots stand for item codes 1,
''' 2, 7, 8 in the first and 3 to 6 in the second.
''' </summary>
Public Const itmCB_DIV_ITM_NM As String = "CB_DIV_ITM_NM{0}"
''' <summary>
''' Filled with 1 to 4; the value name of slot n belongs to the label CB_DIV_ITM_NM with the same n.
''' itmASST2CNT_NM is the unnumbered CNT_NM of sqlSel_Asst2Cnt.
''' </summary>
Public Const itmCNT_NM As String = "CNT_NM{0}"
''' <summary>
''' Filled with 1 to 3 for sqlSel_CB, items 11 to 13, and 1 to 5 for sqlSel_CB_CHILD, items 21 to
''' 25.
''' </summary>
Public Const itmCB_CHK_ITM_NM As String = "CB_CHK_ITM_NM{0}"
''' <summary>
''' The slot sits inside the name: 2 gives CB_CHK2_NM, the two-way FLG label on CB_CHK2.
''' </summary>
Public Const itmCB_CHK As String = "CB_CHK{0}_NM"
''' <summary>
''' CHD_CB_DT is converted with style 111, while CHD_CB_TIME is returned as stored.
''' </summary>
Public Const itmCHD_CB_DT As String = "CHD_CB_DT"
Public Const itmCHD_CB_TIME As String = "CHD_CB_TIME"
Public Const itmGENDER_NM As String = "GENDER_NM"
''' <summary>
''' NEWBORN_STATURE and NEWBORN_WEIGHT are stored values of LORRIRIA_CB_CHILD.
''' </summary>
Public Const itmNEWBORN_STATURE As String = "NEWBORN_STATURE"
Public Const itmNEWBORN_WEIGHT As String = "NEWBORN_WEIGHT"
''' <summary>
''' MTM_CB_APGARSCORE is joined twice, on APGARSCORE_1MIN and APGARSCORE_5MIN, giving APGARSCORE1
''' and APGARSCORE5.
''' </summary>
Public Const itmAPGARSCORE1 As String = "APGARSCORE1"
Public Const itmAPGARSCORE5 As String = "APGARSCORE5"
''' <summary>
''' IMMATURE_NM, DEFORMITY_NM and STILLBIRTH_NM are two-way FLG labels of LORRIRIA_CB_CHILD.
''' </summary>
Public Const itmIMMATURE_NM As String = "IMMATURE_NM"
Public Const itmDEFORMITY_NM As String = "DEFORMITY_NM"
Public Const itmSTILLBIRTH_NM As String = "STILLBIRTH_NM"
''' <summary>
''' NEWBORN_NO and CHD_PATIENT_NO are stored values of LORRIRIA_CB_CHILD, not looked up.
''' </summary>
Public Const itmNEWBORN_NO As String = "NEWBORN_NO"
Public Const itmCHD_PATIENT_NO As String = "CHD_PATIENT_NO"
''' <summary>
''' The slot sits inside the name and takes 1 to 5, for example CHD_CB_CHK3_NM.
''' </summary>
Public Const itmCHD_CB_CHK_NM As String = "CHD_CB_CHK{0}_NM"
Public Const itmCHD_REMARKS As String = "CHD_REMARKS"
''' <summary>
''' The raw STILLBIRTH code, returned alongside its STILLBIRTH_NM label.
''' </summary>
Public Const itmSTILLBIRTH As String = "STILLBIRTH"
''' <summary>
''' The SB_ columns and WEEK_COUNT come from LORRIRIA_CB_SB; SB_DT is a style 111 string and SB_TIME
''' is stored.
''' </summary>
Public Const itmSB_DT As String = "SB_DT"
Public Const itmSB_TIME As String = "SB_TIME"
Public Const itmSB_NO As String = "SB_NO"
Public Const itmWEEK_COUNT As String = "WEEK_COUNT"
''' <summary>
''' Looked up from s.SB_LCT against MTM_CB_SB_LCT.
''' </summary>
Public Const itmSB_LCT_RNM As String = "SB_LCT_RNM"
''' <summary>
''' The constant name is shortened, but the value is INDUCED_ABORTION_CHK_NM, a two-way CHK label on
''' the LORRIRIA_CB_SB row.
''' </summary>
Public Const itmINDUCED_ABO_CHK As String = "INDUCED_ABORTION_CHK_NM"
Public Const itmMOTHER_CMPC_CHK As String = "MOTHER_CMPC_CHK_NM"
''' <summary>
''' IN_METHOD_RNM and OUT_METHOD_RNM are looked up from IN_METHOD_CD and OUT_METHOD_CD of each
''' LORRIRIA_EMERGENCY row.
''' </summary>
Public Const itmIN_METHOD_RNM As String = "IN_METHOD_RNM"
''' <summary>
''' The entering and leaving dates are style 111 strings, while their times and the age columns are
''' stored values.
''' </summary>
Public Const itmENTERING_DT As String = "ENTERING_DT"
Public Const itmENTERING_TIME As String = "ENTERING_TIME"
Public Const itmENTERING_AGE As String = "ENTERING_AGE"
Public Const itmENTERING_MONTH_AGE As String = "ENTERING_MONTH_AGE"
Public Const itmENTERING_DAY_AGE As String = "ENTERING_DAY_AGE"
''' <summary>
''' Looked up from SEVERE_CD against MTM_EMERGENCY_SEVERE_DIV.
''' </summary>
Public Const itmSEVERE_DIV_NM As String = "SEVERE_DIV_NM"
Public Const itmOUT_METHOD_RNM As String = "OUT_METHOD_RNM"
Public Const itmLEAVING_DT As String = "LEAVING_DT"
Public Const itmLEAVING_TIME As String = "LEAVING_TIME"
Public Const itmLEAVING_AGE As String = "LEAVING_AGE"
Public Const itmLEAVING_MONTH_AGE As String = "LEAVING_MONTH_AGE"
Public Const itmLEAVING_DAY_AGE As String = "LEAVING_DAY_AGE"
''' <summary>
''' IN_ROOM_DAYS and MED_REQUIRED_TIME are returned as stored; the query computes neither.
''' </summary>
Public Const itmIN_ROOM_DAYS As String = "IN_ROOM_DAYS"
Public Const itmMED_REQUIRED_TIME As String = "MED_REQUIRED_TIME"
''' <summary>
''' The alias is padded to three digits by sqlFld_ASST1, so the slot must get matching text, for
''' example 007 for ASST_ITM_NM007.
''' </summary>
Public Const itmASST1_ITM_NM As String = "ASST_ITM_NM{0}"
''' <summary>
''' ITEM_CD, ITEM_NM and GRP_CD are the columns of sqlSel_Asst1Mst.
''' </summary>
Public Const itmASST1_ITEM_CD As String = "ITEM_CD"
Public Const itmASST1_ITEM As String = "ITEM_NM"
Public Const itmASST1_GRP_CD As String = "GRP_CD"
''' <summary>
''' itmASST2ITEM_CD and itmASST2ITEM_NM hold the same text as itmASST1_ITEM_CD and itmASST1_ITEM, so
''' either pair reads both master results.
''' </summary>
Public Const itmASST2ITEM_CD As String = "ITEM_CD"
Public Const itmASST2ITEM_NM As String = "ITEM_NM"
''' <summary>
''' ITEM_TYPE and SPT_FIELD_NM come only from sqlSel_Asst2Mst.
''' </summary>
Public Const itmASST2ITEM_TYPE As String = "ITEM_TYPE"
Public Const itmASST2SPT_FIELD_NM As String = "SPT_FIELD_NM"
Public Const itmASST2CNT_NM As String = "CNT_NM"
''' <summary>
''' INSPECT_CD, GRP_NM, ITEM_NM, DOCTOR_NM and CHKCOUNT are the columns of sqlSel_InspectMst.
''' </summary>
Public Const itmINSPECT_CD As String = "INSPECT_CD"
''' <summary>
''' Takes two slots, the inspection number and the check number: with 012 and 2 it gives
''' INSPECT012_2_NM, which matches sqlFld_INSPECT only when the first argument is the three-digit
''' text.
''' </summary>
Public Const itmINSPECT_NM As String = "INSPECT{0}_{1}_NM"
''' <summary>
''' Needs the same three-digit text: 012 gives DOCTOR012_CD, a raw staff code.
''' </summary>
Public Const itmINSPECT_DOC As String = "DOCTOR{0}_CD"
Public Const itmGRP_NM As String = "GRP_NM"
Public Const itmITEM_NM As String = "ITEM_NM"
Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
Public Const itmCHKCOUNT As String = "CHKCOUNT"
''' <summary>
''' The three inspection dates are style 111 strings from LORRIRIA_INSPECT.
''' </summary>
Public Const itmINSPECT1_DT As String = "INSPECT1_DT"
Public Const itmINSPECT2_DT As String = "INSPECT2_DT"
Public Const itmINSPECT3_DT As String = "INSPECT3_DT"
''' <summary>
''' The value carries the _NM suffix of the two-way FLG label on FINISHING_FLG.
''' </summary>
Public Const itmFINISHING_FLG As String = "FINISHING_FLG_NM"
''' <summary>
''' A style 111 string like the other dates.
''' </summary>
Public Const itmINSPECT_FINISHING_DT As String = "INSPECT_FINISHING_DT"
#End Region
  ''' <summary>
  ''' These names match the placeholders of sqlINS_DPC_Detail exactly, including the @ prefix, so a
  ''' parameter added under one of them binds to that insert.
  ''' </summary>
  Public Const prmINFO_ITEM_NO As String = "@INFO_ITEM_NO"
  Public Const prmDET_SERIAL_NO As String = "@DETAILS_SERIAL_NO"
  Public Const prmDETAILS As String = "@DETAILS"
  Public Const prmMAIN_DPM_FLG As String = "@MAIN_DPM_FLG"
  ''' <summary>
  ''' Placeholders in the off branch of every two-way FLG CASE here, and in sqlFLG_NM_E.
  ''' </summary>
  Public Const prmFLG_CD_OFF As String = "@FLG_CD_OFF"
  Public Const prmFLG_NM_OFF As String = "@FLG_NM_OFF"
  Public Const prmITEM_TYPE As String = "@ITEM_TYPE"
  Public Const prmITEM_CD As String = "@ITEM_CD"
  Public Const prmCNT_CD As String = "@CNT_CD"

  ''' <summary>
  ''' A CASE fragment without a head or alias: it starts at WHEN and ends with AS, so it only works
  ''' with CASE and a column before it and an alias after it, for example CASE w.MAIN_WARD_FLG, then
  ''' this text, then MAIN_WARD_FLG_NM.
  ''' </summary>
  Public Const sqlFLG_NM_E As String = " WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS "

  Public Const sqlDel_DPC_Head As String = "DELETE FROM MTW_DPC_CH_PRINT_HEADING WHERE HOST_NM=@HOST_NM"
  Public Const sqlDel_DPC_Detail As String = "DELETE FROM MTW_DPC_CH_PRINT_DETAILS WHERE HOST_NM=@HOST_NM"

  ''' <summary>
  ''' Writes only the key, order and audit columns; the patient and stay columns stay empty until
  ''' sqlUpd_DPC_Head runs. Inserting the same three keys twice for a host makes every section
  ''' select return that heading's rows twice, because each one joins per heading row.
  ''' </summary>
  Public Const sqlIns_DPC_Head As String = "INSERT INTO MTW_DPC_CH_PRINT_HEADING" _
                                           + " ( HOST_NM,DSPORDER,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" _
                                           + " VALUES ( @HOST_NM,@DSPORDER,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@LASTUPDUSER_CD,@LASTUPD_DT)"

  ''' <summary>
  ''' Runs after sqlIns_DPC_Head for the same HOST_NM and fills only rows already inserted. Both
  ''' joins are LEFT, so a heading with no QUAVOTEC_BASICINFO or LORRIRIA_CH match keeps its row with NULL
  ''' in those columns. The selects below use INNER JOIN and skip such a heading. Start and end
  ''' columns of LORRIRIA_CH land in the HSP_ and OUT_HSP_ columns, for example c.END_DT goes into
  ''' OUT_HSP_DT and c.START_CNL_CD into HSP_CNL_CD. Uses SQL Server's UPDATE ... FROM form.
  ''' </summary>
  Public Const sqlUpd_DPC_Head As String = "UPDATE h" _
  & " SET BYOREKI_NO					= c.BYOREKI_NO," _
  & "PATIENT_NM					= b.PATIENT_NM," _
  & "PATIENT_KNM					= b.PATIENT_KNM," _
  & "GENDER_CD					= b.GENDER_CD," _
  & "BIRTH_DT					= b.BIRTH_DT," _
  & "DEPT_CD						= c.DEPT_CD," _
  & "DOCTOR_CD					= c.DOCTOR_CD," _
  & "HSP_CNL_CD				    = c.START_CNL_CD," _
  & "HSP_DT					    = c.START_DT," _
  & "HSP_AGE					    = c.START_AGE," _
  & "HSP_MONTH_AGE				= c.START_MONTH_AGE," _
  & "HSP_DAY_AGE				    = c.START_DAY_AGE," _
  & "OUT_HSP_DT					= c.END_DT," _
  & "OUT_HSP_AGE					= c.END_AGE," _
  & "OUT_HSP_MONTH_AGE			= c.END_MONTH_AGE," _
  & "OUT_HSP_DAY_AGE				= c.END_DAY_AGE," _
  & "OUT_HSP_CNL_CD				= c.END_CNL_CD," _
  & "OUT_HSP_OUTCOME_CD			= c.END_OUTCOME_CD," _
  & "HSP_DAYS			        = c.HSP_DAYS," _
  & "HSP_FLG			            = c.HSP_FLG," _
  & "OUT_HSP_FLG			        = c.OUT_HSP_FLG," _
  & "MAIN_DPM_FLG			    = c.MAIN_DPM_FLG," _
  & "LASTUPDUSER_CD				= @LASTUPDUSER_CD," _
  & "LASTUPD_DT					= @LASTUPD_DT" _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      LEFT JOIN QUAVOTEC_BASICINFO AS b" _
  & "                 ON h.PATIENT_NO         = b.PATIENT_NO" _
  & "      LEFT JOIN LORRIRIA_CH AS c" _
  & "                 ON h.PATIENT_NO         = c.PATIENT_NO" _
  & "                AND h.HSP_HISTORY_NO     = c.HSP_HISTORY_NO" _
  & "                AND h.CH_NO              = c.CH_NO" _
  & " WHERE h.HOST_NM=@HOST_NM"

  Public Const sqlINS_DPC_Detail As String = "INSERT INTO MTW_DPC_CH_PRINT_DETAILS" _
  & " ( HOST_NM,PATIENT_NO,HSP_HISTORY_NO,CH_NO,INFO_ITEM_NO,DETAILS_SERIAL_NO,DETAILS,MAIN_DPM_FLG,LASTUPDUSER_CD,LASTUPD_DT)" _
  & " VALUES ( @HOST_NM,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@INFO_ITEM_NO,@DETAILS_SERIAL_NO,@DETAILS,@MAIN_DPM_FLG,@LASTUPDUSER_CD,@LASTUPD_DT)"


  ''' <summary>
  ''' QUAVOTEC_BASICINFO is inner-joined on PATIENT_NO alone, so a heading whose patient has no
  ''' basic row is dropped and each heading row of the same patient repeats the same basic columns.
  ''' Every master lookup is a LEFT JOIN, so an unknown code gives a NULL name instead of losing the
  ''' row. Results come back in no fixed order, as there is no ORDER BY.
  ''' </summary>
  Public Const sqlSel_Basic As String = " SELECT " _
  & " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," _
  & " b.GENDER_CD," _
  & " MTM_BLOODTYPE.BLOODTYPE_NM," _
  & " MTM_RH.RH_NM," _
  & " QUAVOTEC_BASICINFO_RELATION.PATIENT_NM," _
  & " CASE b.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM," _
  & " MTM_NATIONALITY.NATIONALITY_RNM," _
  & " MTM_PREFECTURE.PREFECTURE_NM," _
  & " b.DOMICILE_ADDRESS," _
  & " b.REMARKS," _
  & " b.CONTACT_PATIENT_NM," _
  & " MTM_RELATION.RELATION_NM," _
  & " b.CONTACT_ZIP_CD," _
  & " b.CONTACT_TELNUMBER," _
  & " b.CONTACT_ADDRESS," _
  & " MTM_SMOKING_CHK.SMOKING_CHK_NM," _
  & " b.SMOKING_START_AGE," _
  & " b.SMOKING_END_AGE," _
  & " b.SMOKING_COUNT," _
  & " b.SMOKING_AGE," _
  & " CASE b.DRINKING_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS DRINKING_CHK_NM," _
  & " CASE b.PREGNANCY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS PREGNANCY_CHK_NM," _
  & " b.PREGNANCY_COUNT," _
  & " CASE b.CB_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CB_CHK_NM," _
  & " b.CB_COUNT," _
  & " b.MENARCHE_AGE," _
  & " b.MENOPAUSE_AGE," _
    & " CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," _
    & " CONVERT(VARCHAR,b.LASTHSPVST_DT,111) AS LASTHSPVST_DT," _
  & " MTM_DEPT.DEPT_NM," _
  & " CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & " INNER JOIN QUAVOTEC_BASICINFO AS b " _
  & "                     ON h.PATIENT_NO            = b.PATIENT_NO" _
  & " LEFT JOIN QUAVOTEC_BASICINFO AS QUAVOTEC_BASICINFO_RELATION" _
  & "                     ON b.RELATION_PATIENT_NO   = QUAVOTEC_BASICINFO_RELATION.PATIENT_NO" _
  & " LEFT JOIN MTM_BLOODTYPE" _
  & "                     ON b.BLOODTYPE_CD          = MTM_BLOODTYPE.BLOODTYPE_CD" _
  & " LEFT JOIN MTM_RH" _
  & "                     ON b.RH_CD                 = MTM_RH.RH_CD" _
  & " LEFT JOIN MTM_RELATION     " _
  & "                     ON b.CONTACT_RELATION      = MTM_RELATION.RELATION_CD" _
  & " LEFT JOIN MTM_NATIONALITY" _
  & "                     ON b.NATIONALITY_CD        = MTM_NATIONALITY.NATIONALITY_CD" _
  & " LEFT JOIN MTM_PREFECTURE" _
  & "                     ON b.DOMICILE_ADDRESS_CD   = MTM_PREFECTURE.PREFECTURE_CD" _
  & " LEFT JOIN MTM_SMOKING_CHK" _
  & "                     ON b.SMOKING_CHK           = MTM_SMOKING_CHK.SMOKING_CHK_CD" _
  & " LEFT JOIN MTM_DEPT" _
  & "                     ON b.LASTDEPT_CD           = MTM_DEPT.DEPT_CD" _
  & " WHERE h.HOST_NM=@HOST_NM"


  ''' <summary>
  ''' LORRIRIA_CH is inner-joined on all three heading keys, so a heading without that row is left
  ''' out. Repeated code slots are resolved by joining one master several times under numbered
  ''' aliases, for example INSURANCE_CD2 through MTM_INSURANCE2 into INSURANCE_NM2; the same pattern
  ''' covers six allergies, six infection flags and two jobs. No ORDER BY is given.
  ''' </summary>
  Public Const sqlSel_CH As String = " SELECT" _
  & " h.PATIENT_NO, h.HSP_HISTORY_NO, h.CH_NO," _
  & " c.MAIN_DPM_FLG," _
  & " c.ZIP_CD," _
  & " c.TELNUMBER," _
  & " MTM_AREA.AREA_NM," _
  & " c.HOUSEHOLDER_NM," _
  & " MTM_RELATION.RELATION_NM," _
  & " c.ADDRESS_NM," _
  & " MTM_WARD.WARD_RNM," _
  & " MTM_HSP_AIM.HSP_AIM_RNM," _
  & " MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," _
  & " CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM," _
  & " CASE c.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," _
  & " CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM," _
  & " c.INTRODUCED_NM," _
  & " c.INTRODUCED_DOCTOR_NM," _
  & " c.REFERENCE_NM," _
  & " c.REFERENCE_DOCTOR_NM," _
  & " c.STATURE," _
  & " c.WEIGHT," _
    & " CONVERT(VARCHAR,c.FIRST_DIAGNOSIS_DT,111) AS FIRST_DIAGNOSIS_DT," _
  & " MTM_JOB1.JOB_NM AS JOB_NM_PAST," _
  & " MTM_JOB2.JOB_NM AS JOB_NM_CUR," _
  & " CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM," _
  & " CASE c.OPE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OPE_CHK_NM," _
  & " CASE c.OTHER_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OTHER_DEPT_CHK_NM," _
  & " CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," _
  & " CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," _
  & " MTM_INSURANCE1.INSURANCE_NM AS INSURANCE_NM1," _
  & " MTM_INSURANCE2.INSURANCE_NM AS INSURANCE_NM2," _
  & " MTM_INSURANCE3.INSURANCE_NM AS INSURANCE_NM3," _
  & " CASE c.READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS READMISSION_FLG_NM," _
    & " CONVERT(VARCHAR,c.LAST_OUT_HSP_DT,111) AS LAST_OUT_HSP_DT," _
  & " MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV," _
  & " CASE c.DISEASE_READMISSION_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_READMISSION_FLG_NM," _
    & " CONVERT(VARCHAR,c.SAME_DISEASE_LAST_HSP_DT,111) AS SAME_DISEASE_LAST_HSP_DT," _
  & " MTM_INFECTION_FLG1.INFECTION_FLG_NM AS INFECTION_FLG_NM1," _
  & " MTM_INFECTION_FLG2.INFECTION_FLG_NM AS INFECTION_FLG_NM2," _
  & " MTM_INFECTION_FLG3.INFECTION_FLG_NM AS INFECTION_FLG_NM3," _
  & " MTM_INFECTION_FLG4.INFECTION_FLG_NM AS INFECTION_FLG_NM4," _
  & " MTM_INFECTION_FLG5.INFECTION_FLG_NM AS INFECTION_FLG_NM5," _
  & " MTM_INFECTION_FLG6.INFECTION_FLG_NM AS INFECTION_FLG_NM6," _
  & " c.OTHER_INFECTION," _
  & " MTM_ALLERGY1.ALLERGY_NM AS ALLERGY_NM1," _
  & " MTM_ALLERGY2.ALLERGY_NM AS ALLERGY_NM2," _
  & " MTM_ALLERGY3.ALLERGY_NM AS ALLERGY_NM3," _
  & " MTM_ALLERGY4.ALLERGY_NM AS ALLERGY_NM4," _
  & " MTM_ALLERGY5.ALLERGY_NM AS ALLERGY_NM5," _
  & " MTM_ALLERGY6.ALLERGY_NM AS ALLERGY_NM6," _
  & " c.OTHER_ALLERGY," _
  & " c.TOTAL_MED_COST," _
  & " c.DPC_CD," _
  & " c.REMARKS," _
  & " c.COMMENT," _
  & " MTM_REG_STATUS.REG_STATUS_NM," _
    & " CONVERT(VARCHAR,c.REG_FINISHED_DT,111) AS REG_FINISHED_DT," _
  & " XTM_STAFF.STAFF_NM" _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_CH AS c " _
  & "              ON h.PATIENT_NO = c.PATIENT_NO " _
  & "             AND h.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
  & "             AND h.CH_NO = c.CH_NO " _
  & "       LEFT JOIN MTM_AREA" _
  & "                                ON c.AREA_CD                   = MTM_AREA.AREA_CD" _
  & "       LEFT JOIN MTM_RELATION" _
  & "                                ON c.RELATION_CD               = MTM_RELATION.RELATION_CD" _
  & "       LEFT JOIN MTM_WARD" _
  & "                                ON c.WARD_CD                   = MTM_WARD.WARD_CD" _
  & "       LEFT JOIN MTM_HSP_AIM" _
  & "                                ON c.HSP_AIM_CD                = MTM_HSP_AIM.HSP_AIM_CD" _
  & "       LEFT JOIN MTM_PLAN_EMERGENCY" _
  & "                                ON c.PLAN_EMERGENCY_CD         = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
  & "       LEFT JOIN MTM_JOB AS MTM_JOB1" _
  & "                                ON c.PAST_JOB_CD               = MTM_JOB1.JOB_CD" _
  & "       LEFT JOIN MTM_JOB AS MTM_JOB2" _
  & "                                ON c.CURRENT_JOB_CD            = MTM_JOB2.JOB_CD" _
  & "       LEFT JOIN MTM_INSURANCE AS MTM_INSURANCE1" _
  & "                                ON c.INSURANCE_CD1             = MTM_INSURANCE1.INSURANCE_CD" _
  & "       LEFT JOIN MTM_INSURANCE AS MTM_INSURANCE2" _
  & "                                ON c.INSURANCE_CD2             = MTM_INSURANCE2.INSURANCE_CD" _
  & "       LEFT JOIN MTM_INSURANCE AS MTM_INSURANCE3" _
  & "                                ON c.INSURANCE_CD3             = MTM_INSURANCE3.INSURANCE_CD" _
  & "       LEFT JOIN MTM_SELF_OTHER_HSP_DIV" _
  & "                                ON c.LAST_SELF_OTHER_HSP_DIV   = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD" _
  & "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY1" _
  & "                                ON c.ALLERGY1                  = MTM_ALLERGY1.ALLERGY_CD" _
  & "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY2" _
  & "                                ON c.ALLERGY2                  = MTM_ALLERGY2.ALLERGY_CD" _
  & "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY3" _
  & "                                ON c.ALLERGY3                  = MTM_ALLERGY3.ALLERGY_CD" _
  & "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY4" _
  & "                                ON c.ALLERGY4                  = MTM_ALLERGY4.ALLERGY_CD" _
  & "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY5" _
  & "                                ON c.ALLERGY5                  = MTM_ALLERGY5.ALLERGY_CD" _
  & "       LEFT JOIN MTM_ALLERGY AS MTM_ALLERGY6" _
  & "                                ON c.ALLERGY6                  = MTM_ALLERGY6.ALLERGY_CD" _
  & "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG1" _
  & "                                ON c.INFECTION1                = MTM_INFECTION_FLG1.INFECTION_FLG_CD" _
  & "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG2" _
  & "                                ON c.INFECTION2                = MTM_INFECTION_FLG2.INFECTION_FLG_CD" _
  & "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG3" _
  & "                                ON c.INFECTION3                = MTM_INFECTION_FLG3.INFECTION_FLG_CD" _
  & "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG4" _
  & "                                ON c.INFECTION4                = MTM_INFECTION_FLG4.INFECTION_FLG_CD" _
  & "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG5" _
  & "                                ON c.INFECTION5                = MTM_INFECTION_FLG5.INFECTION_FLG_CD" _
  & "       LEFT JOIN MTM_INFECTION_FLG AS MTM_INFECTION_FLG6" _
  & "                                ON c.INFECTION6                = MTM_INFECTION_FLG6.INFECTION_FLG_CD" _
  & "       LEFT JOIN MTM_REG_STATUS" _
  & "                                ON c.REG_STATUS_CD             = MTM_REG_STATUS.REG_STATUS_CD" _
  & "       LEFT JOIN XTM_STAFF" _
  & "                                ON c.REG_PERSON_CD             = XTM_STAFF.STAFF_CD" _
  & " WHERE h.HOST_NM=@HOST_NM"

  ''' <summary>
  ''' Master list in INFECTION_CD order. Rows with a blank name are left out, and so are NULL names,
  ''' because a comparison with NULL never evaluates to true.
  ''' </summary>
  Public Const sqlSel_InfectionMst As String = "SELECT INFECTION_CD," _
& "INFECTION_NM " _
& " FROM MTM_INFECTION WHERE INFECTION_NM <> ''" _
& " ORDER BY INFECTION_CD"

  Public Const sqlSel_DEATH As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & " c.MAIN_DPM_FLG," _
  & " MTM_DEATH_LCT.DEATH_LCT_RNM," _
  & " d.DEATH_LCT," _
    & " CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," _
  & " d.DEATH_TIME," _
  & " MTM_DEATH_DIV.DEATH_DIV_RNM," _
  & " MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
  & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," _
  & " d.AUTOPSY_NO," _
  & " d.DEATH_DISEASE1_CD," _
  & " d.DEATH_DISEASE1," _
  & " d.DEATH_DISEASE2_CD," _
  & " d.DEATH_DISEASE2," _
  & " d.DEATH_REMARKS " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_CH AS c" _
  & "                           ON h.PATIENT_NO                = c.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = c.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = c.CH_NO" _
  & "       LEFT JOIN LORRIRIA_DEATH AS d " _
  & "                        ON c.PATIENT_NO                = d.PATIENT_NO " _
  & "       LEFT JOIN MTM_OUT_HSP_OUTCOME" _
  & "                        ON c.END_OUTCOME_CD            = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" _
  & "       LEFT JOIN MTM_DEATH_DIV" _
  & "                        ON d.DEATH_DIV                 = MTM_DEATH_DIV.DEATH_DIV_CD" _
  & "       LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
  & "                        ON d.AFTER_OPE_DEATH_DIV       = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
  & "       LEFT JOIN MTM_DEATH_LCT" _
  & "                        ON d.DEATH_LCT_CD              = MTM_DEATH_LCT.DEATH_LCT_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & "   AND MTM_OUT_HSP_OUTCOME.FIXED_CD  =@FIXED_CD"

  ''' <summary>
  ''' The EXISTS subquery uses an aggregate with HAVING and no GROUP BY, so it yields a row only
  ''' when the stay has more than one LORRIRIA_WARD row. A stay with a single ward returns nothing
  ''' here. A stay with two or more returns every ward row, in WARD_SERIAL_NO order.
  ''' </summary>
  Public Const sqlSel_WARD As String = " SELECT " _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & "CASE w.MAIN_WARD_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS MAIN_WARD_FLG_NM," _
  & " MTM_WARD.WARD_RNM," _
  & " CONVERT(VARCHAR,w.WARD_START_DT,111) AS WARD_START_DT," _
  & " CONVERT(VARCHAR,w.WARD_END_DT,111) AS WARD_END_DT " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_WARD AS w" _
  & "                           ON h.PATIENT_NO                = w.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = w.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = w.CH_NO" _
  & "       LEFT JOIN MTM_WARD" _
  & "                        ON w.WARD_CD                   = MTM_WARD.WARD_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & "   AND EXISTS ( SELECT COUNT(*) " _
  & "                 FROM LORRIRIA_WARD AS w2" _
  & "                WHERE w2.PATIENT_NO		= h.PATIENT_NO" _
  & "					  AND w2.HSP_HISTORY_NO	= h.HSP_HISTORY_NO" _
  & "                  AND w2.CH_NO			= h.CH_NO" _
  & "			   HAVING COUNT(*) > 1 )" _
  & " ORDER BY w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO,w.WARD_SERIAL_NO"


  ''' <summary>
  ''' The same HAVING COUNT(*) &gt; 1 rule applies as in sqlSel_WARD. Doctors are listed only for
  ''' stays with at least two LORRIRIA_DOCTOR rows, ordered by DOCTOR_SERIAL_NO.
  ''' </summary>
  Public Const sqlSel_DOCTOR As String = " SELECT " _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & "CASE d.MAIN_DOCTOR_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS MAIN_DOCTOR_FLG_NM," _
  & " MTM_DOCTOR_DIV.DOCTOR_DIV_NM," _
 & " XTM_STAFF.STAFF_NM " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_DOCTOR AS d" _
  & "                           ON h.PATIENT_NO                = d.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = d.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = d.CH_NO" _
  & "       LEFT JOIN MTM_DOCTOR_DIV" _
  & "                        ON d.DOCTOR_DIV                = MTM_DOCTOR_DIV.DOCTOR_DIV_CD" _
  & "       LEFT JOIN XTM_STAFF" _
  & "                        ON d.DOCTOR_CD                 = XTM_STAFF.STAFF_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & "   AND EXISTS ( SELECT COUNT(*) " _
  & "                 FROM LORRIRIA_DOCTOR AS d2" _
  & "                WHERE d2.PATIENT_NO		= h.PATIENT_NO" _
  & "					  AND d2.HSP_HISTORY_NO	= h.HSP_HISTORY_NO" _
  & "                  AND d2.CH_NO			= h.CH_NO" _
  & "			   HAVING COUNT(*) > 1 )" _
  & " ORDER BY d.PATIENT_NO,d.HSP_HISTORY_NO,d.CH_NO,d.DOCTOR_SERIAL_NO"


  ''' <summary>
  ''' Returns each LORRIRIA_PATH row of the host's heading rows in PATH_SERIAL_NO order. The four
  ''' variance reasons come from one master joined four times and are read back through
  ''' itmREASON_NM, and STAFF_NM comes from the path row's DOCTOR_CD.
  ''' </summary>
  Public Const sqlSel_PATH As String = " SELECT " _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & " p.PATH_CD," _
  & " MTM_PATH.PATH_NM," _
    & " CONVERT(VARCHAR,p.START_DT,111) AS START_DT," _
    & " CONVERT(VARCHAR,p.END_DT,111) AS END_DT," _
  & " XTM_STAFF.STAFF_NM," _
    & " CONVERT(VARCHAR,p.VARIANCE_DAY,111) AS VARIANCE_DAY," _
  & " MTM_VARIANCE_CHK.VARIANCE_CHK_NM," _
  & " MTM_VARIANCE_TYPE.VARIANCE_TYPE_NM," _
  & " MTM_VARIANCE_REASON1.REASON_NM AS REASON_NM1, " _
  & " MTM_VARIANCE_REASON2.REASON_NM AS REASON_NM2, " _
  & " MTM_VARIANCE_REASON3.REASON_NM AS REASON_NM3, " _
  & " MTM_VARIANCE_REASON4.REASON_NM AS REASON_NM4, " _
  & " p.REMARKS " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      INNER JOIN LORRIRIA_PATH AS p" _
  & "                                ON h.PATIENT_NO                = p.PATIENT_NO" _
  & "                                                               AND h.HSP_HISTORY_NO            = p.HSP_HISTORY_NO" _
  & "                                                              AND h.CH_NO                     = p.CH_NO" _
  & "       LEFT JOIN MTM_PATH" _
  & "                                ON p.PATH_CD                   = MTM_PATH.PATH_CD" _
  & "       LEFT JOIN XTM_STAFF" _
  & "                                ON p.DOCTOR_CD                 = XTM_STAFF.STAFF_CD" _
  & "       LEFT JOIN MTM_VARIANCE_CHK" _
  & "                                ON p.CHK_CD                    = MTM_VARIANCE_CHK.VARIANCE_CHK_CD" _
  & "       LEFT JOIN MTM_VARIANCE_TYPE" _
  & "                                ON p.TYPE_CD                   = MTM_VARIANCE_TYPE.VARIANCE_TYPE_CD" _
  & "       LEFT JOIN MTM_VARIANCE_REASON AS MTM_VARIANCE_REASON1" _
  & "                                ON p.REASON1_CD                = MTM_VARIANCE_REASON1.REASON_CD" _
  & "       LEFT JOIN MTM_VARIANCE_REASON AS MTM_VARIANCE_REASON2" _
  & "                                ON p.REASON2_CD                = MTM_VARIANCE_REASON2.REASON_CD" _
  & "       LEFT JOIN MTM_VARIANCE_REASON AS MTM_VARIANCE_REASON3" _
  & "                                ON p.REASON3_CD                = MTM_VARIANCE_REASON3.REASON_CD" _
  & "       LEFT JOIN MTM_VARIANCE_REASON AS MTM_VARIANCE_REASON4" _
  & "                                ON p.REASON4_CD                = MTM_VARIANCE_REASON4.REASON_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & " ORDER BY p.PATIENT_NO,p.HSP_HISTORY_NO,p.CH_NO,p.PATH_SERIAL_NO"

  ''' <summary>
  ''' Lists every MTM_OTHER_DEPT row in code order, without the blank-name filter that the infection
  ''' and cost masters apply.
  ''' </summary>
  Public Const sqlSel_DeptMst As String = " SELECT" _
& " MTM_OTHER_DEPT.OTHER_DEPT_CD," _
& " MTM_OTHER_DEPT.OTHER_DEPT_NM" _
& " FROM MTM_OTHER_DEPT" _
& " ORDER BY MTM_OTHER_DEPT.OTHER_DEPT_CD"

  ''' <summary>
  ''' The {0} slot must be replaced, for example with String.Format, by zero or more formatted
  ''' sqlFld_OTHER_DEPT fragments joined together; each starts with a comma, so they attach after
  ''' h.CH_NO. With an empty replacement only the three keys come back, and heading rows without a
  ''' LORRIRIA_OTHER_DEPT row are dropped by the inner join.
  ''' </summary>
  Public Const sqlSel_OTHER_DEPT As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO" _
  & " {0}  " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      INNER JOIN LORRIRIA_OTHER_DEPT AS d" _
  & "                           ON h.PATIENT_NO                = d.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = d.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = d.CH_NO" _
  & " WHERE h.HOST_NM=@HOST_NM"

  ''' <summary>
  ''' Formatted with an integer, {0:00} pads to two digits: 3 gives d.OTHER_DEPT03 with alias
  ''' OTHER_DEPT_NM03, and 12 gives OTHER_DEPT12. A string argument is not padded, because .NET
  ''' applies the 00 format only to numeric values, so the text 3 gives OTHER_DEPT3.
  ''' </summary>
  Public Const sqlFld_OTHER_DEPT As String = ",CASE d.OTHER_DEPT{0:00} WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS OTHER_DEPT_NM{0:00}"

  ''' <summary>
  ''' Cost-item master in MED_COST_CD order, with blank or NULL names excluded.
  ''' </summary>
  Public Const sqlSel_MedCostMst As String = " SELECT MED_COST_CD," _
  & "MED_COST_NM " _
  & " FROM MTM_MED_COST_ITM WHERE MED_COST_NM<> ''" _
  & " ORDER BY MED_COST_CD"

  ''' <summary>
  ''' The {0} slot takes a run of formatted sqlFld_MED_COST fragments, each adding one column after
  ''' h.CH_NO; only heading rows with a LORRIRIA_MED_COST row are returned.
  ''' </summary>
  Public Const sqlSel_MED_COST As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO" _
  & " {0}  " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      INNER JOIN LORRIRIA_MED_COST AS m" _
  & "                           ON h.PATIENT_NO                = m.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = m.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = m.CH_NO" _
  & " WHERE h.HOST_NM=@HOST_NM"

  ''' <summary>
  ''' No alias is given, so the result column keeps the source name: the integer 7 yields
  ''' m.MED_COST07, read back as MED_COST07.
  ''' </summary>
  Public Const sqlFld_MED_COST As String = ", m.MED_COST{0:00}"

  ''' <summary>
  ''' Each disease row of the host's heading rows, in DISEASE_SERIAL_NO order. The flag columns come
  ''' back as stored codes, while division, outcome, six-digit form and registration status are LEFT
  ''' JOIN lookups that are NULL for an unknown code.
  ''' </summary>
  Public Const sqlSel_DISEASE As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & " MTM_DISEASE_DIV.DISEASE_DIV_RNM," _
  & " d.ICD10_CD," _
  & " d.ICD9_CD," _
  & " d.DISEASE," _
  & " MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM," _
  & " d.HSP_CHANCE_DISEASE_FLG," _
  & " d.DISEASE_MED_RES_FLG1," _
  & " d.DISEASE_MED_RES_FLG2," _
  & " d.HSP_DISEASE_FLG," _
  & " d.AFTER_HSP_DISEASE_FLG," _
  & " d.DEATH_DISEASE_FLG," _
  & " d.DIRECT_DEATH_DISEASE_FLG," _
  & " d.PLURAL_GRP_CD," _
    & " CONVERT(VARCHAR,d.ONSET_DT,111) AS ONSET_DT," _
    & " CONVERT(VARCHAR,d.DIAGNOSIS_DT,111) AS DIAGNOSIS_DT," _
    & " CONVERT(VARCHAR,d.END_DT,111) AS END_DT," _
  & " d.CAUSE_GRP_CD," _
  & " d.CAUSE_GRP_NM," _
  & " d.DEATH_CAUSE_FLG," _
  & " d.CAUSE_4DIGS_CD," _
  & " d.CAUSE_4GRP_NM," _
  & " d.REMARKS1," _
  & " d.REMARKS2," _
  & " d.ICDO_FORM_CD," _
  & " d.ICDO_FORM_NM," _
  & " d.SPECIMEN_NO," _
  & " d.ICDO_FORM_6DIGS_CD," _
  & " MTM_DISEASE_FORM_6DIG_CD.FORM6_NM," _
  & " MTM_CNR_REG_STATUS.REG_STATUS_NM," _
    & " CONVERT(VARCHAR,d.CNR_REG_EXTRACT_DT,111) AS CNR_REG_EXTRACT_DT" _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_DISEASE AS d" _
  & "                           ON h.PATIENT_NO                = d.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = d.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = d.CH_NO" _
  & "       LEFT JOIN MTM_DISEASE_DIV" _
  & "                        ON d.DISEASE_DIV               = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
  & "       LEFT JOIN MTM_DISEASE_OUTCOME" _
  & "                        ON d.DISEASE_OUTCOME_CD        = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" _
  & "       LEFT JOIN MTM_DISEASE_FORM_6DIG_CD" _
  & "                        ON d.ICDO_FORM_6DIGS_CD        = MTM_DISEASE_FORM_6DIG_CD.FORM6_CD" _
  & "       LEFT JOIN MTM_CNR_REG_STATUS" _
  & "                        ON d.CNR_REG_STATUS_CD         = MTM_CNR_REG_STATUS.REG_STATUS_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & " ORDER BY d.PATIENT_NO,d.HSP_HISTORY_NO,d.CH_NO,d.DISEASE_SERIAL_NO"


  ''' <summary>
  ''' Exposes OPE_SERIAL_NO as SERIAL_NO, the alias sqlSel_OPE_DOCTOR also uses, and both statements
  ''' sort on the three keys and then that number, so their rows can be paired by walking both
  ''' results in step. Rows missing a master entry keep their place with NULL names.
  ''' </summary>
  Public Const sqlSel_OPE As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & " i.OPE_SERIAL_NO AS SERIAL_NO," _
  & " MTM_OPE_DIV.OPE_DIV_RNM," _
  & " i.ICD9CM_CD," _
  & " i.OPE_NM," _
  & " i.SCORE_CD," _
    & " CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT," _
  & " i.OPE_TIME," _
    & " CONVERT(VARCHAR,i.END_DT,111) AS END_DT," _
  & " i.END_TIME," _
  & " i.OPE_REQUIRED_TIME," _
  & " i.OPE_DAY_AGE," _
  & " i.OPE_AGE," _
  & " i.OPE_MONTH_AGE," _
  & " MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," _
  & " i.TIME_OUT_FLG," _
  & " MTM_OPE_CNT.OPE_COUNT," _
  & " MTM_OPE_PART_CNT.OPE_PART," _
  & " MTM_ASA_PS_GRP.ASA_PS_GRP_RNM," _
  & " MTM_ANESTHESIA1.ANESTHESIA_RNM AS ANESTHESIA_RNM1," _
  & " MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2," _
  & " i.ANESTHESIA_TIME," _
  & " i.BLEEDING_VOLUME," _
  & " i.BLOOD_TRAN_VOLUME," _
  & " i.PRE_OPE_DAYS," _
  & " i.AFTER_OPE_DAYS," _
  & "CASE i.AFTER_OPE_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AFTER_OPE_CMPC_CHK_NM," _
  & " MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM1," _
  & " MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2," _
  & " i.REMARKS1," _
  & " i.REMARKS2," _
  & " i.SPT_DISEASE_ICD10_CD," _
  & " i.SPT_DISEASE_NM " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_OPE AS i" _
  & "                           ON h.PATIENT_NO                      = i.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                           = i.CH_NO" _
  & "       LEFT JOIN MTM_OPE_DIV" _
  & "                        ON i.OPE_DIV                         = MTM_OPE_DIV.OPE_DIV_CD" _
  & "       LEFT JOIN MTM_OPE_PLAN_EMERGENCY" _
  & "                        ON i.PLAN_EMERGENCY_CD               = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" _
  & "       LEFT JOIN MTM_OPE_CNT" _
  & "                        ON i.OPE_COUNT_CD                    = MTM_OPE_CNT.OPE_COUNT_CD" _
  & "       LEFT JOIN MTM_OPE_PART_CNT" _
  & "                        ON i.OPE_PART_CD                     = MTM_OPE_PART_CNT.OPE_PART_CD" _
  & "       LEFT JOIN MTM_ASA_PS_GRP										ON i.ASA_PS_GRP_CD					 = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" _
  & "       LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA1" _
  & "                        ON i.ANESTHESIA_DIV1                 = MTM_ANESTHESIA1.ANESTHESIA_CD" _
  & "       LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2" _
  & "                        ON i.ANESTHESIA_DIV2                 = MTM_ANESTHESIA2.ANESTHESIA_CD" _
  & "       LEFT JOIN MTM_OPE_ASST_DIV" _
  & "                        ON MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD  = i.ASST_DIV1" _
  & "       LEFT JOIN MTM_OPE_ASST_DIV2" _
  & "                        ON MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD = i.ASST_DIV2" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"


  ''' <summary>
  ''' Several rows can share one SERIAL_NO and are ordered within it by OPE_DOCTOR_SERIAL_NO.
  ''' LORRIRIA_OPE is not joined here, so these rows are returned whether or not a matching
  ''' LORRIRIA_OPE row exists.
  ''' </summary>
  Public Const sqlSel_OPE_DOCTOR As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & " i.OPE_SERIAL_NO AS SERIAL_NO," _
  & " MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_RNM," _
  & " XTM_STAFF.STAFF_NM " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_OPE_DOCTOR AS i" _
  & "                           ON h.PATIENT_NO                      = i.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO                  = i.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                           = i.CH_NO" _
  & "       LEFT JOIN MTM_OPE_DOCTOR_DIV" _
  & "                        ON i.OPE_DOCTOR_DIV                  = MTM_OPE_DOCTOR_DIV.OPE_DOCTOR_DIV_CD" _
  & "       LEFT JOIN XTM_STAFF" _
  & "                        ON i.DOCTOR_CD                       = XTM_STAFF.STAFF_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO,i.OPE_DOCTOR_SERIAL_NO"

  ''' <summary>
  ''' Each LORRIRIA_CARE row in CARE_SERIAL_NO order, with both division names looked up by LEFT
  ''' JOIN.
  ''' </summary>
  Public Const sqlSel_CARE As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & " MTM_CARE_DIV.CARE_DIV_RNM ," _
  & " MTM_CARE_ASST_DIV.CARE_ASST_DIV_RNM ," _
  & " m.ICD9CM_CD," _
  & " m.CARE_NM," _
    & " CONVERT(VARCHAR,m.CARE_DT,111) AS CARE_DT," _
  & " m.REMARKS1," _
  & " m.REMARKS2 " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_CARE AS m" _
  & "                           ON h.PATIENT_NO                      = m.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO                  = m.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                           = m.CH_NO" _
  & "       LEFT JOIN MTM_CARE_DIV" _
  & "                        ON m.CARE_DIV                        = MTM_CARE_DIV.CARE_DIV_CD" _
  & "       LEFT JOIN MTM_CARE_ASST_DIV" _
  & "                        ON m.ASST_DIV                        = MTM_CARE_ASST_DIV.CARE_ASST_DIV_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & " ORDER BY m.PATIENT_NO,m.HSP_HISTORY_NO,m.CH_NO,m.CARE_SERIAL_NO"


  ''' <summary>
  ''' Same shape as sqlSel_CARE, over LORRIRIA_TEST in TEST_SERIAL_NO order.
  ''' </summary>
  Public Const sqlSel_TEST As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & " MTM_TEST_DIV.TEST_DIV_RNM," _
  & " t.ICD9CM_CD," _
  & " t.TEST_NM," _
    & " CONVERT(VARCHAR,t.TEST_DT,111) AS TEST_DT," _
  & " MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM," _
  & " t.REMARKS1," _
  & " t.REMARKS2 " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_TEST AS t" _
  & "                           ON h.PATIENT_NO                      = t.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO                  = t.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                           = t.CH_NO" _
  & "       LEFT JOIN MTM_TEST_DIV" _
  & "                        ON t.TEST_DIV                        = MTM_TEST_DIV.TEST_DIV_CD" _
  & "       LEFT JOIN MTM_TEST_ASST_DIV" _
  & "                        ON t.ASST_DIV                        = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & " ORDER BY t.PATIENT_NO,t.HSP_HISTORY_NO,t.CH_NO,t.TEST_SERIAL_NO"


  ''' <summary>
  ''' No ORDER BY is given, so several LORRIRIA_CB rows of one heading come back in no fixed order.
  ''' Each division slot pairs a fixed item code with a value column: slot 3 takes its label from
  ''' item 7 as CB_DIV_ITM_NM3 and looks up CB_DIV3 under ITEM_CD 7 for CNT_NM3, while slots 1, 2
  ''' and 4 use items 1, 2 and 8. Each label subquery runs per row and must find at most one master
  ''' row, or SQL Server stops the statement with an error.
  ''' </summary>
  Public Const sqlSel_CB As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
    & " CONVERT(VARCHAR,c.CB_DT,111) AS CB_DT," _
  & " c.CB_AGE," _
  & " c.CB_MONTH_AGE," _
  & " c.GESTATIONAL_WEEK_COUNT," _
  & " c.GESTATIONAL_DAY_COUNT," _
  & " c.CHD_COUNT," _
  & " c.BLEEDING_VOLUME," _
  & "CASE c.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM," _
  & "CASE c.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM," _
  & " MTM_CAESAREAN_OPERATION.CHK_NM," _
  & " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='1') AS CB_DIV_ITM_NM1," _
  & " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='2') AS CB_DIV_ITM_NM2," _
  & " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='7') AS CB_DIV_ITM_NM3," _
  & " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='8') AS CB_DIV_ITM_NM4," _
  & " MTM_CB_DIV_CNT1.CNT_NM AS CNT_NM1," _
  & " MTM_CB_DIV_CNT2.CNT_NM AS CNT_NM2," _
  & " MTM_CB_DIV_CNT3.CNT_NM AS CNT_NM3," _
  & " MTM_CB_DIV_CNT4.CNT_NM AS CNT_NM4," _
  & " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='11') AS CB_CHK_ITM_NM1," _
  & " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='12') AS CB_CHK_ITM_NM2," _
  & " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='13') AS CB_CHK_ITM_NM3," _
  & "CASE c.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS CB_CHK1_NM," _
  & "CASE c.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS CB_CHK2_NM," _
  & "CASE c.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS CB_CHK3_NM" _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      INNER JOIN LORRIRIA_CB AS   c" _
  & "                                ON h.PATIENT_NO              = c.PATIENT_NO" _
  & "                                                               AND h.HSP_HISTORY_NO          = c.HSP_HISTORY_NO" _
  & "                                                              AND h.CH_NO                   = c.CH_NO " _
  & "       LEFT JOIN MTM_CAESAREAN_OPERATION" _
  & "                                 ON c.CAESAREAN_OPE_CD        = MTM_CAESAREAN_OPERATION.CHK_CD" _
  & "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT1" _
  & "                                 ON '1'                       = MTM_CB_DIV_CNT1.ITEM_CD" _
  & "                                                              AND c.CB_DIV1                 = MTM_CB_DIV_CNT1.CNT_CD" _
  & "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT2" _
  & "                                 ON '2'                       = MTM_CB_DIV_CNT2.ITEM_CD" _
  & "                                                              AND c.CB_DIV2                 = MTM_CB_DIV_CNT2.CNT_CD" _
  & "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT3" _
  & "                                 ON '7'                       = MTM_CB_DIV_CNT3.ITEM_CD" _
  & "                                                              AND c.CB_DIV3                 = MTM_CB_DIV_CNT3.CNT_CD" _
  & "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT4" _
  & "                                 ON '8'                       = MTM_CB_DIV_CNT4.ITEM_CD" _
  & "                                                              AND c.CB_DIV4                 = MTM_CB_DIV_CNT4.CNT_CD" _
  & " WHERE h.HOST_NM=@HOST_NM"

  ''' <summary>
  ''' Uses the same pairing as sqlSel_CB, with item codes '3' to '6' against CB_PTN1 to CB_PTN4
  ''' and check items '21' to '25' against CHD_CB_CHK1 to CHD_CB_CHK5. LORRIRIA_CB_SB is matched per
  ''' child on CB_SERIAL_NO, so the stillbirth columns are NULL for a child without such a row.
  ''' The CHD_CB_CHK names have no off branch and are NULL unless the flag is on. The
  ''' AUTOPSY_CHK_NM alias is shared with sqlSel_DEATH, so itmAUTOPSY_CHK_NM reads either.
  ''' </summary>
  Public Const sqlSel_CB_CHILD As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
    & " CONVERT(VARCHAR,c.CHD_CB_DT,111) AS CHD_CB_DT," _
  & " c.CHD_CB_TIME," _
  & " MTM_CB_GENDER.GENDER_NM," _
  & " c.NEWBORN_STATURE," _
  & " c.NEWBORN_WEIGHT," _
  & " MTM_BLOODTYPE.BLOODTYPE_NM," _
  & " MTM_RH.RH_NM," _
  & " MTM_CB_APGARSCORE1.APGARSCORE AS APGARSCORE1," _
  & " MTM_CB_APGARSCORE5.APGARSCORE AS APGARSCORE5," _
  & "CASE c.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS IMMATURE_NM," _
  & "CASE c.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS DEFORMITY_NM," _
  & "CASE c.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS STILLBIRTH_NM," _
  & " c.NEWBORN_NO," _
  & " c.CHD_PATIENT_NO," _
  & " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='21') AS CB_CHK_ITM_NM1," _
  & " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='22') AS CB_CHK_ITM_NM2," _
  & " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='23') AS CB_CHK_ITM_NM3," _
  & " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='24') AS CB_CHK_ITM_NM4," _
  & " (SELECT ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_CD='25') AS CB_CHK_ITM_NM5," _
  & "CASE c.CHD_CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK1_NM," _
  & "CASE c.CHD_CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK2_NM," _
  & "CASE c.CHD_CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK3_NM," _
  & "CASE c.CHD_CB_CHK4 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK4_NM," _
  & "CASE c.CHD_CB_CHK5 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK5_NM," _
  & " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='3') AS CB_DIV_ITM_NM1," _
  & " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='4') AS CB_DIV_ITM_NM2," _
  & " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='5') AS CB_DIV_ITM_NM3," _
  & " (SELECT ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_CD='6') AS CB_DIV_ITM_NM4," _
  & " MTM_CB_DIV_CNT1.CNT_NM AS CNT_NM1," _
  & " MTM_CB_DIV_CNT2.CNT_NM AS CNT_NM2," _
  & " MTM_CB_DIV_CNT3.CNT_NM AS CNT_NM3," _
  & " MTM_CB_DIV_CNT4.CNT_NM AS CNT_NM4," _
  & " c.CHD_REMARKS," _
  & " c.STILLBIRTH," _
    & " CONVERT(VARCHAR,s.SB_DT,111) AS SB_DT," _
  & " s.SB_TIME," _
  & " s.SB_NO," _
  & " s.WEEK_COUNT," _
  & " MTM_CB_SB_LCT.SB_LCT_RNM," _
  & "CASE s.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," _
  & " s.AUTOPSY_NO," _
  & "CASE s.INDUCED_ABORTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INDUCED_ABORTION_CHK_NM," _
  & "CASE s.MOTHER_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS MOTHER_CMPC_CHK_NM," _
  & " s.REMARKS " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      INNER JOIN LORRIRIA_CB_CHILD AS c" _
  & "                                ON h.PATIENT_NO                      = c.PATIENT_NO" _
  & "                                                               AND h.HSP_HISTORY_NO                  = c.HSP_HISTORY_NO" _
  & "                                                               AND h.CH_NO                           = c.CH_NO " _
  & "       LEFT JOIN LORRIRIA_CB_SB AS s" _
  & "                                ON c.PATIENT_NO                      = s.PATIENT_NO" _
  & "                                                              AND c.HSP_HISTORY_NO                  = s.HSP_HISTORY_NO" _
  & "                                                               AND c.CH_NO                           = s.CH_NO" _
  & "                                                              AND c.CB_SERIAL_NO                    = s.CB_SERIAL_NO" _
  & "       LEFT JOIN MTM_CB_GENDER" _
  & "                                ON c.GENDER_CD                       = MTM_CB_GENDER.GENDER_CD" _
  & "       LEFT JOIN MTM_BLOODTYPE" _
  & "                                ON c.CHD_BLOODTYPE_CD                = MTM_BLOODTYPE.BLOODTYPE_CD" _
  & "       LEFT JOIN MTM_RH" _
  & "                                ON c.CHD_RH_CD                       = MTM_RH.RH_CD" _
  & "       LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE1" _
  & "                                ON c.APGARSCORE_1MIN                 = MTM_CB_APGARSCORE1.APGARSCORE_CD" _
  & "       LEFT JOIN MTM_CB_APGARSCORE AS MTM_CB_APGARSCORE5" _
  & "                                ON c.APGARSCORE_5MIN                 = MTM_CB_APGARSCORE5.APGARSCORE_CD" _
  & "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT1" _
  & "                                ON '3'                               = MTM_CB_DIV_CNT1.ITEM_CD" _
  & "                                                              AND c.CB_PTN1                         = MTM_CB_DIV_CNT1.CNT_CD" _
  & "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT2" _
  & "                                ON '4'                               = MTM_CB_DIV_CNT2.ITEM_CD" _
  & "                                                              AND c.CB_PTN2                         = MTM_CB_DIV_CNT2.CNT_CD" _
  & "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT3" _
  & "                                ON '5'                               = MTM_CB_DIV_CNT3.ITEM_CD" _
  & "                                                              AND c.CB_PTN3                         = MTM_CB_DIV_CNT3.CNT_CD" _
  & "       LEFT JOIN MTM_CB_DIV_CNT AS MTM_CB_DIV_CNT4" _
  & "                                ON '6'                               = MTM_CB_DIV_CNT4.ITEM_CD" _
  & "                                                              AND c.CB_PTN4                         = MTM_CB_DIV_CNT4.CNT_CD" _
  & "       LEFT JOIN MTM_CB_SB_LCT" _
  & "                                ON s.SB_LCT                          = MTM_CB_SB_LCT.SB_LCT_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & " ORDER BY c.PATIENT_NO,c.HSP_HISTORY_NO,c.CH_NO,c.CB_SERIAL_NO"

  ''' <summary>
  ''' Each LORRIRIA_EMERGENCY row in EMERGENCY_SERIAL_NO order; the method and severity names are
  ''' NULL when their code has no master row.
  ''' </summary>
  Public Const sqlSel_EMERGENCY As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
  & " MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM," _
    & " CONVERT(VARCHAR,e.ENTERING_DT,111) AS ENTERING_DT," _
  & " e.ENTERING_TIME," _
  & " e.ENTERING_AGE," _
  & " e.ENTERING_MONTH_AGE," _
  & " e.ENTERING_DAY_AGE," _
  & " MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM," _
  & " MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM," _
    & " CONVERT(VARCHAR,e.LEAVING_DT,111) AS LEAVING_DT," _
  & " e.LEAVING_TIME," _
  & " e.LEAVING_AGE," _
  & " e.LEAVING_MONTH_AGE," _
  & " e.LEAVING_DAY_AGE," _
  & " e.IN_ROOM_DAYS," _
  & " e.MED_REQUIRED_TIME " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h " _
  & "      INNER JOIN LORRIRIA_EMERGENCY AS e" _
  & "                           ON h.PATIENT_NO                      = e.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO                  = e.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                           = e.CH_NO" _
  & "       LEFT JOIN MTM_EMERGENCY_IN_METHOD" _
  & "                  ON e.IN_METHOD_CD                    = MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" _
  & "       LEFT JOIN MTM_EMERGENCY_OUT_METHOD" _
  & "                  ON e.OUT_METHOD_CD                   = MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" _
  & "       LEFT JOIN MTM_EMERGENCY_SEVERE_DIV" _
  & "                  ON e.SEVERE_CD                       = MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD" _
  & " WHERE h.HOST_NM=@HOST_NM" _
  & " ORDER BY e.PATIENT_NO,e.HSP_HISTORY_NO,e.CH_NO,e.EMERGENCY_SERIAL_NO"


  ''' <summary>
  ''' Items in DSPORDER and then ITEM_CD order, with blank or NULL names excluded, each returned
  ''' with its GRP_CD.
  ''' </summary>
  Public Const sqlSel_Asst1Mst As String = " SELECT" _
& " MTM_ASST1_ITM.ITEM_CD," _
& " MTM_ASST1_ITM.ITEM_NM," _
& " MTM_ASST1_ITM.GRP_CD" _
& " FROM MTM_ASST1_ITM WHERE MTM_ASST1_ITM.ITEM_NM<> ''" _
& " ORDER BY " _
& " MTM_ASST1_ITM.DSPORDER," _
& " MTM_ASST1_ITM.ITEM_CD"


  ''' <summary>
  ''' The {0} slot takes formatted sqlFld_ASST1 fragments, one per item number, placed after
  ''' h.CH_NO.
  ''' </summary>
  Public Const sqlSel_ASST1 As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO" _
  & " {0}  " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      INNER JOIN LORRIRIA_ASST1 AS a" _
  & "                           ON h.PATIENT_NO                = a.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = a.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = a.CH_NO" _
  & " WHERE h.HOST_NM=@HOST_NM"

  ''' <summary>
  ''' {0:000} pads a numeric argument to three digits: 7 gives a.ASST_ITM007 and alias
  ''' ASST_ITM_NM007. Each column gets the FLG labels, NULL for any other value.
  ''' </summary>
  Public Const sqlFld_ASST1 As String = ",CASE a.ASST_ITM{0:000} WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS ASST_ITM_NM{0:000}"

  ''' <summary>
  ''' Items in DSPORDER and then ITEM_CD order, returned with ITEM_TYPE and SPT_FIELD_NM; blank or
  ''' NULL names are excluded.
  ''' </summary>
  Public Const sqlSel_Asst2Mst As String = " SELECT" _
  & " MTM_ASST2_ITM.ITEM_CD," _
  & " MTM_ASST2_ITM.ITEM_NM," _
  & " MTM_ASST2_ITM.ITEM_TYPE," _
  & " MTM_ASST2_ITM.SPT_FIELD_NM" _
  & " FROM MTM_ASST2_ITM WHERE MTM_ASST2_ITM.ITEM_NM<> ''" _
  & " ORDER BY " _
  & " MTM_ASST2_ITM.DSPORDER," _
  & " MTM_ASST2_ITM.ITEM_CD"

  ''' <summary>
  ''' Returns every ITEM_CD, CNT_CD and CNT_NM row with no blank-name filter, sorted by DSPORDER
  ''' first, so the entries of one item are adjacent only when their DSPORDER values keep them
  ''' together.
  ''' </summary>
  Public Const sqlSel_Asst2Cnt As String = " SELECT" _
  & " MTM_ASST2_CNT.ITEM_CD" _
  & " ,MTM_ASST2_CNT.CNT_CD" _
  & " ,MTM_ASST2_CNT.CNT_NM" _
  & " FROM MTM_ASST2_CNT" _
  & " ORDER BY " _
  & " MTM_ASST2_CNT.DSPORDER," _
  & " MTM_ASST2_CNT.ITEM_CD"

  ''' <summary>
  ''' The {0} slot takes the formatted sqlFld_ASST2_ fragments; their columns come back raw, without
  ''' CASE labels.
  ''' </summary>
  Public Const sqlSel_ASST2 As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO" _
  & " {0}  " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      INNER JOIN LORRIRIA_ASST2 AS a" _
  & "                           ON h.PATIENT_NO                = a.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = a.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = a.CH_NO" _
  & " WHERE h.HOST_NM=@HOST_NM"

  ''' <summary>
  ''' The {0} slot is not padded: 5 gives a.TEXT5. The text, number and combo fragments keep the
  ''' source column name as the result name.
  ''' </summary>
  Public Const sqlFld_ASST2_TEXT As String = ",a.TEXT{0}"
  Public Const sqlFld_ASST2_NUMBER As String = ",a.NUMBER{0}"
  ''' <summary>
  ''' The alias gives back the name CONVERT would lose, so 5 yields a column DATE5 holding a
  ''' yyyy/mm/dd string.
  ''' </summary>
  Public Const sqlFld_ASST2_DATE As String = ",CONVERT(VARCHAR,a.DATE{0},111) AS DATE{0}"
  Public Const sqlFld_ASST2_COMBO As String = ",a.COMBO{0}"

  ''' <summary>
  ''' Inspection items in DSPORDER and then INSPECT_CD order with their CHKCOUNT; blank or NULL item
  ''' names are excluded.
  ''' </summary>
  Public Const sqlSel_InspectMst As String = " SELECT" _
  & " MTM_INSPECT.INSPECT_CD," _
  & " MTM_INSPECT.GRP_NM," _
  & " MTM_INSPECT.ITEM_NM," _
  & " MTM_INSPECT.DOCTOR_NM," _
  & " MTM_INSPECT.CHKCOUNT" _
  & " FROM MTM_INSPECT WHERE MTM_INSPECT.ITEM_NM<> ''" _
  & " ORDER BY " _
  & " MTM_INSPECT.DSPORDER," _
  & " MTM_INSPECT.INSPECT_CD"

  ''' <summary>
  ''' One fragment adds four columns per inspection number, three labelled check columns and a raw
  ''' doctor code: for 12 it yields INSPECT012_1_NM, INSPECT012_2_NM, INSPECT012_3_NM and
  ''' DOCTOR012_CD. The explicit ELSE NULL gives the same result a CASE has without it.
  ''' </summary>
  Public Const sqlFld_INSPECT As String = ",CASE i.INSPECT{0:000}_1 WHEN @CHK_CD_ON  THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE NULL END AS INSPECT{0:000}_1_NM" _
  & ",CASE i.INSPECT{0:000}_2 WHEN @CHK_CD_ON  THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE NULL END AS INSPECT{0:000}_2_NM" _
  & ",CASE i.INSPECT{0:000}_3 WHEN @CHK_CD_ON  THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF ELSE NULL END AS INSPECT{0:000}_3_NM" _
  & ",i.DOCTOR{0:000}_CD"

  ''' <summary>
  ''' Every XTM_STAFF code and name, with no filter and no ORDER BY; the DOCTOR codes of
  ''' sqlSel_INSPECT are codes from this list.
  ''' </summary>
  Public Const sqlSel_Staff As String = " SELECT" _
  & " XTM_STAFF.STAFF_CD," _
  & " XTM_STAFF.STAFF_NM" _
  & " FROM XTM_STAFF"

  ''' <summary>
  ''' The select list ends at FINISHING_FLG_NM without a trailing comma, so the {0} slot needs
  ''' fragments that start with one, as sqlFld_INSPECT does. STAFF_NM is looked up from AUDITOR_CD,
  ''' and heading rows without a LORRIRIA_INSPECT row are left out.
  ''' </summary>
  Public Const sqlSel_INSPECT As String = " SELECT" _
  & " h.PATIENT_NO," _
  & " h.HSP_HISTORY_NO," _
  & " h.CH_NO," _
    & " CONVERT(VARCHAR,i.INSPECT1_DT,111) AS INSPECT1_DT," _
    & " CONVERT(VARCHAR,i.INSPECT2_DT,111) AS INSPECT2_DT," _
    & " CONVERT(VARCHAR,i.INSPECT3_DT,111) AS INSPECT3_DT," _
  & " XTM_STAFF.STAFF_NM," _
    & " CONVERT(VARCHAR,i.INSPECT_FINISHING_DT,111) AS INSPECT_FINISHING_DT," _
  & "CASE i.FINISHING_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON WHEN @FLG_CD_OFF THEN @FLG_NM_OFF END AS FINISHING_FLG_NM " _
  & " {0}  " _
  & " FROM MTW_DPC_CH_PRINT_HEADING AS h" _
  & "      INNER JOIN LORRIRIA_INSPECT AS i" _
  & "                           ON h.PATIENT_NO                = i.PATIENT_NO" _
  & "                                                       AND h.HSP_HISTORY_NO            = i.HSP_HISTORY_NO" _
  & "                                                       AND h.CH_NO                     = i.CH_NO" _
  & "       LEFT JOIN XTM_STAFF" _
  & " ON i.AUDITOR_CD                = XTM_STAFF.STAFF_CD" _
  & " WHERE h.HOST_NM=@HOST_NM"

End Class
