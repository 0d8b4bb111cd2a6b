''' <summary>
''' Holds, as string constants, the SQL SELECT statements that load lists of codes and display names
''' from master tables, plus the column and parameter names used to read those results. Most sqlEnum
''' queries return a code column first and a display name second, sometimes followed by extra
''' attribute columns. Many sort by DSPORDER and then by code, so the order of the list is set in
''' the master tables rather than in code. The itm constants repeat column names or aliases exactly
''' as the queries spell them, so callers can pick fields out of a result row by name. The prm
''' constants name the @-parameters that the ICD10 and ICD9CM queries expect, and the Where
''' constants are composite-format templates that build the same filters as text. Every member is a
''' Const, so no state is shared or changed at run time.
''' </summary>
Public NotInheritable Class sqlComboCom
#Region "コンボ汎用"
    ''' <summary>
    ''' The itm constants are only useful as keys if they equal the returned column names character
    ''' for character. If a column or alias in a query is renamed, its constant here has to change
    ''' with it.
    ''' </summary>
    Public Const itmAFTER_OPE_DEATH_DIV_CD = "AFTER_OPE_DEATH_DIV_CD"
    ''' <summary>
    ''' The NM and RNM columns of the post-operative death division are selected side by side by
    ''' sqlEnum_M_PostperativeDeceaseDiv, together with FIXED_CD, so a caller can use either text
    ''' column.
    ''' </summary>
    Public Const itmAFTER_OPE_DEATH_DIV_NM = "AFTER_OPE_DEATH_DIV_NM"
    Public Const itmAFTER_OPE_DEATH_DIV_RNM = "AFTER_OPE_DEATH_DIV_RNM"
    ''' <summary>
    ''' Read from sqlEnum_M_Allergy, which sorts by DSPORDER and then by ALLERGY_CD.
    ''' </summary>
    Public Const itmALLERGY_CD = "ALLERGY_CD"
    Public Const itmALLERGY_NM = "ALLERGY_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_Anesthesia, which also sorts by DSPORDER and then by code.
    ''' </summary>
    Public Const itmANESTHESIA_CD = "ANESTHESIA_CD"
    Public Const itmANESTHESIA_NM = "ANESTHESIA_NM"
    ''' <summary>
    ''' The value column of sqlEnum_M_CbApgarscore. That query sorts this column in descending order
    ''' instead of by DSPORDER, so the highest score is listed first; the code is APGARSCORE_CD.
    ''' </summary>
    Public Const itmAPGARSCORE = "APGARSCORE"
    Public Const itmAPGARSCORE_CD = "APGARSCORE_CD"
    ''' <summary>
    ''' AREA_CD and AREA_NM come from sqlEnum_M_Area. The AREA_GRP pair below belongs to the
    ''' separate sqlEnum_M_AreaGrp query.
    ''' </summary>
    Public Const itmAREA_CD = "AREA_CD"
    Public Const itmAREA_GRP_CD = "AREA_GRP_CD"
    Public Const itmAREA_GRP_NM = "AREA_GRP_NM"
    Public Const itmAREA_NM = "AREA_NM"
    ''' <summary>
    ''' Returned by the lend-item status query, which is fixed to LENDITEM_CD = 1 in its WHERE
    ''' clause.
    ''' </summary>
    Public Const itmARG_STATUS_CD = "ARG_STATUS_CD"
    Public Const itmARG_STATUS_NM = "ARG_STATUS_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_AsaPsGrp.
    ''' </summary>
    Public Const itmASA_PS_GRP_CD = "ASA_PS_GRP_CD"
    Public Const itmASA_PS_GRP_NM = "ASA_PS_GRP_NM"
    ''' <summary>
    ''' Blood type columns; sqlEnum_M_BloodType sorts by code only and has no DSPORDER step.
    ''' </summary>
    Public Const itmBLOODTYPE_CD = "BLOODTYPE_CD"
    Public Const itmBLOODTYPE_NM = "BLOODTYPE_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_CareAsstDiv.
    ''' </summary>
    Public Const itmCARE_ASST_DIV_CD = "CARE_ASST_DIV_CD"
    Public Const itmCARE_ASST_DIV_NM = "CARE_ASST_DIV_NM"
    ''' <summary>
    ''' sqlEnum_M_CareDiv returns these together with FIXED_CD and DSPORDER.
    ''' </summary>
    Public Const itmCARE_DIV_CD = "CARE_DIV_CD"
    Public Const itmCARE_DIV_NM = "CARE_DIV_NM"
    Public Const itmCARE_DIV_RNM = "CARE_DIV_RNM"
    ''' <summary>
    ''' CAUSE_4DIGS_CD, CAUSE_4GRP_NM and CAUSE_4GRP_PTN come from sqlEnum_M_Cause_4Grp. That query
    ''' orders by pattern before code, so rows that share a pattern stay next to each other.
    ''' sqlEnum_M_ExogenousGrp also returns CAUSE_4GRP_PTN, so the two results can be matched on it.
    ''' </summary>
    Public Const itmCAUSE_4DIGS_CD = "CAUSE_4DIGS_CD"
    Public Const itmCAUSE_4GRP_NM = "CAUSE_4GRP_NM"
    Public Const itmCAUSE_4GRP_PTN = "CAUSE_4GRP_PTN"
    ''' <summary>
    ''' CAUSE_GRP_CD, CAUSE_GRP_NM and CAUSE_L_GRP_CD are returned by sqlEnum_M_ExogenousGrp, sorted
    ''' by CAUSE_GRP_CD.
    ''' </summary>
    Public Const itmCAUSE_GRP_CD = "CAUSE_GRP_CD"
    Public Const itmCAUSE_GRP_NM = "CAUSE_GRP_NM"
    Public Const itmCAUSE_L_GRP_CD = "CAUSE_L_GRP_CD"
    ''' <summary>
    ''' Both sqlEnum_X_Chk and sqlEnum_M_CaesareanOperation return CHK_CD and CHK_NM and sort by
    ''' CHK_CD alone, so one pair of keys reads either result.
    ''' </summary>
    Public Const itmCHK_CD = "CHK_CD"
    Public Const itmCHK_NM = "CHK_NM"
    ''' <summary>
    ''' CNT_CD and CNT_NM come from sqlEnum_M_CbDivCnt, sqlEnum_M_HspItmCnt and sqlEnum_M_Asst2Cnt.
    ''' Each of those also returns ITEM_CD, so a caller can narrow the counts to a single item.
    ''' </summary>
    Public Const itmCNT_CD = "CNT_CD"
    Public Const itmCNT_NM = "CNT_NM"
    ''' <summary>
    ''' sqlEnum_M_DeathDiv returns these with FIXED_CD and sorts by code only.
    ''' </summary>
    Public Const itmDEATH_DIV_CD = "DEATH_DIV_CD"
    Public Const itmDEATH_DIV_NM = "DEATH_DIV_NM"
    ''' <summary>
    ''' Returned by sqlEnum_M_ExogenousGrp. The string is the same as itmSelICD10Combo_DEATH_GRP_CD,
    ''' so either constant reads the column.
    ''' </summary>
    Public Const itmDEATH_GRP_CD = "DEATH_GRP_CD"
    ''' <summary>
    ''' Death location columns. sqlEnum_M_DeceaseLct, sqlEnum_M_DeathLctXFix1 and
    ''' sqlEnum_M_DeathLctXFix1OutOnly all return them.
    ''' </summary>
    Public Const itmDEATH_LCT_CD = "DEATH_LCT_CD"
    Public Const itmDEATH_LCT_NM = "DEATH_LCT_NM"
    ''' <summary>
    ''' sqlEnum_M_Dept and sqlEnum_M_Dept_Dsp both return DEPT_CD and DEPT_NM, so the same keys work
    ''' with and without the NONDSP_FLG filter.
    ''' </summary>
    Public Const itmDEPT_CD = "DEPT_CD"
    ''' <summary>
    ''' Read from sqlEnum_M_DeptGrp.
    ''' </summary>
    Public Const itmDEPT_GRP_CD = "DEPT_GRP_CD"
    Public Const itmDEPT_GRP_NM = "DEPT_GRP_NM"
    Public Const itmDEPT_NM = "DEPT_NM"
    ''' <summary>
    ''' DISEASE_CD, DISEASE_NM and DISEASE_KNM come from sqlEnum_M_Disease9. DISEASE_NM and
    ''' DISEASE_KNM are the same strings as the matching itmSelICD10Combo constants.
    ''' </summary>
    Public Const itmDISEASE_CD = "DISEASE_CD"
    ''' <summary>
    ''' sqlEnum_M_DiseaseDiv returns the code, NM and RNM with FIXED_CD and DSPORDER.
    ''' </summary>
    Public Const itmDISEASE_DIV_CD = "DISEASE_DIV_CD"
    Public Const itmDISEASE_DIV_NM = "DISEASE_DIV_NM"
    Public Const itmDISEASE_DIV_RNM = "DISEASE_DIV_RNM"
    Public Const itmDISEASE_KNM = "DISEASE_KNM"
    Public Const itmDISEASE_NM = "DISEASE_NM"
    ''' <summary>
    ''' sqlEnum_M_DiseaseOutcome returns the code, NM and RNM with FIXED_CD.
    ''' </summary>
    Public Const itmDISEASE_OUTCOME_CD = "DISEASE_OUTCOME_CD"
    Public Const itmDISEASE_OUTCOME_NM = "DISEASE_OUTCOME_NM"
    Public Const itmDISEASE_OUTCOME_RNM = "DISEASE_OUTCOME_RNM"
    ''' <summary>
    ''' sqlEnum_M_DoctorDiv returns the code, NM and RNM, with no FIXED_CD column.
    ''' </summary>
    Public Const itmDOCTOR_DIV_CD = "DOCTOR_DIV_CD"
    Public Const itmDOCTOR_DIV_NM = "DOCTOR_DIV_NM"
    Public Const itmDOCTOR_DIV_RNM = "DOCTOR_DIV_RNM"
    ''' <summary>
    ''' Returned by sqlEnum_M_Inspect together with GRP_NM, ITEM_NM and ITEM_RNM.
    ''' </summary>
    Public Const itmDOCTOR_NM = "DOCTOR_NM"
    ''' <summary>
    ''' Many queries sort on DSPORDER, but only some also select it. Where it is not selected, the
    ''' order still applies but the value cannot be read back with this key.
    ''' </summary>
    Public Const itmDSPORDER = "DSPORDER"
    ''' <summary>
    ''' FIXED_CD with no suffix is selected by several division queries, such as HspAim, CareDiv,
    ''' TestDiv, OpeDiv and DeathDiv, alongside their code and name.
    ''' </summary>
    Public Const itmFIXED_CD = "FIXED_CD"
    ''' <summary>
    ''' FIXED_CD1 is selected by the lend-item status queries, sqlEnum_X_StaffOpk,
    ''' sqlEnum_M_RegStatus and every LTM_MNGITEM query. sqlEnum_X_StaffXOpk_Dsp and
    ''' sqlEnum_X_StaffXOpk filter XTM_STAFFOPK on FIXED_CD1 = '1'.
    ''' </summary>
    Public Const itmFIXED_CD1 = "FIXED_CD1"
    ''' <summary>
    ''' Of the queries here, only sqlEnum_M_OpeDiv selects FIXED_CD2.
    ''' </summary>
    Public Const itmFIXED_CD2 = "FIXED_CD2"
    ''' <summary>
    ''' FIXED_CD3 is selected by the HspCnl and OutHspCnl queries and by their _Dsp variants.
    ''' </summary>
    Public Const itmFIXED_CD3 = "FIXED_CD3"
    ''' <summary>
    ''' 様式CD用
    ''' </summary>
    Public Const itmFORM_CD = "FORM_CD"
    ''' <summary>
    ''' 様式英字名用
    ''' </summary>
    Public Const itmFORM_ENGLISHNM = "FORM_ENGLISHNM"
    ''' <summary>
    ''' 様式名用
    ''' </summary>
    Public Const itmFORM_NM = "FORM_NM"
    ''' <summary>
    ''' 6桁コードCD用
    ''' </summary>
    Public Const itmFORM6_CD = "FORM6_CD"
    ''' <summary>
    ''' 6桁コード用
    ''' </summary>
    Public Const itmFORM6_NM = "FORM6_NM"
    ''' <summary>
    ''' XTM_GENDER (sqlEnum_X_Gender) and MTM_CB_GENDER (sqlEnum_M_CbGender) use the same column
    ''' names, so these keys read both.
    ''' </summary>
    Public Const itmGENDER_CD = "GENDER_CD"
    Public Const itmGENDER_NM = "GENDER_NM"
    ''' <summary>
    ''' グループCD用
    ''' </summary>
    Public Const itmGRP_CD = "GRP_CD"
    ''' <summary>
    ''' GRP_CD1 to GRP_CD3 come from sqlEnum_M_Disease9. GRP_CD with no suffix is returned by
    ''' sqlEnum_M_Asst1Itm.
    ''' </summary>
    Public Const itmGRP_CD1 = "GRP_CD1"
    Public Const itmGRP_CD2 = "GRP_CD2"
    Public Const itmGRP_CD3 = "GRP_CD3"
    ''' <summary>
    ''' Returned by sqlEnum_M_Inspect.
    ''' </summary>
    Public Const itmGRP_NM = "GRP_NM"
    ''' <summary>
    ''' The only column of sqlEnum_X_Activation.
    ''' </summary>
    Public Const itmHOST_NM = "HOST_NM"
    ''' <summary>
    ''' sqlEnum_M_HspAim returns the code, NM and RNM with FIXED_CD.
    ''' </summary>
    Public Const itmHSP_AIM_CD = "HSP_AIM_CD"
    Public Const itmHSP_AIM_NM = "HSP_AIM_NM"
    Public Const itmHSP_AIM_RNM = "HSP_AIM_RNM"
    ''' <summary>
    ''' Returned by sqlEnum_M_HspCnl and sqlEnum_M_HspCnl_Dsp, which differ only in the NONDSP_FLG =
    ''' 0 filter.
    ''' </summary>
    Public Const itmHSP_CNL_CD = "HSP_CNL_CD"
    Public Const itmHSP_CNL_NM = "HSP_CNL_NM"
    Public Const itmHSP_CNL_RNM = "HSP_CNL_RNM"
    ''' <summary>
    ''' sqlEnum_M_HspForm returns these with FIXED_CD.
    ''' </summary>
    Public Const itmHSP_FORM_CD = "HSP_FORM_CD"
    Public Const itmHSP_FORM_NM = "HSP_FORM_NM"
    Public Const itmHSP_FORM_RNM = "HSP_FORM_RNM"
    ''' <summary>
    ''' Read from sqlEnum_M_EmergencyInMethod, which also selects DSPORDER.
    ''' </summary>
    Public Const itmIN_METHOD_CD = "IN_METHOD_CD"
    Public Const itmIN_METHOD_NM = "IN_METHOD_NM"
    ''' <summary>
    ''' sqlEnum_M_InfectionFlg sorts by code only.
    ''' </summary>
    Public Const itmINFECTION_FLG_CD = "INFECTION_FLG_CD"
    Public Const itmINFECTION_FLG_NM = "INFECTION_FLG_NM"
    ''' <summary>
    ''' The code column of sqlEnum_M_Inspect, used as the tie-break after DSPORDER.
    ''' </summary>
    Public Const itmINSPECT_CD = "INSPECT_CD"
    ''' <summary>
    ''' Read from sqlEnum_M_Insurance.
    ''' </summary>
    Public Const itmINSURANCE_CD = "INSURANCE_CD"
    Public Const itmINSURANCE_NM = "INSURANCE_NM"
    ''' <summary>
    ''' ITEM_CD is returned by several unrelated queries, such as Asst1Itm, the Asst2Itm variants,
    ''' HspItmCnt, CbDivCnt and Asst2Cnt, so its meaning depends on which query filled the row.
    ''' </summary>
    Public Const itmITEM_CD = "ITEM_CD"
    Public Const itmITEM_NM = "ITEM_NM"
    Public Const itmITEM_RNM = "ITEM_RNM"
    ''' <summary>
    ''' Read from sqlEnum_M_Job.
    ''' </summary>
    Public Const itmJOB_CD = "JOB_CD"
    Public Const itmJOB_NM = "JOB_NM"
    ''' <summary>
    ''' Returned by the keep-location queries, each of which is fixed to one LENDITEM_CD.
    ''' </summary>
    Public Const itmKEEPLCT_CD = "KEEPLCT_CD"
    Public Const itmKEEPLCT_NM = "KEEPLCT_NM"
    ''' <summary>
    ''' L_GRP_NM and M_GRP_NM exist only in the joined result of sqlEnum_M_VarianceReason2. They are
    ''' not columns of MTM_VARIANCE_REASON itself.
    ''' </summary>
    Public Const itmL_GRP_NM = "L_GRP_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_LendItemLct.
    ''' </summary>
    Public Const itmLCT_CD = "LCT_CD"
    Public Const itmLCT_NM = "LCT_NM"
    ''' <summary>
    ''' LENDAIM_CD and LENDAIM_NM come from both lend-aim tables. LENDDAYS is present only in
    ''' sqlEnum_M_LendAimXDays and sqlEnum_L_LendAim.
    ''' </summary>
    Public Const itmLENDAIM_CD = "LENDAIM_CD"
    Public Const itmLENDAIM_NM = "LENDAIM_NM"
    Public Const itmLENDDAYS = "LENDDAYS"
    ''' <summary>
    ''' Read from sqlEnum_M_LendItem, which drops rows whose LENDITEM_NM is NULL.
    ''' </summary>
    Public Const itmLENDITEM_CD = "LENDITEM_CD"
    Public Const itmLENDITEM_NM = "LENDITEM_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_LiveTogetherState.
    ''' </summary>
    Public Const itmLIVE_TOGETHER_STATE_CD = "LIVE_TOGETHER_STATE_CD"
    Public Const itmLIVE_TOGETHER_STATE_NM = "LIVE_TOGETHER_STATE_NM"
    Public Const itmM_GRP_NM = "M_GRP_NM"
    ''' <summary>
    ''' The plain MED_AGENCY pair comes from sqlEnum_M_MedAgency, and the GRP pair from
    ''' sqlEnum_M_MedAgencyGrp.
    ''' </summary>
    Public Const itmMED_AGENCY_CD = "MED_AGENCY_CD"
    Public Const itmMED_AGENCY_GRP_CD = "MED_AGENCY_GRP_CD"
    Public Const itmMED_AGENCY_GRP_NM = "MED_AGENCY_GRP_NM"
    Public Const itmMED_AGENCY_NM = "MED_AGENCY_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_MedCostItm, which sorts by code only.
    ''' </summary>
    Public Const itmMED_COST_CD = "MED_COST_CD"
    Public Const itmMED_COST_NM = "MED_COST_NM"
    ''' <summary>
    ''' MNG_DIV and MNG_NO are returned by sqlEnum_M_DiseaseForm and by the ICD10 and ICD9CM
    ''' queries. Those last two also concatenate both into the MNG_DIV_NO alias.
    ''' </summary>
    Public Const itmMNG_DIV = "MNG_DIV"
    Public Const itmMNG_NO = "MNG_NO"
    ''' <summary>
    ''' Code and name of LTM_MNGITEM rows, as returned by every query on that table.
    ''' </summary>
    Public Const itmMNGITEM_CD = "MNGITEM_CD"
    Public Const itmMNGITEM_NM = "MNGITEM_NM"
    ''' <summary>
    ''' Returned by the lend-item status queries together with FIXED_CD1.
    ''' </summary>
    Public Const itmMNGSTATUS_CD = "MNGSTATUS_CD"
    Public Const itmMNGSTATUS_NM = "MNGSTATUS_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_Nnationality.
    ''' </summary>
    Public Const itmNATIONALITY_CD = "NATIONALITY_CD"
    Public Const itmNATIONALITY_NM = "NATIONALITY_NM"
    ''' <summary>
    ''' The _Dsp queries keep only rows where NONDSP_FLG = 0. A NULL flag fails that comparison, so
    ''' such rows are dropped as well.
    ''' </summary>
    Public Const itmNONDSP_FLG = "NONDSP_FLG"
    ''' <summary>
    ''' MTM_OPE_ASST_DIV and MTM_OPE_ASST_DIV2 both use these column names, so one pair of keys
    ''' reads both sqlEnum_M_OpeAsstDiv and sqlEnum_M_OpeAsstDiv2.
    ''' </summary>
    Public Const itmOPE_ASST_DIV_CD = "OPE_ASST_DIV_CD"
    Public Const itmOPE_ASST_DIV_NM = "OPE_ASST_DIV_NM"
    ''' <summary>
    ''' OPE_COUNT is the value column of sqlEnum_M_OpeCnt, and OPE_COUNT_CD is its code and sort
    ''' key.
    ''' </summary>
    Public Const itmOPE_COUNT = "OPE_COUNT"
    Public Const itmOPE_COUNT_CD = "OPE_COUNT_CD"
    ''' <summary>
    ''' sqlEnum_M_OpeDiv returns these with FIXED_CD, FIXED_CD2 and DSPORDER.
    ''' </summary>
    Public Const itmOPE_DIV_CD = "OPE_DIV_CD"
    Public Const itmOPE_DIV_NM = "OPE_DIV_NM"
    Public Const itmOPE_DIV_RNM = "OPE_DIV_RNM"
    ''' <summary>
    ''' sqlEnum_M_OpeDoctorDiv returns these with FIXED_CD.
    ''' </summary>
    Public Const itmOPE_DOCTOR_DIV_CD = "OPE_DOCTOR_DIV_CD"
    Public Const itmOPE_DOCTOR_DIV_NM = "OPE_DOCTOR_DIV_NM"
    ''' <summary>
    ''' OPE_PART is the value column of sqlEnum_M_OpePartCnt, sorted by OPE_PART_CD.
    ''' </summary>
    Public Const itmOPE_PART = "OPE_PART"
    Public Const itmOPE_PART_CD = "OPE_PART_CD"
    ''' <summary>
    ''' Returned by sqlEnum_M_OutHspCnl and its _Dsp variant, together with FIXED_CD and FIXED_CD3.
    ''' </summary>
    Public Const itmOUT_HSP_CNL_CD = "OUT_HSP_CNL_CD"
    Public Const itmOUT_HSP_CNL_NM = "OUT_HSP_CNL_NM"
    Public Const itmOUT_HSP_CNL_RNM = "OUT_HSP_CNL_RNM"
    ''' <summary>
    ''' sqlEnum_M_OutHspOutcome returns these with FIXED_CD.
    ''' </summary>
    Public Const itmOUT_HSP_OUTCOME_CD = "OUT_HSP_OUTCOME_CD"
    Public Const itmOUT_HSP_OUTCOME_NM = "OUT_HSP_OUTCOME_NM"
    Public Const itmOUT_HSP_OUTCOME_RNM = "OUT_HSP_OUTCOME_RNM"
    ''' <summary>
    ''' Read from sqlEnum_M_EmergencyOutMethod.
    ''' </summary>
    Public Const itmOUT_METHOD_CD = "OUT_METHOD_CD"
    Public Const itmOUT_METHOD_NM = "OUT_METHOD_NM"
    ''' <summary>
    ''' PATH_CD and PATH_NM come from sqlEnum_M_Path, which hides rows whose NONDSP_FLG is not 0.
    ''' The GRP pair comes from sqlEnum_M_PathGrp.
    ''' </summary>
    Public Const itmPATH_CD = "PATH_CD"
    Public Const itmPATH_GRP_CD = "PATH_GRP_CD"
    Public Const itmPATH_GRP_NM = "PATH_GRP_NM"
    Public Const itmPATH_NM = "PATH_NM"
    ''' <summary>
    ''' MTM_PLAN_EMERGENCY and MTM_OPE_PLAN_EMERGENCY share these column names, and both queries
    ''' sort by code only.
    ''' </summary>
    Public Const itmPLAN_EMERGENCY_CD = "PLAN_EMERGENCY_CD"
    Public Const itmPLAN_EMERGENCY_NM = "PLAN_EMERGENCY_NM"
    ''' <summary>
    ''' sqlEnum_M_Prefecture reads MTM_PREFECTURE directly. sqlEnum_M_Address derives the same two
    ''' columns from MTM_ADDRESS.
    ''' </summary>
    Public Const itmPREFECTURE_CD = "PREFECTURE_CD"
    Public Const itmPREFECTURE_NM = "PREFECTURE_NM"
    ''' <summary>
    ''' Returned by sqlEnum_M_VarianceReason and by the joined sqlEnum_M_VarianceReason2.
    ''' </summary>
    Public Const itmREASON_CD = "REASON_CD"
    Public Const itmREASON_NM = "REASON_NM"
    ''' <summary>
    ''' MTM_REG_STATUS and MTM_CNR_REG_STATUS share these names. The first query adds FIXED_CD1 and
    ''' the second adds FIXED_CD.
    ''' </summary>
    Public Const itmREG_STATUS_CD = "REG_STATUS_CD"
    Public Const itmREG_STATUS_NM = "REG_STATUS_NM"
    Public Const itmREG_STATUS_RNM = "REG_STATUS_RNM"
    ''' <summary>
    ''' Read from sqlEnum_M_Relation.
    ''' </summary>
    Public Const itmRELATION_CD = "RELATION_CD"
    Public Const itmRELATION_NM = "RELATION_NM"
    ''' <summary>
    ''' sqlEnum_M_Rh sorts by code only.
    ''' </summary>
    Public Const itmRH_CD = "RH_CD"
    Public Const itmRH_NM = "RH_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_AborionLct.
    ''' </summary>
    Public Const itmSB_LCT_CD = "SB_LCT_CD"
    Public Const itmSB_LCT_NM = "SB_LCT_NM"
    ''' <summary>
    ''' In sqlEnum_M_SelfOtherHspDiv the column without a suffix is the second, text column, and the
    ''' _CD column is the code it sorts by.
    ''' </summary>
    Public Const itmSELF_OTHER_HSP_DIV = "SELF_OTHER_HSP_DIV"
    Public Const itmSELF_OTHER_HSP_DIV_CD = "SELF_OTHER_HSP_DIV_CD"
    ''' <summary>
    ''' SEVERE_DIV without a suffix is an attribute column of the ward queries. SEVERE_DIV_CD and
    ''' SEVERE_DIV_NM come from the separate sqlEnum_M_EmergencySevereDiv.
    ''' </summary>
    Public Const itmSEVERE_DIV = "SEVERE_DIV"
    Public Const itmSEVERE_DIV_CD = "SEVERE_DIV_CD"
    Public Const itmSEVERE_DIV_NM = "SEVERE_DIV_NM"
    ''' <summary>
    ''' sqlEnum_M_SmokinChk sorts by code only.
    ''' </summary>
    Public Const itmSMOKING_CHK_CD = "SMOKING_CHK_CD"
    Public Const itmSMOKING_CHK_NM = "SMOKING_CHK_NM"
    ''' <summary>
    ''' Returned by each sqlEnum_M_Asst2Itm variant.
    ''' </summary>
    Public Const itmSPT_FIELD_NM = "SPT_FIELD_NM"
    ''' <summary>
    ''' STAFF_CD and STAFF_NM are returned by every staff query. In the join queries they are
    ''' qualified with XTM_STAFF but still come back under these names.
    ''' </summary>
    Public Const itmSTAFF_CD = "STAFF_CD"
    Public Const itmSTAFF_NM = "STAFF_NM"
    ''' <summary>
    ''' Returned by sqlEnum_X_StaffDiv, sqlEnum_X_StaffDiv_Dsp, and by sqlEnum_X_StaffXDiv_Dsp as
    ''' the join column.
    ''' </summary>
    Public Const itmSTAFFDIV_CD = "STAFFDIV_CD"
    Public Const itmSTAFFDIV_NM = "STAFFDIV_NM"
    ''' <summary>
    ''' Returned by sqlEnum_X_StaffOpk and by sqlEnum_X_StaffXOpk_Dsp.
    ''' </summary>
    Public Const itmSTAFFOPK_CD = "STAFFOPK_CD"
    Public Const itmSTAFFOPK_NM = "STAFFOPK_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_TestAsstDiv.
    ''' </summary>
    Public Const itmTEST_ASST_DIV_CD = "TEST_ASST_DIV_CD"
    Public Const itmTEST_ASST_DIV_NM = "TEST_ASST_DIV_NM"
    ''' <summary>
    ''' sqlEnum_M_TestDiv returns these with FIXED_CD and DSPORDER.
    ''' </summary>
    Public Const itmTEST_DIV_CD = "TEST_DIV_CD"
    Public Const itmTEST_DIV_NM = "TEST_DIV_NM"
    Public Const itmTEST_DIV_RNM = "TEST_DIV_RNM"
    ''' <summary>
    ''' Read from sqlEnum_M_VarianceChk.
    ''' </summary>
    Public Const itmVARIANCE_CHK_CD = "VARIANCE_CHK_CD"
    Public Const itmVARIANCE_CHK_NM = "VARIANCE_CHK_NM"
    ''' <summary>
    ''' Read from sqlEnum_M_VarianceType.
    ''' </summary>
    Public Const itmVARIANCE_TYPE_CD = "VARIANCE_TYPE_CD"
    Public Const itmVARIANCE_TYPE_NM = "VARIANCE_TYPE_NM"
    ''' <summary>
    ''' The ward queries return WARD_CD, WARD_NM, WARD_RNM and SEVERE_DIV.
    ''' </summary>
    Public Const itmWARD_NM = "WARD_NM"
    Public Const itmWARD_RNM = "WARD_RNM"
    Public Const itmWARD_CD = "WARD_CD"
    ''' <summary>
    ''' Read from sqlEnum_M_WardGrp.
    ''' </summary>
    Public Const itmWARD_GRP_CD = "WARD_GRP_CD"
    Public Const itmWARD_GRP_NM = "WARD_GRP_NM"

#End Region


#Region "マスタ用コンボ定義"
    ''' <summary>
    ''' LinkSpdのComboType用
    ''' HSPコンボから使用／MSPコンボは新規で作成すること
    ''' </summary>
    Public Const itmMNGITEM_COPY_NM = "MNGITEM_COPY_NM"
    ''' <summary>
    ''' The LTM_MNGITEM queries join this column back to MNGITEM_CD of the same table. The name
    ''' found there comes back as the MNGITEM_COPY_NM alias.
    ''' </summary>
    Public Const itmMNGITEM_COPY_CD = "MNGITEM_COPY_CD"
    ''' <summary>
    ''' sqlEnum_L_MngItem_NoComFlg treats a NULL MNGITEM_COM_FLG the same as 0.
    ''' </summary>
    Public Const itmMNGITEM_COM_FLG = "MNGITEM_COM_FLG"
    ''' <summary>
    ''' The LTM_MNGITEM queries return R, G and B as three separate columns, so a caller reads all
    ''' three to build a color.
    ''' </summary>
    Public Const itmCOLOR_CD_R = "COLOR_CD_R"
    Public Const itmCOLOR_CD_G = "COLOR_CD_G"
    Public Const itmCOLOR_CD_B = "COLOR_CD_B"
    Public Const itmDEFAULTDSP_FLG = "DEFAULTDSP_FLG"

#End Region

#Region "台帳管理共通"

#Region "台帳管理項目用"
#End Region

#End Region

#Region "用具管理"
    ''' <summary>
    ''' 用具(利用者区分)
    ''' </summary>
    Public Const sqlEnum_M_MedAgencyGrp = _
        "SELECT MED_AGENCY_GRP_CD, MED_AGENCY_GRP_NM FROM MTM_MED_AGENCY_GRP ORDER BY DSPORDER, MED_AGENCY_GRP_CD"

    ''' <summary>
    ''' 用具(状態変更味方項目) 用具管理項目が１の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemMngStatus_1 = _
        "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 1 ORDER BY DSPORDER,MNGSTATUS_CD"

    ''' <summary>
    ''' 用具(状態変更味方項目) 用具管理項目が２の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemMngStatus_2 = _
         "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 2 ORDER BY DSPORDER,MNGSTATUS_CD"


    ''' <summary>
    ''' 用具(状態変更味方項目) 用具管理項目が３の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemMngStatus_3 = _
        "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 3 ORDER BY DSPORDER,MNGSTATUS_CD"

    ''' <summary>
    ''' 用具(状態変更味方項目) 用具管理項目が４の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemMngStatus_4 = _
         "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 4 ORDER BY DSPORDER,MNGSTATUS_CD"

    ''' <summary>
    ''' 用具(状態変更味方項目) 用具管理項目が５の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemMngStatus_5 = _
        "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 5 ORDER BY DSPORDER,MNGSTATUS_CD"

    ''' <summary>
    ''' 用具(保管場所) 用具管理項目が１の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemKeepLct_1 = _
        "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 1 ORDER BY DSPORDER,KEEPLCT_CD"

    ''' <summary>
    ''' 用具(保管場所) 用具管理項目が２の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemKeepLct_2 = _
        "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 2 ORDER BY DSPORDER,KEEPLCT_CD"

    ''' <summary>
    ''' 用具(保管場所) 用具管理項目が３の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemKeepLct_3 = _
        "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 3 ORDER BY DSPORDER,KEEPLCT_CD"

    ''' <summary>
    ''' 用具(保管場所) 用具管理項目が４の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemKeepLct_4 = _
        "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 4 ORDER BY DSPORDER,KEEPLCT_CD"

    ''' <summary>
    ''' 用具(保管場所)) 用具管理項目が５の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemKeepLct_5 = _
        "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 5 ORDER BY DSPORDER,KEEPLCT_CD"

    ''' <summary>
    ''' 用具(ヒヤリ報告状況) 用具管理項目が１の場合
    ''' </summary>
    Public Const sqlEnum_M_LendItemArgStatus_1 = _
         "SELECT ARG_STATUS_CD,ARG_STATUS_NM FROM MTM_LENDITEM_ARG_STATUS WHERE LENDITEM_CD = 1 ORDER BY DSPORDER,ARG_STATUS_CD"


    ''' <summary>
    ''' スタッフ
    ''' </summary>
    Public Const sqlEnum_X_Staff_Dsp = "SELECT STAFF_CD,STAFF_NM,NONDSP_FLG FROM XTM_STAFF WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,STAFF_CD"

    ''' <summary>
    ''' スタッフ(スタッフ区分絞込み)
    ''' </summary>
    Public Const sqlEnum_X_StaffXDiv_Dsp = "SELECT XTM_STAFF.STAFF_CD,XTM_STAFF.STAFF_NM,XTM_STAFF.NONDSP_FLG,XTM_STAFF.STAFFDIV_CD FROM XTM_STAFF,XTM_STAFFDIV " & _
                                            "WHERE XTM_STAFF.STAFFDIV_CD = XTM_STAFFDIV.STAFFDIV_CD AND XTM_STAFF.NONDSP_FLG = 0 ORDER BY XTM_STAFF.DSPORDER,XTM_STAFF.STAFF_CD"

    ''' <summary>
    ''' スタッフ(スタッフ職種絞込み)
    ''' </summary>
    Public Const sqlEnum_X_StaffXOpk_Dsp = "SELECT XTM_STAFF.STAFF_CD,XTM_STAFF.STAFF_NM,XTM_STAFF.STAFFOPK_CD,XTM_STAFFOPK.FIXED_CD1 FROM XTM_STAFF,XTM_STAFFOPK " & _
                                            "WHERE XTM_STAFF.STAFFOPK_CD = XTM_STAFFOPK.STAFFOPK_CD AND XTM_STAFF.NONDSP_FLG = 0 AND XTM_STAFFOPK.FIXED_CD1 = '1' ORDER BY XTM_STAFF.DSPORDER,XTM_STAFF.STAFF_CD"

    ''' <summary>
    ''' 貸出目的
    ''' </summary>
    Public Const sqlEnum_M_LendAim = "SELECT LENDAIM_CD,LENDAIM_NM FROM MTM_LENDAIM ORDER BY DSPORDER,LENDAIM_CD"
    ''' <summary>
    ''' 貸出目的に日数を加えたもの
    ''' </summary>
    Public Const sqlEnum_M_LendAimXDays = "SELECT LENDAIM_CD,LENDAIM_NM,LENDDAYS FROM MTM_LENDAIM ORDER BY DSPORDER,LENDAIM_CD"

    ''' <summary>
    ''' 保管場所
    ''' </summary>
    Public Const sqlEnum_M_LendItemLct = "SELECT LCT_CD,LCT_NM FROM MTM_LENDITEM_LCT ORDER BY DSPORDER,LCT_CD"

    ''' <summary>
    ''' スタッフ区分
    ''' </summary>
    Public Const sqlEnum_X_StaffDiv_Dsp = "SELECT STAFFDIV_CD,STAFFDIV_NM FROM XTM_STAFFDIV WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,STAFFDIV_CD"

    ''' 地域
    ''' </summary>
    Public Const sqlEnum_M_Area = "SELECT AREA_CD, AREA_NM FROM MTM_AREA ORDER BY DSPORDER, AREA_CD"

    ''' <summary>
    ''' 用具項目
    ''' </summary>
    Public Const sqlEnum_M_LendItem = "SELECT LENDITEM_CD,LENDITEM_NM FROM MTM_LENDITEM WHERE LENDITEM_NM IS NOT NULL ORDER BY LENDITEM_CD"

#End Region


    ''' <summary>
    ''' 術後死亡区分
    ''' </summary>
    Public Const sqlEnum_M_PostperativeDeceaseDiv = _
        "SELECT AFTER_OPE_DEATH_DIV_CD,AFTER_OPE_DEATH_DIV_NM,AFTER_OPE_DEATH_DIV_RNM,FIXED_CD " & _
        "FROM MTM_AFTER_OPE_DEATH_DIV ORDER BY AFTER_OPE_DEATH_DIV_CD"

#Region "死亡時刻"
    ''' <summary>
    ''' '21-08-10
    ''' 死亡場所
    ''' DEATH_LCT
    ''' </summary>
    Public Const sqlEnum_M_DeceaseLct = _
        "SELECT DEATH_LCT_CD,DEATH_LCT_NM FROM MTM_DEATH_LCT ORDER BY DSPORDER,DEATH_LCT_CD"
#End Region

#Region "アセスメント様式No"
    ''' <summary>
    ''' アセスメント様式No (今からメイン移行予定)
    ''' X_CHKの固定区分から本体は抽出する値が大きく異なるため、
    ''' あえて共通にしていない
    ''' </summary>
    Public Const sqlEnum_X_Chk = _
        "SELECT CHK_CD,CHK_NM FROM XTM_CHK ORDER BY CHK_CD"
#End Region

#Region "台帳項目"
    ''' <summary>
    ''' Loads every LTM_MNGITEM row with its full column list. The LEFT JOIN to the same table as S
    ''' fills MNGITEM_COPY_NM with the name of the row named by MNGITEM_COPY_CD. Rows with no copy
    ''' code, or a code that matches no row, are still returned, with that column NULL. The seven
    ''' filtered LTM_MNGITEM queries below repeat this exact column list, so a column added here
    ''' must be added to each of them too.
    ''' </summary>
    Public Const sqlEnum_L_MngItem = "SELECT M.MNGITEM_CD,M.MNGITEM_NM,S.MNGITEM_NM AS MNGITEM_COPY_NM,M.MNGITEM_RNM,M.MNGITEM_GRP_CD" & _
                ",M.DIV1TITLE,M.DIV1TITLE_RNM,M.DIV1TEXT_FLG" & _
                ",M.DIV2TITLE,M.DIV2TITLE_RNM,M.DIV2TEXT_FLG" & _
                ",M.DATE1TITLE,M.DATE1TITLE_RNM,M.DATE1NEED_FLG" & _
                ",M.DATE2TITLE,M.DATE2TITLE_RNM,M.DATE2NEED_FLG" & _
                ",M.DOCTORDSP_FLG" & _
                ",M.BYOREKITITLE,M.BYOREKITITLE_RNM,M.BYOREKINONEED_FLG" & _
                ",M.MNGITEMCMB1TITLE,M.MNGITEMCMB1TITLE_RNM" & _
                ",M.MNGITEMCMB2TITLE,M.MNGITEMCMB2TITLE_RNM" & _
                ",M.MNGITEMTEXT1TITLE,M.MNGITEMTEXT1TITLE_RNM" & _
                ",M.MNGITEMTEXT2TITLE,M.MNGITEMTEXT2TITLE_RNM" & _
                ",M.MNGITEMTEXT3TITLE,M.MNGITEMTEXT3TITLE_RNM" & _
                ",M.MNGITEMCHK1TITLE,M.MNGITEMCHK1TITLE_RNM,M.MNGITEMCHK1TITLE1" & _
                ",M.MNGITEMCHK2TITLE,M.MNGITEMCHK2TITLE_RNM,M.MNGITEMCHK2TITLE1" & _
                ",M.MNGITEMCHK3TITLE,M.MNGITEMCHK3TITLE_RNM,M.MNGITEMCHK3TITLE1" & _
                ",M.MNGITEMCHK4TITLE,M.MNGITEMCHK4TITLE_RNM,M.MNGITEMCHK4TITLE1" & _
                ",M.COLOR_CD_R,M.COLOR_CD_G,M.COLOR_CD_B,M.DSPORDER,M.FIXED_CD1" & _
                ",M.PATIENT_NO_SET_FLG,M.PATIENT_NO_STA_POS,M.PATIENT_NO_DIGITS" & _
                ",M.DUPLICATION_CHK_FLG,M.MNGITEM_COM_FLG,M.MNGITEM_COPY_CD" & _
                " FROM LTM_MNGITEM M LEFT JOIN LTM_MNGITEM S ON M.MNGITEM_COPY_CD=S.MNGITEM_CD ORDER BY M.DSPORDER, M.MNGITEM_CD"

#End Region


    ''' <summary>
    ''' 病棟
    ''' </summary>
    ''' <remarks>
    ''' WARD_CD未使用'11/11/19
    ''' </remarks>
    Public Const sqlEnum_M_Ward = _
        "SELECT WARD_CD,WARD_NM,WARD_RNM,SEVERE_DIV FROM MTM_WARD ORDER BY DSPORDER,WARD_CD,WARD_NM"


    ''' <summary>
    ''' Same columns as sqlEnum_M_Dept, but only rows with NONDSP_FLG = 0.
    ''' </summary>
    Public Const sqlEnum_M_Dept_Dsp = "SELECT DEPT_CD,DEPT_NM FROM MTM_DEPT WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,DEPT_CD"

    ''' <summary>
    ''' 入院目的
    ''' </summary>
    Public Const sqlEnum_M_HspAim = _
          "SELECT HSP_AIM_CD,HSP_AIM_NM,HSP_AIM_RNM,FIXED_CD FROM MTM_HSP_AIM ORDER BY DSPORDER,HSP_AIM_CD"

    ''' <summary>
    ''' DISEASE9（疾病名_漢字検索）
    ''' </summary>
    Public Const sqlEnum_M_Disease9 = "SELECT DISEASE_CD,DISEASE_NM,DISEASE_KNM,GRP_CD1,GRP_CD2,GRP_CD3 FROM MTM_DISEASE9 ORDER BY DISEASE_CD"
    ''' <summary>
    ''' 疾病分類　様式名用
    ''' </summary>
    Public Const sqlEnum_M_DiseaseForm = _
         "SELECT FORM_CD,FORM_NM,FORM_ENGLISHNM,MNG_DIV,MNG_NO FROM MTM_DISEASE_FORM ORDER BY FORM_CD"

    ''' <summary>
    ''' The alias that the ICD10 and ICD9CM queries give to MNG_DIV concatenated with MNG_NO.
    ''' </summary>
    Public Const itmMNG_DIV_NO = "MNG_DIV_NO"

    ''' <summary>
    ''' 疾病分類　6桁コード使用
    ''' </summary>
    Public Const sqlEnum_M_DiseaseForm6DigCd = _
         "SELECT FORM6_CD,FORM6_NM FROM MTM_DISEASE_FORM_6DIG_CD ORDER BY FORM6_CD"

    ''' <summary>
    ''' 死亡区分　外因
    ''' </summary>
    Public Const sqlEnum_M_ExogenousGrp = _
         "SELECT CAUSE_GRP_CD,CAUSE_GRP_NM,CAUSE_L_GRP_CD,CAUSE_4GRP_PTN,DEATH_GRP_CD FROM MTM_CAUSE_GRP ORDER BY CAUSE_GRP_CD"

    ''' <summary>
    ''' 性別
    ''' </summary>
    Public Const sqlEnum_X_Gender = "SELECT GENDER_CD, GENDER_NM FROM XTM_GENDER ORDER BY GENDER_CD"


    ''' <summary>
    ''' Sorted by DSPORDER and then REG_STATUS_CD. Its extra column is FIXED_CD, where
    ''' MTM_REG_STATUS returns FIXED_CD1.
    ''' </summary>
    Public Const sqlEnum_M_CnrRegStatus = "SELECT REG_STATUS_CD,REG_STATUS_NM,REG_STATUS_RNM,FIXED_CD FROM MTM_CNR_REG_STATUS ORDER BY DSPORDER, REG_STATUS_CD"


    ''' <summary>
    ''' Selects DSPORDER as well as sorting on it, so the caller can read the order value.
    ''' </summary>
    Public Const sqlEnum_M_DiseaseDiv = _
         "SELECT DISEASE_DIV_CD,DISEASE_DIV_NM,DISEASE_DIV_RNM,FIXED_CD,DSPORDER FROM MTM_DISEASE_DIV ORDER BY DSPORDER, DISEASE_DIV_CD"

    'm_CAESAREAN_OPERATION　帝王切開対象区分取得用
    Public Const sqlEnum_M_CaesareanOperation = _
    "SELECT CHK_CD,CHK_NM FROM MTM_CAESAREAN_OPERATION ORDER BY CHK_CD"

    ''' <summary>
    ''' 性別
    ''' </summary>
    Public Const sqlEnum_M_CbGender = "SELECT GENDER_CD, GENDER_NM FROM MTM_CB_GENDER ORDER BY GENDER_CD"

    ''' <summary>
    ''' 血液型
    ''' </summary>
    Public Const sqlEnum_M_BloodType = "SELECT BLOODTYPE_CD,BLOODTYPE_NM FROM MTM_BLOODTYPE ORDER BY BLOODTYPE_CD"

    ''' <summary>
    ''' Rh
    ''' </summary>
    Public Const sqlEnum_M_Rh = "SELECT RH_CD,RH_NM FROM MTM_RH ORDER BY RH_CD"

    ''' <summary>
    ''' Apgar Score　出生状況
    ''' </summary>
    Public Const sqlEnum_M_CbApgarscore = _
        "SELECT APGARSCORE_CD,APGARSCORE FROM MTM_CB_APGARSCORE ORDER BY APGARSCORE DESC"

    ''' <summary>
    ''' 死産場所
    ''' </summary>
    Public Const sqlEnum_M_AborionLct = _
        "SELECT SB_LCT_CD,SB_LCT_NM FROM MTM_CB_SB_LCT ORDER BY DSPORDER,SB_LCT_CD"

    ''' <summary>
    ''' 病理グループ
    ''' </summary>
    Public Const sqlEnum_M_PathGrp = _
        "SELECT PATH_GRP_CD,PATH_GRP_NM,DSPORDER FROM MTM_PATH_GRP ORDER BY DSPORDER,PATH_GRP_CD"
    ''' <summary>
    ''' 重症度分類
    ''' </summary>
    Public Const sqlEnum_M_EmergencySevereDiv = _
       "SELECT SEVERE_DIV_CD,SEVERE_DIV_NM,DSPORDER FROM MTM_EMERGENCY_SEVERE_DIV ORDER BY DSPORDER,SEVERE_DIV_CD"
    ''' <summary>
    ''' 予定外搬送手段
    ''' </summary>
    Public Const sqlEnum_M_EmergencyOutMethod = _
        "SELECT OUT_METHOD_CD,OUT_METHOD_NM,DSPORDER FROM MTM_EMERGENCY_OUT_METHOD ORDER BY DSPORDER,OUT_METHOD_CD"
    ''' <summary>
    ''' 予定外搬入手段
    ''' </summary>
    Public Const sqlEnum_M_EmergencyInMethod = _
        "SELECT IN_METHOD_CD,IN_METHOD_NM,DSPORDER FROM MTM_EMERGENCY_IN_METHOD ORDER BY DSPORDER,IN_METHOD_CD"

    ''' <summary>
    ''' 都道府県
    ''' </summary>
    ''' <remarks>'... Mod 2015/03/24</remarks>
    Public Const sqlEnum_M_Address = "SELECT AD.PREFECTURE_CD, AD.PREFECTURE_NM FROM " & _
                                     "(SELECT PREFECTURE_CD,MIN(PREFECTURE_NM) AS PREFECTURE_NM, MIN(DSPORDER) AS DSPORDER FROM MTM_ADDRESS GROUP BY PREFECTURE_CD) AD ORDER BY DSPORDER, PREFECTURE_CD"

    ''' <summary>
    ''' 病理
    ''' </summary>
    Public Const sqlEnum_M_Path = _
        "SELECT PATH_CD,PATH_NM FROM MTM_PATH WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,PATH_CD"

    ''' <summary>
    ''' バリアンス分類理由
    ''' </summary>
    Public Const sqlEnum_M_VarianceReason = _
        "SELECT REASON_CD,REASON_NM FROM MTM_VARIANCE_REASON ORDER BY DSPORDER,REASON_CD"
    ''' バリアンス項目
    ''' </summary>
    Public Const sqlEnum_M_VarianceChk = _
        "SELECT VARIANCE_CHK_CD,VARIANCE_CHK_NM FROM MTM_VARIANCE_CHK ORDER BY DSPORDER,VARIANCE_CHK_CD"
    ''' バリアンス種類
    ''' </summary>
    Public Const sqlEnum_M_VarianceType = _
        "SELECT VARIANCE_TYPE_CD,VARIANCE_TYPE_NM FROM MTM_VARIANCE_TYPE ORDER BY DSPORDER,VARIANCE_TYPE_CD"
    ''' <summary>
    ''' 決定術式
    ''' </summary>
    Public Const sqlEnum_M_OpeDiv = _
        "SELECT OPE_DIV_CD,OPE_DIV_NM,OPE_DIV_RNM,FIXED_CD,FIXED_CD2,DSPORDER FROM MTM_OPE_DIV ORDER BY DSPORDER,OPE_DIV_CD"

    ''' <summary>
    ''' 予定緊急
    ''' </summary>
    Public Const sqlEnum_M_OpePlanEmrgency = _
        "SELECT PLAN_EMERGENCY_CD,PLAN_EMERGENCY_NM FROM MTM_OPE_PLAN_EMERGENCY ORDER BY PLAN_EMERGENCY_CD"

    ''' <summary>
    ''' ASA－PS分類
    ''' </summary>
    Public Const sqlEnum_M_AsaPsGrp = _
        "SELECT ASA_PS_GRP_CD,ASA_PS_GRP_NM FROM MTM_ASA_PS_GRP ORDER BY DSPORDER,ASA_PS_GRP_CD"

    ''' <summary>
    ''' 麻酔種類
    ''' </summary>
    Public Const sqlEnum_M_Anesthesia = _
        "SELECT ANESTHESIA_CD,ANESTHESIA_NM FROM MTM_ANESTHESIA ORDER BY DSPORDER,ANESTHESIA_CD"

    ''' <summary>
    ''' 手術件数
    ''' </summary>
    Public Const sqlEnum_M_OpeCnt = _
        "SELECT OPE_COUNT_CD,OPE_COUNT FROM MTM_OPE_CNT ORDER BY OPE_COUNT_CD"

    ''' <summary>
    ''' 手術部位数
    ''' </summary>
    Public Const sqlEnum_M_OpePartCnt = _
        "SELECT OPE_PART_CD,OPE_PART FROM MTM_OPE_PART_CNT ORDER BY OPE_PART_CD"


    ''' <summary>
    ''' 麻酔医/手術助手(麻酔医除く)
    ''' </summary>
    Public Const sqlEnum_M_OpeAsstDiv = _
        "SELECT OPE_ASST_DIV_CD,OPE_ASST_DIV_NM FROM MTM_OPE_ASST_DIV ORDER BY DSPORDER,OPE_ASST_DIV_CD"

    ''' <summary>
    ''' 医師区分(術者、介助医)（麻酔医除く）
    ''' </summary>
    Public Const sqlEnum_M_OpeAsstDiv2 = _
        "SELECT OPE_ASST_DIV_CD,OPE_ASST_DIV_NM FROM MTM_OPE_ASST_DIV2 ORDER BY DSPORDER,OPE_ASST_DIV_CD"

    ''' <summary>
    ''' 処置区分
    ''' </summary>
    Public Const sqlEnum_M_CareDiv = _
        "SELECT CARE_DIV_CD,CARE_DIV_NM,CARE_DIV_RNM,FIXED_CD,DSPORDER FROM MTM_CARE_DIV ORDER BY DSPORDER,CARE_DIV_CD"

    ''' <summary>
    ''' 処置件数
    ''' </summary>
    Public Const sqlEnum_M_CareAsstDiv = _
       "SELECT CARE_ASST_DIV_CD,CARE_ASST_DIV_NM FROM MTM_CARE_ASST_DIV ORDER BY DSPORDER,CARE_ASST_DIV_CD"
    ''' <summary>
    ''' 検査区分
    ''' </summary>
    Public Const sqlEnum_M_TestDiv = _
        "SELECT TEST_DIV_CD,TEST_DIV_NM,TEST_DIV_RNM,FIXED_CD,DSPORDER FROM MTM_TEST_DIV ORDER BY DSPORDER,TEST_DIV_CD"

    ''' <summary>
    ''' 検査件数
    ''' </summary>
    Public Const sqlEnum_M_TestAsstDiv = _
       "SELECT TEST_ASST_DIV_CD,TEST_ASST_DIV_NM FROM MTM_TEST_ASST_DIV ORDER BY DSPORDER,TEST_ASST_DIV_CD"
    ''' <summary>
    ''' 出生時出産件数
    ''' </summary>
    Public Const sqlEnum_M_CbDivCnt = _
        "SELECT CNT_CD,CNT_NM,ITEM_CD FROM MTM_CB_DIV_CNT ORDER BY DSPORDER,ITEM_CD,CNT_CD"

    ''' <summary>
    ''' GROUP BY HOST_NM with no aggregate returns each host name once. For example, five rows for
    ''' one host become one list entry.
    ''' </summary>
    Public Const sqlEnum_X_Activation = _
        "SELECT HOST_NM FROM XTM_ACTIVATION GROUP BY HOST_NM ORDER BY HOST_NM"

    ''' <summary>
    ''' Every staff row with no NONDSP_FLG filter, unlike sqlEnum_X_Staff_Dsp, which keeps only
    ''' NONDSP_FLG = 0.
    ''' </summary>
    Public Const sqlEnum_X_Staff = _
        "SELECT STAFF_CD,STAFF_NM FROM XTM_STAFF ORDER BY DSPORDER,STAFF_CD"

    ''' <summary>
    ''' Unfiltered counterpart of sqlEnum_M_Dept_Dsp.
    ''' </summary>
    Public Const sqlEnum_M_Dept = _
        "SELECT DEPT_CD,DEPT_NM FROM MTM_DEPT ORDER BY DSPORDER,DEPT_CD"

    ''' <summary>
    ''' Unfiltered counterpart of sqlEnum_M_HspCnl_Dsp, with the same five columns in the same
    ''' order.
    ''' </summary>
    Public Const sqlEnum_M_HspCnl = _
        "SELECT HSP_CNL_CD,HSP_CNL_NM,HSP_CNL_RNM,FIXED_CD,FIXED_CD3 FROM MTM_HSP_CNL ORDER BY DSPORDER,HSP_CNL_CD"

    ''' <summary>
    ''' Unfiltered counterpart of sqlEnum_M_OutHspCnl_Dsp.
    ''' </summary>
    Public Const sqlEnum_M_OutHspCnl = _
        "SELECT OUT_HSP_CNL_CD,OUT_HSP_CNL_NM,OUT_HSP_CNL_RNM,FIXED_CD,FIXED_CD3 FROM MTM_OUT_HSP_CNL ORDER BY DSPORDER,OUT_HSP_CNL_CD"

    ''' <summary>
    ''' Returns the code, NM, RNM and FIXED_CD, sorted by DSPORDER and then code.
    ''' </summary>
    Public Const sqlEnum_M_OutHspOutcome = _
        "SELECT OUT_HSP_OUTCOME_CD,OUT_HSP_OUTCOME_NM,OUT_HSP_OUTCOME_RNM,FIXED_CD FROM MTM_OUT_HSP_OUTCOME ORDER BY DSPORDER,OUT_HSP_OUTCOME_CD"


    ''' <summary>
    ''' 医師区分
    ''' </summary>
    Public Const sqlEnum_M_DoctorDiv = _
        "SELECT DOCTOR_DIV_CD,DOCTOR_DIV_NM,DOCTOR_DIV_RNM FROM MTM_DOCTOR_DIV ORDER BY DSPORDER,DOCTOR_DIV_CD"

    ''' <summary>
    ''' 手術時医師区分
    ''' </summary>
    Public Const sqlEnum_M_OpeDoctorDiv = _
        "SELECT OPE_DOCTOR_DIV_CD,OPE_DOCTOR_DIV_NM,FIXED_CD FROM MTM_OPE_DOCTOR_DIV ORDER BY DSPORDER,OPE_DOCTOR_DIV_CD"

    ''' <summary>
    ''' バリアンス分類 (と同じものを使用)
    ''' </summary>
    Public Const sqlEnum_M_RegStatus = "SELECT REG_STATUS_CD,REG_STATUS_NM,REG_STATUS_RNM,FIXED_CD1 FROM MTM_REG_STATUS ORDER BY DSPORDER, REG_STATUS_CD"


    ''' <summary>
    ''' Same four-column shape as the outcome query above: code, NM, RNM and FIXED_CD.
    ''' </summary>
    Public Const sqlEnum_M_DiseaseOutcome = _
        "SELECT DISEASE_OUTCOME_CD,DISEASE_OUTCOME_NM,DISEASE_OUTCOME_RNM,FIXED_CD FROM MTM_DISEASE_OUTCOME ORDER BY DSPORDER,DISEASE_OUTCOME_CD"

    ''' <summary>
    ''' Unfiltered counterpart of sqlEnum_X_StaffDiv_Dsp.
    ''' </summary>
    Public Const sqlEnum_X_StaffDiv = _
        "SELECT STAFFDIV_CD,STAFFDIV_NM FROM XTM_STAFFDIV ORDER BY DSPORDER,STAFFDIV_CD"

    ''' <summary>
    ''' Sorted by SMOKING_CHK_CD only, so DSPORDER does not affect this list.
    ''' </summary>
    Public Const sqlEnum_M_SmokinChk = _
        "SELECT SMOKING_CHK_CD,SMOKING_CHK_NM FROM MTM_SMOKING_CHK ORDER BY SMOKING_CHK_CD"

    ''' <summary>
    ''' Plain code and name list sorted by DSPORDER and code.
    ''' </summary>
    Public Const sqlEnum_M_Nnationality = _
        "SELECT NATIONALITY_CD,NATIONALITY_NM FROM MTM_NATIONALITY ORDER BY DSPORDER,NATIONALITY_CD"

    ''' <summary>
    ''' Reads MTM_PREFECTURE directly, one row per table row. sqlEnum_M_Address instead collapses
    ''' MTM_ADDRESS to one row per PREFECTURE_CD.
    ''' </summary>
    Public Const sqlEnum_M_Prefecture = _
        "SELECT PREFECTURE_CD,PREFECTURE_NM FROM MTM_PREFECTURE ORDER BY DSPORDER,PREFECTURE_CD"

    ''' <summary>
    ''' Reads MTM_PLAN_EMERGENCY, sorted by code only. sqlEnum_M_OpePlanEmrgency reads a different
    ''' table with the same columns.
    ''' </summary>
    Public Const sqlEnum_M_PlanEmergency = _
        "SELECT PLAN_EMERGENCY_CD,PLAN_EMERGENCY_NM FROM MTM_PLAN_EMERGENCY ORDER BY PLAN_EMERGENCY_CD"

    ''' <summary>
    ''' Returns the code, NM, RNM and FIXED_CD.
    ''' </summary>
    Public Const sqlEnum_M_HspForm = _
        "SELECT HSP_FORM_CD,HSP_FORM_NM,HSP_FORM_RNM,FIXED_CD FROM MTM_HSP_FORM ORDER BY DSPORDER,HSP_FORM_CD"

    ''' <summary>
    ''' Sorted by ITEM_CD first, so all counts of one item are adjacent. Within an item they follow
    ''' DSPORDER and then CNT_CD.
    ''' </summary>
    Public Const sqlEnum_M_HspItmCnt = _
        "SELECT ITEM_CD,CNT_CD,CNT_NM FROM MTM_HSP_ITM_CNT ORDER BY ITEM_CD,DSPORDER,CNT_CD"

    ''' <summary>
    ''' The column order is code first, then the text column without a suffix.
    ''' </summary>
    Public Const sqlEnum_M_SelfOtherHspDiv = _
        "SELECT SELF_OTHER_HSP_DIV_CD,SELF_OTHER_HSP_DIV FROM MTM_SELF_OTHER_HSP_DIV ORDER BY SELF_OTHER_HSP_DIV_CD"
    ''' <summary>
    ''' 地域グループ
    ''' </summary>
    Public Const sqlEnum_M_AreaGrp = "SELECT AREA_GRP_CD,AREA_GRP_NM FROM MTM_AREA_GRP ORDER BY DSPORDER,AREA_GRP_CD"

    ''' <summary>
    ''' 利用者
    ''' </summary>
    Public Const sqlEnum_M_MedAgency = "SELECT MED_AGENCY_CD,MED_AGENCY_NM FROM MTM_MED_AGENCY ORDER BY DSPORDER,MED_AGENCY_CD"

    ''' <summary>
    ''' Plain code and name list sorted by DSPORDER and code.
    ''' </summary>
    Public Const sqlEnum_M_Insurance = "SELECT INSURANCE_CD,INSURANCE_NM FROM MTM_INSURANCE ORDER BY DSPORDER,INSURANCE_CD"

    ''' <summary>
    ''' Sorted by INFECTION_FLG_CD only.
    ''' </summary>
    Public Const sqlEnum_M_InfectionFlg = _
        "SELECT INFECTION_FLG_CD,INFECTION_FLG_NM FROM MTM_INFECTION_FLG ORDER BY INFECTION_FLG_CD"

    ''' <summary>
    ''' Plain code and name list sorted by DSPORDER and code.
    ''' </summary>
    Public Const sqlEnum_M_Allergy = "SELECT ALLERGY_CD,ALLERGY_NM FROM MTM_ALLERGY ORDER BY DSPORDER,ALLERGY_CD"

    ''' <summary>
    ''' Plain code and name list sorted by DSPORDER and code.
    ''' </summary>
    Public Const sqlEnum_M_Job = "SELECT JOB_CD,JOB_NM FROM MTM_JOB ORDER BY DSPORDER,JOB_CD"

    ''' <summary>
    ''' Sorted by MED_COST_CD only.
    ''' </summary>
    Public Const sqlEnum_M_MedCostItm = _
        "SELECT MED_COST_CD,MED_COST_NM FROM MTM_MED_COST_ITM ORDER BY MED_COST_CD"

    ''' <summary>
    ''' The ITEM_NM &lt;&gt; '' test also drops rows whose ITEM_NM is NULL, because a comparison
    ''' with NULL is not true. GRP_CD is returned as the second column, between code and name.
    ''' </summary>
    Public Const sqlEnum_M_Asst1Itm = _
        "SELECT ITEM_CD,GRP_CD,ITEM_NM FROM MTM_ASST1_ITM WHERE ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"

    ''' <summary>
    ''' Keeps ITEM_TYPE '1' only. The Asst2Itm variants split MTM_ASST2_ITM by ITEM_TYPE, and each
    ''' drops rows whose ITEM_NM is blank or NULL.
    ''' </summary>
    Public Const sqlEnum_M_Asst2Itm1 = _
        "SELECT ITEM_CD,ITEM_NM,SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE ITEM_TYPE='1' AND ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"

    ''' <summary>
    ''' Keeps ITEM_TYPE '2' and '3' together in one list.
    ''' </summary>
    Public Const sqlEnum_M_Asst2Itm2 = _
        "SELECT ITEM_CD,ITEM_NM,SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE ITEM_TYPE IN ('2','3') AND ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"

    ''' <summary>
    ''' Keeps ITEM_TYPE '4' only.
    ''' </summary>
    Public Const sqlEnum_M_Asst2Itm4 = _
        "SELECT ITEM_CD,ITEM_NM,SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE ITEM_TYPE='4' AND ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"

    ''' <summary>
    ''' Keeps ITEM_TYPE '5' only.
    ''' </summary>
    Public Const sqlEnum_M_Asst2Itm5 = _
        "SELECT ITEM_CD,ITEM_NM,SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE ITEM_TYPE='5' AND ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"

    ''' <summary>
    ''' Same ordering rule as sqlEnum_M_HspItmCnt: by ITEM_CD first, then DSPORDER and CNT_CD.
    ''' </summary>
    Public Const sqlEnum_M_Asst2Cnt = _
       "SELECT ITEM_CD,CNT_CD,CNT_NM FROM MTM_ASST2_CNT ORDER BY ITEM_CD,DSPORDER,CNT_CD"

    ''' <summary>
    ''' バリアンス分類2用
    ''' </summary>
    Public Const sqlEnum_M_VarianceReason2 = _
        "SELECT " & _
            "REASON_CD," & _
            "L_GRP_NM," & _
            "M_GRP_NM," & _
            "REASON_NM " & _
        "FROM MTM_VARIANCE_REASON " & _
        "INNER JOIN MTM_VARIANCE_REASON_LGRP " & _
        " ON " & _
        " SUBSTRING(MTM_VARIANCE_REASON.REASON_CD,1,1) = MTM_VARIANCE_REASON_LGRP.L_GRP_CD " & _
        "INNER JOIN MTM_VARIANCE_REASON_MGRP " & _
        " ON " & _
        " SUBSTRING(MTM_VARIANCE_REASON.REASON_CD,1,3) = MTM_VARIANCE_REASON_MGRP.M_GRP_CD " & _
        "ORDER BY M_GRP_CD,L_GRP_CD,MTM_VARIANCE_REASON_LGRP.DSPORDER,REASON_CD "

    ''' <summary>
    ''' Returns FIXED_CD1 as well. The staff join queries keep only staff whose occupation row has
    ''' FIXED_CD1 = '1'.
    ''' </summary>
    Public Const sqlEnum_X_StaffOpk = _
        "SELECT STAFFOPK_CD,STAFFOPK_NM,FIXED_CD1 FROM XTM_STAFFOPK ORDER BY DSPORDER,STAFFOPK_CD"

    ''' <summary>
    ''' Drops rows whose ITEM_NM is NULL and returns DSPORDER along with the text columns.
    ''' </summary>
    Public Const sqlEnum_M_Inspect = _
           "SELECT INSPECT_CD,GRP_NM,ITEM_NM,ITEM_RNM,DOCTOR_NM,DSPORDER FROM MTM_INSPECT WHERE ITEM_NM IS NOT NULL ORDER BY DSPORDER,INSPECT_CD"


    ''' <summary>
    ''' Comma join with the match in WHERE, so only staff whose STAFFOPK_CD exists in XTM_STAFFOPK
    ''' with FIXED_CD1 = '1' are kept. Unlike sqlEnum_X_StaffXOpk_Dsp, it does not filter on
    ''' NONDSP_FLG and returns only code and name.
    ''' </summary>
    Public Const sqlEnum_X_StaffXOpk = "SELECT XTM_STAFF.STAFF_CD,XTM_STAFF.STAFF_NM FROM XTM_STAFF,XTM_STAFFOPK " & _
                                             "WHERE XTM_STAFF.STAFFOPK_CD = XTM_STAFFOPK.STAFFOPK_CD AND XTM_STAFFOPK.FIXED_CD1 = '1' ORDER BY XTM_STAFF.DSPORDER,XTM_STAFF.STAFF_CD"

    ''' <summary>
    ''' Plain code and name list sorted by DSPORDER and code.
    ''' </summary>
    Public Const sqlEnum_M_Relation = "SELECT RELATION_CD,RELATION_NM FROM MTM_RELATION ORDER BY DSPORDER,RELATION_CD"

    ''' <summary>
    ''' Every death location with its FIXED_CD, including rows where FIXED_CD is '1'.
    ''' </summary>
    Public Const sqlEnum_M_DeathLctXFix1 = _
        "SELECT DEATH_LCT_CD,DEATH_LCT_NM,FIXED_CD FROM MTM_DEATH_LCT ORDER BY DSPORDER,DEATH_LCT_CD"
    ''' <summary>
    ''' ISNULL turns a NULL FIXED_CD into an empty string before the test, so rows with no FIXED_CD
    ''' are kept and only rows with FIXED_CD = '1' are removed. Without ISNULL, the NULL rows would
    ''' be dropped as well.
    ''' </summary>
    Public Const sqlEnum_M_DeathLctXFix1OutOnly = _
        "SELECT DEATH_LCT_CD,DEATH_LCT_NM,FIXED_CD FROM MTM_DEATH_LCT WHERE ISNULL(FIXED_CD,'')<>'1' ORDER BY DSPORDER,DEATH_LCT_CD"

    ''' <summary>
    ''' Plain code and name list sorted by DSPORDER and code.
    ''' </summary>
    Public Const sqlEnum_M_WardGrp = "SELECT WARD_GRP_CD,WARD_GRP_NM FROM MTM_WARD_GRP ORDER BY DSPORDER,WARD_GRP_CD"


    ''' <summary>
    ''' Sorted by pattern before code, for example every row with one CAUSE_4GRP_PTN value, then
    ''' every row with the next.
    ''' </summary>
    Public Const sqlEnum_M_Cause_4Grp = _
        "SELECT CAUSE_4DIGS_CD,CAUSE_4GRP_NM,CAUSE_4GRP_PTN FROM MTM_CAUSE_4GRP ORDER BY CAUSE_4GRP_PTN,CAUSE_4DIGS_CD"


    ''' <summary>
    ''' Sorted by DEATH_DIV_CD only; FIXED_CD is returned for the caller.
    ''' </summary>
    Public Const sqlEnum_M_DeathDiv = "SELECT DEATH_DIV_CD,DEATH_DIV_NM,FIXED_CD FROM MTM_DEATH_DIV ORDER BY DEATH_DIV_CD"


    ''' <summary>
    ''' Plain code and name list sorted by DSPORDER and code.
    ''' </summary>
    Public Const sqlEnum_M_LiveTogetherState = _
        "SELECT LIVE_TOGETHER_STATE_CD,LIVE_TOGETHER_STATE_NM FROM MTM_LIVE_TOGETHER_STATE ORDER BY DSPORDER,LIVE_TOGETHER_STATE_CD"

    ''' <summary>
    ''' Plain code and name list sorted by DSPORDER and code.
    ''' </summary>
    Public Const sqlEnum_M_DeptGrp = "SELECT DEPT_GRP_CD,DEPT_GRP_NM FROM MTM_DEPT_GRP ORDER BY DSPORDER,DEPT_GRP_CD"

    ''' <summary>
    ''' Same columns as sqlEnum_M_HspCnl, limited to NONDSP_FLG = 0.
    ''' </summary>
    Public Const sqlEnum_M_HspCnl_Dsp = "SELECT HSP_CNL_CD,HSP_CNL_NM,HSP_CNL_RNM,FIXED_CD,FIXED_CD3 FROM MTM_HSP_CNL WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,HSP_CNL_CD"

    ''' <summary>
    ''' Same columns as sqlEnum_M_OutHspCnl, limited to NONDSP_FLG = 0.
    ''' </summary>
    Public Const sqlEnum_M_OutHspCnl_Dsp = "SELECT OUT_HSP_CNL_CD,OUT_HSP_CNL_NM,OUT_HSP_CNL_RNM,FIXED_CD,FIXED_CD3 FROM MTM_OUT_HSP_CNL WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,OUT_HSP_CNL_CD"

    ''' <summary>
    ''' Filters on NONDSP_FLG = 0 and sorts by DSPORDER and WARD_CD. It has no WARD_NM tie-break
    ''' like the unfiltered ward query.
    ''' </summary>
    Public Const sqlEnum_M_Ward_Dsp = "SELECT WARD_CD,WARD_NM,WARD_RNM,SEVERE_DIV FROM MTM_WARD WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,WARD_CD"

    ''' <summary>
    ''' Same columns and self join as sqlEnum_L_MngItem, keeping rows where neither DIV1TEXT_FLG nor
    ''' DIV2TEXT_FLG is '1'. A NULL in either flag makes its &lt;&gt; test unknown, so such rows are
    ''' excluded too.
    ''' </summary>
    Public Const sqlEnum_L_MngItem_BarCode = "SELECT M.MNGITEM_CD,M.MNGITEM_NM,S.MNGITEM_NM AS MNGITEM_COPY_NM,M.MNGITEM_RNM,M.MNGITEM_GRP_CD" & _
                ",M.DIV1TITLE,M.DIV1TITLE_RNM,M.DIV1TEXT_FLG" & _
                ",M.DIV2TITLE,M.DIV2TITLE_RNM,M.DIV2TEXT_FLG" & _
                ",M.DATE1TITLE,M.DATE1TITLE_RNM,M.DATE1NEED_FLG" & _
                ",M.DATE2TITLE,M.DATE2TITLE_RNM,M.DATE2NEED_FLG" & _
                ",M.DOCTORDSP_FLG" & _
                ",M.BYOREKITITLE,M.BYOREKITITLE_RNM,M.BYOREKINONEED_FLG" & _
                ",M.MNGITEMCMB1TITLE,M.MNGITEMCMB1TITLE_RNM" & _
                ",M.MNGITEMCMB2TITLE,M.MNGITEMCMB2TITLE_RNM" & _
                ",M.MNGITEMTEXT1TITLE,M.MNGITEMTEXT1TITLE_RNM" & _
                ",M.MNGITEMTEXT2TITLE,M.MNGITEMTEXT2TITLE_RNM" & _
                ",M.MNGITEMTEXT3TITLE,M.MNGITEMTEXT3TITLE_RNM" & _
                ",M.MNGITEMCHK1TITLE,M.MNGITEMCHK1TITLE_RNM,M.MNGITEMCHK1TITLE1" & _
                ",M.MNGITEMCHK2TITLE,M.MNGITEMCHK2TITLE_RNM,M.MNGITEMCHK2TITLE1" & _
                ",M.MNGITEMCHK3TITLE,M.MNGITEMCHK3TITLE_RNM,M.MNGITEMCHK3TITLE1" & _
                ",M.MNGITEMCHK4TITLE,M.MNGITEMCHK4TITLE_RNM,M.MNGITEMCHK4TITLE1" & _
                ",M.COLOR_CD_R,M.COLOR_CD_G,M.COLOR_CD_B,M.DSPORDER,M.FIXED_CD1" & _
                ",M.PATIENT_NO_SET_FLG,M.PATIENT_NO_STA_POS,M.PATIENT_NO_DIGITS" & _
                ",M.DUPLICATION_CHK_FLG,M.MNGITEM_COM_FLG,M.MNGITEM_COPY_CD" & _
                " FROM LTM_MNGITEM M LEFT JOIN LTM_MNGITEM S ON M.MNGITEM_COPY_CD=S.MNGITEM_CD WHERE " & _
                " M.DIV1TEXT_FLG<>'1' AND M.DIV2TEXT_FLG<>'1' ORDER BY M.DSPORDER, M.MNGITEM_CD"

    ''' <summary>
    ''' Reads LTM_LENDAIM rather than MTM_LENDAIM and adds LENDAIM_RNM to the code, name and
    ''' LENDDAYS columns.
    ''' </summary>
    Public Const sqlEnum_L_LendAim = "SELECT LENDAIM_CD,LENDAIM_NM,LENDAIM_RNM,LENDDAYS FROM LTM_LENDAIM ORDER BY DSPORDER,LENDAIM_CD"

    ''' <summary>
    ''' Keeps rows where at least one of MNGITEMCMB1TITLE and MNGITEMCMB2TITLE is set. A row with
    ''' both set appears once.
    ''' </summary>
    Public Const sqlEnum_L_MngItem_LendCmb = "SELECT M.MNGITEM_CD,M.MNGITEM_NM,S.MNGITEM_NM AS MNGITEM_COPY_NM,M.MNGITEM_RNM,M.MNGITEM_GRP_CD" & _
                ",M.DIV1TITLE,M.DIV1TITLE_RNM,M.DIV1TEXT_FLG" & _
                ",M.DIV2TITLE,M.DIV2TITLE_RNM,M.DIV2TEXT_FLG" & _
                ",M.DATE1TITLE,M.DATE1TITLE_RNM,M.DATE1NEED_FLG" & _
                ",M.DATE2TITLE,M.DATE2TITLE_RNM,M.DATE2NEED_FLG" & _
                ",M.DOCTORDSP_FLG" & _
                ",M.BYOREKITITLE,M.BYOREKITITLE_RNM,M.BYOREKINONEED_FLG" & _
                ",M.MNGITEMCMB1TITLE,M.MNGITEMCMB1TITLE_RNM" & _
                ",M.MNGITEMCMB2TITLE,M.MNGITEMCMB2TITLE_RNM" & _
                ",M.MNGITEMTEXT1TITLE,M.MNGITEMTEXT1TITLE_RNM" & _
                ",M.MNGITEMTEXT2TITLE,M.MNGITEMTEXT2TITLE_RNM" & _
                ",M.MNGITEMTEXT3TITLE,M.MNGITEMTEXT3TITLE_RNM" & _
                ",M.MNGITEMCHK1TITLE,M.MNGITEMCHK1TITLE_RNM,M.MNGITEMCHK1TITLE1" & _
                ",M.MNGITEMCHK2TITLE,M.MNGITEMCHK2TITLE_RNM,M.MNGITEMCHK2TITLE1" & _
                ",M.MNGITEMCHK3TITLE,M.MNGITEMCHK3TITLE_RNM,M.MNGITEMCHK3TITLE1" & _
                ",M.MNGITEMCHK4TITLE,M.MNGITEMCHK4TITLE_RNM,M.MNGITEMCHK4TITLE1" & _
                ",M.COLOR_CD_R,M.COLOR_CD_G,M.COLOR_CD_B,M.DSPORDER,M.FIXED_CD1" & _
                ",M.PATIENT_NO_SET_FLG,M.PATIENT_NO_STA_POS,M.PATIENT_NO_DIGITS" & _
                ",M.DUPLICATION_CHK_FLG,M.MNGITEM_COM_FLG,M.MNGITEM_COPY_CD" & _
                " FROM LTM_MNGITEM M LEFT JOIN LTM_MNGITEM S ON M.MNGITEM_COPY_CD=S.MNGITEM_CD" & _
                " WHERE M.MNGITEMCMB1TITLE IS NOT NULL OR M.MNGITEMCMB2TITLE IS NOT NULL" & _
                " ORDER BY M.DSPORDER, M.MNGITEM_CD"

    ''' <summary>
    ''' Keeps a row if slot 1 has a title with DIV1TEXT_FLG '0', or slot 2 has a title with
    ''' DIV2TEXT_FLG '0'. For example, DIV1TITLE set with flag '1' and DIV2TITLE set with flag '0'
    ''' still qualifies through slot 2.
    ''' </summary>
    Public Const sqlEnum_L_MngItem_DivCmb = "SELECT M.MNGITEM_CD,M.MNGITEM_NM,S.MNGITEM_NM AS MNGITEM_COPY_NM,M.MNGITEM_RNM,M.MNGITEM_GRP_CD" & _
                ",M.DIV1TITLE,M.DIV1TITLE_RNM,M.DIV1TEXT_FLG" & _
                ",M.DIV2TITLE,M.DIV2TITLE_RNM,M.DIV2TEXT_FLG" & _
                ",M.DATE1TITLE,M.DATE1TITLE_RNM,M.DATE1NEED_FLG" & _
                ",M.DATE2TITLE,M.DATE2TITLE_RNM,M.DATE2NEED_FLG" & _
                ",M.DOCTORDSP_FLG" & _
                ",M.BYOREKITITLE,M.BYOREKITITLE_RNM,M.BYOREKINONEED_FLG" & _
                ",M.MNGITEMCMB1TITLE,M.MNGITEMCMB1TITLE_RNM" & _
                ",M.MNGITEMCMB2TITLE,M.MNGITEMCMB2TITLE_RNM" & _
                ",M.MNGITEMTEXT1TITLE,M.MNGITEMTEXT1TITLE_RNM" & _
                ",M.MNGITEMTEXT2TITLE,M.MNGITEMTEXT2TITLE_RNM" & _
                ",M.MNGITEMTEXT3TITLE,M.MNGITEMTEXT3TITLE_RNM" & _
                ",M.MNGITEMCHK1TITLE,M.MNGITEMCHK1TITLE_RNM,M.MNGITEMCHK1TITLE1" & _
                ",M.MNGITEMCHK2TITLE,M.MNGITEMCHK2TITLE_RNM,M.MNGITEMCHK2TITLE1" & _
                ",M.MNGITEMCHK3TITLE,M.MNGITEMCHK3TITLE_RNM,M.MNGITEMCHK3TITLE1" & _
                ",M.MNGITEMCHK4TITLE,M.MNGITEMCHK4TITLE_RNM,M.MNGITEMCHK4TITLE1" & _
                ",M.COLOR_CD_R,M.COLOR_CD_G,M.COLOR_CD_B,M.DSPORDER,M.FIXED_CD1" & _
                ",M.PATIENT_NO_SET_FLG,M.PATIENT_NO_STA_POS,M.PATIENT_NO_DIGITS" & _
                ",M.DUPLICATION_CHK_FLG,M.MNGITEM_COM_FLG,M.MNGITEM_COPY_CD" & _
                " FROM LTM_MNGITEM M LEFT JOIN LTM_MNGITEM S ON M.MNGITEM_COPY_CD=S.MNGITEM_CD WHERE" & _
                " ( (M.DIV1TITLE IS NOT NULL) AND (M.DIV1TEXT_FLG = '0') )" & _
                " OR ( (M.DIV2TITLE IS NOT NULL) AND (M.DIV2TEXT_FLG = '0') )" & _
                " ORDER BY M.DSPORDER, M.MNGITEM_CD"

    ''' <summary>
    ''' Keeps rows whose MNGITEM_COM_FLG is NULL or 0, so a missing flag counts as not set.
    ''' </summary>
    Public Const sqlEnum_L_MngItem_NoComFlg = "SELECT M.MNGITEM_CD,M.MNGITEM_NM,S.MNGITEM_NM AS MNGITEM_COPY_NM,M.MNGITEM_RNM,M.MNGITEM_GRP_CD" & _
                ",M.DIV1TITLE,M.DIV1TITLE_RNM,M.DIV1TEXT_FLG" & _
                ",M.DIV2TITLE,M.DIV2TITLE_RNM,M.DIV2TEXT_FLG" & _
                ",M.DATE1TITLE,M.DATE1TITLE_RNM,M.DATE1NEED_FLG" & _
                ",M.DATE2TITLE,M.DATE2TITLE_RNM,M.DATE2NEED_FLG" & _
                ",M.DOCTORDSP_FLG" & _
                ",M.BYOREKITITLE,M.BYOREKITITLE_RNM,M.BYOREKINONEED_FLG" & _
                ",M.MNGITEMCMB1TITLE,M.MNGITEMCMB1TITLE_RNM" & _
                ",M.MNGITEMCMB2TITLE,M.MNGITEMCMB2TITLE_RNM" & _
                ",M.MNGITEMTEXT1TITLE,M.MNGITEMTEXT1TITLE_RNM" & _
                ",M.MNGITEMTEXT2TITLE,M.MNGITEMTEXT2TITLE_RNM" & _
                ",M.MNGITEMTEXT3TITLE,M.MNGITEMTEXT3TITLE_RNM" & _
                ",M.MNGITEMCHK1TITLE,M.MNGITEMCHK1TITLE_RNM,M.MNGITEMCHK1TITLE1" & _
                ",M.MNGITEMCHK2TITLE,M.MNGITEMCHK2TITLE_RNM,M.MNGITEMCHK2TITLE1" & _
                ",M.MNGITEMCHK3TITLE,M.MNGITEMCHK3TITLE_RNM,M.MNGITEMCHK3TITLE1" & _
                ",M.MNGITEMCHK4TITLE,M.MNGITEMCHK4TITLE_RNM,M.MNGITEMCHK4TITLE1" & _
                ",M.COLOR_CD_R,M.COLOR_CD_G,M.COLOR_CD_B,M.DSPORDER,M.FIXED_CD1" & _
                ",M.PATIENT_NO_SET_FLG,M.PATIENT_NO_STA_POS,M.PATIENT_NO_DIGITS" & _
                ",M.DUPLICATION_CHK_FLG,M.MNGITEM_COM_FLG,M.MNGITEM_COPY_CD" & _
                " FROM LTM_MNGITEM M LEFT JOIN LTM_MNGITEM S ON M.MNGITEM_COPY_CD=S.MNGITEM_CD" & _
                " WHERE M.MNGITEM_COM_FLG IS NULL OR M.MNGITEM_COM_FLG=0 ORDER BY M.DSPORDER, M.MNGITEM_CD"

    ''' <summary>
    ''' Keeps only rows with no MNGITEM_COPY_CD. The LEFT JOIN therefore never finds a match, and
    ''' MNGITEM_COPY_NM is always NULL in this result.
    ''' </summary>
    Public Const sqlEnum_L_MngItem_NoCopy = "SELECT M.MNGITEM_CD,M.MNGITEM_NM,S.MNGITEM_NM AS MNGITEM_COPY_NM,M.MNGITEM_RNM,M.MNGITEM_GRP_CD" & _
                ",M.DIV1TITLE,M.DIV1TITLE_RNM,M.DIV1TEXT_FLG" & _
                ",M.DIV2TITLE,M.DIV2TITLE_RNM,M.DIV2TEXT_FLG" & _
                ",M.DATE1TITLE,M.DATE1TITLE_RNM,M.DATE1NEED_FLG" & _
                ",M.DATE2TITLE,M.DATE2TITLE_RNM,M.DATE2NEED_FLG" & _
                ",M.DOCTORDSP_FLG" & _
                ",M.BYOREKITITLE,M.BYOREKITITLE_RNM,M.BYOREKINONEED_FLG" & _
                ",M.MNGITEMCMB1TITLE,M.MNGITEMCMB1TITLE_RNM" & _
                ",M.MNGITEMCMB2TITLE,M.MNGITEMCMB2TITLE_RNM" & _
                ",M.MNGITEMTEXT1TITLE,M.MNGITEMTEXT1TITLE_RNM" & _
                ",M.MNGITEMTEXT2TITLE,M.MNGITEMTEXT2TITLE_RNM" & _
                ",M.MNGITEMTEXT3TITLE,M.MNGITEMTEXT3TITLE_RNM" & _
                ",M.MNGITEMCHK1TITLE,M.MNGITEMCHK1TITLE_RNM,M.MNGITEMCHK1TITLE1" & _
                ",M.MNGITEMCHK2TITLE,M.MNGITEMCHK2TITLE_RNM,M.MNGITEMCHK2TITLE1" & _
                ",M.MNGITEMCHK3TITLE,M.MNGITEMCHK3TITLE_RNM,M.MNGITEMCHK3TITLE1" & _
                ",M.MNGITEMCHK4TITLE,M.MNGITEMCHK4TITLE_RNM,M.MNGITEMCHK4TITLE1" & _
                ",M.COLOR_CD_R,M.COLOR_CD_G,M.COLOR_CD_B,M.DSPORDER,M.FIXED_CD1" & _
                ",M.PATIENT_NO_SET_FLG,M.PATIENT_NO_STA_POS,M.PATIENT_NO_DIGITS" & _
                ",M.DUPLICATION_CHK_FLG,M.MNGITEM_COM_FLG,M.MNGITEM_COPY_CD" & _
                " FROM LTM_MNGITEM M LEFT JOIN LTM_MNGITEM S ON M.MNGITEM_COPY_CD=S.MNGITEM_CD" & _
                " WHERE M.MNGITEM_COPY_CD IS NULL ORDER BY M.DSPORDER, M.MNGITEM_CD"

    ''' <summary>
    ''' Slot-1 half of sqlEnum_L_MngItem_DivCmb: a DIV1TITLE must be present and DIV1TEXT_FLG must
    ''' be '0'.
    ''' </summary>
    Public Const sqlEnum_L_MngItem_DivCmb1Only = "SELECT M.MNGITEM_CD,M.MNGITEM_NM,S.MNGITEM_NM AS MNGITEM_COPY_NM,M.MNGITEM_RNM,M.MNGITEM_GRP_CD" & _
                ",M.DIV1TITLE,M.DIV1TITLE_RNM,M.DIV1TEXT_FLG" & _
                ",M.DIV2TITLE,M.DIV2TITLE_RNM,M.DIV2TEXT_FLG" & _
                ",M.DATE1TITLE,M.DATE1TITLE_RNM,M.DATE1NEED_FLG" & _
                ",M.DATE2TITLE,M.DATE2TITLE_RNM,M.DATE2NEED_FLG" & _
                ",M.DOCTORDSP_FLG" & _
                ",M.BYOREKITITLE,M.BYOREKITITLE_RNM,M.BYOREKINONEED_FLG" & _
                ",M.MNGITEMCMB1TITLE,M.MNGITEMCMB1TITLE_RNM" & _
                ",M.MNGITEMCMB2TITLE,M.MNGITEMCMB2TITLE_RNM" & _
                ",M.MNGITEMTEXT1TITLE,M.MNGITEMTEXT1TITLE_RNM" & _
                ",M.MNGITEMTEXT2TITLE,M.MNGITEMTEXT2TITLE_RNM" & _
                ",M.MNGITEMTEXT3TITLE,M.MNGITEMTEXT3TITLE_RNM" & _
                ",M.MNGITEMCHK1TITLE,M.MNGITEMCHK1TITLE_RNM,M.MNGITEMCHK1TITLE1" & _
                ",M.MNGITEMCHK2TITLE,M.MNGITEMCHK2TITLE_RNM,M.MNGITEMCHK2TITLE1" & _
                ",M.MNGITEMCHK3TITLE,M.MNGITEMCHK3TITLE_RNM,M.MNGITEMCHK3TITLE1" & _
                ",M.MNGITEMCHK4TITLE,M.MNGITEMCHK4TITLE_RNM,M.MNGITEMCHK4TITLE1" & _
                ",M.COLOR_CD_R,M.COLOR_CD_G,M.COLOR_CD_B,M.DSPORDER,M.FIXED_CD1" & _
                ",M.PATIENT_NO_SET_FLG,M.PATIENT_NO_STA_POS,M.PATIENT_NO_DIGITS" & _
                ",M.DUPLICATION_CHK_FLG,M.MNGITEM_COM_FLG,M.MNGITEM_COPY_CD" & _
                " FROM LTM_MNGITEM M LEFT JOIN LTM_MNGITEM S ON M.MNGITEM_COPY_CD=S.MNGITEM_CD" & _
                " WHERE ( (M.DIV1TITLE IS NOT NULL) AND (M.DIV1TEXT_FLG = '0') )" & _
                " ORDER BY M.DSPORDER, M.MNGITEM_CD"

    ''' <summary>
    ''' Slot-2 half of sqlEnum_L_MngItem_DivCmb, applying the same test to DIV2TITLE and
    ''' DIV2TEXT_FLG.
    ''' </summary>
    Public Const sqlEnum_L_MngItem_DivCmb2Only = "SELECT M.MNGITEM_CD,M.MNGITEM_NM,S.MNGITEM_NM AS MNGITEM_COPY_NM,M.MNGITEM_RNM,M.MNGITEM_GRP_CD" & _
                ",M.DIV1TITLE,M.DIV1TITLE_RNM,M.DIV1TEXT_FLG" & _
                ",M.DIV2TITLE,M.DIV2TITLE_RNM,M.DIV2TEXT_FLG" & _
                ",M.DATE1TITLE,M.DATE1TITLE_RNM,M.DATE1NEED_FLG" & _
                ",M.DATE2TITLE,M.DATE2TITLE_RNM,M.DATE2NEED_FLG" & _
                ",M.DOCTORDSP_FLG" & _
                ",M.BYOREKITITLE,M.BYOREKITITLE_RNM,M.BYOREKINONEED_FLG" & _
                ",M.MNGITEMCMB1TITLE,M.MNGITEMCMB1TITLE_RNM" & _
                ",M.MNGITEMCMB2TITLE,M.MNGITEMCMB2TITLE_RNM" & _
                ",M.MNGITEMTEXT1TITLE,M.MNGITEMTEXT1TITLE_RNM" & _
                ",M.MNGITEMTEXT2TITLE,M.MNGITEMTEXT2TITLE_RNM" & _
                ",M.MNGITEMTEXT3TITLE,M.MNGITEMTEXT3TITLE_RNM" & _
                ",M.MNGITEMCHK1TITLE,M.MNGITEMCHK1TITLE_RNM,M.MNGITEMCHK1TITLE1" & _
                ",M.MNGITEMCHK2TITLE,M.MNGITEMCHK2TITLE_RNM,M.MNGITEMCHK2TITLE1" & _
                ",M.MNGITEMCHK3TITLE,M.MNGITEMCHK3TITLE_RNM,M.MNGITEMCHK3TITLE1" & _
                ",M.MNGITEMCHK4TITLE,M.MNGITEMCHK4TITLE_RNM,M.MNGITEMCHK4TITLE1" & _
                ",M.COLOR_CD_R,M.COLOR_CD_G,M.COLOR_CD_B,M.DSPORDER,M.FIXED_CD1" & _
                ",M.PATIENT_NO_SET_FLG,M.PATIENT_NO_STA_POS,M.PATIENT_NO_DIGITS" & _
                ",M.DUPLICATION_CHK_FLG,M.MNGITEM_COM_FLG,M.MNGITEM_COPY_CD" & _
                " FROM LTM_MNGITEM M LEFT JOIN LTM_MNGITEM S ON M.MNGITEM_COPY_CD=S.MNGITEM_CD" & _
                " WHERE" & _
                " ( (M.DIV2TITLE IS NOT NULL) AND (M.DIV2TEXT_FLG = '0') )" & _
                " ORDER BY M.DSPORDER, M.MNGITEM_CD"

#Region "ICD10_Combo"
    ''' <summary>
    ''' Column names of the ICD10 query result, in select order.
    ''' </summary>
    Public Const itmSelICD10Combo_ICD10_CD = "ICD10_CD"
    ''' <summary>
    ''' Same string as itmDISEASE_NM.
    ''' </summary>
    Public Const itmSelICD10Combo_DISEASE_NM = "DISEASE_NM"
    Public Const itmSelICD10Combo_HSP_DISEASE_CD = "HSP_DISEASE_CD"
    Public Const itmSelICD10Combo_MNG_DIV = "MNG_DIV"
    Public Const itmSelICD10Combo_MNG_NO = "MNG_NO"
    Public Const itmSelICD10Combo_RECEIPT_CD = "RECEIPT_CD"
    Public Const itmSelICD10Combo_DISEASE_KNM = "DISEASE_KNM"
    Public Const itmSelICD10Combo_L_GRP_CD = "L_GRP_CD"
    Public Const itmSelICD10Combo_M_GRP_CD = "M_GRP_CD"
    Public Const itmSelICD10Combo_S_GRP_CD = "S_GRP_CD"
    ''' <summary>
    ''' GRP300_CD and the A, B and C group codes are returned as plain columns and are not filtered
    ''' on.
    ''' </summary>
    Public Const itmSelICD10Combo_GRP300_CD = "GRP300_CD"
    Public Const itmSelICD10Combo_A_GRP_CD = "A_GRP_CD"
    Public Const itmSelICD10Combo_B_GRP_CD = "B_GRP_CD"
    Public Const itmSelICD10Combo_C_GRP_CD = "C_GRP_CD"
    ''' <summary>
    ''' Same string as itmDEATH_GRP_CD.
    ''' </summary>
    Public Const itmSelICD10Combo_DEATH_GRP_CD = "DEATH_GRP_CD"
    Public Const itmSelICD10Combo_ICD10_PLURAL_GRP_CD = "ICD10_PLURAL_GRP_CD"
    Public Const itmSelICD10Combo_ADOPTION_DIV = "ADOPTION_DIV"
    Public Const itmSelICD10Combo_DISEASE_EXCHANGE_CD = "DISEASE_EXCHANGE_CD"
    Public Const itmSelICD10Combo_ICD10_ACCURACY = "ICD10_ACCURACY"
    Public Const itmSelICD10Combo_PLURAL_ICD_CANDIDATE = "PLURAL_ICD_CANDIDATE"
    Public Const itmSelICD10Combo_RECEIPT_SPT_NM = "RECEIPT_SPT_NM"
    Public Const itmSelICD10Combo_RECEIPT_SPT_ACCURACY = "RECEIPT_SPT_ACCURACY"
    Public Const itmSelICD10Combo_SINGLE_UNUSE_DIV = "SINGLE_UNUSE_DIV"
    Public Const itmSelICD10Combo_EXCLUDE_INSURANCE_DIV = "EXCLUDE_INSURANCE_DIV"
    Public Const itmSelICD10Combo_NONDSP_FLG = "NONDSP_FLG"
    ''' <summary>
    ''' The five DSP_GRP flags are each tested for equality with their own parameter.
    ''' </summary>
    Public Const itmSelICD10Combo_DSP_GRP1_FLG = "DSP_GRP1_FLG"
    Public Const itmSelICD10Combo_DSP_GRP2_FLG = "DSP_GRP2_FLG"
    Public Const itmSelICD10Combo_DSP_GRP3_FLG = "DSP_GRP3_FLG"
    Public Const itmSelICD10Combo_DSP_GRP4_FLG = "DSP_GRP4_FLG"
    Public Const itmSelICD10Combo_DSP_GRP5_FLG = "DSP_GRP5_FLG"
    Public Const itmSelICD10Combo_ABBREVIATION = "ABBREVIATION"
    ''' <summary>
    ''' UPDATE_DT, CHANGE_HISTORY_NO and DESTINATION_DISEASE_MNG_NO are the last three columns of
    ''' the ICD10 select.
    ''' </summary>
    Public Const itmSelICD10Combo_UPDATE_DT = "UPDATE_DT"
    Public Const itmSelICD10Combo_CHANGE_HISTORY_NO = "CHANGE_HISTORY_NO"
    Public Const itmSelICD10Combo_DESTINATION_DISEASE_MNG_NO = "DESTINATION_DISEASE_MNG_NO"

    Public Const prmNONDSP_FLG = "@NONDSP_FLG"
    Public Const prmMNGSIGN_A = "@MNGSIGN_A"
    Public Const prmMNGSIGN_A_CONST = "@MNGSIGN_A_CONST"
    Public Const prmMNGSIGN = "@MNGSIGN"
    ''' <summary>
    ''' Each DSP_GRP parameter must equal the row's flag exactly, so one query selects one
    ''' combination of all five flags. A row with a NULL flag never matches.
    ''' </summary>
    Public Const prmDSP_GRP1_FLG = "@DSP_GRP1_FLG"
    Public Const prmDSP_GRP2_FLG = "@DSP_GRP2_FLG"
    Public Const prmDSP_GRP3_FLG = "@DSP_GRP3_FLG"
    Public Const prmDSP_GRP4_FLG = "@DSP_GRP4_FLG"
    Public Const prmDSP_GRP5_FLG = "@DSP_GRP5_FLG"

    Public Const sqlSelIcd10Combo As String = "SELECT ICD10_CD,DISEASE_NM,HSP_DISEASE_CD,MNG_DIV,MNG_NO,RECEIPT_CD, " & _
                                   "MNG_DIV+CONVERT(NVARCHAR, MNG_NO) AS MNG_DIV_NO," & _
                                   "DISEASE_KNM,L_GRP_CD,M_GRP_CD,S_GRP_CD,GRP300_CD,A_GRP_CD,B_GRP_CD,C_GRP_CD, " & _
                                   "DEATH_GRP_CD,ICD10_PLURAL_GRP_CD,ADOPTION_DIV,DISEASE_EXCHANGE_CD,ICD10_ACCURACY, " & _
                                   "PLURAL_ICD_CANDIDATE,RECEIPT_SPT_NM,RECEIPT_SPT_ACCURACY,SINGLE_UNUSE_DIV," & _
                                   "EXCLUDE_INSURANCE_DIV," & _
                                   "NONDSP_FLG, DSP_GRP1_FLG,DSP_GRP2_FLG," & _
                                   "DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG," & _
                                   "ABBREVIATION,UPDATE_DT,CHANGE_HISTORY_NO,DESTINATION_DISEASE_MNG_NO FROM MTM_DISEASE " & _
                                   "WHERE ICD10_CD IS NOT NULL AND NONDSP_FLG<>@NONDSP_FLG " & _
                                   "AND (@MNGSIGN_A=@MNGSIGN_A_CONST OR MNG_DIV=@MNGSIGN) " & _
                                   "AND DSP_GRP1_FLG=@DSP_GRP1_FLG AND DSP_GRP2_FLG=@DSP_GRP2_FLG " & _
                                   "AND DSP_GRP3_FLG=@DSP_GRP3_FLG AND DSP_GRP4_FLG=@DSP_GRP4_FLG " & _
                                   "AND DSP_GRP5_FLG=@DSP_GRP5_FLG " & _
                                   "ORDER BY ICD10_CD"


    ''' <summary>
    ''' Text form of the ICD10 filter, with no WHERE keyword and a leading space so it can follow
    ''' one. It is filled positionally by String.Format: {0} NONDSP_FLG, {1} and {2} the switch
    ''' pair, {3} the MNG_DIV value, {4} to {8} the five DSP_GRP flags. For example, arguments 1, 0,
    ''' 0, "A", 0, 0, 0, 0, 0 give "NONDSP_FLG &lt;&gt; 1 AND (0 = 0 OR MNG_DIV = 'A') ...", where 0
    ''' = 0 bypasses the MNG_DIV test. Only {3} is wrapped in quotes; the other values are inserted
    ''' as written.
    ''' </summary>
    Public Const sqlSelIcd10ComboWhere As String = " ICD10_CD IS NOT NULL AND NONDSP_FLG <> {0} " & _
                                                   "AND ({1} = {2} OR MNG_DIV = '{3}') AND DSP_GRP1_FLG = {4} " & _
                                                   "AND DSP_GRP2_FLG = {5} AND DSP_GRP3_FLG = {6} " & _
                                                   "AND DSP_GRP4_FLG = {7} AND DSP_GRP5_FLG = {8}"

    Public Const sqlSelIcd10Combo_NoWhere As String = "SELECT ICD10_CD,DISEASE_NM,HSP_DISEASE_CD,MNG_DIV,MNG_NO,RECEIPT_CD, " & _
                                   "MNG_DIV+CONVERT(NVARCHAR, MNG_NO) AS MNG_DIV_NO," & _
                                   "DISEASE_KNM,L_GRP_CD,M_GRP_CD,S_GRP_CD,GRP300_CD,A_GRP_CD,B_GRP_CD,C_GRP_CD, " & _
                                   "DEATH_GRP_CD,ICD10_PLURAL_GRP_CD,ADOPTION_DIV,DISEASE_EXCHANGE_CD,ICD10_ACCURACY, " & _
                                   "PLURAL_ICD_CANDIDATE,RECEIPT_SPT_NM,RECEIPT_SPT_ACCURACY,SINGLE_UNUSE_DIV," & _
                                   "EXCLUDE_INSURANCE_DIV," & _
                                   "NONDSP_FLG, DSP_GRP1_FLG,DSP_GRP2_FLG," & _
                                   "DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG," & _
                                   "ABBREVIATION,UPDATE_DT,CHANGE_HISTORY_NO,DESTINATION_DISEASE_MNG_NO FROM MTM_DISEASE " & _
                                   "WHERE ICD10_CD IS NOT NULL AND NONDSP_FLG<>@NONDSP_FLG " & _
                                   "ORDER BY ICD10_CD"

#End Region

#Region "ICD9CM_Combo"
    ''' <summary>
    ''' Column names of the ICD9CM query result.
    ''' </summary>
    Public Const itmSelICD9CMCombo_ICD9CM1_CD = "ICD9CM1_CD"
    ''' <summary>
    ''' The name column of MTM_OPE_NM; this query has no DISEASE_NM.
    ''' </summary>
    Public Const itmSelICD9CMCombo_OPE_KANJI = "OPE_KANJI"
    Public Const itmSelICD9CMCombo_MNG_DIV = "MNG_DIV"
    Public Const itmSelICD9CMCombo_MNG_NO = "MNG_NO"
    Public Const itmSelICD9CMCombo_RECEIPT_CD = "RECEIPT_CD"
    Public Const itmSelICD9CMCombo_K_CD = "K_CD"
    Public Const itmSelICD9CMCombo_OPE_KNM = "OPE_KNM"
    Public Const itmSelICD9CMCombo_SPT_STATUS_CD = "SPT_STATUS_CD"
    Public Const itmSelICD9CMCombo_ICD9CM2_CD = "ICD9CM2_CD"
    Public Const itmSelICD9CMCombo_ICD9CM3_CD = "ICD9CM3_CD"
    Public Const itmSelICD9CMCombo_ICD9CM4_CD = "ICD9CM4_CD"
    Public Const itmSelICD9CMCombo_ICD9CM5_CD = "ICD9CM5_CD"
    Public Const itmSelICD9CMCombo_L_GRP_CD = "L_GRP_CD"
    Public Const itmSelICD9CMCombo_M_GRP_CD = "M_GRP_CD"
    Public Const itmSelICD9CMCombo_DIGS3_GRP_CD = "DIGS3_GRP_CD"
    Public Const itmSelICD9CMCombo_SOCIETY_ENGLISH_NM = "SOCIETY_ENGLISH_NM"
    Public Const itmSelICD9CMCombo_SUBDIVISION = "SUBDIVISION"
    Public Const itmSelICD9CMCombo_MODEL_CD = "MODEL_CD"
    Public Const itmSelICD9CMCombo_REVISION_DT = "REVISION_DT"
    Public Const itmSelICD9CMCombo_AUTHORITY_CD = "AUTHORITY_CD"
    Public Const itmSelICD9CMCombo_RECEIPT_MASTER = "RECEIPT_MASTER"
    ''' <summary>
    ''' GENDER_NM is the same string as itmGENDER_NM.
    ''' </summary>
    Public Const itmSelICD9CMCombo_GENDER_NM = "GENDER_NM"
    Public Const itmSelICD9CMCombo_NONDSP_FLG = "NONDSP_FLG"
    Public Const itmSelICD9CMCombo_DSP_GRP1_FLG = "DSP_GRP1_FLG"
    Public Const itmSelICD9CMCombo_DSP_GRP2_FLG = "DSP_GRP2_FLG"
    Public Const itmSelICD9CMCombo_DSP_GRP3_FLG = "DSP_GRP3_FLG"
    Public Const itmSelICD9CMCombo_DSP_GRP4_FLG = "DSP_GRP4_FLG"
    Public Const itmSelICD9CMCombo_DSP_GRP5_FLG = "DSP_GRP5_FLG"
    ''' <summary>
    ''' HSP_OPE_CD, LASTUPDUSER_CD and LASTUPD_DT are the last three columns of the ICD9CM select.
    ''' </summary>
    Public Const itmSelICD9CMCombo_HSP_OPE_CD = "HSP_OPE_CD"
    Public Const itmSelICD9CMCombo_LASTUPDUSER_CD = "LASTUPDUSER_CD"
    Public Const itmSelICD9CMCombo_LASTUPD_DT = "LASTUPD_DT"

    Public Const sqlSelIcd9CmCombo As String = "SELECT ICD9CM1_CD,OPE_KANJI,MNG_DIV,MNG_NO,RECEIPT_CD,K_CD, " & _
                                     "MNG_DIV+CONVERT(NVARCHAR, MNG_NO) AS MNG_DIV_NO," & _
                                     "OPE_KNM, SPT_STATUS_CD, ICD9CM2_CD, ICD9CM3_CD, ICD9CM4_CD, ICD9CM5_CD, " & _
                                     "L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD,SOCIETY_ENGLISH_NM,SUBDIVISION,MODEL_CD," & _
                                     "REVISION_DT,AUTHORITY_CD,RECEIPT_MASTER,GENDER_NM, " & _
                                     "NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG," & _
                                     "HSP_OPE_CD,LASTUPDUSER_CD,LASTUPD_DT FROM MTM_OPE_NM " & _
                                     "WHERE ICD9CM1_CD IS NOT NULL AND NONDSP_FLG<>@NONDSP_FLG " & _
                                     "AND (@MNGSIGN_A=@MNGSIGN_A_CONST OR MNG_DIV=@MNGSIGN) " & _
                                     "AND DSP_GRP1_FLG=@DSP_GRP1_FLG AND DSP_GRP2_FLG=@DSP_GRP2_FLG " & _
                                     "AND DSP_GRP3_FLG=@DSP_GRP3_FLG AND DSP_GRP4_FLG=@DSP_GRP4_FLG " & _
                                     "AND DSP_GRP5_FLG=@DSP_GRP5_FLG " & _
                                     "ORDER BY ICD9CM1_CD"


    ''' <summary>
    ''' Same placeholder layout as sqlSelIcd10ComboWhere, but tests ICD9CM1_CD instead of ICD10_CD,
    ''' so one argument list can fill either template.
    ''' </summary>
    Public Const sqlSelIcd9cmComboWhere As String = " ICD9CM1_CD IS NOT NULL AND NONDSP_FLG <> {0} " & _
                                                 "AND ({1} = {2} OR MNG_DIV = '{3}') AND DSP_GRP1_FLG = {4} " & _
                                                 "AND DSP_GRP2_FLG = {5} AND DSP_GRP3_FLG = {6} " & _
                                                 "AND DSP_GRP4_FLG = {7} AND DSP_GRP5_FLG = {8}"

    Public Const sqlSelIcd9CmCombo_NoWhere As String = "SELECT ICD9CM1_CD,OPE_KANJI,K_CD,MNG_DIV,MNG_NO,RECEIPT_CD, " & _
                                   "MNG_DIV+CONVERT(NVARCHAR, MNG_NO) AS MNG_DIV_NO," & _
                                   "OPE_KNM, SPT_STATUS_CD, ICD9CM2_CD, ICD9CM3_CD, ICD9CM4_CD, ICD9CM5_CD, " & _
                                      "L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD,SOCIETY_ENGLISH_NM,SUBDIVISION,MODEL_CD," & _
                                      "REVISION_DT,AUTHORITY_CD,RECEIPT_MASTER,GENDER_NM, " & _
                                      "NONDSP_FLG,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG," & _
                                      "HSP_OPE_CD,LASTUPDUSER_CD,LASTUPD_DT FROM MTM_OPE_NM " & _
                                      "WHERE ICD9CM1_CD IS NOT NULL AND NONDSP_FLG<>@NONDSP_FLG " & _
                                      "ORDER BY ICD9CM1_CD"

#End Region
End Class
