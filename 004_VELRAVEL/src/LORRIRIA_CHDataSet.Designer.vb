Option Strict Off
Option Explicit On

Partial Public Class LORRIRIA_CHDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LORRIRIA_CHDataTable
        Inherits Global.System.Data.TypedTableBase(Of LORRIRIA_CHRow)
        
        Private columnPATIENT_NO As Global.System.Data.DataColumn
        
        Private columnHSP_HISTORY_NO As Global.System.Data.DataColumn
        
        Private columnCH_NO As Global.System.Data.DataColumn
        
        Private columnBYOREKI_NO As Global.System.Data.DataColumn
        
        Private columnDEPT_CD As Global.System.Data.DataColumn
        
        Private columnWARD_CD As Global.System.Data.DataColumn
        
        Private columnDOCTOR_CD As Global.System.Data.DataColumn
        
        Private columnHSP_FLG As Global.System.Data.DataColumn
        
        Private columnOUT_HSP_FLG As Global.System.Data.DataColumn
        
        Private columnMAIN_DPM_FLG As Global.System.Data.DataColumn
        
        Private columnZIP_CD As Global.System.Data.DataColumn
        
        Private columnAREA_CD As Global.System.Data.DataColumn
        
        Private columnADDRESS_NM As Global.System.Data.DataColumn
        
        Private columnTELNUMBER As Global.System.Data.DataColumn
        
        Private columnREADMISSION_FLG As Global.System.Data.DataColumn
        
        Private columnHSP_AIM_CD As Global.System.Data.DataColumn
        
        Private columnHSP_FORM_CD As Global.System.Data.DataColumn
        
        Private columnINTRODUCED_CD As Global.System.Data.DataColumn
        
        Private columnINTRODUCED_NM As Global.System.Data.DataColumn
        
        Private columnINTRODUCED_DOCTOR_NM As Global.System.Data.DataColumn
        
        Private columnINTRODUCED_REMARKS As Global.System.Data.DataColumn
        
        Private columnREFERENCE_CD As Global.System.Data.DataColumn
        
        Private columnREFERENCE_NM As Global.System.Data.DataColumn
        
        Private columnREFERENCE_DOCTOR_NM As Global.System.Data.DataColumn
        
        Private columnREFERENCE_REMARKS As Global.System.Data.DataColumn
        
        Private columnSTART_CNL_CD As Global.System.Data.DataColumn
        
        Private columnSTART_DT As Global.System.Data.DataColumn
        
        Private columnSTART_TIME As Global.System.Data.DataColumn
        
        Private columnSTART_AGE As Global.System.Data.DataColumn
        
        Private columnSTART_MONTH_AGE As Global.System.Data.DataColumn
        
        Private columnSTART_DAY_AGE As Global.System.Data.DataColumn
        
        Private columnEND_DT As Global.System.Data.DataColumn
        
        Private columnEND_TIME As Global.System.Data.DataColumn
        
        Private columnEND_AGE As Global.System.Data.DataColumn
        
        Private columnEND_MONTH_AGE As Global.System.Data.DataColumn
        
        Private columnEND_DAY_AGE As Global.System.Data.DataColumn
        
        Private columnHSP_DAYS As Global.System.Data.DataColumn
        
        Private columnEND_CNL_CD As Global.System.Data.DataColumn
        
        Private columnEND_OUTCOME_CD As Global.System.Data.DataColumn
        
        Private columnSTATURE As Global.System.Data.DataColumn
        
        Private columnWEIGHT As Global.System.Data.DataColumn
        
        Private columnINSURANCE_CD1 As Global.System.Data.DataColumn
        
        Private columnINSURANCE_CD2 As Global.System.Data.DataColumn
        
        Private columnINSURANCE_CD3 As Global.System.Data.DataColumn
        
        Private columnCURRENT_JOB_CD As Global.System.Data.DataColumn
        
        Private columnFIRST_DIAGNOSIS_DT As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT_CHK As Global.System.Data.DataColumn
        
        Private columnBLOOD_TRAN_CHK As Global.System.Data.DataColumn
        
        Private columnOPE_CHK As Global.System.Data.DataColumn
        
        Private columnDPC_CD As Global.System.Data.DataColumn
        
        Private columnTOTAL_MED_COST As Global.System.Data.DataColumn
        
        Private columnINFECTION1 As Global.System.Data.DataColumn
        
        Private columnINFECTION2 As Global.System.Data.DataColumn
        
        Private columnINFECTION3 As Global.System.Data.DataColumn
        
        Private columnINFECTION4 As Global.System.Data.DataColumn
        
        Private columnINFECTION5 As Global.System.Data.DataColumn
        
        Private columnINFECTION6 As Global.System.Data.DataColumn
        
        Private columnOTHER_INFECTION As Global.System.Data.DataColumn
        
        Private columnALLERGY1 As Global.System.Data.DataColumn
        
        Private columnALLERGY2 As Global.System.Data.DataColumn
        
        Private columnALLERGY3 As Global.System.Data.DataColumn
        
        Private columnALLERGY4 As Global.System.Data.DataColumn
        
        Private columnALLERGY5 As Global.System.Data.DataColumn
        
        Private columnALLERGY6 As Global.System.Data.DataColumn
        
        Private columnOTHER_ALLERGY As Global.System.Data.DataColumn
        
        Private columnLAST_OUT_HSP_DT As Global.System.Data.DataColumn
        
        Private columnLAST_SELF_OTHER_HSP_DIV As Global.System.Data.DataColumn
        
        Private columnCOMMENT As Global.System.Data.DataColumn
        
        Private columnEXCLUDE_STATISTICS_FLG As Global.System.Data.DataColumn
        
        Private columnREG_STATUS_CD As Global.System.Data.DataColumn
        
        Private columnREG_FINISHED_DT As Global.System.Data.DataColumn
        
        Private columnREG_PERSON_CD As Global.System.Data.DataColumn
        
        Private columnDISEASE_COUNT As Global.System.Data.DataColumn
        
        Private columnOPE_COUNT As Global.System.Data.DataColumn
        
        Private columnCARE_COUNT As Global.System.Data.DataColumn
        
        Private columnTEST_COUNT As Global.System.Data.DataColumn
        
        Private columnASST_ITM1_COUNT As Global.System.Data.DataColumn
        
        Private columnASST_ITM2_COUNT As Global.System.Data.DataColumn
        
        Private columnCB_COUNT As Global.System.Data.DataColumn
        
        Private columnEMERGENCY_COUNT As Global.System.Data.DataColumn
        
        Private columnOTHER_DEPT_COUNT As Global.System.Data.DataColumn
        
        Private columnMED_COST_COUNT As Global.System.Data.DataColumn
        
        Private columnHOUSEHOLDER_NM As Global.System.Data.DataColumn
        
        Private columnRELATION_CD As Global.System.Data.DataColumn
        
        Private columnTAKE_AMBULANCE_CHK As Global.System.Data.DataColumn
        
        Private columnPLAN_EMERGENCY_CD As Global.System.Data.DataColumn
        
        Private columnCLINICAL_TRIAL_CHK As Global.System.Data.DataColumn
        
        Private columnCNR_REG_COUNT As Global.System.Data.DataColumn
        
        Private columnCNR_REG_EXPECTED_COUNT As Global.System.Data.DataColumn
        
        Private columnSAME_DISEASE_LAST_HSP_DT As Global.System.Data.DataColumn
        
        Private columnREMARKS As Global.System.Data.DataColumn
        
        Private columnHSP_INFECTION_CHK As Global.System.Data.DataColumn
        
        Private columnDISEASE_READMISSION_FLG As Global.System.Data.DataColumn
        
        Private columnPATH_COUNT As Global.System.Data.DataColumn
        
        Private columnPAST_JOB_CD As Global.System.Data.DataColumn
        
        Private columnLIVE_TOGETHER_STATE_CD As Global.System.Data.DataColumn
        
        Private columnINTRODUCTION_CHK As Global.System.Data.DataColumn
        
        Private columnTIME_OUT_FLG As Global.System.Data.DataColumn
        
        Private columnDATA_CAPTURE_DT As Global.System.Data.DataColumn
        
        Private columnNEW_REG_DT As Global.System.Data.DataColumn
        
        Private columnLASTUPDUSER_CD As Global.System.Data.DataColumn
        
        Private columnLASTUPD_DT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLORRIRIA_CHRow( _
                    ByVal PATIENT_NO As String,  _
                    ByVal HSP_HISTORY_NO As Integer,  _
                    ByVal CH_NO As Integer,  _
                    ByVal BYOREKI_NO As String,  _
                    ByVal DEPT_CD As String,  _
                    ByVal WARD_CD As String,  _
                    ByVal DOCTOR_CD As String,  _
                    ByVal HSP_FLG As Integer,  _
                    ByVal OUT_HSP_FLG As Integer,  _
                    ByVal MAIN_DPM_FLG As Integer,  _
                    ByVal ZIP_CD As String,  _
                    ByVal AREA_CD As String,  _
                    ByVal ADDRESS_NM As String,  _
                    ByVal TELNUMBER As String,  _
                    ByVal READMISSION_FLG As Integer,  _
                    ByVal HSP_AIM_CD As String,  _
                    ByVal HSP_FORM_CD As String,  _
                    ByVal INTRODUCED_CD As String,  _
                    ByVal INTRODUCED_NM As String,  _
                    ByVal INTRODUCED_DOCTOR_NM As String,  _
                    ByVal INTRODUCED_REMARKS As String,  _
                    ByVal REFERENCE_CD As String,  _
                    ByVal REFERENCE_NM As String,  _
                    ByVal REFERENCE_DOCTOR_NM As String,  _
                    ByVal REFERENCE_REMARKS As String,  _
                    ByVal START_CNL_CD As String,  _
                    ByVal START_DT As Date,  _
                    ByVal START_TIME As String,  _
                    ByVal START_AGE As Integer,  _
                    ByVal START_MONTH_AGE As Integer,  _
                    ByVal START_DAY_AGE As Integer,  _
                    ByVal END_DT As Date,  _
                    ByVal END_TIME As String,  _
                    ByVal END_AGE As Integer,  _
                    ByVal END_MONTH_AGE As Integer,  _
                    ByVal END_DAY_AGE As Integer,  _
                    ByVal HSP_DAYS As Integer,  _
                    ByVal END_CNL_CD As String,  _
                    ByVal END_OUTCOME_CD As String,  _
                    ByVal STATURE As Double,  _
                    ByVal WEIGHT As Double,  _
                    ByVal INSURANCE_CD1 As String,  _
                    ByVal INSURANCE_CD2 As String,  _
                    ByVal INSURANCE_CD3 As String,  _
                    ByVal CURRENT_JOB_CD As String,  _
                    ByVal FIRST_DIAGNOSIS_DT As Date,  _
                    ByVal OTHER_DEPT_CHK As String,  _
                    ByVal BLOOD_TRAN_CHK As String,  _
                    ByVal OPE_CHK As String,  _
                    ByVal DPC_CD As String,  _
                    ByVal TOTAL_MED_COST As Integer,  _
                    ByVal INFECTION1 As String,  _
                    ByVal INFECTION2 As String,  _
                    ByVal INFECTION3 As String,  _
                    ByVal INFECTION4 As String,  _
                    ByVal INFECTION5 As String,  _
                    ByVal INFECTION6 As String,  _
                    ByVal OTHER_INFECTION As String,  _
                    ByVal ALLERGY1 As String,  _
                    ByVal ALLERGY2 As String,  _
                    ByVal ALLERGY3 As String,  _
                    ByVal ALLERGY4 As String,  _
                    ByVal ALLERGY5 As String,  _
                    ByVal ALLERGY6 As String,  _
                    ByVal OTHER_ALLERGY As String,  _
                    ByVal LAST_OUT_HSP_DT As Date,  _
                    ByVal LAST_SELF_OTHER_HSP_DIV As String,  _
                    ByVal COMMENT As String,  _
                    ByVal EXCLUDE_STATISTICS_FLG As Integer,  _
                    ByVal REG_STATUS_CD As String,  _
                    ByVal REG_FINISHED_DT As Date,  _
                    ByVal REG_PERSON_CD As String,  _
                    ByVal DISEASE_COUNT As Integer,  _
                    ByVal OPE_COUNT As Integer,  _
                    ByVal CARE_COUNT As Integer,  _
                    ByVal TEST_COUNT As Integer,  _
                    ByVal ASST_ITM1_COUNT As Integer,  _
                    ByVal ASST_ITM2_COUNT As Integer,  _
                    ByVal CB_COUNT As Integer,  _
                    ByVal EMERGENCY_COUNT As Integer,  _
                    ByVal OTHER_DEPT_COUNT As Integer,  _
                    ByVal MED_COST_COUNT As Integer,  _
                    ByVal HOUSEHOLDER_NM As String,  _
                    ByVal RELATION_CD As String,  _
                    ByVal TAKE_AMBULANCE_CHK As String,  _
                    ByVal PLAN_EMERGENCY_CD As String,  _
                    ByVal CLINICAL_TRIAL_CHK As String,  _
                    ByVal CNR_REG_COUNT As Integer,  _
                    ByVal CNR_REG_EXPECTED_COUNT As Integer,  _
                    ByVal SAME_DISEASE_LAST_HSP_DT As Date,  _
                    ByVal REMARKS As String,  _
                    ByVal HSP_INFECTION_CHK As String,  _
                    ByVal DISEASE_READMISSION_FLG As Integer,  _
                    ByVal PATH_COUNT As Integer,  _
                    ByVal PAST_JOB_CD As String,  _
                    ByVal LIVE_TOGETHER_STATE_CD As String,  _
                    ByVal INTRODUCTION_CHK As String,  _
                    ByVal TIME_OUT_FLG As Integer,  _
                    ByVal DATA_CAPTURE_DT As Date,  _
                    ByVal NEW_REG_DT As Date,  _
                    ByVal LASTUPDUSER_CD As String,  _
                    ByVal LASTUPD_DT As Date) As LORRIRIA_CHRow
            Dim rowLORRIRIA_CHRow As LORRIRIA_CHRow = CType(Me.NewRow,LORRIRIA_CHRow)
            Dim columnValuesArray() As Object = New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_FLG, OUT_HSP_FLG, MAIN_DPM_FLG, ZIP_CD, AREA_CD, ADDRESS_NM, TELNUMBER, READMISSION_FLG, HSP_AIM_CD, HSP_FORM_CD, INTRODUCED_CD, INTRODUCED_NM, INTRODUCED_DOCTOR_NM, INTRODUCED_REMARKS, REFERENCE_CD, REFERENCE_NM, REFERENCE_DOCTOR_NM, REFERENCE_REMARKS, START_CNL_CD, START_DT, START_TIME, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_TIME, END_AGE, END_MONTH_AGE, END_DAY_AGE, HSP_DAYS, END_CNL_CD, END_OUTCOME_CD, STATURE, WEIGHT, INSURANCE_CD1, INSURANCE_CD2, INSURANCE_CD3, CURRENT_JOB_CD, FIRST_DIAGNOSIS_DT, OTHER_DEPT_CHK, BLOOD_TRAN_CHK, OPE_CHK, DPC_CD, TOTAL_MED_COST, INFECTION1, INFECTION2, INFECTION3, INFECTION4, INFECTION5, INFECTION6, OTHER_INFECTION, ALLERGY1, ALLERGY2, ALLERGY3, ALLERGY4, ALLERGY5, ALLERGY6, OTHER_ALLERGY, LAST_OUT_HSP_DT, LAST_SELF_OTHER_HSP_DIV, COMMENT, EXCLUDE_STATISTICS_FLG, REG_STATUS_CD, REG_FINISHED_DT, REG_PERSON_CD, DISEASE_COUNT, OPE_COUNT, CARE_COUNT, TEST_COUNT, ASST_ITM1_COUNT, ASST_ITM2_COUNT, CB_COUNT, EMERGENCY_COUNT, OTHER_DEPT_COUNT, MED_COST_COUNT, HOUSEHOLDER_NM, RELATION_CD, TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, CNR_REG_COUNT, CNR_REG_EXPECTED_COUNT, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK, DISEASE_READMISSION_FLG, PATH_COUNT, PAST_JOB_CD, LIVE_TOGETHER_STATE_CD, INTRODUCTION_CHK, TIME_OUT_FLG, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT}
            rowLORRIRIA_CHRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLORRIRIA_CHRow)
            Return rowLORRIRIA_CHRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPATIENT_NOHSP_HISTORY_NOCH_NO(ByVal PATIENT_NO As String, ByVal HSP_HISTORY_NO As Integer, ByVal CH_NO As Integer) As LORRIRIA_CHRow
            Return CType(Me.Rows.Find(New Object() {PATIENT_NO, HSP_HISTORY_NO, CH_NO}),LORRIRIA_CHRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LORRIRIA_CHDataTable = CType(MyBase.Clone,LORRIRIA_CHDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LORRIRIA_CHDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPATIENT_NO = MyBase.Columns("PATIENT_NO")
            Me.columnHSP_HISTORY_NO = MyBase.Columns("HSP_HISTORY_NO")
            Me.columnCH_NO = MyBase.Columns("CH_NO")
            Me.columnBYOREKI_NO = MyBase.Columns("BYOREKI_NO")
            Me.columnDEPT_CD = MyBase.Columns("DEPT_CD")
            Me.columnWARD_CD = MyBase.Columns("WARD_CD")
            Me.columnDOCTOR_CD = MyBase.Columns("DOCTOR_CD")
            Me.columnHSP_FLG = MyBase.Columns("HSP_FLG")
            Me.columnOUT_HSP_FLG = MyBase.Columns("OUT_HSP_FLG")
            Me.columnMAIN_DPM_FLG = MyBase.Columns("MAIN_DPM_FLG")
            Me.columnZIP_CD = MyBase.Columns("ZIP_CD")
            Me.columnAREA_CD = MyBase.Columns("AREA_CD")
            Me.columnADDRESS_NM = MyBase.Columns("ADDRESS_NM")
            Me.columnTELNUMBER = MyBase.Columns("TELNUMBER")
            Me.columnREADMISSION_FLG = MyBase.Columns("READMISSION_FLG")
            Me.columnHSP_AIM_CD = MyBase.Columns("HSP_AIM_CD")
            Me.columnHSP_FORM_CD = MyBase.Columns("HSP_FORM_CD")
            Me.columnINTRODUCED_CD = MyBase.Columns("INTRODUCED_CD")
            Me.columnINTRODUCED_NM = MyBase.Columns("INTRODUCED_NM")
            Me.columnINTRODUCED_DOCTOR_NM = MyBase.Columns("INTRODUCED_DOCTOR_NM")
            Me.columnINTRODUCED_REMARKS = MyBase.Columns("INTRODUCED_REMARKS")
            Me.columnREFERENCE_CD = MyBase.Columns("REFERENCE_CD")
            Me.columnREFERENCE_NM = MyBase.Columns("REFERENCE_NM")
            Me.columnREFERENCE_DOCTOR_NM = MyBase.Columns("REFERENCE_DOCTOR_NM")
            Me.columnREFERENCE_REMARKS = MyBase.Columns("REFERENCE_REMARKS")
            Me.columnSTART_CNL_CD = MyBase.Columns("START_CNL_CD")
            Me.columnSTART_DT = MyBase.Columns("START_DT")
            Me.columnSTART_TIME = MyBase.Columns("START_TIME")
            Me.columnSTART_AGE = MyBase.Columns("START_AGE")
            Me.columnSTART_MONTH_AGE = MyBase.Columns("START_MONTH_AGE")
            Me.columnSTART_DAY_AGE = MyBase.Columns("START_DAY_AGE")
            Me.columnEND_DT = MyBase.Columns("END_DT")
            Me.columnEND_TIME = MyBase.Columns("END_TIME")
            Me.columnEND_AGE = MyBase.Columns("END_AGE")
            Me.columnEND_MONTH_AGE = MyBase.Columns("END_MONTH_AGE")
            Me.columnEND_DAY_AGE = MyBase.Columns("END_DAY_AGE")
            Me.columnHSP_DAYS = MyBase.Columns("HSP_DAYS")
            Me.columnEND_CNL_CD = MyBase.Columns("END_CNL_CD")
            Me.columnEND_OUTCOME_CD = MyBase.Columns("END_OUTCOME_CD")
            Me.columnSTATURE = MyBase.Columns("STATURE")
            Me.columnWEIGHT = MyBase.Columns("WEIGHT")
            Me.columnINSURANCE_CD1 = MyBase.Columns("INSURANCE_CD1")
            Me.columnINSURANCE_CD2 = MyBase.Columns("INSURANCE_CD2")
            Me.columnINSURANCE_CD3 = MyBase.Columns("INSURANCE_CD3")
            Me.columnCURRENT_JOB_CD = MyBase.Columns("CURRENT_JOB_CD")
            Me.columnFIRST_DIAGNOSIS_DT = MyBase.Columns("FIRST_DIAGNOSIS_DT")
            Me.columnOTHER_DEPT_CHK = MyBase.Columns("OTHER_DEPT_CHK")
            Me.columnBLOOD_TRAN_CHK = MyBase.Columns("BLOOD_TRAN_CHK")
            Me.columnOPE_CHK = MyBase.Columns("OPE_CHK")
            Me.columnDPC_CD = MyBase.Columns("DPC_CD")
            Me.columnTOTAL_MED_COST = MyBase.Columns("TOTAL_MED_COST")
            Me.columnINFECTION1 = MyBase.Columns("INFECTION1")
            Me.columnINFECTION2 = MyBase.Columns("INFECTION2")
            Me.columnINFECTION3 = MyBase.Columns("INFECTION3")
            Me.columnINFECTION4 = MyBase.Columns("INFECTION4")
            Me.columnINFECTION5 = MyBase.Columns("INFECTION5")
            Me.columnINFECTION6 = MyBase.Columns("INFECTION6")
            Me.columnOTHER_INFECTION = MyBase.Columns("OTHER_INFECTION")
            Me.columnALLERGY1 = MyBase.Columns("ALLERGY1")
            Me.columnALLERGY2 = MyBase.Columns("ALLERGY2")
            Me.columnALLERGY3 = MyBase.Columns("ALLERGY3")
            Me.columnALLERGY4 = MyBase.Columns("ALLERGY4")
            Me.columnALLERGY5 = MyBase.Columns("ALLERGY5")
            Me.columnALLERGY6 = MyBase.Columns("ALLERGY6")
            Me.columnOTHER_ALLERGY = MyBase.Columns("OTHER_ALLERGY")
            Me.columnLAST_OUT_HSP_DT = MyBase.Columns("LAST_OUT_HSP_DT")
            Me.columnLAST_SELF_OTHER_HSP_DIV = MyBase.Columns("LAST_SELF_OTHER_HSP_DIV")
            Me.columnCOMMENT = MyBase.Columns("COMMENT")
            Me.columnEXCLUDE_STATISTICS_FLG = MyBase.Columns("EXCLUDE_STATISTICS_FLG")
            Me.columnREG_STATUS_CD = MyBase.Columns("REG_STATUS_CD")
            Me.columnREG_FINISHED_DT = MyBase.Columns("REG_FINISHED_DT")
            Me.columnREG_PERSON_CD = MyBase.Columns("REG_PERSON_CD")
            Me.columnDISEASE_COUNT = MyBase.Columns("DISEASE_COUNT")
            Me.columnOPE_COUNT = MyBase.Columns("OPE_COUNT")
            Me.columnCARE_COUNT = MyBase.Columns("CARE_COUNT")
            Me.columnTEST_COUNT = MyBase.Columns("TEST_COUNT")
            Me.columnASST_ITM1_COUNT = MyBase.Columns("ASST_ITM1_COUNT")
            Me.columnASST_ITM2_COUNT = MyBase.Columns("ASST_ITM2_COUNT")
            Me.columnCB_COUNT = MyBase.Columns("CB_COUNT")
            Me.columnEMERGENCY_COUNT = MyBase.Columns("EMERGENCY_COUNT")
            Me.columnOTHER_DEPT_COUNT = MyBase.Columns("OTHER_DEPT_COUNT")
            Me.columnMED_COST_COUNT = MyBase.Columns("MED_COST_COUNT")
            Me.columnHOUSEHOLDER_NM = MyBase.Columns("HOUSEHOLDER_NM")
            Me.columnRELATION_CD = MyBase.Columns("RELATION_CD")
            Me.columnTAKE_AMBULANCE_CHK = MyBase.Columns("TAKE_AMBULANCE_CHK")
            Me.columnPLAN_EMERGENCY_CD = MyBase.Columns("PLAN_EMERGENCY_CD")
            Me.columnCLINICAL_TRIAL_CHK = MyBase.Columns("CLINICAL_TRIAL_CHK")
            Me.columnCNR_REG_COUNT = MyBase.Columns("CNR_REG_COUNT")
            Me.columnCNR_REG_EXPECTED_COUNT = MyBase.Columns("CNR_REG_EXPECTED_COUNT")
            Me.columnSAME_DISEASE_LAST_HSP_DT = MyBase.Columns("SAME_DISEASE_LAST_HSP_DT")
            Me.columnREMARKS = MyBase.Columns("REMARKS")
            Me.columnHSP_INFECTION_CHK = MyBase.Columns("HSP_INFECTION_CHK")
            Me.columnDISEASE_READMISSION_FLG = MyBase.Columns("DISEASE_READMISSION_FLG")
            Me.columnPATH_COUNT = MyBase.Columns("PATH_COUNT")
            Me.columnPAST_JOB_CD = MyBase.Columns("PAST_JOB_CD")
            Me.columnLIVE_TOGETHER_STATE_CD = MyBase.Columns("LIVE_TOGETHER_STATE_CD")
            Me.columnINTRODUCTION_CHK = MyBase.Columns("INTRODUCTION_CHK")
            Me.columnTIME_OUT_FLG = MyBase.Columns("TIME_OUT_FLG")
            Me.columnDATA_CAPTURE_DT = MyBase.Columns("DATA_CAPTURE_DT")
            Me.columnNEW_REG_DT = MyBase.Columns("NEW_REG_DT")
            Me.columnLASTUPDUSER_CD = MyBase.Columns("LASTUPDUSER_CD")
            Me.columnLASTUPD_DT = MyBase.Columns("LASTUPD_DT")
        End Sub
        
    End Class
    
End Class
