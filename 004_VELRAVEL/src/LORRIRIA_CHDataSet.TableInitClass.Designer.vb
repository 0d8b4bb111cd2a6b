Partial Public Class LORRIRIA_CHDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_CHDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_CHRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPATIENT_NO = New Global.System.Data.DataColumn("PATIENT_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATIENT_NO)
            Me.columnHSP_HISTORY_NO = New Global.System.Data.DataColumn("HSP_HISTORY_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_HISTORY_NO)
            Me.columnCH_NO = New Global.System.Data.DataColumn("CH_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCH_NO)
            Me.columnBYOREKI_NO = New Global.System.Data.DataColumn("BYOREKI_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBYOREKI_NO)
            Me.columnDEPT_CD = New Global.System.Data.DataColumn("DEPT_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEPT_CD)
            Me.columnWARD_CD = New Global.System.Data.DataColumn("WARD_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWARD_CD)
            Me.columnDOCTOR_CD = New Global.System.Data.DataColumn("DOCTOR_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCTOR_CD)
            Me.columnHSP_FLG = New Global.System.Data.DataColumn("HSP_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_FLG)
            Me.columnOUT_HSP_FLG = New Global.System.Data.DataColumn("OUT_HSP_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOUT_HSP_FLG)
            Me.columnMAIN_DPM_FLG = New Global.System.Data.DataColumn("MAIN_DPM_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAIN_DPM_FLG)
            Me.columnZIP_CD = New Global.System.Data.DataColumn("ZIP_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZIP_CD)
            Me.columnAREA_CD = New Global.System.Data.DataColumn("AREA_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAREA_CD)
            Me.columnADDRESS_NM = New Global.System.Data.DataColumn("ADDRESS_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADDRESS_NM)
            Me.columnTELNUMBER = New Global.System.Data.DataColumn("TELNUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTELNUMBER)
            Me.columnREADMISSION_FLG = New Global.System.Data.DataColumn("READMISSION_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREADMISSION_FLG)
            Me.columnHSP_AIM_CD = New Global.System.Data.DataColumn("HSP_AIM_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_AIM_CD)
            Me.columnHSP_FORM_CD = New Global.System.Data.DataColumn("HSP_FORM_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_FORM_CD)
            Me.columnINTRODUCED_CD = New Global.System.Data.DataColumn("INTRODUCED_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINTRODUCED_CD)
            Me.columnINTRODUCED_NM = New Global.System.Data.DataColumn("INTRODUCED_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINTRODUCED_NM)
            Me.columnINTRODUCED_DOCTOR_NM = New Global.System.Data.DataColumn("INTRODUCED_DOCTOR_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINTRODUCED_DOCTOR_NM)
            Me.columnINTRODUCED_REMARKS = New Global.System.Data.DataColumn("INTRODUCED_REMARKS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINTRODUCED_REMARKS)
            Me.columnREFERENCE_CD = New Global.System.Data.DataColumn("REFERENCE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFERENCE_CD)
            Me.columnREFERENCE_NM = New Global.System.Data.DataColumn("REFERENCE_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFERENCE_NM)
            Me.columnREFERENCE_DOCTOR_NM = New Global.System.Data.DataColumn("REFERENCE_DOCTOR_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFERENCE_DOCTOR_NM)
            Me.columnREFERENCE_REMARKS = New Global.System.Data.DataColumn("REFERENCE_REMARKS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFERENCE_REMARKS)
            Me.columnSTART_CNL_CD = New Global.System.Data.DataColumn("START_CNL_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTART_CNL_CD)
            Me.columnSTART_DT = New Global.System.Data.DataColumn("START_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTART_DT)
            Me.columnSTART_TIME = New Global.System.Data.DataColumn("START_TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTART_TIME)
            Me.columnSTART_AGE = New Global.System.Data.DataColumn("START_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTART_AGE)
            Me.columnSTART_MONTH_AGE = New Global.System.Data.DataColumn("START_MONTH_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTART_MONTH_AGE)
            Me.columnSTART_DAY_AGE = New Global.System.Data.DataColumn("START_DAY_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTART_DAY_AGE)
            Me.columnEND_DT = New Global.System.Data.DataColumn("END_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_DT)
            Me.columnEND_TIME = New Global.System.Data.DataColumn("END_TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_TIME)
            Me.columnEND_AGE = New Global.System.Data.DataColumn("END_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_AGE)
            Me.columnEND_MONTH_AGE = New Global.System.Data.DataColumn("END_MONTH_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_MONTH_AGE)
            Me.columnEND_DAY_AGE = New Global.System.Data.DataColumn("END_DAY_AGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_DAY_AGE)
            Me.columnHSP_DAYS = New Global.System.Data.DataColumn("HSP_DAYS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_DAYS)
            Me.columnEND_CNL_CD = New Global.System.Data.DataColumn("END_CNL_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_CNL_CD)
            Me.columnEND_OUTCOME_CD = New Global.System.Data.DataColumn("END_OUTCOME_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEND_OUTCOME_CD)
            Me.columnSTATURE = New Global.System.Data.DataColumn("STATURE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTATURE)
            Me.columnWEIGHT = New Global.System.Data.DataColumn("WEIGHT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWEIGHT)
            Me.columnINSURANCE_CD1 = New Global.System.Data.DataColumn("INSURANCE_CD1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSURANCE_CD1)
            Me.columnINSURANCE_CD2 = New Global.System.Data.DataColumn("INSURANCE_CD2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSURANCE_CD2)
            Me.columnINSURANCE_CD3 = New Global.System.Data.DataColumn("INSURANCE_CD3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINSURANCE_CD3)
            Me.columnCURRENT_JOB_CD = New Global.System.Data.DataColumn("CURRENT_JOB_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCURRENT_JOB_CD)
            Me.columnFIRST_DIAGNOSIS_DT = New Global.System.Data.DataColumn("FIRST_DIAGNOSIS_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRST_DIAGNOSIS_DT)
            Me.columnOTHER_DEPT_CHK = New Global.System.Data.DataColumn("OTHER_DEPT_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT_CHK)
            Me.columnBLOOD_TRAN_CHK = New Global.System.Data.DataColumn("BLOOD_TRAN_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLOOD_TRAN_CHK)
            Me.columnOPE_CHK = New Global.System.Data.DataColumn("OPE_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_CHK)
            Me.columnDPC_CD = New Global.System.Data.DataColumn("DPC_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPC_CD)
            Me.columnTOTAL_MED_COST = New Global.System.Data.DataColumn("TOTAL_MED_COST", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_MED_COST)
            Me.columnINFECTION1 = New Global.System.Data.DataColumn("INFECTION1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINFECTION1)
            Me.columnINFECTION2 = New Global.System.Data.DataColumn("INFECTION2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINFECTION2)
            Me.columnINFECTION3 = New Global.System.Data.DataColumn("INFECTION3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINFECTION3)
            Me.columnINFECTION4 = New Global.System.Data.DataColumn("INFECTION4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINFECTION4)
            Me.columnINFECTION5 = New Global.System.Data.DataColumn("INFECTION5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINFECTION5)
            Me.columnINFECTION6 = New Global.System.Data.DataColumn("INFECTION6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINFECTION6)
            Me.columnOTHER_INFECTION = New Global.System.Data.DataColumn("OTHER_INFECTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_INFECTION)
            Me.columnALLERGY1 = New Global.System.Data.DataColumn("ALLERGY1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALLERGY1)
            Me.columnALLERGY2 = New Global.System.Data.DataColumn("ALLERGY2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALLERGY2)
            Me.columnALLERGY3 = New Global.System.Data.DataColumn("ALLERGY3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALLERGY3)
            Me.columnALLERGY4 = New Global.System.Data.DataColumn("ALLERGY4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALLERGY4)
            Me.columnALLERGY5 = New Global.System.Data.DataColumn("ALLERGY5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALLERGY5)
            Me.columnALLERGY6 = New Global.System.Data.DataColumn("ALLERGY6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALLERGY6)
            Me.columnOTHER_ALLERGY = New Global.System.Data.DataColumn("OTHER_ALLERGY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_ALLERGY)
            Me.columnLAST_OUT_HSP_DT = New Global.System.Data.DataColumn("LAST_OUT_HSP_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_OUT_HSP_DT)
            Me.columnLAST_SELF_OTHER_HSP_DIV = New Global.System.Data.DataColumn("LAST_SELF_OTHER_HSP_DIV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAST_SELF_OTHER_HSP_DIV)
            Me.columnCOMMENT = New Global.System.Data.DataColumn("COMMENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENT)
            Me.columnEXCLUDE_STATISTICS_FLG = New Global.System.Data.DataColumn("EXCLUDE_STATISTICS_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXCLUDE_STATISTICS_FLG)
            Me.columnREG_STATUS_CD = New Global.System.Data.DataColumn("REG_STATUS_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREG_STATUS_CD)
            Me.columnREG_FINISHED_DT = New Global.System.Data.DataColumn("REG_FINISHED_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREG_FINISHED_DT)
            Me.columnREG_PERSON_CD = New Global.System.Data.DataColumn("REG_PERSON_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREG_PERSON_CD)
            Me.columnDISEASE_COUNT = New Global.System.Data.DataColumn("DISEASE_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_COUNT)
            Me.columnOPE_COUNT = New Global.System.Data.DataColumn("OPE_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPE_COUNT)
            Me.columnCARE_COUNT = New Global.System.Data.DataColumn("CARE_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCARE_COUNT)
            Me.columnTEST_COUNT = New Global.System.Data.DataColumn("TEST_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEST_COUNT)
            Me.columnASST_ITM1_COUNT = New Global.System.Data.DataColumn("ASST_ITM1_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASST_ITM1_COUNT)
            Me.columnASST_ITM2_COUNT = New Global.System.Data.DataColumn("ASST_ITM2_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASST_ITM2_COUNT)
            Me.columnCB_COUNT = New Global.System.Data.DataColumn("CB_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCB_COUNT)
            Me.columnEMERGENCY_COUNT = New Global.System.Data.DataColumn("EMERGENCY_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMERGENCY_COUNT)
            Me.columnOTHER_DEPT_COUNT = New Global.System.Data.DataColumn("OTHER_DEPT_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHER_DEPT_COUNT)
            Me.columnMED_COST_COUNT = New Global.System.Data.DataColumn("MED_COST_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMED_COST_COUNT)
            Me.columnHOUSEHOLDER_NM = New Global.System.Data.DataColumn("HOUSEHOLDER_NM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHOUSEHOLDER_NM)
            Me.columnRELATION_CD = New Global.System.Data.DataColumn("RELATION_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRELATION_CD)
            Me.columnTAKE_AMBULANCE_CHK = New Global.System.Data.DataColumn("TAKE_AMBULANCE_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAKE_AMBULANCE_CHK)
            Me.columnPLAN_EMERGENCY_CD = New Global.System.Data.DataColumn("PLAN_EMERGENCY_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLAN_EMERGENCY_CD)
            Me.columnCLINICAL_TRIAL_CHK = New Global.System.Data.DataColumn("CLINICAL_TRIAL_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCLINICAL_TRIAL_CHK)
            Me.columnCNR_REG_COUNT = New Global.System.Data.DataColumn("CNR_REG_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCNR_REG_COUNT)
            Me.columnCNR_REG_EXPECTED_COUNT = New Global.System.Data.DataColumn("CNR_REG_EXPECTED_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCNR_REG_EXPECTED_COUNT)
            Me.columnSAME_DISEASE_LAST_HSP_DT = New Global.System.Data.DataColumn("SAME_DISEASE_LAST_HSP_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAME_DISEASE_LAST_HSP_DT)
            Me.columnREMARKS = New Global.System.Data.DataColumn("REMARKS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREMARKS)
            Me.columnHSP_INFECTION_CHK = New Global.System.Data.DataColumn("HSP_INFECTION_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSP_INFECTION_CHK)
            Me.columnDISEASE_READMISSION_FLG = New Global.System.Data.DataColumn("DISEASE_READMISSION_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISEASE_READMISSION_FLG)
            Me.columnPATH_COUNT = New Global.System.Data.DataColumn("PATH_COUNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPATH_COUNT)
            Me.columnPAST_JOB_CD = New Global.System.Data.DataColumn("PAST_JOB_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAST_JOB_CD)
            Me.columnLIVE_TOGETHER_STATE_CD = New Global.System.Data.DataColumn("LIVE_TOGETHER_STATE_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLIVE_TOGETHER_STATE_CD)
            Me.columnINTRODUCTION_CHK = New Global.System.Data.DataColumn("INTRODUCTION_CHK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINTRODUCTION_CHK)
            Me.columnTIME_OUT_FLG = New Global.System.Data.DataColumn("TIME_OUT_FLG", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME_OUT_FLG)
            Me.columnDATA_CAPTURE_DT = New Global.System.Data.DataColumn("DATA_CAPTURE_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATA_CAPTURE_DT)
            Me.columnNEW_REG_DT = New Global.System.Data.DataColumn("NEW_REG_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNEW_REG_DT)
            Me.columnLASTUPDUSER_CD = New Global.System.Data.DataColumn("LASTUPDUSER_CD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPDUSER_CD)
            Me.columnLASTUPD_DT = New Global.System.Data.DataColumn("LASTUPD_DT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTUPD_DT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPATIENT_NO, Me.columnHSP_HISTORY_NO, Me.columnCH_NO}, true))
            Me.columnPATIENT_NO.AllowDBNull = false
            Me.columnPATIENT_NO.MaxLength = 10
            Me.columnHSP_HISTORY_NO.AllowDBNull = false
            Me.columnCH_NO.AllowDBNull = false
            Me.columnBYOREKI_NO.MaxLength = 10
            Me.columnDEPT_CD.MaxLength = 2
            Me.columnWARD_CD.MaxLength = 3
            Me.columnDOCTOR_CD.MaxLength = 8
            Me.columnZIP_CD.MaxLength = 7
            Me.columnAREA_CD.MaxLength = 11
            Me.columnADDRESS_NM.MaxLength = 80
            Me.columnTELNUMBER.MaxLength = 15
            Me.columnHSP_AIM_CD.MaxLength = 2
            Me.columnHSP_FORM_CD.MaxLength = 2
            Me.columnINTRODUCED_CD.MaxLength = 9
            Me.columnINTRODUCED_NM.MaxLength = 40
            Me.columnINTRODUCED_DOCTOR_NM.MaxLength = 20
            Me.columnINTRODUCED_REMARKS.MaxLength = 20
            Me.columnREFERENCE_CD.MaxLength = 9
            Me.columnREFERENCE_NM.MaxLength = 40
            Me.columnREFERENCE_DOCTOR_NM.MaxLength = 20
            Me.columnREFERENCE_REMARKS.MaxLength = 20
            Me.columnSTART_CNL_CD.MaxLength = 2
            Me.columnSTART_TIME.MaxLength = 5
            Me.columnEND_TIME.MaxLength = 5
            Me.columnEND_CNL_CD.MaxLength = 2
            Me.columnEND_OUTCOME_CD.MaxLength = 2
            Me.columnINSURANCE_CD1.MaxLength = 6
            Me.columnINSURANCE_CD2.MaxLength = 6
            Me.columnINSURANCE_CD3.MaxLength = 6
            Me.columnCURRENT_JOB_CD.MaxLength = 4
            Me.columnOTHER_DEPT_CHK.MaxLength = 1
            Me.columnBLOOD_TRAN_CHK.MaxLength = 1
            Me.columnOPE_CHK.MaxLength = 1
            Me.columnDPC_CD.MaxLength = 20
            Me.columnINFECTION1.MaxLength = 1
            Me.columnINFECTION2.MaxLength = 1
            Me.columnINFECTION3.MaxLength = 1
            Me.columnINFECTION4.MaxLength = 1
            Me.columnINFECTION5.MaxLength = 1
            Me.columnINFECTION6.MaxLength = 1
            Me.columnOTHER_INFECTION.MaxLength = 20
            Me.columnALLERGY1.MaxLength = 2
            Me.columnALLERGY2.MaxLength = 2
            Me.columnALLERGY3.MaxLength = 2
            Me.columnALLERGY4.MaxLength = 2
            Me.columnALLERGY5.MaxLength = 2
            Me.columnALLERGY6.MaxLength = 2
            Me.columnOTHER_ALLERGY.MaxLength = 20
            Me.columnLAST_SELF_OTHER_HSP_DIV.MaxLength = 2
            Me.columnCOMMENT.MaxLength = 200
            Me.columnREG_STATUS_CD.MaxLength = 2
            Me.columnREG_PERSON_CD.MaxLength = 8
            Me.columnHOUSEHOLDER_NM.MaxLength = 20
            Me.columnRELATION_CD.MaxLength = 2
            Me.columnTAKE_AMBULANCE_CHK.MaxLength = 1
            Me.columnPLAN_EMERGENCY_CD.MaxLength = 2
            Me.columnCLINICAL_TRIAL_CHK.MaxLength = 1
            Me.columnREMARKS.MaxLength = 20
            Me.columnHSP_INFECTION_CHK.MaxLength = 1
            Me.columnPAST_JOB_CD.MaxLength = 4
            Me.columnLIVE_TOGETHER_STATE_CD.MaxLength = 2
            Me.columnINTRODUCTION_CHK.MaxLength = 1
            Me.columnLASTUPDUSER_CD.AllowDBNull = false
            Me.columnLASTUPDUSER_CD.MaxLength = 8
            Me.columnLASTUPD_DT.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLORRIRIA_CHRow() As LORRIRIA_CHRow
            Return CType(Me.NewRow,LORRIRIA_CHRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LORRIRIA_CHRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LORRIRIA_CHRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LORRIRIA_CHRowChanged(Me, New LORRIRIA_CHRowChangeEvent(CType(e.Row,LORRIRIA_CHRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LORRIRIA_CHRowChanging(Me, New LORRIRIA_CHRowChangeEvent(CType(e.Row,LORRIRIA_CHRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LORRIRIA_CHRowDeleted(Me, New LORRIRIA_CHRowChangeEvent(CType(e.Row,LORRIRIA_CHRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LORRIRIA_CHRowDeleting(Me, New LORRIRIA_CHRowChangeEvent(CType(e.Row,LORRIRIA_CHRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLORRIRIA_CHRow(ByVal row As LORRIRIA_CHRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
