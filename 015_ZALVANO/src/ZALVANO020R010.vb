Imports ZALVANO.clsZALVANO020F010

''' <summary>
''' Builds the overdue-return report. It chooses the checked-out or hospital-stay work table
''' from UnitCd, writes one header and the detail rows, then runs the spreadsheet template. The
''' fields strCndInfo and peUpdMode hold per-run state.
''' </summary>
Public Class ZALVANO020R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' Used for logging, the form name and the user ID on every run. Dispose clears it, after
    ''' which exeReport throws NullReferenceException at its first log call.
    ''' </summary>
    Private pFrm As ZALVANO020F010 = Nothing
    Private strCndInfo As ConditionInfo_Return

    ''' <summary>
    ''' getHeaderData uses this in two ways: always as TITLE_NM, and as COMMENT_TOP whenever no
    ''' setting record exists or the stored COMMENT_TOP is null or empty. Changing it changes both
    ''' header fields.
    ''' </summary>
    Private Const LEDGERSHEET_TITLE As String = "返納督促一覧"

    ''' <summary>
    ''' Set on each run before it is read. Its default of 0 matches neither enum member.
    ''' </summary>
    Private peUpdMode As Enum_UpdMode

    Private strParm_Ch() As RptPrmInfo = New RptPrmInfo() {New RptPrmInfo("@HOST_NM", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@PRT_ID", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SORTKEY1", "SORTKEY1", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@GROUP1_DSPORDER", "GROUP1_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@GROUP1_CD", "GROUP1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@GROUP2_DSPORDER", "GROUP2_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@GROUP2_CD", "GROUP2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@DESTINATION1", "DESTINATION1", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@DESTINATION2", "DESTINATION2", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@PATIENT_NO", "PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_HISTORY_NO", "HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@CH_NO", "CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@PATIENT_NM", "PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@PATIENT_KNM", "PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@GENDER_NM", "GENDER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@BIRTH_DT", "BIRTH_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@HSP_DEPT_RNM", "HSP_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DEPT_RESPONSIBLE_PERSON", "HSP_DEPT_RESPONSIBLE_PERSON", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_WARD_RNM", "HSP_WARD_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_WARD_RESPONSIBLE_PERSON", "HSP_WARD_RESPONSIBLE_PERSON", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DOCTOR_NM", "HSP_DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_HSP_CNL_RNM", "HSP_HSP_CNL_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_HSP_CNL_RNM", "CH_HSP_CNL_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DT", "HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@OUT_HSP_DT", "OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@OUT_HSP_CNL_NM", "OUT_HSP_CNL_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@OUT_HSP_OUTCOME_NM", "OUT_HSP_OUTCOME_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DAYS", "HSP_DAYS", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@BYOREKI_NO", "BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_DEPT_RNM", "CH_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_DEPT_RESPONSIBLE_PERSON", "CH_DEPT_RESPONSIBLE_PERSON", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_WARD_RNM", "CH_WARD_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_WARD_RESPONSIBLE_PERSON", "CH_WARD_RESPONSIBLE_PERSON", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_DOCTOR_NM", "CH_DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@START_DT", "START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@START_AGE", "START_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@START_MONTH_AGE", "START_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@START_DAY_AGE", "START_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@END_DT", "END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@END_AGE", "END_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@END_MONTH_AGE", "END_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@END_DAY_AGE", "END_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@CH_HSP_DAYS", "CH_HSP_DAYS", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@CH_FROM_CNG_DEPT_RNM", "CH_FROM_CNG_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_TO_CNG_DEPT_RNM", "CH_TO_CNG_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@MNGSTATUS1_RNM", "MNGSTATUS1_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MNGSTATUS1_RNM", "SUMMARY_MNGSTATUS1_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MAKER_NM", "SUMMARY_MAKER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@COMMENT", "COMMENT", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@FROM_INTERVAL", "FROM_INTERVAL", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@TO_INTERVAL", "TO_INTERVAL", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@PASSEDDAYS", "PASSEDDAYS", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_DEPT_CD", "HSP_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DEPT_NM", "HSP_DEPT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DEPT_DSPORDER", "HSP_DEPT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_WARD_CD", "HSP_WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_WARD_NM", "HSP_WARD_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_WARD_DSPORDER", "HSP_WARD_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_DOCTOR_CD", "HSP_DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DOCTOR_DSPORDER", "HSP_DOCTOR_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_STAFFDIV_NM", "HSP_STAFFDIV_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_DEPT_CD", "CH_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_DEPT_NM", "CH_DEPT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_DEPT_DSPORDER", "CH_DEPT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@CH_WARD_CD", "CH_WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_WARD_NM", "CH_WARD_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_WARD_DSPORDER", "CH_WARD_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@CH_DOCTOR_CD", "CH_DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_DOCTOR_DSPORDER", "CH_DOCTOR_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@CH_STAFFDIV_NM", "CH_STAFFDIV_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MAKER_CD", "SUMMARY_MAKER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MAKER_STAFFDIV_NM", "SUMMARY_MAKER_STAFFDIV_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MAKER_DSPORDER", "SUMMARY_MAKER_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_MAIN_DOCTOR_NM", "HSP_MAIN_DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_MAIN_DOCTOR_NM", "CH_MAIN_DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@GENDER_CD", "GENDER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNL_CD", "HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@OUT_HSP_CNL_CD", "OUT_HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@OUT_HSP_OUTCOME_CD", "OUT_HSP_OUTCOME_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@START_CNL_CD", "START_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@END_CNL_CD", "END_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@END_OUTCOME_CD", "END_OUTCOME_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_FROM_CNG_DEPT_CD", "CH_FROM_CNG_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CH_TO_CNG_DEPT_CD", "CH_TO_CNG_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@MNGSTATUS_CD", "MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MNGSTATUS_CD", "SUMMARY_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@OUT_HSP_CNL_DSPORDER", "OUT_HSP_CNL_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@OUT_HSP_OUTCOME_DSPORDER", "OUT_HSP_OUTCOME_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@LASTUPDUSER_CD", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@LASTUPD_DT", Nothing, TELREMEX.clsDB.Enum_dbType.dbDateTime)}

    ''' <summary>
    ''' Insert parameters for MTW_URGEDBACK_RTN_HSP, with the same rules as strParm_Ch. The two
    ''' lists are not interchangeable: this one has READMISSION_FLG and the five HSP_CNGn
    ''' columns, while the Ch list has START_ and END_ ages instead.
    ''' </summary>
    Private strParm_Hsp() As RptPrmInfo = New RptPrmInfo() {New RptPrmInfo("@HOST_NM", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@PRT_ID", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SORTKEY1", "SORTKEY1", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@GROUP1_DSPORDER", "GROUP1_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@GROUP1_CD", "GROUP1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@GROUP2_DSPORDER", "GROUP2_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@GROUP2_CD", "GROUP2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@DESTINATION1", "DESTINATION1", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@DESTINATION2", "DESTINATION2", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@PATIENT_NO", "PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_HISTORY_NO", "HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@CH_NO", "CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@PATIENT_NM", "PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@PATIENT_KNM", "PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@GENDER_NM", "GENDER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@BIRTH_DT", "BIRTH_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@BYOREKI_NO", "BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DEPT_RNM", "HSP_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DEPT_RESPONSIBLE_PERSON", "HSP_DEPT_RESPONSIBLE_PERSON", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_WARD_RNM", "HSP_WARD_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_WARD_RESPONSIBLE_PERSON", "HSP_WARD_RESPONSIBLE_PERSON", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DOCTOR_NM", "HSP_DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_HSP_CNL_RNM", "HSP_HSP_CNL_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@READMISSION_FLG", "READMISSION_FLG", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_AIM_RNM", "HSP_AIM_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_FORM_RNM", "HSP_FORM_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DT", "HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@HSP_AGE", "HSP_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_MONTH_AGE", "HSP_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_DAY_AGE", "HSP_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@OUT_HSP_DT", "OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@OUT_HSP_AGE", "OUT_HSP_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@OUT_HSP_MONTH_AGE", "OUT_HSP_MONTH_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@OUT_HSP_DAY_AGE", "OUT_HSP_DAY_AGE", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@OUT_HSP_CNL_NM", "OUT_HSP_CNL_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@OUT_HSP_OUTCOME_NM", "OUT_HSP_OUTCOME_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DAYS", "HSP_DAYS", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@INTRODUCED_NM", "INTRODUCED_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@REFERENCE_NM", "REFERENCE_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CHANGE_DEPT_CHK_NM", "CHANGE_DEPT_CHK_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HOLD_DEPT_CHK_NM", "HOLD_DEPT_CHK_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG1_DEPT_RNM", "HSP_CNG1_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG1_START_DT", "HSP_CNG1_START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@HSP_CNG2_DEPT_RNM", "HSP_CNG2_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG2_START_DT", "HSP_CNG2_START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@HSP_CNG3_DEPT_RNM", "HSP_CNG3_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG3_START_DT", "HSP_CNG3_START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@HSP_CNG4_DEPT_RNM", "HSP_CNG4_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG4_START_DT", "HSP_CNG4_START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@HSP_CNG5_DEPT_RNM", "HSP_CNG5_DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG5_START_DT", "HSP_CNG5_START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
                                        New RptPrmInfo("@MNGSTATUS1_RNM", "MNGSTATUS1_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MNGSTATUS1_RNM", "SUMMARY_MNGSTATUS1_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MAKER_NM", "SUMMARY_MAKER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@COMMENT", "COMMENT", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@FROM_INTERVAL", "FROM_INTERVAL", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@TO_INTERVAL", "TO_INTERVAL", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@PASSEDDAYS", "PASSEDDAYS", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_DEPT_CD", "HSP_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DEPT_NM", "HSP_DEPT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DEPT_DSPORDER", "HSP_DEPT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_WARD_CD", "HSP_WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_WARD_NM", "HSP_WARD_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_WARD_DSPORDER", "HSP_WARD_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_DOCTOR_CD", "HSP_DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_DOCTOR_DSPORDER", "HSP_DOCTOR_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_STAFFDIV_NM", "HSP_STAFFDIV_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MAKER_CD", "SUMMARY_MAKER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MAKER_DSPORDER", "SUMMARY_MAKER_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@HSP_MAIN_DOCTOR_NM", "HSP_MAIN_DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@GENDER_CD", "GENDER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_AIM_CD", "HSP_AIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_FORM_CD", "HSP_FORM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNL_CD", "HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@OUT_HSP_CNL_CD", "OUT_HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@OUT_HSP_OUTCOME_CD", "OUT_HSP_OUTCOME_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@CHANGE_DEPT_CHK", "CHANGE_DEPT_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HOLD_DEPT_CHK", "HOLD_DEPT_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG1_DEPT_CD", "HSP_CNG1_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG2_DEPT_CD", "HSP_CNG2_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG3_DEPT_CD", "HSP_CNG3_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG4_DEPT_CD", "HSP_CNG4_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@HSP_CNG5_DEPT_CD", "HSP_CNG5_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@MNGSTATUS_CD", "MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@SUMMARY_MNGSTATUS_CD", "SUMMARY_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@OUT_HSP_CNL_DSPORDER", "OUT_HSP_CNL_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@OUT_HSP_OUTCOME_DSPORDER", "OUT_HSP_OUTCOME_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
                                        New RptPrmInfo("@LASTUPDUSER_CD", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
                                        New RptPrmInfo("@LASTUPD_DT", Nothing, TELREMEX.clsDB.Enum_dbType.dbDateTime)}

    ''' <summary>
    ''' Only the form is stored here. The reference is not checked, so a Nothing form is accepted
    ''' and fails only at the first pFrm.log call in exeReport. strCndInfo and peUpdMode stay unset
    ''' until exeReport assigns them.
    ''' </summary>
    Public Sub New(ByVal pForm As ZALVANO020F010)
        pFrm = pForm
    End Sub

    ''' <summary>
    ''' Only references are released here. With disposing False nothing is done.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pFrm = Nothing
            ' This repeats the reset that the Finally block of exeReport already performs at the
            ' end of each run.
            strCndInfo = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        ' Once the references are released, the object is removed from the finalization queue, so
        ' the runtime will not call its finalizer later.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Returns True once the detail rows are committed and AcPrint succeeds. It returns False in
    ''' two cases: no print setting exists for the form name and print ID, or AcPrint reports
    ''' failure. Any exception is rethrown. The order of steps matters: the setting lookup needs the
    ''' header's PRT_ID, and the header needs the condition that comes with the data. Only then is
    ''' the work table cleared, the header inserted, the rows inserted and the report produced.
    ''' pValuePrint is only passed on to the clsReportFunc constructor.
    ''' </summary>
    Public Function exeReport(ByVal pValuePrint As Boolean) As Boolean

        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "exeReport", "印刷・プレビュー処理（返納督促一覧） Start")

        ' The locals start as Nothing so the Finally block can clear them whichever step
        ' failed.
        Dim strFileNm As String = Nothing
        ' Reads the print setting that supplies FILE_NM, REPORT_NM and NUMBERPRINTED, which are
        ' used later in the run.
        Dim pAccs As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim pDatXrepSeet As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        ' The header object is used twice: its PRT_ID drives the print-setting lookup, and the
        ' object itself is inserted by exeHeaderIns.
        Dim pDatXrepHd As BRIVIVEL.datHeader = Nothing
        Dim cmnRepFnc As BRIVIVEL.clsCom = Nothing
        Dim pCls As clsZALVANO020F010 = Nothing
        Dim arrlstRet As ArrayList = Nothing
        Dim dtRetrun As DataTable = Nothing

        ' The Catch below only rethrows. The Finally block does the real work, clearing the locals
        ' and the condition field on success, on an early Return False and on an exception alike.
        Try
            '印刷処理開始
            pAccs = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS()
            ' Used only to turn the template file name from the print setting into a report path.
            cmnRepFnc = New BRIVIVEL.clsCom()
            ' Supplies both the print data through GetPrintDataReturn and the work-table cleanup
            ' through DelWorkTbl. Both calls take the form, not the cmDB connection opened further
            ' down.
            pCls = New clsZALVANO020F010

            '印刷・プレビュー処理に使用するデータを取得する
            arrlstRet = pCls.GetPrintDataReturn(pFrm)

            '各データを取り出す
            dtRetrun = CType(arrlstRet(0), DataTable)
            ' setParm reads strCndInfo.PrtId_Report for every row, so this field must be set
            ' before the row loop. The Finally block clears it again, which means setParm only
            ' works during a run of exeReport.
            strCndInfo = CType(arrlstRet(1), ConditionInfo_Return)

            '更新モード取得
            Select Case strCndInfo.UnitCd
                ' UnitCd is compared as text: only the string "0" selects the checked-out
                ' table. Any other value, including an empty or Nothing code, selects the
                ' hospital-stay table.
                Case 0.ToString
                    ' For example, a UnitCd of "0" lands here. The run then inserts into
                    ' MTW_URGEDBACK_RTN_CH using the strParm_Ch list.
                    peUpdMode = Enum_UpdMode.Ch
                Case Else
                    ' For example, "1", "00" and " 0" all land here, because the comparison with
                    ' "0" is exact text equality. The run then uses MTW_URGEDBACK_RTN_HSP and
                    ' strParm_Hsp.
                    peUpdMode = Enum_UpdMode.Hsp
            End Select

            '#0 (1)ヘッダーデータ作成
            pDatXrepHd = getHeaderData(strCndInfo)

            'EXCEL設定情報取得
            pDatXrepSeet = pAccs.getAccessSettingOneRec(pFrm.Name, pDatXrepHd.PRT_ID)
            ' A missing setting ends the run before any database connection is opened, so the work
            ' table is neither cleared nor written. The Finally block still runs and resets
            ' strCndInfo.
            If pDatXrepSeet Is Nothing Then
                Return False
            End If

            'テンプレートパスのセット
            strFileNm = cmnRepFnc.setReportPath(pDatXrepSeet.FILE_NM)

            '#1 (2)ヘッダーテーブルインサート + エラーチェック
            Using cmDB As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' The form is cast to TELREMEX.frmBase, so ZALVANO020F010 must derive from it or
                ' the cast throws InvalidCastException. Both objects are disposed when the Using
                ' blocks end, reportClass before cmDB, including on Return False and on
                ' exceptions.
                Using reportClass As BRIVIVEL.clsReportFunc = New BRIVIVEL.clsReportFunc(CType(pFrm, TELREMEX.frmBase), strFileNm, pDatXrepSeet.REPORT_NM, pValuePrint)
                    With cmDB

                        '直近データを削除
                        pCls.DelWorkTbl(pFrm)

                        'ヘッダーインサート
                        reportClass.exeHeaderIns(cmDB, pDatXrepHd, True)

                        ' DelWorkTbl and exeHeaderIns above run before the transaction is begun,
                        ' so they are outside the transaction that the row loop commits or rolls
                        ' back.
                        Dim strSql As String = Nothing
                        ' paramLst refers directly to one of the two field arrays. setParm only
                        ' reads the entries, so a run leaves the shared arrays unchanged.
                        Dim paramLst As RptPrmInfo() = Nothing

                        ' Anything other than Ch, including the hospital-stay mode, uses the
                        ' HSP table and parameter list.
                        Select Case peUpdMode
                            ' Ch is reached only when UnitCd was exactly the string "0".
                            Case Enum_UpdMode.Ch
                                ' Column names and VALUES placeholders pair by position, and every
                                ' placeholder has an entry of the same name in strParm_Ch. Adding
                                ' a column means editing both lists here, adding an entry to
                                ' strParm_Ch and making sure the data table supplies the source
                                ' column.
                                strSql = "INSERT INTO MTW_URGEDBACK_RTN_CH(HOST_NM ,PRT_ID ,SORTKEY1 ,GROUP1_DSPORDER ,GROUP1_CD ,GROUP2_DSPORDER ,GROUP2_CD ,DESTINATION1 ,DESTINATION2 ,PATIENT_NO ,HSP_HISTORY_NO ,CH_NO ,PATIENT_NM ,PATIENT_KNM ,GENDER_NM ,BIRTH_DT ,HSP_DEPT_RNM ,HSP_DEPT_RESPONSIBLE_PERSON ,HSP_WARD_RNM ,HSP_WARD_RESPONSIBLE_PERSON ,HSP_DOCTOR_NM ,HSP_HSP_CNL_RNM ,CH_HSP_CNL_RNM ,HSP_DT ,OUT_HSP_DT ,OUT_HSP_CNL_NM ,OUT_HSP_OUTCOME_NM ,HSP_DAYS ,BYOREKI_NO ,CH_DEPT_RNM ,CH_DEPT_RESPONSIBLE_PERSON ,CH_WARD_RNM ,CH_WARD_RESPONSIBLE_PERSON ,CH_DOCTOR_NM ,START_DT ,START_AGE ,START_MONTH_AGE ,START_DAY_AGE ,END_DT ,END_AGE ,END_MONTH_AGE ,END_DAY_AGE ,CH_HSP_DAYS ,CH_FROM_CNG_DEPT_RNM ,CH_TO_CNG_DEPT_RNM ,MNGSTATUS1_RNM ,SUMMARY_MNGSTATUS1_RNM ,SUMMARY_MAKER_NM ,COMMENT ,FROM_INTERVAL ,TO_INTERVAL ,PASSEDDAYS ,HSP_DEPT_CD ,HSP_DEPT_NM ,HSP_DEPT_DSPORDER ,HSP_WARD_CD ,HSP_WARD_NM ,HSP_WARD_DSPORDER ,HSP_DOCTOR_CD ,HSP_DOCTOR_DSPORDER ,HSP_STAFFDIV_NM ,CH_DEPT_CD ,CH_DEPT_NM ,CH_DEPT_DSPORDER ,CH_WARD_CD ,CH_WARD_NM ,CH_WARD_DSPORDER ,CH_DOCTOR_CD ,CH_DOCTOR_DSPORDER ,CH_STAFFDIV_NM ,SUMMARY_MAKER_CD ,SUMMARY_MAKER_STAFFDIV_NM ,SUMMARY_MAKER_DSPORDER ,HSP_MAIN_DOCTOR_NM ,CH_MAIN_DOCTOR_NM ,GENDER_CD ,HSP_CNL_CD ,OUT_HSP_CNL_CD ,OUT_HSP_OUTCOME_CD ,START_CNL_CD ,END_CNL_CD ,END_OUTCOME_CD ,CH_FROM_CNG_DEPT_CD ,CH_TO_CNG_DEPT_CD ,MNGSTATUS_CD ,SUMMARY_MNGSTATUS_CD ,OUT_HSP_CNL_DSPORDER ,OUT_HSP_OUTCOME_DSPORDER ,LASTUPDUSER_CD ,LASTUPD_DT  )VALUES(@HOST_NM,@PRT_ID,@SORTKEY1,@GROUP1_DSPORDER,@GROUP1_CD,@GROUP2_DSPORDER,@GROUP2_CD,@DESTINATION1,@DESTINATION2,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@PATIENT_NM,@PATIENT_KNM,@GENDER_NM,@BIRTH_DT,@HSP_DEPT_RNM,@HSP_DEPT_RESPONSIBLE_PERSON,@HSP_WARD_RNM,@HSP_WARD_RESPONSIBLE_PERSON,@HSP_DOCTOR_NM,@HSP_HSP_CNL_RNM,@CH_HSP_CNL_RNM,@HSP_DT,@OUT_HSP_DT,@OUT_HSP_CNL_NM,@OUT_HSP_OUTCOME_NM,@HSP_DAYS,@BYOREKI_NO,@CH_DEPT_RNM,@CH_DEPT_RESPONSIBLE_PERSON,@CH_WARD_RNM,@CH_WARD_RESPONSIBLE_PERSON,@CH_DOCTOR_NM,@START_DT,@START_AGE,@START_MONTH_AGE,@START_DAY_AGE,@END_DT,@END_AGE,@END_MONTH_AGE,@END_DAY_AGE,@CH_HSP_DAYS,@CH_FROM_CNG_DEPT_RNM,@CH_TO_CNG_DEPT_RNM,@MNGSTATUS1_RNM,@SUMMARY_MNGSTATUS1_RNM,@SUMMARY_MAKER_NM,@COMMENT,@FROM_INTERVAL,@TO_INTERVAL,@PASSEDDAYS,@HSP_DEPT_CD,@HSP_DEPT_NM,@HSP_DEPT_DSPORDER,@HSP_WARD_CD,@HSP_WARD_NM,@HSP_WARD_DSPORDER,@HSP_DOCTOR_CD,@HSP_DOCTOR_DSPORDER,@HSP_STAFFDIV_NM,@CH_DEPT_CD,@CH_DEPT_NM,@CH_DEPT_DSPORDER,@CH_WARD_CD,@CH_WARD_NM,@CH_WARD_DSPORDER,@CH_DOCTOR_CD,@CH_DOCTOR_DSPORDER,@CH_STAFFDIV_NM,@SUMMARY_MAKER_CD,@SUMMARY_MAKER_STAFFDIV_NM,@SUMMARY_MAKER_DSPORDER,@HSP_MAIN_DOCTOR_NM,@CH_MAIN_DOCTOR_NM,@GENDER_CD,@HSP_CNL_CD,@OUT_HSP_CNL_CD,@OUT_HSP_OUTCOME_CD,@START_CNL_CD,@END_CNL_CD,@END_OUTCOME_CD,@CH_FROM_CNG_DEPT_CD,@CH_TO_CNG_DEPT_CD,@MNGSTATUS_CD,@SUMMARY_MNGSTATUS_CD,@OUT_HSP_CNL_DSPORDER,@OUT_HSP_OUTCOME_DSPORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"
                                paramLst = strParm_Ch

                            Case Else
                                ' Built like the Ch statement, but with the hospital-stay columns.
                                ' strParm_Hsp lists the same placeholder names in the same order,
                                ' so any change to this column list must be mirrored there.
                                strSql = "INSERT INTO MTW_URGEDBACK_RTN_HSP(HOST_NM ,PRT_ID ,SORTKEY1 ,GROUP1_DSPORDER ,GROUP1_CD ,GROUP2_DSPORDER ,GROUP2_CD ,DESTINATION1 ,DESTINATION2 ,PATIENT_NO ,HSP_HISTORY_NO ,CH_NO ,PATIENT_NM ,PATIENT_KNM ,GENDER_NM ,BIRTH_DT ,BYOREKI_NO ,HSP_DEPT_RNM ,HSP_DEPT_RESPONSIBLE_PERSON ,HSP_WARD_RNM ,HSP_WARD_RESPONSIBLE_PERSON ,HSP_DOCTOR_NM ,HSP_HSP_CNL_RNM ,READMISSION_FLG ,HSP_AIM_RNM ,HSP_FORM_RNM ,HSP_DT ,HSP_AGE ,HSP_MONTH_AGE ,HSP_DAY_AGE ,OUT_HSP_DT ,OUT_HSP_AGE ,OUT_HSP_MONTH_AGE ,OUT_HSP_DAY_AGE ,OUT_HSP_CNL_NM ,OUT_HSP_OUTCOME_NM ,HSP_DAYS ,INTRODUCED_NM ,REFERENCE_NM ,CHANGE_DEPT_CHK_NM ,HOLD_DEPT_CHK_NM ,HSP_CNG1_DEPT_RNM ,HSP_CNG1_START_DT ,HSP_CNG2_DEPT_RNM ,HSP_CNG2_START_DT ,HSP_CNG3_DEPT_RNM ,HSP_CNG3_START_DT ,HSP_CNG4_DEPT_RNM ,HSP_CNG4_START_DT ,HSP_CNG5_DEPT_RNM ,HSP_CNG5_START_DT ,MNGSTATUS1_RNM ,SUMMARY_MNGSTATUS1_RNM ,SUMMARY_MAKER_NM ,COMMENT ,FROM_INTERVAL ,TO_INTERVAL ,PASSEDDAYS ,HSP_DEPT_CD ,HSP_DEPT_NM ,HSP_DEPT_DSPORDER ,HSP_WARD_CD ,HSP_WARD_NM ,HSP_WARD_DSPORDER ,HSP_DOCTOR_CD ,HSP_DOCTOR_DSPORDER ,HSP_STAFFDIV_NM ,SUMMARY_MAKER_CD ,SUMMARY_MAKER_DSPORDER ,HSP_MAIN_DOCTOR_NM ,GENDER_CD ,HSP_AIM_CD ,HSP_FORM_CD ,HSP_CNL_CD ,OUT_HSP_CNL_CD ,OUT_HSP_OUTCOME_CD ,CHANGE_DEPT_CHK ,HOLD_DEPT_CHK ,HSP_CNG1_DEPT_CD ,HSP_CNG2_DEPT_CD ,HSP_CNG3_DEPT_CD ,HSP_CNG4_DEPT_CD ,HSP_CNG5_DEPT_CD ,MNGSTATUS_CD ,SUMMARY_MNGSTATUS_CD ,OUT_HSP_CNL_DSPORDER ,OUT_HSP_OUTCOME_DSPORDER ,LASTUPDUSER_CD ,LASTUPD_DT  )VALUES(@HOST_NM,@PRT_ID,@SORTKEY1,@GROUP1_DSPORDER,@GROUP1_CD,@GROUP2_DSPORDER,@GROUP2_CD,@DESTINATION1,@DESTINATION2,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@PATIENT_NM,@PATIENT_KNM,@GENDER_NM,@BIRTH_DT,@BYOREKI_NO,@HSP_DEPT_RNM,@HSP_DEPT_RESPONSIBLE_PERSON,@HSP_WARD_RNM,@HSP_WARD_RESPONSIBLE_PERSON,@HSP_DOCTOR_NM,@HSP_HSP_CNL_RNM,@READMISSION_FLG,@HSP_AIM_RNM,@HSP_FORM_RNM,@HSP_DT,@HSP_AGE,@HSP_MONTH_AGE,@HSP_DAY_AGE,@OUT_HSP_DT,@OUT_HSP_AGE,@OUT_HSP_MONTH_AGE,@OUT_HSP_DAY_AGE,@OUT_HSP_CNL_NM,@OUT_HSP_OUTCOME_NM,@HSP_DAYS,@INTRODUCED_NM,@REFERENCE_NM,@CHANGE_DEPT_CHK_NM,@HOLD_DEPT_CHK_NM,@HSP_CNG1_DEPT_RNM,@HSP_CNG1_START_DT,@HSP_CNG2_DEPT_RNM,@HSP_CNG2_START_DT,@HSP_CNG3_DEPT_RNM,@HSP_CNG3_START_DT,@HSP_CNG4_DEPT_RNM,@HSP_CNG4_START_DT,@HSP_CNG5_DEPT_RNM,@HSP_CNG5_START_DT,@MNGSTATUS1_RNM,@SUMMARY_MNGSTATUS1_RNM,@SUMMARY_MAKER_NM,@COMMENT,@FROM_INTERVAL,@TO_INTERVAL,@PASSEDDAYS,@HSP_DEPT_CD,@HSP_DEPT_NM,@HSP_DEPT_DSPORDER,@HSP_WARD_CD,@HSP_WARD_NM,@HSP_WARD_DSPORDER,@HSP_DOCTOR_CD,@HSP_DOCTOR_DSPORDER,@HSP_STAFFDIV_NM,@SUMMARY_MAKER_CD,@SUMMARY_MAKER_DSPORDER,@HSP_MAIN_DOCTOR_NM,@GENDER_CD,@HSP_AIM_CD,@HSP_FORM_CD,@HSP_CNL_CD,@OUT_HSP_CNL_CD,@OUT_HSP_OUTCOME_CD,@CHANGE_DEPT_CHK,@HOLD_DEPT_CHK,@HSP_CNG1_DEPT_CD,@HSP_CNG2_DEPT_CD,@HSP_CNG3_DEPT_CD,@HSP_CNG4_DEPT_CD,@HSP_CNG5_DEPT_CD,@MNGSTATUS_CD,@SUMMARY_MNGSTATUS_CD,@OUT_HSP_CNL_DSPORDER,@OUT_HSP_OUTCOME_DSPORDER,@LASTUPDUSER_CD,@LASTUPD_DT)"
                                paramLst = strParm_Hsp
                        End Select

                        'ワークテーブル登録処理
                        .ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
                        ' This Try guards only the row inserts and the commit. Its rollback cannot
                        ' reach the statements run before Begin or the printing step after the
                        ' commit.
                        Try
                            ' One INSERT is executed per data row. An empty table commits an
                            ' empty transaction and the report still runs with only the header
                            ' row.
                            For Each row As DataRow In dtRetrun.Rows
                                ' For a three-row table this sequence of setSQL, setParm and
                                ' execNonQuery runs three times inside the one transaction. The
                                ' three rows reach the work table only when the commit below
                                ' succeeds.
                                .setSQL(strSql, False)
                                ' A failed CInt or a missing column inside setParm surfaces here.
                                ' It sends control to the Catch, which rolls back every row
                                ' inserted so far in this run.
                                setParm(cmDB, row, paramLst)
                                .execNonQuery(False)
                            Next
                            ' The commit happens once, after the last row, so the detail rows are
                            ' kept all together or not at all.
                            .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                        Catch ex As Exception
                            ' Rollback is attempted only while statTran reports an open
                            ' transaction. Throw then rethrows the original exception with its
                            ' stack trace, so the caller sees the real failure rather than a
                            ' rollback error.
                            If .statTran() Then
                                .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            End If

                            Throw
                        End Try

                        'プレビュー以外
                        'エクセルファイルをオープンのままにすることがある為、終了判定を入れておく
                        If reportClass.AcPrint(pDatXrepSeet.NUMBERPRINTED) = False Then
                            ' Returning here still disposes reportClass and cmDB through the
                            ' Using blocks and runs the Finally block. The detail rows are
                            ' already committed at this point and stay in the work table.
                            Return False
                        End If

                    End With
                End Using
            End Using

        Catch ex As Exception

            ' This outer Catch rethrows unchanged. Exceptions from any step, including those from
            ' the rollback path, reach the caller after the Finally block has run.
            Throw
        Finally
            ' These resets run on every exit path: normal completion, either Return False, and a
            ' rethrown exception.
            strFileNm = Nothing
            pAccs = Nothing
            pDatXrepSeet = Nothing
            pDatXrepHd = Nothing
            cmnRepFnc = Nothing
            pCls = Nothing
            ' dtRetrun stays Nothing when GetPrintDataReturn throws, so Dispose is guarded.
            If dtRetrun IsNot Nothing Then
                dtRetrun.Dispose()
            End If
            dtRetrun = Nothing
            ' Only the DataTable is disposed. The ArrayList that held it and the condition is just
            ' dropped.
            arrlstRet = Nothing
            strCndInfo = Nothing

        End Try

        ' This is reached only when the settings lookup succeeded, every row was committed and
        ' AcPrint did not report failure.
        Return True

    End Function

    ''' <summary>
    ''' ヘッダー情報のデータセット
    ''' </summary>
    ''' <param name="strCondInfo">ConditionInfo構造体</param>
    ''' <returns>VkeyYear以外をセットしたdata</returns>
    ''' <remarks></remarks>
    Private Function getHeaderData(ByVal strCondInfo As clsZALVANO020F010.ConditionInfo_Return) As BRIVIVEL.datHeader

        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "getHeaderData", "ヘッダーデータ取得 Start")

        Dim pAccs As BRIVIVEL.clsXTM_PREMISES = Nothing
        Dim pDatSeet As BRIVIVEL.datPremises_OneRec = Nothing
        Dim pDatHead As BRIVIVEL.datHeader = Nothing

        Try

            ' A new header object is built for each call. Any field not assigned below keeps the
            ' default that datHeader gives it.
            pDatHead = New BRIVIVEL.datHeader
            ' Reads the comment settings stored for this form name. The second argument is the
            ' fixed value 1 on every call.
            pAccs = New BRIVIVEL.clsXTM_PREMISES

            '帳票設定情報（コメント系の値）取得
            pDatSeet = pAccs.getPremises_OneRec_DataClass(pFrm.Name, 1)

            '帳票設定データがある場合、帳票設定画面でのコメント値を使用
            '無い場合、帳票タイトルタイトルは帳票PG内で設定する値とする
            With pDatHead
                ' This is the same host name constant that setParm writes into each detail
                ' row.
                .HOST_NM = TELREMEX.clsConst.CST_HOST_NM
                ' This is the same PRT_ID that setParm writes into every detail row, so the
                ' header and the rows share one print ID.
                .PRT_ID = strCondInfo.PrtId_Report
                ' TITLE_NM is always the constant, even when a setting record exists. Only
                ' COMMENT_TOP can come from the record.
                .TITLE_NM = LEDGERSHEET_TITLE

                ' With a setting record, COMMENT_TOP falls back to the title only when the
                ' stored value is null or empty. COMMENT_RIGHT, COMMENT1 and COMMENT2 are
                ' copied as they are, even when empty.
                If pDatSeet IsNot Nothing Then
                    ' Example: a stored COMMENT_TOP of Nothing or "" gives the constant title. Any
                    ' non-empty text, even a single space, is used as stored.
                    If String.IsNullOrEmpty(pDatSeet.COMMENT_TOP) = True Then
                        .COMMENT_TOP = LEDGERSHEET_TITLE
                    Else
                        .COMMENT_TOP = pDatSeet.COMMENT_TOP
                    End If

                    ' COMMENT_LEFT is copied only when the destination is shown; otherwise it
                    ' keeps the datHeader default.
                    If strCondInfo.DspDestination = True Then
                        .COMMENT_LEFT = pDatSeet.COMMENT_LEFT
                    End If

                    .COMMENT_RIGHT = pDatSeet.COMMENT_RIGHT
                    .COMMENT1 = pDatSeet.COMMENT1
                    .COMMENT2 = pDatSeet.COMMENT2
                Else
                    ' Without a setting record, COMMENT_TOP is the only comment field given a
                    ' value.
                    .COMMENT_TOP = LEDGERSHEET_TITLE
                End If

                ' DPM_NM, STR1 and the two update fields are set in both branches, after the
                ' comment fields.
                .DPM_NM = strCondInfo.Dpm_Nm
                .STR1 = strCondInfo.ByorekiNoTitle
                ' This is the same user ID that setParm writes as @LASTUPDUSER_CD into every
                ' detail row.
                .LASTUPDUSER_CD = pFrm._userID
                .LASTUPD_DT = Now()
            End With

            ' The header goes back to exeReport, which uses its PRT_ID for the setting lookup and
            ' then inserts it with exeHeaderIns.
            Return pDatHead
        Catch ex As Exception

            ' Errors from the premises lookup go back to exeReport, whose handlers pass them on to
            ' its caller.
            Throw
        Finally
            ' Clearing the local after Return does not affect the caller, because the returned
            ' reference was already taken.
            pDatHead = Nothing
            pAccs = Nothing
            pDatSeet = Nothing

        End Try

    End Function

    ''' <summary>
    ''' MDB登録パラメータ設定
    ''' </summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pRow">DataRow</param>
    ''' <param name="pRptParm">RptPrmInfoクラス配列</param>
    ''' <remarks></remarks>
    Private Sub setParm(ByVal db As TELREMEX.clsDB, ByVal pRow As System.Data.DataRow, ByVal pRptParm() As RptPrmInfo)

        ' setParm runs once per data row, so this debug line is written n times for an n-row
        ' report.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "setParm", "MDB登録パラメータセット Start")

        Dim strValue As String = Nothing

        ' The Catch rethrows unchanged, so a failure here reaches the row loop in exeReport, which
        ' rolls back the run's detail rows.
        Try

            ' Entries are processed in array order. With strParm_Ch, for example, @HOST_NM and
            ' @PRT_ID take the context branch, @SORTKEY1 reads column SORTKEY1 as an integer,
            ' @GROUP1_CD reads GROUP1_CD as text, and the last two entries take the context branch
            ' again.
            For Each ptag As RptPrmInfo In pRptParm

                With db
                    ' A source column in the parameter entry means the value is read from the
                    ' data row.
                    If String.IsNullOrEmpty(ptag.ColNm_From) = False Then
                        '文字列連結などを想定し、パラメータ設定情報にカラム名がある場合、そちらの値をセット
                        .setParam(ptag.PrmNm_To, ptag.DbType)
                        ' Integer parameters need special handling because an empty cell
                        ' cannot be passed to CInt.
                        If ptag.DbType = TELREMEX.clsDB.Enum_dbType.dbInt Then
                            ' A DBNull cell gives "" from ToString, so a null and an empty
                            ' string are treated alike. Both pass strValue, which is never
                            ' assigned in this method and is therefore Nothing.
                            If String.IsNullOrEmpty(pRow.Item(ptag.ColNm_From).ToString) = True Then
                                ' Example: a null HSP_DAYS cell binds @HSP_DAYS through this
                                ' two-argument setVal. A cell holding "14" goes to the
                                ' three-argument call below and binds 14.
                                .setVal(ptag.PrmNm_To, strValue)
                            Else
                                ' CInt parses the cell text and rounds rather than truncates:
                                ' "12" becomes 12, "2.5" becomes 2 and "3.5" becomes 4 (ties
                                ' go to the even number). Text that is not numeric throws
                                ' InvalidCastException, and a value beyond the Int32 range
                                ' throws OverflowException; either exception reaches the row
                                ' loop, which rolls back every detail row of the run.
                                .setVal(ptag.PrmNm_To, CInt(pRow.Item(ptag.ColNm_From).ToString), False)
                            End If
                        Else
                            ' Every non-integer parameter is sent as text. Date cells go
                            ' through DateTime.ToString, so their format follows the current
                            ' culture. A DBNull cell becomes "" here, not Nothing, unlike the
                            ' integer branch.
                            .setVal(ptag.PrmNm_To, pRow.Item(ptag.ColNm_From).ToString)
                        End If
                        Continue For
                    Else
                        ' Only these four parameter names get a value when no source column is
                        ' given. Any other entry with a Nothing column is skipped without
                        ' setParam, so a new context-filled parameter must be added to this
                        ' Select Case.
                        Select Case ptag.PrmNm_To
                            ' These four names match the entries whose source column is Nothing in
                            ' both parameter arrays. They are bound from the host constant, the
                            ' condition's print ID, the form's user ID and the clock.
                            Case "@HOST_NM"
                                .setParam(ptag.PrmNm_To, ptag.DbType)
                                .setVal(ptag.PrmNm_To, TELREMEX.clsConst.CST_HOST_NM)

                            Case "@PRT_ID"
                                .setParam(ptag.PrmNm_To, ptag.DbType)
                                ' The print ID is read from the strCndInfo field rather than
                                ' passed in, so it holds the current run's value only while
                                ' exeReport is running.
                                .setVal(ptag.PrmNm_To, strCndInfo.PrtId_Report)

                            Case "@LASTUPDUSER_CD"
                                .setParam(ptag.PrmNm_To, ptag.DbType)
                                .setVal(ptag.PrmNm_To, pFrm._userID)

                            Case "@LASTUPD_DT"
                                .setParam(ptag.PrmNm_To, ptag.DbType)
                                ' Now() is read on every call. Each detail row can therefore
                                ' carry a slightly different LASTUPD_DT, and none is
                                ' guaranteed to match the header's LASTUPD_DT set in
                                ' getHeaderData.
                                .setVal(ptag.PrmNm_To, Now())
                            Case Else
                                Continue For
                        End Select
                    End If

                End With
            Next
        Catch ex As Exception

            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 更新モード
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum Enum_UpdMode
        ''' <summary>
        ''' Hsp takes the next value, 2. The Select Case blocks test only for Ch, so any other
        ''' value means the hospital-stay table.
        ''' </summary>
        Ch = 1
        Hsp
    End Enum
End Class
