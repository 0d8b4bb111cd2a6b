' Holds the text needed to write one row into either MTW_URGEDBACK_RTN_HSP or
' MTW_URGEDBACK_RTN_CH: '@'-prefixed parameter names, bare item names spelled like the table
' columns, and one parameterized INSERT statement per table. A command built from either INSERT
' text needs a value for each '@' placeholder it contains, and the prm constants supply those
' names without retyping them. Both statements share a core of patient, HSP_ department, ward and
' doctor, status, interval and last-update columns. The HSP statement adds READMISSION_FLG, aim,
' form, age triples and five numbered HSP_CNG slots, while the CH statement adds CH_-prefixed
' department, ward and doctor data plus START and END columns. Nothing ties the three sets of
' spellings together at compile time, so a renamed or added column must be edited in the prm
' block, the itm block and each INSERT text that uses it.
Imports System.Data.SqlTypes

''' <summary>
''' Holds only Public Const members, which Visual Basic treats as Shared, so they are read through
''' the class name, for example sqlZALVANO020R010.prmHOST_NM, and no instance is needed.
''' NotInheritable blocks subclassing. Every value, including the INSERT texts joined with &amp;
''' across lines, is a constant expression fixed at compile time. Because .NET copies Const values
''' into each assembly that reads them, a changed spelling here reaches callers in other assemblies
''' only after they are rebuilt.
''' </summary>
Public NotInheritable Class sqlZALVANO020R010
#Region " Insert  MTW_URGEDBACK_RTN_HSP "

  ' パラメータ定数
  Public Const prmHOST_NM As String = "@HOST_NM"
  Public Const prmPRT_ID As String = "@PRT_ID"
  Public Const prmSORTKEY1 As String = "@SORTKEY1"
  ''' <summary>
  ''' The two GROUP pairs are bound by both statements in the order GROUP1_DSPORDER, GROUP1_CD,
  ''' GROUP2_DSPORDER, GROUP2_CD, taking columns four to seven.
  ''' </summary>
  Public Const prmGROUP1_DSPORDER As String = "@GROUP1_DSPORDER"
  Public Const prmGROUP1_CD As String = "@GROUP1_CD"
  ''' <summary>
  ''' Same pattern as the GROUP1 pair; a third group would need new prm and itm constants plus a
  ''' column and a placeholder in each INSERT text.
  ''' </summary>
  Public Const prmGROUP2_DSPORDER As String = "@GROUP2_DSPORDER"
  Public Const prmGROUP2_CD As String = "@GROUP2_CD"
  ''' <summary>
  ''' DESTINATION1 and DESTINATION2 follow the groups as columns eight and nine in both statements.
  ''' </summary>
  Public Const prmDESTINATION1 As String = "@DESTINATION1"
  Public Const prmDESTINATION2 As String = "@DESTINATION2"
  ''' <summary>
  ''' PATIENT_NO, HSP_HISTORY_NO and CH_NO come next, as columns ten to twelve, in both statements.
  ''' </summary>
  Public Const prmPATIENT_NO As String = "@PATIENT_NO"
  Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
  Public Const prmCH_NO As String = "@CH_NO"
  ''' <summary>
  ''' PATIENT_NM, PATIENT_KNM, GENDER_NM and BIRTH_DT sit at columns 13 to 16 in both statements;
  ''' GENDER_CD further down is a separate column that is also bound by both.
  ''' </summary>
  Public Const prmPATIENT_NM As String = "@PATIENT_NM"
  Public Const prmPATIENT_KNM As String = "@PATIENT_KNM"
  Public Const prmGENDER_NM As String = "@GENDER_NM"
  Public Const prmBIRTH_DT As String = "@BIRTH_DT"
  ''' <summary>
  ''' The names from HSP_DEPT_RNM through HSP_HSP_CNL_RNM are bound by both statements. Only their
  ''' position differs, because the HSP statement puts BYOREKI_NO just before them and the CH
  ''' statement does not.
  ''' </summary>
  Public Const prmHSP_DEPT_RNM As String = "@HSP_DEPT_RNM"
  Public Const prmHSP_DEPT_RESPONSIBLE_PERSON As String = "@HSP_DEPT_RESPONSIBLE_PERSON"
  Public Const prmHSP_WARD_RNM As String = "@HSP_WARD_RNM"
  Public Const prmHSP_WARD_RESPONSIBLE_PERSON As String = "@HSP_WARD_RESPONSIBLE_PERSON"
  Public Const prmHSP_DOCTOR_NM As String = "@HSP_DOCTOR_NM"
  Public Const prmHSP_HSP_CNL_RNM As String = "@HSP_HSP_CNL_RNM"
  Public Const prmCH_HSP_CNL_RNM As String = "@CH_HSP_CNL_RNM"
  ''' <summary>
  ''' HSP_DT is in both statements but at different positions. It is column 27 in the HSP list,
  ''' after READMISSION_FLG, HSP_AIM_RNM and HSP_FORM_RNM, and column 24 in the CH list. Each
  ''' statement only needs its own column list and VALUES list to stay aligned with each other.
  ''' </summary>
  Public Const prmHSP_DT As String = "@HSP_DT"
  ''' <summary>
  ''' OUT_HSP_DT is bound by both statements. In the HSP statement it is followed by the OUT_HSP age
  ''' triple; in the CH statement it is followed directly by OUT_HSP_CNL_NM.
  ''' </summary>
  Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT"
  ''' <summary>
  ''' OUT_HSP_CNL_NM and OUT_HSP_OUTCOME_NM are bound by both statements, as are their CD and
  ''' DSPORDER companions further down.
  ''' </summary>
  Public Const prmOUT_HSP_CNL_NM As String = "@OUT_HSP_CNL_NM"
  Public Const prmOUT_HSP_OUTCOME_NM As String = "@OUT_HSP_OUTCOME_NM"
  ''' <summary>
  ''' HSP_DAYS goes to both tables; the CH table also receives CH_HSP_DAYS, a separate column with
  ''' its own placeholder.
  ''' </summary>
  Public Const prmHSP_DAYS As String = "@HSP_DAYS"
  ''' <summary>
  ''' BYOREKI_NO is bound by both statements at different slots: column 17, right after BIRTH_DT, in
  ''' the HSP statement, and column 29, after HSP_DAYS, in the CH statement. When moving a column,
  ''' move its name in the column list and its placeholder in VALUES together, or values land in the
  ''' wrong columns.
  ''' </summary>
  Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
  Public Const prmCH_DEPT_RNM As String = "@CH_DEPT_RNM"
  Public Const prmCH_DEPT_RESPONSIBLE_PERSON As String = "@CH_DEPT_RESPONSIBLE_PERSON"
  Public Const prmCH_WARD_RNM As String = "@CH_WARD_RNM"
  Public Const prmCH_WARD_RESPONSIBLE_PERSON As String = "@CH_WARD_RESPONSIBLE_PERSON"
  Public Const prmCH_DOCTOR_NM As String = "@CH_DOCTOR_NM"
  ''' <summary>
  ''' START_DT with START_AGE, START_MONTH_AGE and START_DAY_AGE, and the END set below, are bound
  ''' only by the CH statement, in that order. The HSP statement carries the similarly shaped
  ''' HSP_AGE and OUT_HSP_AGE triples instead.
  ''' </summary>
  Public Const prmSTART_DT As String = "@START_DT"
  Public Const prmSTART_AGE As String = "@START_AGE"
  Public Const prmSTART_MONTH_AGE As String = "@START_MONTH_AGE"
  Public Const prmSTART_DAY_AGE As String = "@START_DAY_AGE"
  ''' <summary>
  ''' The END set mirrors the START set: the date comes first, then three age parts, each with its
  ''' own column and placeholder, in the CH statement only.
  ''' </summary>
  Public Const prmEND_DT As String = "@END_DT"
  Public Const prmEND_AGE As String = "@END_AGE"
  Public Const prmEND_MONTH_AGE As String = "@END_MONTH_AGE"
  Public Const prmEND_DAY_AGE As String = "@END_DAY_AGE"
  Public Const prmCH_HSP_DAYS As String = "@CH_HSP_DAYS"
  ''' <summary>
  ''' CH_FROM_CNG_DEPT_RNM and CH_TO_CNG_DEPT_RNM are CH-only. Their CD counterparts are bound much
  ''' later in the same statement, so the RNM and CD values of one department are not adjacent in
  ''' either list.
  ''' </summary>
  Public Const prmCH_FROM_CNG_DEPT_RNM As String = "@CH_FROM_CNG_DEPT_RNM"
  Public Const prmCH_TO_CNG_DEPT_RNM As String = "@CH_TO_CNG_DEPT_RNM"
  ''' <summary>
  ''' MNGSTATUS1_RNM, SUMMARY_MNGSTATUS1_RNM, SUMMARY_MAKER_NM and COMMENT are bound by both
  ''' statements in that order, after each statement's table-specific block.
  ''' </summary>
  Public Const prmMNGSTATUS1_RNM As String = "@MNGSTATUS1_RNM"
  Public Const prmSUMMARY_MNGSTATUS1_RNM As String = "@SUMMARY_MNGSTATUS1_RNM"
  Public Const prmSUMMARY_MAKER_NM As String = "@SUMMARY_MAKER_NM"
  Public Const prmCOMMENT As String = "@COMMENT"
  ''' <summary>
  ''' FROM_INTERVAL, TO_INTERVAL and PASSEDDAYS follow COMMENT in both statements and come before
  ''' the HSP_DEPT code block.
  ''' </summary>
  Public Const prmFROM_INTERVAL As String = "@FROM_INTERVAL"
  Public Const prmTO_INTERVAL As String = "@TO_INTERVAL"
  Public Const prmPASSEDDAYS As String = "@PASSEDDAYS"
  ''' <summary>
  ''' The HSP_DEPT, HSP_WARD and HSP_DOCTOR code, name and DSPORDER columns through HSP_STAFFDIV_NM
  ''' are bound by both statements, in the same relative order in each.
  ''' </summary>
  Public Const prmHSP_DEPT_CD As String = "@HSP_DEPT_CD"
  Public Const prmHSP_DEPT_NM As String = "@HSP_DEPT_NM"
  Public Const prmHSP_DEPT_DSPORDER As String = "@HSP_DEPT_DSPORDER"
  Public Const prmHSP_WARD_CD As String = "@HSP_WARD_CD"
  Public Const prmHSP_WARD_NM As String = "@HSP_WARD_NM"
  Public Const prmHSP_WARD_DSPORDER As String = "@HSP_WARD_DSPORDER"
  Public Const prmHSP_DOCTOR_CD As String = "@HSP_DOCTOR_CD"
  Public Const prmHSP_DOCTOR_DSPORDER As String = "@HSP_DOCTOR_DSPORDER"
  Public Const prmHSP_STAFFDIV_NM As String = "@HSP_STAFFDIV_NM"
  Public Const prmCH_DEPT_CD As String = "@CH_DEPT_CD"
  Public Const prmCH_DEPT_NM As String = "@CH_DEPT_NM"
  Public Const prmCH_DEPT_DSPORDER As String = "@CH_DEPT_DSPORDER"
  Public Const prmCH_WARD_CD As String = "@CH_WARD_CD"
  Public Const prmCH_WARD_NM As String = "@CH_WARD_NM"
  Public Const prmCH_WARD_DSPORDER As String = "@CH_WARD_DSPORDER"
  Public Const prmCH_DOCTOR_CD As String = "@CH_DOCTOR_CD"
  Public Const prmCH_DOCTOR_DSPORDER As String = "@CH_DOCTOR_DSPORDER"
  Public Const prmCH_STAFFDIV_NM As String = "@CH_STAFFDIV_NM"
  ''' <summary>
  ''' SUMMARY_MAKER_CD and SUMMARY_MAKER_DSPORDER are bound by both statements; in the CH statement
  ''' SUMMARY_MAKER_STAFFDIV_NM sits between them.
  ''' </summary>
  Public Const prmSUMMARY_MAKER_CD As String = "@SUMMARY_MAKER_CD"
  Public Const prmSUMMARY_MAKER_STAFFDIV_NM As String = "@SUMMARY_MAKER_STAFFDIV_NM"
  Public Const prmSUMMARY_MAKER_DSPORDER As String = "@SUMMARY_MAKER_DSPORDER"
  ''' <summary>
  ''' HSP_MAIN_DOCTOR_NM is bound by both statements; CH_MAIN_DOCTOR_NM below is bound only by the
  ''' CH statement, right after it.
  ''' </summary>
  Public Const prmHSP_MAIN_DOCTOR_NM As String = "@HSP_MAIN_DOCTOR_NM"
  Public Const prmCH_MAIN_DOCTOR_NM As String = "@CH_MAIN_DOCTOR_NM"
  ''' <summary>
  ''' GENDER_CD is bound by both statements. In the HSP statement, HSP_AIM_CD and HSP_FORM_CD come
  ''' between it and HSP_CNL_CD; in the CH statement, HSP_CNL_CD follows it directly.
  ''' </summary>
  Public Const prmGENDER_CD As String = "@GENDER_CD"
  Public Const prmHSP_CNL_CD As String = "@HSP_CNL_CD"
  Public Const prmOUT_HSP_CNL_CD As String = "@OUT_HSP_CNL_CD"
  Public Const prmOUT_HSP_OUTCOME_CD As String = "@OUT_HSP_OUTCOME_CD"
  Public Const prmSTART_CNL_CD As String = "@START_CNL_CD"
  Public Const prmEND_CNL_CD As String = "@END_CNL_CD"
  Public Const prmEND_OUTCOME_CD As String = "@END_OUTCOME_CD"
  Public Const prmCH_FROM_CNG_DEPT_CD As String = "@CH_FROM_CNG_DEPT_CD"
  Public Const prmCH_TO_CNG_DEPT_CD As String = "@CH_TO_CNG_DEPT_CD"
  Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"
  Public Const prmSUMMARY_MNGSTATUS_CD As String = "@SUMMARY_MNGSTATUS_CD"
  ''' <summary>
  ''' OUT_HSP_CNL_DSPORDER and OUT_HSP_OUTCOME_DSPORDER are the last two values before the update
  ''' columns in both statements.
  ''' </summary>
  Public Const prmOUT_HSP_CNL_DSPORDER As String = "@OUT_HSP_CNL_DSPORDER"
  Public Const prmOUT_HSP_OUTCOME_DSPORDER As String = "@OUT_HSP_OUTCOME_DSPORDER"
  Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
  Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
  Public Const prmREADMISSION_FLG As String = "@READMISSION_FLG"
  Public Const prmHSP_AIM_RNM As String = "@HSP_AIM_RNM"
  Public Const prmHSP_FORM_RNM As String = "@HSP_FORM_RNM"
  Public Const prmHSP_AGE As String = "@HSP_AGE"
  Public Const prmHSP_MONTH_AGE As String = "@HSP_MONTH_AGE"
  Public Const prmHSP_DAY_AGE As String = "@HSP_DAY_AGE"
  Public Const prmOUT_HSP_AGE As String = "@OUT_HSP_AGE"
  Public Const prmOUT_HSP_MONTH_AGE As String = "@OUT_HSP_MONTH_AGE"
  Public Const prmOUT_HSP_DAY_AGE As String = "@OUT_HSP_DAY_AGE"
  Public Const prmINTRODUCED_NM As String = "@INTRODUCED_NM"
  Public Const prmREFERENCE_NM As String = "@REFERENCE_NM"
  Public Const prmCHANGE_DEPT_CHK_NM As String = "@CHANGE_DEPT_CHK_NM"
  Public Const prmHOLD_DEPT_CHK_NM As String = "@HOLD_DEPT_CHK_NM"
  ''' <summary>
  ''' These are five fixed slots numbered 1 to 5, each with an RNM and a START_DT. The HSP statement
  ''' lists them interleaved (HSP_CNG1_DEPT_RNM, HSP_CNG1_START_DT, HSP_CNG2_DEPT_RNM and so on), so
  ''' a sixth slot needs new constants here and below plus a column and a placeholder in that
  ''' statement.
  ''' </summary>
  Public Const prmHSP_CNG1_DEPT_RNM As String = "@HSP_CNG1_DEPT_RNM"
  Public Const prmHSP_CNG1_START_DT As String = "@HSP_CNG1_START_DT"
  Public Const prmHSP_CNG2_DEPT_RNM As String = "@HSP_CNG2_DEPT_RNM"
  Public Const prmHSP_CNG2_START_DT As String = "@HSP_CNG2_START_DT"
  Public Const prmHSP_CNG3_DEPT_RNM As String = "@HSP_CNG3_DEPT_RNM"
  Public Const prmHSP_CNG3_START_DT As String = "@HSP_CNG3_START_DT"
  Public Const prmHSP_CNG4_DEPT_RNM As String = "@HSP_CNG4_DEPT_RNM"
  Public Const prmHSP_CNG4_START_DT As String = "@HSP_CNG4_START_DT"
  Public Const prmHSP_CNG5_DEPT_RNM As String = "@HSP_CNG5_DEPT_RNM"
  Public Const prmHSP_CNG5_START_DT As String = "@HSP_CNG5_START_DT"
  Public Const prmHSP_AIM_CD As String = "@HSP_AIM_CD"
  Public Const prmHSP_FORM_CD As String = "@HSP_FORM_CD"
  Public Const prmCHANGE_DEPT_CHK As String = "@CHANGE_DEPT_CHK"
  Public Const prmHOLD_DEPT_CHK As String = "@HOLD_DEPT_CHK"
  ''' <summary>
  ''' The DEPT_CD parts of the five change slots are bound as one block, HSP_CNG1_DEPT_CD to
  ''' HSP_CNG5_DEPT_CD, apart from their RNM and START_DT parts. A slot's code is tied to that
  ''' slot's RNM only by the shared number in the name.
  ''' </summary>
  Public Const prmHSP_CNG1_DEPT_CD As String = "@HSP_CNG1_DEPT_CD"
  Public Const prmHSP_CNG2_DEPT_CD As String = "@HSP_CNG2_DEPT_CD"
  Public Const prmHSP_CNG3_DEPT_CD As String = "@HSP_CNG3_DEPT_CD"
  Public Const prmHSP_CNG4_DEPT_CD As String = "@HSP_CNG4_DEPT_CD"
  Public Const prmHSP_CNG5_DEPT_CD As String = "@HSP_CNG5_DEPT_CD"


  ' アイテム定数
  Public Const itmHOST_NM As String = "HOST_NM"
  ''' <summary>
  ''' Each itm value is a bare column name that appears, with a trailing space, in the column list
  ''' of at least one of the two INSERT statements, and it equals its prm twin without the '@'.
  ''' PRT_ID is in both lists.
  ''' </summary>
  Public Const itmPRT_ID As String = "PRT_ID"
  ''' <summary>
  ''' SORTKEY1, and the GROUP and DESTINATION names after it, are columns of both tables.
  ''' </summary>
  Public Const itmSORTKEY1 As String = "SORTKEY1"
  Public Const itmGROUP1_DSPORDER As String = "GROUP1_DSPORDER"
  Public Const itmGROUP1_CD As String = "GROUP1_CD"
  Public Const itmGROUP2_DSPORDER As String = "GROUP2_DSPORDER"
  Public Const itmGROUP2_CD As String = "GROUP2_CD"
  Public Const itmDESTINATION1 As String = "DESTINATION1"
  Public Const itmDESTINATION2 As String = "DESTINATION2"
  Public Const itmPATIENT_NO As String = "PATIENT_NO"
  ''' <summary>
  ''' HSP_HISTORY_NO and CH_NO are columns of both tables, so a row for the HSP table carries CH_NO
  ''' as well.
  ''' </summary>
  Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
  Public Const itmCH_NO As String = "CH_NO"
  Public Const itmPATIENT_NM As String = "PATIENT_NM"
  Public Const itmPATIENT_KNM As String = "PATIENT_KNM"
  Public Const itmGENDER_NM As String = "GENDER_NM"
  ''' <summary>
  ''' BIRTH_DT is column 16 in both lists, the last position the two statements share before their
  ''' column orders diverge.
  ''' </summary>
  Public Const itmBIRTH_DT As String = "BIRTH_DT"
  Public Const itmHSP_DEPT_RNM As String = "HSP_DEPT_RNM"
  Public Const itmHSP_DEPT_RESPONSIBLE_PERSON As String = "HSP_DEPT_RESPONSIBLE_PERSON"
  Public Const itmHSP_WARD_RNM As String = "HSP_WARD_RNM"
  Public Const itmHSP_WARD_RESPONSIBLE_PERSON As String = "HSP_WARD_RESPONSIBLE_PERSON"
  Public Const itmHSP_DOCTOR_NM As String = "HSP_DOCTOR_NM"
  Public Const itmHSP_HSP_CNL_RNM As String = "HSP_HSP_CNL_RNM"
  ''' <summary>
  ''' CH_HSP_CNL_RNM is a column of the CH table only, while HSP_HSP_CNL_RNM above is in both.
  ''' </summary>
  Public Const itmCH_HSP_CNL_RNM As String = "CH_HSP_CNL_RNM"
  Public Const itmHSP_DT As String = "HSP_DT"
  Public Const itmOUT_HSP_DT As String = "OUT_HSP_DT"
  Public Const itmOUT_HSP_CNL_NM As String = "OUT_HSP_CNL_NM"
  Public Const itmOUT_HSP_OUTCOME_NM As String = "OUT_HSP_OUTCOME_NM"
  Public Const itmHSP_DAYS As String = "HSP_DAYS"
  Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
  Public Const itmCH_DEPT_RNM As String = "CH_DEPT_RNM"
  Public Const itmCH_DEPT_RESPONSIBLE_PERSON As String = "CH_DEPT_RESPONSIBLE_PERSON"
  Public Const itmCH_WARD_RNM As String = "CH_WARD_RNM"
  Public Const itmCH_WARD_RESPONSIBLE_PERSON As String = "CH_WARD_RESPONSIBLE_PERSON"
  Public Const itmCH_DOCTOR_NM As String = "CH_DOCTOR_NM"
  ''' <summary>
  ''' START_DT through END_DAY_AGE name eight columns that exist only in the CH statement.
  ''' </summary>
  Public Const itmSTART_DT As String = "START_DT"
  Public Const itmSTART_AGE As String = "START_AGE"
  Public Const itmSTART_MONTH_AGE As String = "START_MONTH_AGE"
  Public Const itmSTART_DAY_AGE As String = "START_DAY_AGE"
  Public Const itmEND_DT As String = "END_DT"
  Public Const itmEND_AGE As String = "END_AGE"
  Public Const itmEND_MONTH_AGE As String = "END_MONTH_AGE"
  Public Const itmEND_DAY_AGE As String = "END_DAY_AGE"
  Public Const itmCH_HSP_DAYS As String = "CH_HSP_DAYS"
  Public Const itmCH_FROM_CNG_DEPT_RNM As String = "CH_FROM_CNG_DEPT_RNM"
  Public Const itmCH_TO_CNG_DEPT_RNM As String = "CH_TO_CNG_DEPT_RNM"
  Public Const itmMNGSTATUS1_RNM As String = "MNGSTATUS1_RNM"
  Public Const itmSUMMARY_MNGSTATUS1_RNM As String = "SUMMARY_MNGSTATUS1_RNM"
  Public Const itmSUMMARY_MAKER_NM As String = "SUMMARY_MAKER_NM"
  Public Const itmCOMMENT As String = "COMMENT"
  ''' <summary>
  ''' FROM_INTERVAL, TO_INTERVAL and PASSEDDAYS name columns present in both tables.
  ''' </summary>
  Public Const itmFROM_INTERVAL As String = "FROM_INTERVAL"
  Public Const itmTO_INTERVAL As String = "TO_INTERVAL"
  Public Const itmPASSEDDAYS As String = "PASSEDDAYS"
  ''' <summary>
  ''' HSP_DEPT_CD, HSP_DEPT_NM and HSP_DEPT_DSPORDER are columns of both tables, whereas the CH_DEPT
  ''' trio further down belongs only to the CH table.
  ''' </summary>
  Public Const itmHSP_DEPT_CD As String = "HSP_DEPT_CD"
  Public Const itmHSP_DEPT_NM As String = "HSP_DEPT_NM"
  Public Const itmHSP_DEPT_DSPORDER As String = "HSP_DEPT_DSPORDER"
  Public Const itmHSP_WARD_CD As String = "HSP_WARD_CD"
  Public Const itmHSP_WARD_NM As String = "HSP_WARD_NM"
  Public Const itmHSP_WARD_DSPORDER As String = "HSP_WARD_DSPORDER"
  Public Const itmHSP_DOCTOR_CD As String = "HSP_DOCTOR_CD"
  Public Const itmHSP_DOCTOR_DSPORDER As String = "HSP_DOCTOR_DSPORDER"
  Public Const itmHSP_STAFFDIV_NM As String = "HSP_STAFFDIV_NM"
  Public Const itmCH_DEPT_CD As String = "CH_DEPT_CD"
  Public Const itmCH_DEPT_NM As String = "CH_DEPT_NM"
  Public Const itmCH_DEPT_DSPORDER As String = "CH_DEPT_DSPORDER"
  Public Const itmCH_WARD_CD As String = "CH_WARD_CD"
  Public Const itmCH_WARD_NM As String = "CH_WARD_NM"
  Public Const itmCH_WARD_DSPORDER As String = "CH_WARD_DSPORDER"
  Public Const itmCH_DOCTOR_CD As String = "CH_DOCTOR_CD"
  Public Const itmCH_DOCTOR_DSPORDER As String = "CH_DOCTOR_DSPORDER"
  Public Const itmCH_STAFFDIV_NM As String = "CH_STAFFDIV_NM"
  ''' <summary>
  ''' SUMMARY_MAKER_CD is a column of both tables; SUMMARY_MAKER_STAFFDIV_NM below is a column of
  ''' the CH table only.
  ''' </summary>
  Public Const itmSUMMARY_MAKER_CD As String = "SUMMARY_MAKER_CD"
  Public Const itmSUMMARY_MAKER_STAFFDIV_NM As String = "SUMMARY_MAKER_STAFFDIV_NM"
  Public Const itmSUMMARY_MAKER_DSPORDER As String = "SUMMARY_MAKER_DSPORDER"
  Public Const itmHSP_MAIN_DOCTOR_NM As String = "HSP_MAIN_DOCTOR_NM"
  Public Const itmCH_MAIN_DOCTOR_NM As String = "CH_MAIN_DOCTOR_NM"
  ''' <summary>
  ''' GENDER_CD and GENDER_NM are both columns of both tables.
  ''' </summary>
  Public Const itmGENDER_CD As String = "GENDER_CD"
  Public Const itmHSP_CNL_CD As String = "HSP_CNL_CD"
  Public Const itmOUT_HSP_CNL_CD As String = "OUT_HSP_CNL_CD"
  Public Const itmOUT_HSP_OUTCOME_CD As String = "OUT_HSP_OUTCOME_CD"
  Public Const itmSTART_CNL_CD As String = "START_CNL_CD"
  Public Const itmEND_CNL_CD As String = "END_CNL_CD"
  Public Const itmEND_OUTCOME_CD As String = "END_OUTCOME_CD"
  Public Const itmCH_FROM_CNG_DEPT_CD As String = "CH_FROM_CNG_DEPT_CD"
  Public Const itmCH_TO_CNG_DEPT_CD As String = "CH_TO_CNG_DEPT_CD"
  Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
  Public Const itmSUMMARY_MNGSTATUS_CD As String = "SUMMARY_MNGSTATUS_CD"
  Public Const itmOUT_HSP_CNL_DSPORDER As String = "OUT_HSP_CNL_DSPORDER"
  Public Const itmOUT_HSP_OUTCOME_DSPORDER As String = "OUT_HSP_OUTCOME_DSPORDER"
  ''' <summary>
  ''' LASTUPDUSER_CD and LASTUPD_DT are the final columns in both tables' INSERT lists.
  ''' </summary>
  Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
  Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
  ''' <summary>
  ''' READMISSION_FLG starts the HSP-only names that run to HSP_CNG5_DEPT_CD at the end of this
  ''' block; none of them is a column in the CH statement.
  ''' </summary>
  Public Const itmREADMISSION_FLG As String = "READMISSION_FLG"
  Public Const itmHSP_AIM_RNM As String = "HSP_AIM_RNM"
  Public Const itmHSP_FORM_RNM As String = "HSP_FORM_RNM"
  Public Const itmHSP_AGE As String = "HSP_AGE"
  Public Const itmHSP_MONTH_AGE As String = "HSP_MONTH_AGE"
  Public Const itmHSP_DAY_AGE As String = "HSP_DAY_AGE"
  Public Const itmOUT_HSP_AGE As String = "OUT_HSP_AGE"
  Public Const itmOUT_HSP_MONTH_AGE As String = "OUT_HSP_MONTH_AGE"
  Public Const itmOUT_HSP_DAY_AGE As String = "OUT_HSP_DAY_AGE"
  Public Const itmINTRODUCED_NM As String = "INTRODUCED_NM"
  Public Const itmREFERENCE_NM As String = "REFERENCE_NM"
  Public Const itmCHANGE_DEPT_CHK_NM As String = "CHANGE_DEPT_CHK_NM"
  Public Const itmHOLD_DEPT_CHK_NM As String = "HOLD_DEPT_CHK_NM"
  ''' <summary>
  ''' The HSP_CNG names come in five numbered groups of DEPT_RNM, START_DT and, further down,
  ''' DEPT_CD, which makes fifteen HSP-only columns in all.
  ''' </summary>
  Public Const itmHSP_CNG1_DEPT_RNM As String = "HSP_CNG1_DEPT_RNM"
  Public Const itmHSP_CNG1_START_DT As String = "HSP_CNG1_START_DT"
  Public Const itmHSP_CNG2_DEPT_RNM As String = "HSP_CNG2_DEPT_RNM"
  Public Const itmHSP_CNG2_START_DT As String = "HSP_CNG2_START_DT"
  Public Const itmHSP_CNG3_DEPT_RNM As String = "HSP_CNG3_DEPT_RNM"
  Public Const itmHSP_CNG3_START_DT As String = "HSP_CNG3_START_DT"
  Public Const itmHSP_CNG4_DEPT_RNM As String = "HSP_CNG4_DEPT_RNM"
  Public Const itmHSP_CNG4_START_DT As String = "HSP_CNG4_START_DT"
  Public Const itmHSP_CNG5_DEPT_RNM As String = "HSP_CNG5_DEPT_RNM"
  Public Const itmHSP_CNG5_START_DT As String = "HSP_CNG5_START_DT"
  Public Const itmHSP_AIM_CD As String = "HSP_AIM_CD"
  Public Const itmHSP_FORM_CD As String = "HSP_FORM_CD"
  Public Const itmCHANGE_DEPT_CHK As String = "CHANGE_DEPT_CHK"
  Public Const itmHOLD_DEPT_CHK As String = "HOLD_DEPT_CHK"
  Public Const itmHSP_CNG1_DEPT_CD As String = "HSP_CNG1_DEPT_CD"
  Public Const itmHSP_CNG2_DEPT_CD As String = "HSP_CNG2_DEPT_CD"
  Public Const itmHSP_CNG3_DEPT_CD As String = "HSP_CNG3_DEPT_CD"
  Public Const itmHSP_CNG4_DEPT_CD As String = "HSP_CNG4_DEPT_CD"
  ''' <summary>
  ''' HSP_CNG5_DEPT_CD is the fifth and final code in the change-slot run of the HSP column list.
  ''' </summary>
  Public Const itmHSP_CNG5_DEPT_CD As String = "HSP_CNG5_DEPT_CD"

  '2013/09/16 ADD BEGIN
'add-------------------------------------------------------------------------------- 
  ' SQL文INSERT定数

  ''' <summary>
  ''' MTW_URGEDBACK_RTN_HSPテーブルにINSERT
  ''' </summary>
  Public Const sqlIns_MTW_URGEDBACK_RTN_HSP As String = "INSERT INTO MTW_URGEDBACK_RTN_HSP" & _
                                                        "(" & _
                                                        "HOST_NM " & _
                                                        ",PRT_ID " & _
                                                        ",SORTKEY1 " & _
                                                        ",GROUP1_DSPORDER " & _
                                                        ",GROUP1_CD " & _
                                                        ",GROUP2_DSPORDER " & _
                                                        ",GROUP2_CD " & _
                                                        ",DESTINATION1 " & _
                                                        ",DESTINATION2 " & _
                                                        ",PATIENT_NO " & _
                                                        ",HSP_HISTORY_NO " & _
                                                        ",CH_NO " & _
                                                        ",PATIENT_NM " & _
                                                        ",PATIENT_KNM " & _
                                                        ",GENDER_NM " & _
                                                        ",BIRTH_DT " & _
                                                        ",BYOREKI_NO " & _
                                                        ",HSP_DEPT_RNM " & _
                                                        ",HSP_DEPT_RESPONSIBLE_PERSON " & _
                                                        ",HSP_WARD_RNM " & _
                                                        ",HSP_WARD_RESPONSIBLE_PERSON " & _
                                                        ",HSP_DOCTOR_NM " & _
                                                        ",HSP_HSP_CNL_RNM " & _
                                                        ",READMISSION_FLG " & _
                                                        ",HSP_AIM_RNM " & _
                                                        ",HSP_FORM_RNM " & _
                                                        ",HSP_DT " & _
                                                        ",HSP_AGE " & _
                                                        ",HSP_MONTH_AGE " & _
                                                        ",HSP_DAY_AGE " & _
                                                        ",OUT_HSP_DT " & _
                                                        ",OUT_HSP_AGE " & _
                                                        ",OUT_HSP_MONTH_AGE " & _
                                                        ",OUT_HSP_DAY_AGE " & _
                                                        ",OUT_HSP_CNL_NM " & _
                                                        ",OUT_HSP_OUTCOME_NM " & _
                                                        ",HSP_DAYS " & _
                                                        ",INTRODUCED_NM " & _
                                                        ",REFERENCE_NM " & _
                                                        ",CHANGE_DEPT_CHK_NM " & _
                                                        ",HOLD_DEPT_CHK_NM " & _
                                                        ",HSP_CNG1_DEPT_RNM " & _
                                                        ",HSP_CNG1_START_DT " & _
                                                        ",HSP_CNG2_DEPT_RNM " & _
                                                        ",HSP_CNG2_START_DT " & _
                                                        ",HSP_CNG3_DEPT_RNM " & _
                                                        ",HSP_CNG3_START_DT " & _
                                                        ",HSP_CNG4_DEPT_RNM " & _
                                                        ",HSP_CNG4_START_DT " & _
                                                        ",HSP_CNG5_DEPT_RNM " & _
                                                        ",HSP_CNG5_START_DT " & _
                                                        ",MNGSTATUS1_RNM " & _
                                                        ",SUMMARY_MNGSTATUS1_RNM " & _
                                                        ",SUMMARY_MAKER_NM " & _
                                                        ",COMMENT " & _
                                                        ",FROM_INTERVAL " & _
                                                        ",TO_INTERVAL " & _
                                                        ",PASSEDDAYS " & _
                                                        ",HSP_DEPT_CD " & _
                                                        ",HSP_DEPT_NM " & _
                                                        ",HSP_DEPT_DSPORDER " & _
                                                        ",HSP_WARD_CD " & _
                                                        ",HSP_WARD_NM " & _
                                                        ",HSP_WARD_DSPORDER " & _
                                                        ",HSP_DOCTOR_CD " & _
                                                        ",HSP_DOCTOR_DSPORDER " & _
                                                        ",HSP_STAFFDIV_NM " & _
                                                        ",SUMMARY_MAKER_CD " & _
                                                        ",SUMMARY_MAKER_DSPORDER " & _
                                                        ",HSP_MAIN_DOCTOR_NM " & _
                                                        ",GENDER_CD " & _
                                                        ",HSP_AIM_CD " & _
                                                        ",HSP_FORM_CD " & _
                                                        ",HSP_CNL_CD " & _
                                                        ",OUT_HSP_CNL_CD " & _
                                                        ",OUT_HSP_OUTCOME_CD " & _
                                                        ",CHANGE_DEPT_CHK " & _
                                                        ",HOLD_DEPT_CHK " & _
                                                        ",HSP_CNG1_DEPT_CD " & _
                                                        ",HSP_CNG2_DEPT_CD " & _
                                                        ",HSP_CNG3_DEPT_CD " & _
                                                        ",HSP_CNG4_DEPT_CD " & _
                                                        ",HSP_CNG5_DEPT_CD " & _
                                                        ",MNGSTATUS_CD " & _
                                                        ",SUMMARY_MNGSTATUS_CD " & _
                                                        ",OUT_HSP_CNL_DSPORDER " & _
                                                        ",OUT_HSP_OUTCOME_DSPORDER " & _
                                                        ",LASTUPDUSER_CD " & _
                                                        ",LASTUPD_DT " & _
                                                        " " & _
                                                        ")" & _
                                                        "VALUES" & _
                                                        "(" & _
                                                        "@HOST_NM" & _
                                                        ",@PRT_ID" & _
                                                        ",@SORTKEY1" & _
                                                        ",@GROUP1_DSPORDER" & _
                                                        ",@GROUP1_CD" & _
                                                        ",@GROUP2_DSPORDER" & _
                                                        ",@GROUP2_CD" & _
                                                        ",@DESTINATION1" & _
                                                        ",@DESTINATION2" & _
                                                        ",@PATIENT_NO" & _
                                                        ",@HSP_HISTORY_NO" & _
                                                        ",@CH_NO" & _
                                                        ",@PATIENT_NM" & _
                                                        ",@PATIENT_KNM" & _
                                                        ",@GENDER_NM" & _
                                                        ",@BIRTH_DT" & _
                                                        ",@BYOREKI_NO" & _
                                                        ",@HSP_DEPT_RNM" & _
                                                        ",@HSP_DEPT_RESPONSIBLE_PERSON" & _
                                                        ",@HSP_WARD_RNM" & _
                                                        ",@HSP_WARD_RESPONSIBLE_PERSON" & _
                                                        ",@HSP_DOCTOR_NM" & _
                                                        ",@HSP_HSP_CNL_RNM" & _
                                                        ",@READMISSION_FLG" & _
                                                        ",@HSP_AIM_RNM" & _
                                                        ",@HSP_FORM_RNM" & _
                                                        ",@HSP_DT" & _
                                                        ",@HSP_AGE" & _
                                                        ",@HSP_MONTH_AGE" & _
                                                        ",@HSP_DAY_AGE" & _
                                                        ",@OUT_HSP_DT" & _
                                                        ",@OUT_HSP_AGE" & _
                                                        ",@OUT_HSP_MONTH_AGE" & _
                                                        ",@OUT_HSP_DAY_AGE" & _
                                                        ",@OUT_HSP_CNL_NM" & _
                                                        ",@OUT_HSP_OUTCOME_NM" & _
                                                        ",@HSP_DAYS" & _
                                                        ",@INTRODUCED_NM" & _
                                                        ",@REFERENCE_NM" & _
                                                        ",@CHANGE_DEPT_CHK_NM" & _
                                                        ",@HOLD_DEPT_CHK_NM" & _
                                                        ",@HSP_CNG1_DEPT_RNM" & _
                                                        ",@HSP_CNG1_START_DT" & _
                                                        ",@HSP_CNG2_DEPT_RNM" & _
                                                        ",@HSP_CNG2_START_DT" & _
                                                        ",@HSP_CNG3_DEPT_RNM" & _
                                                        ",@HSP_CNG3_START_DT" & _
                                                        ",@HSP_CNG4_DEPT_RNM" & _
                                                        ",@HSP_CNG4_START_DT" & _
                                                        ",@HSP_CNG5_DEPT_RNM" & _
                                                        ",@HSP_CNG5_START_DT" & _
                                                        ",@MNGSTATUS1_RNM" & _
                                                        ",@SUMMARY_MNGSTATUS1_RNM" & _
                                                        ",@SUMMARY_MAKER_NM" & _
                                                        ",@COMMENT" & _
                                                        ",@FROM_INTERVAL" & _
                                                        ",@TO_INTERVAL" & _
                                                        ",@PASSEDDAYS" & _
                                                        ",@HSP_DEPT_CD" & _
                                                        ",@HSP_DEPT_NM" & _
                                                        ",@HSP_DEPT_DSPORDER" & _
                                                        ",@HSP_WARD_CD" & _
                                                        ",@HSP_WARD_NM" & _
                                                        ",@HSP_WARD_DSPORDER" & _
                                                        ",@HSP_DOCTOR_CD" & _
                                                        ",@HSP_DOCTOR_DSPORDER" & _
                                                        ",@HSP_STAFFDIV_NM" & _
                                                        ",@SUMMARY_MAKER_CD" & _
                                                        ",@SUMMARY_MAKER_DSPORDER" & _
                                                        ",@HSP_MAIN_DOCTOR_NM" & _
                                                        ",@GENDER_CD" & _
                                                        ",@HSP_AIM_CD" & _
                                                        ",@HSP_FORM_CD" & _
                                                        ",@HSP_CNL_CD" & _
                                                        ",@OUT_HSP_CNL_CD" & _
                                                        ",@OUT_HSP_OUTCOME_CD" & _
                                                        ",@CHANGE_DEPT_CHK" & _
                                                        ",@HOLD_DEPT_CHK" & _
                                                        ",@HSP_CNG1_DEPT_CD" & _
                                                        ",@HSP_CNG2_DEPT_CD" & _
                                                        ",@HSP_CNG3_DEPT_CD" & _
                                                        ",@HSP_CNG4_DEPT_CD" & _
                                                        ",@HSP_CNG5_DEPT_CD" & _
                                                        ",@MNGSTATUS_CD" & _
                                                        ",@SUMMARY_MNGSTATUS_CD" & _
                                                        ",@OUT_HSP_CNL_DSPORDER" & _
                                                        ",@OUT_HSP_OUTCOME_DSPORDER" & _
                                                        ",@LASTUPDUSER_CD" & _
                                                        ",@LASTUPD_DT" & _
                                                        ")"
''' <summary>
  ''' MTW_URGEDBACK_RTN_CHテーブルにINSERT
  ''' </summary>
  Public Const sqlIns_MTW_URGEDBACK_RTN_CH As String = "INSERT INTO MTW_URGEDBACK_RTN_CH" & _
                                                        "(" & _
                                                        "HOST_NM " & _
                                                        ",PRT_ID " & _
                                                        ",SORTKEY1 " & _
                                                        ",GROUP1_DSPORDER " & _
                                                        ",GROUP1_CD " & _
                                                        ",GROUP2_DSPORDER " & _
                                                        ",GROUP2_CD " & _
                                                        ",DESTINATION1 " & _
                                                        ",DESTINATION2 " & _
                                                        ",PATIENT_NO " & _
                                                        ",HSP_HISTORY_NO " & _
                                                        ",CH_NO " & _
                                                        ",PATIENT_NM " & _
                                                        ",PATIENT_KNM " & _
                                                        ",GENDER_NM " & _
                                                        ",BIRTH_DT " & _
                                                        ",HSP_DEPT_RNM " & _
                                                        ",HSP_DEPT_RESPONSIBLE_PERSON " & _
                                                        ",HSP_WARD_RNM " & _
                                                        ",HSP_WARD_RESPONSIBLE_PERSON " & _
                                                        ",HSP_DOCTOR_NM " & _
                                                        ",HSP_HSP_CNL_RNM " & _
                                                        ",CH_HSP_CNL_RNM " & _
                                                        ",HSP_DT " & _
                                                        ",OUT_HSP_DT " & _
                                                        ",OUT_HSP_CNL_NM " & _
                                                        ",OUT_HSP_OUTCOME_NM " & _
                                                        ",HSP_DAYS " & _
                                                        ",BYOREKI_NO " & _
                                                        ",CH_DEPT_RNM " & _
                                                        ",CH_DEPT_RESPONSIBLE_PERSON " & _
                                                        ",CH_WARD_RNM " & _
                                                        ",CH_WARD_RESPONSIBLE_PERSON " & _
                                                        ",CH_DOCTOR_NM " & _
                                                        ",START_DT " & _
                                                        ",START_AGE " & _
                                                        ",START_MONTH_AGE " & _
                                                        ",START_DAY_AGE " & _
                                                        ",END_DT " & _
                                                        ",END_AGE " & _
                                                        ",END_MONTH_AGE " & _
                                                        ",END_DAY_AGE " & _
                                                        ",CH_HSP_DAYS " & _
                                                        ",CH_FROM_CNG_DEPT_RNM " & _
                                                        ",CH_TO_CNG_DEPT_RNM " & _
                                                        ",MNGSTATUS1_RNM " & _
                                                        ",SUMMARY_MNGSTATUS1_RNM " & _
                                                        ",SUMMARY_MAKER_NM " & _
                                                        ",COMMENT " & _
                                                        ",FROM_INTERVAL " & _
                                                        ",TO_INTERVAL " & _
                                                        ",PASSEDDAYS " & _
                                                        ",HSP_DEPT_CD " & _
                                                        ",HSP_DEPT_NM " & _
                                                        ",HSP_DEPT_DSPORDER " & _
                                                        ",HSP_WARD_CD " & _
                                                        ",HSP_WARD_NM " & _
                                                        ",HSP_WARD_DSPORDER " & _
                                                        ",HSP_DOCTOR_CD " & _
                                                        ",HSP_DOCTOR_DSPORDER " & _
                                                        ",HSP_STAFFDIV_NM " & _
                                                        ",CH_DEPT_CD " & _
                                                        ",CH_DEPT_NM " & _
                                                        ",CH_DEPT_DSPORDER " & _
                                                        ",CH_WARD_CD " & _
                                                        ",CH_WARD_NM " & _
                                                        ",CH_WARD_DSPORDER " & _
                                                        ",CH_DOCTOR_CD " & _
                                                        ",CH_DOCTOR_DSPORDER " & _
                                                        ",CH_STAFFDIV_NM " & _
                                                        ",SUMMARY_MAKER_CD " & _
                                                        ",SUMMARY_MAKER_STAFFDIV_NM " & _
                                                        ",SUMMARY_MAKER_DSPORDER " & _
                                                        ",HSP_MAIN_DOCTOR_NM " & _
                                                        ",CH_MAIN_DOCTOR_NM " & _
                                                        ",GENDER_CD " & _
                                                        ",HSP_CNL_CD " & _
                                                        ",OUT_HSP_CNL_CD " & _
                                                        ",OUT_HSP_OUTCOME_CD " & _
                                                        ",START_CNL_CD " & _
                                                        ",END_CNL_CD " & _
                                                        ",END_OUTCOME_CD " & _
                                                        ",CH_FROM_CNG_DEPT_CD " & _
                                                        ",CH_TO_CNG_DEPT_CD " & _
                                                        ",MNGSTATUS_CD " & _
                                                        ",SUMMARY_MNGSTATUS_CD " & _
                                                        ",OUT_HSP_CNL_DSPORDER " & _
                                                        ",OUT_HSP_OUTCOME_DSPORDER " & _
                                                        ",LASTUPDUSER_CD " & _
                                                        ",LASTUPD_DT " & _
                                                        " " & _
                                                        ")" & _
                                                        "VALUES" & _
                                                        "(" & _
                                                        "@HOST_NM" & _
                                                        ",@PRT_ID" & _
                                                        ",@SORTKEY1" & _
                                                        ",@GROUP1_DSPORDER" & _
                                                        ",@GROUP1_CD" & _
                                                        ",@GROUP2_DSPORDER" & _
                                                        ",@GROUP2_CD" & _
                                                        ",@DESTINATION1" & _
                                                        ",@DESTINATION2" & _
                                                        ",@PATIENT_NO" & _
                                                        ",@HSP_HISTORY_NO" & _
                                                        ",@CH_NO" & _
                                                        ",@PATIENT_NM" & _
                                                        ",@PATIENT_KNM" & _
                                                        ",@GENDER_NM" & _
                                                        ",@BIRTH_DT" & _
                                                        ",@HSP_DEPT_RNM" & _
                                                        ",@HSP_DEPT_RESPONSIBLE_PERSON" & _
                                                        ",@HSP_WARD_RNM" & _
                                                        ",@HSP_WARD_RESPONSIBLE_PERSON" & _
                                                        ",@HSP_DOCTOR_NM" & _
                                                        ",@HSP_HSP_CNL_RNM" & _
                                                        ",@CH_HSP_CNL_RNM" & _
                                                        ",@HSP_DT" & _
                                                        ",@OUT_HSP_DT" & _
                                                        ",@OUT_HSP_CNL_NM" & _
                                                        ",@OUT_HSP_OUTCOME_NM" & _
                                                        ",@HSP_DAYS" & _
                                                        ",@BYOREKI_NO" & _
                                                        ",@CH_DEPT_RNM" & _
                                                        ",@CH_DEPT_RESPONSIBLE_PERSON" & _
                                                        ",@CH_WARD_RNM" & _
                                                        ",@CH_WARD_RESPONSIBLE_PERSON" & _
                                                        ",@CH_DOCTOR_NM" & _
                                                        ",@START_DT" & _
                                                        ",@START_AGE" & _
                                                        ",@START_MONTH_AGE" & _
                                                        ",@START_DAY_AGE" & _
                                                        ",@END_DT" & _
                                                        ",@END_AGE" & _
                                                        ",@END_MONTH_AGE" & _
                                                        ",@END_DAY_AGE" & _
                                                        ",@CH_HSP_DAYS" & _
                                                        ",@CH_FROM_CNG_DEPT_RNM" & _
                                                        ",@CH_TO_CNG_DEPT_RNM" & _
                                                        ",@MNGSTATUS1_RNM" & _
                                                        ",@SUMMARY_MNGSTATUS1_RNM" & _
                                                        ",@SUMMARY_MAKER_NM" & _
                                                        ",@COMMENT" & _
                                                        ",@FROM_INTERVAL" & _
                                                        ",@TO_INTERVAL" & _
                                                        ",@PASSEDDAYS" & _
                                                        ",@HSP_DEPT_CD" & _
                                                        ",@HSP_DEPT_NM" & _
                                                        ",@HSP_DEPT_DSPORDER" & _
                                                        ",@HSP_WARD_CD" & _
                                                        ",@HSP_WARD_NM" & _
                                                        ",@HSP_WARD_DSPORDER" & _
                                                        ",@HSP_DOCTOR_CD" & _
                                                        ",@HSP_DOCTOR_DSPORDER" & _
                                                        ",@HSP_STAFFDIV_NM" & _
                                                        ",@CH_DEPT_CD" & _
                                                        ",@CH_DEPT_NM" & _
                                                        ",@CH_DEPT_DSPORDER" & _
                                                        ",@CH_WARD_CD" & _
                                                        ",@CH_WARD_NM" & _
                                                        ",@CH_WARD_DSPORDER" & _
                                                        ",@CH_DOCTOR_CD" & _
                                                        ",@CH_DOCTOR_DSPORDER" & _
                                                        ",@CH_STAFFDIV_NM" & _
                                                        ",@SUMMARY_MAKER_CD" & _
                                                        ",@SUMMARY_MAKER_STAFFDIV_NM" & _
                                                        ",@SUMMARY_MAKER_DSPORDER" & _
                                                        ",@HSP_MAIN_DOCTOR_NM" & _
                                                        ",@CH_MAIN_DOCTOR_NM" & _
                                                        ",@GENDER_CD" & _
                                                        ",@HSP_CNL_CD" & _
                                                        ",@OUT_HSP_CNL_CD" & _
                                                        ",@OUT_HSP_OUTCOME_CD" & _
                                                        ",@START_CNL_CD" & _
                                                        ",@END_CNL_CD" & _
                                                        ",@END_OUTCOME_CD" & _
                                                        ",@CH_FROM_CNG_DEPT_CD" & _
                                                        ",@CH_TO_CNG_DEPT_CD" & _
                                                        ",@MNGSTATUS_CD" & _
                                                        ",@SUMMARY_MNGSTATUS_CD" & _
                                                        ",@OUT_HSP_CNL_DSPORDER" & _
                                                        ",@OUT_HSP_OUTCOME_DSPORDER" & _
                                                        ",@LASTUPDUSER_CD" & _
                                                        ",@LASTUPD_DT" & _
                                                        ")"

'----------------------------------------------------------------------------------
'2013/09/16 ADD END
#End Region

End Class
