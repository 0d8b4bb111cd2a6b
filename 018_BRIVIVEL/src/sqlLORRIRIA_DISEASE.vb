''' <summary>
''' This class holds only constants: parameter placeholders, result column names and the SQL text
''' for LORRIRIA_DISEASE and its lookup masters. Nothing here opens a connection or binds a value.
''' Callers build the command, add parameters under the prm names and read result columns under the
''' itm names. The statements use ISNULL and @-named parameters, which is SQL Server syntax. The
''' same 59 LORRIRIA_DISEASE columns appear in the same order in the prm block, the itm block, every
''' SELECT list and the INSERT. Nothing compares these copies, so a column that is added or renamed
''' has to be changed in all of them by hand.
''' </summary>
Public Class sqlLORRIRIA_DISEASE
    '**********************************************************************************
    'Parameter Const
    '**********************************************************************************
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' Each prm value is the placeholder text exactly as it appears inside the SQL below. A
    ''' parameter added under a different spelling leaves the placeholder unbound, and the command
    ''' fails when it runs. HSP_HISTORY_NO, CH_NO and DISEASE_SERIAL_NO narrow a PATIENT_NO filter
    ''' one step at a time: the _Hsp, _Ch and _OneRec statements each add one more equality to the
    ''' one before.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    ''' <summary>
    ''' The INSERT takes this value from the caller, and no statement here generates it. Choosing
    ''' the next serial number for a patient, history and admission is the caller's job. Whether a
    ''' repeated number is rejected depends on the table's keys, not on anything in this class.
    ''' </summary>
    Public Const prmDISEASE_SERIAL_NO As String = "@DISEASE_SERIAL_NO"
    Public Const prmHSP_CHANCE_DISEASE_FLG As String = "@HSP_CHANCE_DISEASE_FLG"
    Public Const prmDISEASE_MED_RES_FLG1 As String = "@DISEASE_MED_RES_FLG1"
    ''' <summary>
    ''' This is the seventh INSERT value. Nothing in this class relates FLG2 to FLG1, so both can be
    ''' on, both off, or one of each. Each has its own CASE line in the Plus selects.
    ''' </summary>
    Public Const prmDISEASE_MED_RES_FLG2 As String = "@DISEASE_MED_RES_FLG2"
    Public Const prmDEATH_DISEASE_FLG As String = "@DEATH_DISEASE_FLG"
    ''' <summary>
    ''' This is the ninth INSERT value. It is stored whether or not MTM_DISEASE_DIV holds a matching
    ''' DISEASE_DIV_CD, because no statement here checks it. An unknown code still comes back from
    ''' every select, since the join to B is a LEFT JOIN, but its division columns in Plus results
    ''' are NULL. It is also the first key of sqlOrder_By_Default.
    ''' </summary>
    Public Const prmDISEASE_DIV As String = "@DISEASE_DIV"
    ''' <summary>
    ''' This is the tenth INSERT value, the disease text. It is stored and returned unchanged, and
    ''' no select here trims, joins or orders by it. Two rows with the same text stay separate
    ''' records, told apart only by their four key columns.
    ''' </summary>
    Public Const prmDISEASE As String = "@DISEASE"
    ''' <summary>
    ''' This is the eleventh INSERT value. None of the three dates appears in any WHERE or ORDER BY
    ''' in this class. A date range or a listing by date needs a condition or ordering text from the
    ''' caller, for example in place of the ORDER_BY marker.
    ''' </summary>
    Public Const prmDIAGNOSIS_DT As String = "@DIAGNOSIS_DT"
    ''' <summary>
    ''' This is the twelfth INSERT value. Nothing here compares it with DIAGNOSIS_DT or END_DT, so
    ''' any combination of the three dates is stored as given unless a table constraint refuses it.
    ''' </summary>
    Public Const prmONSET_DT As String = "@ONSET_DT"
    ''' <summary>
    ''' This is the thirteenth INSERT value. This statement accepts a DBNull end date like any other
    ''' column value. Whether the table allows NULL here is decided by the table definition.
    ''' </summary>
    Public Const prmEND_DT As String = "@END_DT"
    ''' <summary>
    ''' This is the fourteenth INSERT value. Unlike the outcome, cause and CNR codes, ICD10_CD is
    ''' joined to no master in any select, so no name for it ever comes back from this class.
    ''' </summary>
    Public Const prmICD10_CD As String = "@ICD10_CD"
    ''' <summary>
    ''' This is the fifteenth INSERT value and the key that alias C uses in the Plus selects. The
    ''' INSERT does not check the code against MTM_DISEASE_OUTCOME. A code that master lacks is
    ''' stored anyway and later gives NULL outcome columns, not an error.
    ''' </summary>
    Public Const prmDISEASE_OUTCOME_CD As String = "@DISEASE_OUTCOME_CD"
    ''' <summary>
    ''' This is the sixteenth INSERT value. No statement here joins or filters on PLURAL_GRP_CD, so
    ''' rows that share a value are neither grouped nor checked against each other.
    ''' </summary>
    Public Const prmPLURAL_GRP_CD As String = "@PLURAL_GRP_CD"
    ''' <summary>
    ''' This is the seventeenth INSERT value. The two remarks columns are separate free text. They
    ''' are written only by the INSERT and read back as stored.
    ''' </summary>
    Public Const prmREMARKS1 As String = "@REMARKS1"
    ''' <summary>
    ''' This is the eighteenth INSERT value, bound apart from REMARKS1. If either is missing from
    ''' the parameter collection, the whole INSERT fails with an undeclared variable, not just that
    ''' column.
    ''' </summary>
    Public Const prmREMARKS2 As String = "@REMARKS2"
    ''' <summary>
    ''' This is the nineteenth INSERT value. Like ICD10_CD, it is stored and returned with no master
    ''' lookup anywhere in this class.
    ''' </summary>
    Public Const prmHSP_DISEASE_CD As String = "@HSP_DISEASE_CD"
    ''' <summary>
    ''' This is the twentieth INSERT value. The ICD9 L, M and three ASST group codes at positions 38
    ''' to 42 are not derived from it by any statement here, so the caller supplies each one
    ''' separately.
    ''' </summary>
    Public Const prmICD9_CD As String = "@ICD9_CD"
    ''' <summary>
    ''' This is the twenty-first INSERT value. CAUSE_GRP_NM is written at position 54 from its own
    ''' parameter, so nothing here keeps the code and its stored name in step. Changing one without
    ''' the other leaves them disagreeing.
    ''' </summary>
    Public Const prmCAUSE_GRP_CD As String = "@CAUSE_GRP_CD"
    ''' <summary>
    ''' This is the twenty-second INSERT value. It is separate from DIRECT_DEATH_CAUSE_FLG_V3 at
    ''' position 53. Each has its own _DSP column in the Plus selects, and neither is derived from
    ''' the other here.
    ''' </summary>
    Public Const prmDEATH_CAUSE_FLG As String = "@DEATH_CAUSE_FLG"
    ''' <summary>
    ''' This is the twenty-third INSERT value. It is stored and read back as given, and no statement
    ''' in this class filters or joins on it.
    ''' </summary>
    Public Const prmSPECIMEN_NO As String = "@SPECIMEN_NO"
    ''' <summary>
    ''' This is the twenty-fourth INSERT value. ICDO_FORM_6DIGS_CD at position 25 and ICDO_FORM_NM
    ''' at position 51 each come from their own parameter. The caller must bind all three so that
    ''' they agree.
    ''' </summary>
    Public Const prmICDO_FORM_CD As String = "@ICDO_FORM_CD"
    ''' <summary>
    ''' This is the twenty-fifth INSERT value. No statement here derives it from ICDO_FORM_CD or
    ''' checks its length, so the column stores whatever its type accepts.
    ''' </summary>
    Public Const prmICDO_FORM_6DIGS_CD As String = "@ICDO_FORM_6DIGS_CD"
    ''' <summary>
    ''' This is the twenty-sixth INSERT value, the first of the seven group codes L, M, S, 300, A, B
    ''' and C at positions 26 to 32. None of the seven is joined to a master or used in any filter
    ''' in this class.
    ''' </summary>
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"
    ''' <summary>
    ''' This is the twenty-seventh INSERT value. Like the other group codes, it is only written by
    ''' the INSERT and read back unchanged.
    ''' </summary>
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    ''' <summary>
    ''' This is the twenty-eighth INSERT value. It is written and read exactly like the L and M
    ''' codes beside it.
    ''' </summary>
    Public Const prmS_GRP_CD As String = "@S_GRP_CD"
    ''' <summary>
    ''' This is the twenty-ninth INSERT value. Its name starts with GRP300 rather than a single
    ''' letter, and both the parameter and the itm constant use that same spelling.
    ''' </summary>
    Public Const prmGRP300_CD As String = "@GRP300_CD"
    ''' <summary>
    ''' This is the thirtieth INSERT value, the first of the A, B and C codes. All three are bound
    ''' separately and none is derived from another here.
    ''' </summary>
    Public Const prmA_GRP_CD As String = "@A_GRP_CD"
    ''' <summary>
    ''' This is the thirty-first INSERT value. It is stored as given and is never joined to a
    ''' master.
    ''' </summary>
    Public Const prmB_GRP_CD As String = "@B_GRP_CD"
    ''' <summary>
    ''' This is the thirty-second INSERT value, the last of the seven group codes in the shared
    ''' column order.
    ''' </summary>
    Public Const prmC_GRP_CD As String = "@C_GRP_CD"
    ''' <summary>
    ''' This is the thirty-third INSERT value. It is distinct from CAUSE_DEATH_GRP_CD at position
    ''' 35. The two are bound from separate parameters, and nothing here relates them.
    ''' </summary>
    Public Const prmDEATH_GRP_CD As String = "@DEATH_GRP_CD"
    ''' <summary>
    ''' This is the thirty-fourth INSERT value and the key that alias D, MTM_CAUSE_LGRP, uses in the
    ''' Plus selects. D supplies only CAUSE_L_GRP_NM, so a code with no master row costs just that
    ''' one column, which comes back NULL.
    ''' </summary>
    Public Const prmCAUSE_L_GRP_CD As String = "@CAUSE_L_GRP_CD"
    ''' <summary>
    ''' This is the thirty-fifth INSERT value. It is kept only on the disease row and has no master
    ''' join in any select here.
    ''' </summary>
    Public Const prmCAUSE_DEATH_GRP_CD As String = "@CAUSE_DEATH_GRP_CD"
    ''' <summary>
    ''' This is the thirty-sixth INSERT value. Its name copy, CAUSE_4GRP_NM, is the fifty-fifth
    ''' value and is bound separately. A change of pattern therefore needs a matching name from the
    ''' caller.
    ''' </summary>
    Public Const prmCAUSE_4GRP_PTN As String = "@CAUSE_4GRP_PTN"
    ''' <summary>
    ''' This is the thirty-seventh INSERT value. It is separate from CAUSE_4GRP_PTN and
    ''' CAUSE_GRP_CD, and nothing here derives it from either.
    ''' </summary>
    Public Const prmCAUSE_4DIGS_CD As String = "@CAUSE_4DIGS_CD"
    ''' <summary>
    ''' This is the thirty-eighth INSERT value, the first of five ICD9 group codes at positions 38
    ''' to 42. All five are written only by the INSERT.
    ''' </summary>
    Public Const prmICD9_L_GRP_CD As String = "@ICD9_L_GRP_CD"
    ''' <summary>
    ''' This is the thirty-ninth INSERT value. It is stored next to ICD9_L_GRP_CD but bound on its
    ''' own.
    ''' </summary>
    Public Const prmICD9_M_GRP_CD As String = "@ICD9_M_GRP_CD"
    ''' <summary>
    ''' This is the fortieth INSERT value, the first of three ASST group codes that are numbered but
    ''' otherwise identical in handling.
    ''' </summary>
    Public Const prmICD9_ASST_GRP1_CD As String = "@ICD9_ASST_GRP1_CD"
    ''' <summary>
    ''' This is the forty-first INSERT value. It is stored and returned exactly like ASST group 1.
    ''' </summary>
    Public Const prmICD9_ASST_GRP2_CD As String = "@ICD9_ASST_GRP2_CD"
    ''' <summary>
    ''' This is the forty-second INSERT value, the last of the ICD9 codes in the shared column
    ''' order.
    ''' </summary>
    Public Const prmICD9_ASST_GRP3_CD As String = "@ICD9_ASST_GRP3_CD"
    ''' <summary>
    ''' This is the forty-third INSERT value. DISEASE_MNG_DIV and DISEASE_MNG_NO sit together in the
    ''' column order but are bound separately. Neither appears in any WHERE clause, so in this class
    ''' only the four key columns identify a record.
    ''' </summary>
    Public Const prmDISEASE_MNG_DIV As String = "@DISEASE_MNG_DIV"
    ''' <summary>
    ''' This is the forty-fourth INSERT value. Whatever number is bound is stored, and no statement
    ''' here generates it or checks it for uniqueness.
    ''' </summary>
    Public Const prmDISEASE_MNG_NO As String = "@DISEASE_MNG_NO"
    Public Const prmHSP_DISEASE_FLG As String = "@HSP_DISEASE_FLG"
    ''' <summary>
    ''' This is the forty-sixth INSERT value. Its display column is the seventh of the nine CASE
    ''' lines, column 77 of the 79 in a Plus result.
    ''' </summary>
    Public Const prmAFTER_HSP_DISEASE_FLG As String = "@AFTER_HSP_DISEASE_FLG"
    ''' <summary>
    ''' This is the forty-seventh INSERT value, matched in the Plus selects against E.REG_STATUS_CD.
    ''' Alias E supplies columns 68 to 70 of a Plus result, and all three go NULL together when the
    ''' code finds no master row.
    ''' </summary>
    Public Const prmCNR_REG_STATUS_CD As String = "@CNR_REG_STATUS_CD"
    ''' <summary>
    ''' This is the forty-eighth INSERT value. It is stored next to the status code but set
    ''' independently, so the caller decides whether the two change together.
    ''' </summary>
    Public Const prmCNR_REG_EXTRACT_DT As String = "@CNR_REG_EXTRACT_DT"
    ''' <summary>
    ''' This is the forty-ninth INSERT value. Like DISEASE_MNG_DIV, it takes no part in any filter
    ''' or join here.
    ''' </summary>
    Public Const prmICDO_MNG_DIV As String = "@ICDO_MNG_DIV"
    ''' <summary>
    ''' This is the fiftieth INSERT value. It is stored as bound, with no uniqueness or sequence
    ''' check in this class.
    ''' </summary>
    Public Const prmICDO_MNG_NO As String = "@ICDO_MNG_NO"
    ''' <summary>
    ''' This is the fifty-first INSERT value, the stored name that goes with ICDO_FORM_CD. The row
    ''' keeps its own copy, so the caller must supply the name at insert time, because no select
    ''' fills it in.
    ''' </summary>
    Public Const prmICDO_FORM_NM As String = "@ICDO_FORM_NM"
    ''' <summary>
    ''' This is the fifty-second INSERT value. Its display form is DIRECT_DEATH_DISEASE_FLG_DSP,
    ''' column 78 of a Plus result.
    ''' </summary>
    Public Const prmDIRECT_DEATH_DISEASE_FLG As String = "@DIRECT_DEATH_DISEASE_FLG"
    ''' <summary>
    ''' This is the fifty-third INSERT value. The _V3 suffix runs through the column, this parameter
    ''' and the display alias DIRECT_DEATH_CAUSE_FLG_V3_DSP. All three spellings have to stay
    ''' identical for the statements and reads to match.
    ''' </summary>
    Public Const prmDIRECT_DEATH_CAUSE_FLG_V3 As String = "@DIRECT_DEATH_CAUSE_FLG_V3"
    ''' <summary>
    ''' This is the fifty-fourth INSERT value, the stored name beside CAUSE_GRP_CD. The INSERT
    ''' writes exactly the text bound here, whatever the code says.
    ''' </summary>
    Public Const prmCAUSE_GRP_NM As String = "@CAUSE_GRP_NM"
    ''' <summary>
    ''' This is the fifty-fifth INSERT value. Only the caller keeps it in step with CAUSE_4GRP_PTN.
    ''' </summary>
    Public Const prmCAUSE_4GRP_NM As String = "@CAUSE_4GRP_NM"
    ''' <summary>
    ''' This is the fifty-sixth INSERT value. This class has no UPDATE statement. Once a row is
    ''' inserted, its columns, this one included, change through these statements only by deleting
    ''' the row and inserting it again with new values.
    ''' </summary>
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
    ''' <summary>
    ''' DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD and LASTUPD_DT are bound like any other column.
    ''' The INSERT never reads the server clock, so the stored times are whatever the caller sends.
    ''' </summary>
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"
    ''' <summary>
    ''' This is the fifty-eighth INSERT value. The stored user code is whatever the caller binds,
    ''' with no check here that it exists anywhere.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' This is the fifty-ninth and last INSERT value, so the VALUES list holds exactly 59
    ''' placeholders. SQL Server rejects an INSERT whose column list and VALUES list differ in
    ''' count.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    ''' <summary>
    ''' These four are not table columns. They are referenced only by the CASE expressions in the
    ''' Plus selects, which build the *_DSP columns. All four must be added to every Plus query,
    ''' including the single-record one, or that query fails with an undeclared or unsupplied
    ''' parameter.
    ''' </summary>
    Public Const prmCheckOn As String = "@CheckOn"
    Public Const prmCheckOff As String = "@CheckOff"
    Public Const prmCheckOnDisp As String = "@CheckOnDisp"
    Public Const prmCheckOffDisp As String = "@CheckOffDisp"

    '**********************************************************************************
    'Field Const(LORRIRIA_DISEASE)
    '**********************************************************************************
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' The itm names are looked up in result sets by name, so each one must equal the column name,
    ''' or alias, produced by the SELECT lists below. A typo shows up only when a row is read, not
    ''' when the code compiles.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO" '入院歴No
    ''' <summary>
    ''' Selecting A.CH_NO yields a result column named CH_NO without the alias prefix, which is why
    ''' no itm value carries one. The _Patient and _Hsp selects sort this column descending before
    ''' the marker, so within one history, admission 3 comes before 2 and 1. In the _Ch selects it
    ''' is fixed by the filter and plays no part in ordering.
    ''' </summary>
    Public Const itmCH_NO As String = "CH_NO" '入院No
    ''' <summary>
    ''' This is the last key in all three ordering strings. Under sqlOrder_By_NoSort it is the only
    ''' key, so within one admission serials 1, 2 and 5 come back in that order whatever their
    ''' divisions.
    ''' </summary>
    Public Const itmDISEASE_SERIAL_NO As String = "DISEASE_SERIAL_NO" '傷病SNo
    ''' <summary>
    ''' This flag is one of the nine that have a *_DSP twin in the Plus selects. The others are both
    ''' MED_RES flags, DEATH_DISEASE, DEATH_CAUSE, HSP_DISEASE, AFTER_HSP_DISEASE,
    ''' DIRECT_DEATH_DISEASE and DIRECT_DEATH_CAUSE_FLG_V3. A new flag column gets no display form
    ''' unless a CASE line is added to all five Plus selects and an itm..._DSP constant is added
    ''' below.
    ''' </summary>
    Public Const itmHSP_CHANCE_DISEASE_FLG As String = "HSP_CHANCE_DISEASE_FLG" '入院契機傷病FLG
    Public Const itmDISEASE_MED_RES_FLG1 As String = "DISEASE_MED_RES_FLG1" '傷病医学正FLG1
    ''' <summary>
    ''' This is column 7, zero-based ordinal 6. It is the raw flag, present in plain and Plus
    ''' results alike.
    ''' </summary>
    Public Const itmDISEASE_MED_RES_FLG2 As String = "DISEASE_MED_RES_FLG2" '傷病医学正FLG2
    ''' <summary>
    ''' This is column 8, zero-based ordinal 7. In a Plus result its display twin is column 74.
    ''' </summary>
    Public Const itmDEATH_DISEASE_FLG As String = "DEATH_DISEASE_FLG" '死亡時傷病FLG
    ''' <summary>
    ''' Every SELECT here left-joins this code to MTM_DISEASE_DIV.DISEASE_DIV_CD. That join is the
    ''' only route by which sqlOrder_By_Sort reaches the master's DSPORDER.
    ''' </summary>
    Public Const itmDISEASE_DIV As String = "DISEASE_DIV" '傷病区分
    ''' <summary>
    ''' This is column 10, zero-based ordinal 9. The text comes back as stored.
    ''' </summary>
    Public Const itmDISEASE As String = "DISEASE" '傷病名
    ''' <summary>
    ''' This is column 11. No select here converts or formats the dates, so a reader gets the value
    ''' in the column's own type.
    ''' </summary>
    Public Const itmDIAGNOSIS_DT As String = "DIAGNOSIS_DT" '診断年月日
    ''' <summary>
    ''' This is column 12. A NULL onset date reads as DBNull.Value, so a caller must check for it
    ''' before converting.
    ''' </summary>
    Public Const itmONSET_DT As String = "ONSET_DT" '発症年月日
    ''' <summary>
    ''' This is column 13. Like the other dates, it is returned raw and never used for ordering
    ''' here.
    ''' </summary>
    Public Const itmEND_DT As String = "END_DT" '終了年月日
    ''' <summary>
    ''' This is column 14. No master supplies a name for it in any result.
    ''' </summary>
    Public Const itmICD10_CD As String = "ICD10_CD" 'ICD10コード
    ''' <summary>
    ''' This code is joined to MTM_DISEASE_OUTCOME only in the Plus selects, so outcome names exist
    ''' only in those results.
    ''' </summary>
    Public Const itmDISEASE_OUTCOME_CD As String = "DISEASE_OUTCOME_CD" '転帰コード
    ''' <summary>
    ''' This is column 16. It is returned but never grouped or joined on.
    ''' </summary>
    Public Const itmPLURAL_GRP_CD As String = "PLURAL_GRP_CD" '重複グルコード
    ''' <summary>
    ''' This is column 17, the first of the two free-text remarks.
    ''' </summary>
    Public Const itmREMARKS1 As String = "REMARKS1" '備考1
    ''' <summary>
    ''' This is column 18, read independently of REMARKS1.
    ''' </summary>
    Public Const itmREMARKS2 As String = "REMARKS2" '備考2
    ''' <summary>
    ''' This is column 19. It is returned with no master lookup.
    ''' </summary>
    Public Const itmHSP_DISEASE_CD As String = "HSP_DISEASE_CD" '病院傷病コード(国立センター用)
    ''' <summary>
    ''' This is column 20. The related ICD9 group codes are columns 38 to 42.
    ''' </summary>
    Public Const itmICD9_CD As String = "ICD9_CD" 'ICD9
    ''' <summary>
    ''' This is column 21. Its stored name, CAUSE_GRP_NM, is column 54 of the same row.
    ''' </summary>
    Public Const itmCAUSE_GRP_CD As String = "CAUSE_GRP_CD" '死因グループコード
    ''' <summary>
    ''' This is column 22. In a Plus result its display twin DEATH_CAUSE_FLG_DSP is column 75.
    ''' </summary>
    Public Const itmDEATH_CAUSE_FLG As String = "DEATH_CAUSE_FLG" '死因FLG
    ''' <summary>
    ''' This is column 23. It is returned as stored.
    ''' </summary>
    Public Const itmSPECIMEN_NO As String = "SPECIMEN_NO" '検体No
    ''' <summary>
    ''' This is column 24. Its stored name ICDO_FORM_NM is column 51.
    ''' </summary>
    Public Const itmICDO_FORM_CD As String = "ICDO_FORM_CD" 'ICDO形態コード
    ''' <summary>
    ''' This is column 25, read separately from ICDO_FORM_CD.
    ''' </summary>
    Public Const itmICDO_FORM_6DIGS_CD As String = "ICDO_FORM_6DIGS_CD" 'ICDO形態6桁コード
    ''' <summary>
    ''' This is column 26, the first of the seven group codes at columns 26 to 32.
    ''' </summary>
    Public Const itmL_GRP_CD As String = "L_GRP_CD" 'L群コード
    ''' <summary>
    ''' This is column 27, zero-based ordinal 26.
    ''' </summary>
    Public Const itmM_GRP_CD As String = "M_GRP_CD" 'M群コード
    ''' <summary>
    ''' This is column 28, zero-based ordinal 27.
    ''' </summary>
    Public Const itmS_GRP_CD As String = "S_GRP_CD" 'S群コード
    ''' <summary>
    ''' This is column 29. The name starts with GRP300, the same spelling the parameter uses.
    ''' </summary>
    Public Const itmGRP300_CD As String = "GRP300_CD" '300群コード
    ''' <summary>
    ''' This is column 30, the first of the A, B and C codes.
    ''' </summary>
    Public Const itmA_GRP_CD As String = "A_GRP_CD" 'A群コード
    ''' <summary>
    ''' This is column 31, zero-based ordinal 30.
    ''' </summary>
    Public Const itmB_GRP_CD As String = "B_GRP_CD" 'B群コード
    ''' <summary>
    ''' This is column 32, the last group code before DEATH_GRP_CD.
    ''' </summary>
    Public Const itmC_GRP_CD As String = "C_GRP_CD" 'C群コード
    ''' <summary>
    ''' This is column 33. It is distinct from CAUSE_DEATH_GRP_CD at column 35.
    ''' </summary>
    Public Const itmDEATH_GRP_CD As String = "DEATH_GRP_CD" '死因群コード
    ''' <summary>
    ''' In the Plus selects this code is joined to MTM_CAUSE_LGRP, and the name comes back from
    ''' there as CAUSE_L_GRP_NM.
    ''' </summary>
    Public Const itmCAUSE_L_GRP_CD As String = "CAUSE_L_GRP_CD" '死因L群コード
    ''' <summary>
    ''' This is column 35. It has no master join.
    ''' </summary>
    Public Const itmCAUSE_DEATH_GRP_CD As String = "CAUSE_DEATH_GRP_CD" '死因大分類群コード
    ''' <summary>
    ''' This is column 36. Its stored name CAUSE_4GRP_NM is column 55.
    ''' </summary>
    Public Const itmCAUSE_4GRP_PTN As String = "CAUSE_4GRP_PTN" '死因4群パターン
    ''' <summary>
    ''' This is column 37. It is returned as stored.
    ''' </summary>
    Public Const itmCAUSE_4DIGS_CD As String = "CAUSE_4DIGS_CD" '死因4桁コード
    ''' <summary>
    ''' This is column 38, the first of the five ICD9 group codes.
    ''' </summary>
    Public Const itmICD9_L_GRP_CD As String = "ICD9_L_GRP_CD" 'ICD9L群コード
    ''' <summary>
    ''' This is column 39, zero-based ordinal 38.
    ''' </summary>
    Public Const itmICD9_M_GRP_CD As String = "ICD9_M_GRP_CD" 'ICD9M群コード
    ''' <summary>
    ''' This is column 40, the first of the three ASST groups.
    ''' </summary>
    Public Const itmICD9_ASST_GRP1_CD As String = "ICD9_ASST_GRP1_CD" 'ICD9解析群1コード
    ''' <summary>
    ''' This is column 41, zero-based ordinal 40.
    ''' </summary>
    Public Const itmICD9_ASST_GRP2_CD As String = "ICD9_ASST_GRP2_CD" 'ICD9解析群2コード
    ''' <summary>
    ''' This is column 42, the last ICD9 code in the shared order.
    ''' </summary>
    Public Const itmICD9_ASST_GRP3_CD As String = "ICD9_ASST_GRP3_CD" 'ICD9解析群3コード
    ''' <summary>
    ''' This is column 43. It is not used as a key by any statement here.
    ''' </summary>
    Public Const itmDISEASE_MNG_DIV As String = "DISEASE_MNG_DIV" '傷病管理区分
    ''' <summary>
    ''' This is column 44. It is read as stored.
    ''' </summary>
    Public Const itmDISEASE_MNG_NO As String = "DISEASE_MNG_NO" '傷病管理番号
    ''' <summary>
    ''' This is column 45. Its display twin HSP_DISEASE_FLG_DSP is column 76 of a Plus result.
    ''' </summary>
    Public Const itmHSP_DISEASE_FLG As String = "HSP_DISEASE_FLG" '入院時傷病FLG
    ''' <summary>
    ''' This is column 46. Its display twin AFTER_HSP_DISEASE_FLG_DSP is column 77.
    ''' </summary>
    Public Const itmAFTER_HSP_DISEASE_FLG As String = "AFTER_HSP_DISEASE_FLG" '入院後傷病FLG
    ''' <summary>
    ''' This code is matched against MTM_CNR_REG_STATUS.REG_STATUS_CD. The master's columns have no
    ''' CNR_ prefix, which is why the Plus selects rename its name and fixed-code columns with one.
    ''' </summary>
    Public Const itmCNR_REG_STATUS_CD As String = "CNR_REG_STATUS_CD" 'CNR登録状況コード
    ''' <summary>
    ''' This is column 48. It is read independently of the status code at column 47.
    ''' </summary>
    Public Const itmCNR_REG_EXTRACT_DT As String = "CNR_REG_EXTRACT_DT" 'CNR登録抽出日付
    ''' <summary>
    ''' This is column 49, paired in order with ICDO_MNG_NO.
    ''' </summary>
    Public Const itmICDO_MNG_DIV As String = "ICDO_MNG_DIV" 'ICDO管理区分
    ''' <summary>
    ''' This is column 50, zero-based ordinal 49.
    ''' </summary>
    Public Const itmICDO_MNG_NO As String = "ICDO_MNG_NO" 'ICDO管理番号
    ''' <summary>
    ''' ICDO_FORM_NM is stored on the disease row itself, not looked up. It holds whatever text was
    ''' inserted, even if the form code is later changed.
    ''' </summary>
    Public Const itmICDO_FORM_NM As String = "ICDO_FORM_NM" 'ICDO形態名称
    ''' <summary>
    ''' This is column 52. Its display twin is column 78 of a Plus result.
    ''' </summary>
    Public Const itmDIRECT_DEATH_DISEASE_FLG As String = "DIRECT_DEATH_DISEASE_FLG" '直死因関与傷病FLG
    ''' <summary>
    ''' This is column 53. Its display twin DIRECT_DEATH_CAUSE_FLG_V3_DSP is column 79, the last
    ''' column of every Plus select.
    ''' </summary>
    Public Const itmDIRECT_DEATH_CAUSE_FLG_V3 As String = "DIRECT_DEATH_CAUSE_FLG_V3" '直死因FLG-V3
    ''' <summary>
    ''' CAUSE_GRP_NM and CAUSE_4GRP_NM are also stored copies on the row, unlike CAUSE_L_GRP_NM,
    ''' which the Plus selects read from its master at query time.
    ''' </summary>
    Public Const itmCAUSE_GRP_NM As String = "CAUSE_GRP_NM" '死因グループ名称
    ''' <summary>
    ''' This is column 55. It is returned as stored text, with no master behind it in this class.
    ''' </summary>
    Public Const itmCAUSE_4GRP_NM As String = "CAUSE_4GRP_NM" '死因4群名称
    ''' <summary>
    ''' This is column 56, holding whatever value the caller bound at insert time.
    ''' </summary>
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT" 'データ収集日付
    ''' <summary>
    ''' This is column 57. It is returned raw like the other dates.
    ''' </summary>
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT" '新規登録日付
    ''' <summary>
    ''' This is column 58. The user code is returned as stored.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD" 'ログインユーザコード
    ''' <summary>
    ''' This is column 59, the last column of the plain selects. In Plus results the lookup columns
    ''' start right after it, at column 60.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT" '最終更新日付

    '**********************************************************************************
    'Field Const(Disease Division Master)
    '**********************************************************************************
    Public Const itmDISEASE_DIV_NM As String = "DISEASE_DIV_NM"
    ''' <summary>
    ''' The division master columns exist only in Plus results. Reading them from a plain select
    ''' fails because the column is absent. In a Plus result they are NULL when the row's
    ''' DISEASE_DIV has no master entry, since the join is a LEFT JOIN.
    ''' </summary>
    Public Const itmDISEASE_DIV_RNM As String = "DISEASE_DIV_RNM"
    ''' <summary>
    ''' This is an alias for B.FIXED_CD. The division, outcome and CNR masters each have a column
    ''' named FIXED_CD, and the aliases keep the three apart in one result row. Without them, a
    ''' lookup by name could not tell them apart.
    ''' </summary>
    Public Const itmDISEASE_DIV_FIXED_CD As String = "DISEASE_DIV_FIXED_CD"
    ''' <summary>
    ''' This is an alias for B.DSPORDER, the same value that sqlOrder_By_Sort orders by. A caller
    ''' can therefore reproduce the display order on the client side from it.
    ''' </summary>
    Public Const itmDISEASE_DIV_DSPORDER As String = "DISEASE_DIV_DSPORDER"

    '**********************************************************************************
    'Field Const(Disease Outcome Master)
    '**********************************************************************************
    Public Const itmDISEASE_OUTCOME_NM As String = "DISEASE_OUTCOME_NM"
    ''' <summary>
    ''' The outcome master columns are present only in Plus results. They are NULL when
    ''' DISEASE_OUTCOME_CD is NULL or has no master row.
    ''' </summary>
    Public Const itmDISEASE_OUTCOME_RNM As String = "DISEASE_OUTCOME_RNM"
    ''' <summary>
    ''' This is C.FIXED_CD renamed, so it does not collide with the division and CNR fixed codes.
    ''' </summary>
    Public Const itmDISEASE_OUTCOME_FIXED_CD As String = "DISEASE_OUTCOME_FIXED_CD"

    '**********************************************************************************
    'Field Const(Cause Large Group)
    '**********************************************************************************
    Public Const itmCAUSE_L_GRP_NM As String = "CAUSE_L_GRP_NM"

    '**********************************************************************************
    'Field Const(CNR Reg Status Master)
    '**********************************************************************************
    Public Const itmCNR_REG_STATUS_NM As String = "CNR_REG_STATUS_NM"
    ''' <summary>
    ''' This is E.REG_STATUS_RNM renamed with the CNR_ prefix. It is NULL when the row has no CNR
    ''' status or no matching master entry.
    ''' </summary>
    Public Const itmCNR_REG_STATUS_RNM As String = "CNR_REG_STATUS_RNM"
    ''' <summary>
    ''' This is E.FIXED_CD renamed, for the same reason as the other two fixed-code aliases.
    ''' </summary>
    Public Const itmCNR_REG_STATUS_FIXED_CD As String = "CNR_REG_STATUS_FIXED_CD"

    '**********************************************************************************
    '引数設定各項目Const
    '**********************************************************************************
    Public Const itmHSP_CHANCE_DISEASE_FLG_DSP As String = "HSP_CHANCE_DISEASE_FLG_DSP" '入院契機傷病FLG
    ''' <summary>
    ''' This is column 72 of a Plus result, right after HSP_CHANCE_DISEASE_FLG_DSP. Its value is one
    ''' of the two display parameters, never the raw flag. A plain select does not produce this
    ''' alias, so reading it from one fails.
    ''' </summary>
    Public Const itmDISEASE_MED_RES_FLG1_DSP As String = "DISEASE_MED_RES_FLG1_DSP" '傷病医学正FLG1
    ''' <summary>
    ''' This is column 73 of a Plus result. It is built from DISEASE_MED_RES_FLG2 by the same CASE
    ''' pattern as every other _DSP column.
    ''' </summary>
    Public Const itmDISEASE_MED_RES_FLG2_DSP As String = "DISEASE_MED_RES_FLG2_DSP" '傷病医学正FLG2
    Public Const itmDEATH_DISEASE_FLG_DSP As String = "DEATH_DISEASE_FLG_DSP" '死亡時傷病FLG
    ''' <summary>
    ''' This is column 75. It comes from DEATH_CAUSE_FLG, not from DIRECT_DEATH_CAUSE_FLG_V3, which
    ''' has its own display column.
    ''' </summary>
    Public Const itmDEATH_CAUSE_FLG_DSP As String = "DEATH_CAUSE_FLG_DSP" '死因FLG
    ''' <summary>
    ''' This is column 76. It is computed from HSP_DISEASE_FLG on its own, without regard to the
    ''' after-admission flag.
    ''' </summary>
    Public Const itmHSP_DISEASE_FLG_DSP As String = "HSP_DISEASE_FLG_DSP" '入院時傷病FLG
    ''' <summary>
    ''' This is column 77. It is computed independently of HSP_DISEASE_FLG_DSP, so both can show the
    ''' on text for one row.
    ''' </summary>
    Public Const itmAFTER_HSP_DISEASE_FLG_DSP As String = "AFTER_HSP_DISEASE_FLG_DSP" '入院後傷病FLG
    ''' <summary>
    ''' This is column 78. It follows the same on and off rule, built from DIRECT_DEATH_DISEASE_FLG.
    ''' </summary>
    Public Const itmDIRECT_DEATH_DISEASE_FLG_DSP As String = "DIRECT_DEATH_DISEASE_FLG_DSP" '直死因関与傷病FLG
    ''' <summary>
    ''' This is column 79, the last column of every Plus select. It keeps the _V3 suffix of its
    ''' source column.
    ''' </summary>
    Public Const itmDIRECT_DEATH_CAUSE_FLG_V3_DSP As String = "DIRECT_DEATH_CAUSE_FLG_V3_DSP" '直死因FLG-V3

    '**********************************************************************************
    'SQL（LORRIRIA_DISEASE）
    '**********************************************************************************
    '（ORDER_BY句）
    Public Const strORDER_BY As String = "/* ORDER_BY */"  ' ORDER_BY句埋め込みキー
    ''' <summary>
    ''' This sorts by division code and then by serial number within each division. For example,
    ''' rows with division 2 serial 1, division 1 serial 3 and division 1 serial 1 come back as 1/1,
    ''' 1/3, 2/1.
    ''' </summary>
    Public Const sqlOrder_By_Default As String = "A.DISEASE_DIV, A.DISEASE_SERIAL_NO"  ' デフォルト
    ''' <summary>
    ''' This depends on alias B for MTM_DISEASE_DIV, which every SELECT in this class provides. A
    ''' division with no master row has a NULL DSPORDER, and SQL Server sorts NULL before every
    ''' value in ascending order, so those rows come first. When DSPORDER is equal, the division
    ''' code and then the serial number break the tie.
    ''' </summary>
    Public Const sqlOrder_By_Sort As String = "B.DSPORDER, A.DISEASE_DIV, A.DISEASE_SERIAL_NO"  ' 傷病
    ''' <summary>
    ''' This sorts by serial number alone, ignoring division. In the _Patient and _Hsp queries it
    ''' still comes after the fixed HSP_HISTORY_NO and CH_NO descending keys, so it orders rows only
    ''' within one admission.
    ''' </summary>
    Public Const sqlOrder_By_NoSort As String = "A.DISEASE_SERIAL_NO"  ' 傷病SNo

    '（Select系）
    Public Const sqlSelect_Disease As String = "SELECT " _
                                      & "A.PATIENT_NO" _
                                      & ", A.HSP_HISTORY_NO" _
                                      & ", A.CH_NO" _
                                      & ", A.DISEASE_SERIAL_NO" _
                                      & ", A.HSP_CHANCE_DISEASE_FLG" _
                                      & ", A.DISEASE_MED_RES_FLG1" _
                                      & ", A.DISEASE_MED_RES_FLG2" _
                                      & ", A.DEATH_DISEASE_FLG" _
                                      & ", A.DISEASE_DIV" _
                                      & ", A.DISEASE" _
                                      & ", A.DIAGNOSIS_DT" _
                                      & ", A.ONSET_DT" _
                                      & ", A.END_DT" _
                                      & ", A.ICD10_CD" _
                                      & ", A.DISEASE_OUTCOME_CD" _
                                      & ", A.PLURAL_GRP_CD" _
                                      & ", A.REMARKS1" _
                                      & ", A.REMARKS2" _
                                      & ", A.HSP_DISEASE_CD" _
                                      & ", A.ICD9_CD" _
                                      & ", A.CAUSE_GRP_CD" _
                                      & ", A.DEATH_CAUSE_FLG" _
                                      & ", A.SPECIMEN_NO" _
                                      & ", A.ICDO_FORM_CD" _
                                      & ", A.ICDO_FORM_6DIGS_CD" _
                                      & ", A.L_GRP_CD" _
                                      & ", A.M_GRP_CD" _
                                      & ", A.S_GRP_CD" _
                                      & ", A.GRP300_CD" _
                                      & ", A.A_GRP_CD" _
                                      & ", A.B_GRP_CD" _
                                      & ", A.C_GRP_CD" _
                                      & ", A.DEATH_GRP_CD" _
                                      & ", A.CAUSE_L_GRP_CD" _
                                      & ", A.CAUSE_DEATH_GRP_CD" _
                                      & ", A.CAUSE_4GRP_PTN" _
                                      & ", A.CAUSE_4DIGS_CD" _
                                      & ", A.ICD9_L_GRP_CD" _
                                      & ", A.ICD9_M_GRP_CD" _
                                      & ", A.ICD9_ASST_GRP1_CD" _
                                      & ", A.ICD9_ASST_GRP2_CD" _
                                      & ", A.ICD9_ASST_GRP3_CD" _
                                      & ", A.DISEASE_MNG_DIV" _
                                      & ", A.DISEASE_MNG_NO" _
                                      & ", A.HSP_DISEASE_FLG" _
                                      & ", A.AFTER_HSP_DISEASE_FLG" _
                                      & ", A.CNR_REG_STATUS_CD" _
                                      & ", A.CNR_REG_EXTRACT_DT" _
                                      & ", A.ICDO_MNG_DIV" _
                                      & ", A.ICDO_MNG_NO" _
                                      & ", A.ICDO_FORM_NM" _
                                      & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                      & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                      & ", A.CAUSE_GRP_NM" _
                                      & ", A.CAUSE_4GRP_NM" _
                                      & ", A.DATA_CAPTURE_DT" _
                                      & ", A.NEW_REG_DT" _
                                      & ", A.LASTUPDUSER_CD" _
                                      & ", A.LASTUPD_DT" _
                                      & " FROM LORRIRIA_DISEASE AS A" _
                                      & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                      & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD"

    ''' <summary>
    ''' This is the base for the lookup-style query. It has no WHERE and no ORDER BY, so anything
    ''' the caller appends must refer to LORRIRIA_DISEASE as A. Because the select list contains the CASE
    ''' expressions, all four Check parameters must be bound even when no condition is appended. All
    ''' four joins are LEFT JOINs, so a disease row is returned even when a code has no master
    ''' entry, with the looked-up columns NULL. A master that had two rows for one code would return
    ''' the disease row twice. sqlSelect_Disease above is the same text without the outcome, cause
    ''' and CNR joins and without the computed columns. Its join to B adds no columns and is there
    ''' so that B.DSPORDER can be used in ordering.
    ''' </summary>
    Public Const sqlSelect_Disease_Plus As String = "SELECT " _
                                      & "A.PATIENT_NO" _
                                      & ", A.HSP_HISTORY_NO" _
                                      & ", A.CH_NO" _
                                      & ", A.DISEASE_SERIAL_NO" _
                                      & ", A.HSP_CHANCE_DISEASE_FLG" _
                                      & ", A.DISEASE_MED_RES_FLG1" _
                                      & ", A.DISEASE_MED_RES_FLG2" _
                                      & ", A.DEATH_DISEASE_FLG" _
                                      & ", A.DISEASE_DIV" _
                                      & ", A.DISEASE" _
                                      & ", A.DIAGNOSIS_DT" _
                                      & ", A.ONSET_DT" _
                                      & ", A.END_DT" _
                                      & ", A.ICD10_CD" _
                                      & ", A.DISEASE_OUTCOME_CD" _
                                      & ", A.PLURAL_GRP_CD" _
                                      & ", A.REMARKS1" _
                                      & ", A.REMARKS2" _
                                      & ", A.HSP_DISEASE_CD" _
                                      & ", A.ICD9_CD" _
                                      & ", A.CAUSE_GRP_CD" _
                                      & ", A.DEATH_CAUSE_FLG" _
                                      & ", A.SPECIMEN_NO" _
                                      & ", A.ICDO_FORM_CD" _
                                      & ", A.ICDO_FORM_6DIGS_CD" _
                                      & ", A.L_GRP_CD" _
                                      & ", A.M_GRP_CD" _
                                      & ", A.S_GRP_CD" _
                                      & ", A.GRP300_CD" _
                                      & ", A.A_GRP_CD" _
                                      & ", A.B_GRP_CD" _
                                      & ", A.C_GRP_CD" _
                                      & ", A.DEATH_GRP_CD" _
                                      & ", A.CAUSE_L_GRP_CD" _
                                      & ", A.CAUSE_DEATH_GRP_CD" _
                                      & ", A.CAUSE_4GRP_PTN" _
                                      & ", A.CAUSE_4DIGS_CD" _
                                      & ", A.ICD9_L_GRP_CD" _
                                      & ", A.ICD9_M_GRP_CD" _
                                      & ", A.ICD9_ASST_GRP1_CD" _
                                      & ", A.ICD9_ASST_GRP2_CD" _
                                      & ", A.ICD9_ASST_GRP3_CD" _
                                      & ", A.DISEASE_MNG_DIV" _
                                      & ", A.DISEASE_MNG_NO" _
                                      & ", A.HSP_DISEASE_FLG" _
                                      & ", A.AFTER_HSP_DISEASE_FLG" _
                                      & ", A.CNR_REG_STATUS_CD" _
                                      & ", A.CNR_REG_EXTRACT_DT" _
                                      & ", A.ICDO_MNG_DIV" _
                                      & ", A.ICDO_MNG_NO" _
                                      & ", A.ICDO_FORM_NM" _
                                      & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                      & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                      & ", A.CAUSE_GRP_NM" _
                                      & ", A.CAUSE_4GRP_NM" _
                                      & ", A.DATA_CAPTURE_DT" _
                                      & ", A.NEW_REG_DT" _
                                      & ", A.LASTUPDUSER_CD" _
                                      & ", A.LASTUPD_DT" _
                                      & ", B.DISEASE_DIV_NM" _
                                      & ", B.DISEASE_DIV_RNM" _
                                      & ", B.FIXED_CD AS DISEASE_DIV_FIXED_CD" _
                                      & ", B.DSPORDER AS DISEASE_DIV_DSPORDER" _
                                      & ", C.DISEASE_OUTCOME_NM" _
                                      & ", C.DISEASE_OUTCOME_RNM" _
                                      & ", C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" _
                                      & ", D.CAUSE_L_GRP_NM" _
                                      & ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM" _
                                      & ", E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM" _
                                      & ", E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" _
                                      & ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" _
                                      & ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" _
                                      & ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" _
                                      & ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" _
                                      & ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" _
                                      & ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" _
                                      & ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" _
                                      & ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" _
                                      & ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" _
                                      & " FROM LORRIRIA_DISEASE AS A" _
                                      & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                      & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                      & " LEFT JOIN MTM_DISEASE_OUTCOME AS C" _
                                      & " ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD" _
                                      & " LEFT JOIN MTM_CAUSE_LGRP AS D" _
                                      & " ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD" _
                                      & " LEFT JOIN MTM_CNR_REG_STATUS AS E" _
                                      & " ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD"

    Public Const sqlSelDisease_Patient As String = "SELECT " _
                                        & "A.PATIENT_NO" _
                                        & ", A.HSP_HISTORY_NO" _
                                        & ", A.CH_NO" _
                                        & ", A.DISEASE_SERIAL_NO" _
                                        & ", A.HSP_CHANCE_DISEASE_FLG" _
                                        & ", A.DISEASE_MED_RES_FLG1" _
                                        & ", A.DISEASE_MED_RES_FLG2" _
                                        & ", A.DEATH_DISEASE_FLG" _
                                        & ", A.DISEASE_DIV" _
                                        & ", A.DISEASE" _
                                        & ", A.DIAGNOSIS_DT" _
                                        & ", A.ONSET_DT" _
                                        & ", A.END_DT" _
                                        & ", A.ICD10_CD" _
                                        & ", A.DISEASE_OUTCOME_CD" _
                                        & ", A.PLURAL_GRP_CD" _
                                        & ", A.REMARKS1" _
                                        & ", A.REMARKS2" _
                                        & ", A.HSP_DISEASE_CD" _
                                        & ", A.ICD9_CD" _
                                        & ", A.CAUSE_GRP_CD" _
                                        & ", A.DEATH_CAUSE_FLG" _
                                        & ", A.SPECIMEN_NO" _
                                        & ", A.ICDO_FORM_CD" _
                                        & ", A.ICDO_FORM_6DIGS_CD" _
                                        & ", A.L_GRP_CD" _
                                        & ", A.M_GRP_CD" _
                                        & ", A.S_GRP_CD" _
                                        & ", A.GRP300_CD" _
                                        & ", A.A_GRP_CD" _
                                        & ", A.B_GRP_CD" _
                                        & ", A.C_GRP_CD" _
                                        & ", A.DEATH_GRP_CD" _
                                        & ", A.CAUSE_L_GRP_CD" _
                                        & ", A.CAUSE_DEATH_GRP_CD" _
                                        & ", A.CAUSE_4GRP_PTN" _
                                        & ", A.CAUSE_4DIGS_CD" _
                                        & ", A.ICD9_L_GRP_CD" _
                                        & ", A.ICD9_M_GRP_CD" _
                                        & ", A.ICD9_ASST_GRP1_CD" _
                                        & ", A.ICD9_ASST_GRP2_CD" _
                                        & ", A.ICD9_ASST_GRP3_CD" _
                                        & ", A.DISEASE_MNG_DIV" _
                                        & ", A.DISEASE_MNG_NO" _
                                        & ", A.HSP_DISEASE_FLG" _
                                        & ", A.AFTER_HSP_DISEASE_FLG" _
                                        & ", A.CNR_REG_STATUS_CD" _
                                        & ", A.CNR_REG_EXTRACT_DT" _
                                        & ", A.ICDO_MNG_DIV" _
                                        & ", A.ICDO_MNG_NO" _
                                        & ", A.ICDO_FORM_NM" _
                                        & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                        & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", A.CAUSE_GRP_NM" _
                                        & ", A.CAUSE_4GRP_NM" _
                                        & ", A.DATA_CAPTURE_DT" _
                                        & ", A.NEW_REG_DT" _
                                        & ", A.LASTUPDUSER_CD" _
                                        & ", A.LASTUPD_DT" _
                                        & " FROM LORRIRIA_DISEASE AS A" _
                                        & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                        & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                                        & " ORDER BY" _
                                        & " A.HSP_HISTORY_NO DESC" _
                                        & ", A.CH_NO DESC" _
                                        & ", " & strORDER_BY

    Public Const sqlSelDisease_Hsp As String = "SELECT " _
                                        & "A.PATIENT_NO" _
                                        & ", A.HSP_HISTORY_NO" _
                                        & ", A.CH_NO" _
                                        & ", A.DISEASE_SERIAL_NO" _
                                        & ", A.HSP_CHANCE_DISEASE_FLG" _
                                        & ", A.DISEASE_MED_RES_FLG1" _
                                        & ", A.DISEASE_MED_RES_FLG2" _
                                        & ", A.DEATH_DISEASE_FLG" _
                                        & ", A.DISEASE_DIV" _
                                        & ", A.DISEASE" _
                                        & ", A.DIAGNOSIS_DT" _
                                        & ", A.ONSET_DT" _
                                        & ", A.END_DT" _
                                        & ", A.ICD10_CD" _
                                        & ", A.DISEASE_OUTCOME_CD" _
                                        & ", A.PLURAL_GRP_CD" _
                                        & ", A.REMARKS1" _
                                        & ", A.REMARKS2" _
                                        & ", A.HSP_DISEASE_CD" _
                                        & ", A.ICD9_CD" _
                                        & ", A.CAUSE_GRP_CD" _
                                        & ", A.DEATH_CAUSE_FLG" _
                                        & ", A.SPECIMEN_NO" _
                                        & ", A.ICDO_FORM_CD" _
                                        & ", A.ICDO_FORM_6DIGS_CD" _
                                        & ", A.L_GRP_CD" _
                                        & ", A.M_GRP_CD" _
                                        & ", A.S_GRP_CD" _
                                        & ", A.GRP300_CD" _
                                        & ", A.A_GRP_CD" _
                                        & ", A.B_GRP_CD" _
                                        & ", A.C_GRP_CD" _
                                        & ", A.DEATH_GRP_CD" _
                                        & ", A.CAUSE_L_GRP_CD" _
                                        & ", A.CAUSE_DEATH_GRP_CD" _
                                        & ", A.CAUSE_4GRP_PTN" _
                                        & ", A.CAUSE_4DIGS_CD" _
                                        & ", A.ICD9_L_GRP_CD" _
                                        & ", A.ICD9_M_GRP_CD" _
                                        & ", A.ICD9_ASST_GRP1_CD" _
                                        & ", A.ICD9_ASST_GRP2_CD" _
                                        & ", A.ICD9_ASST_GRP3_CD" _
                                        & ", A.DISEASE_MNG_DIV" _
                                        & ", A.DISEASE_MNG_NO" _
                                        & ", A.HSP_DISEASE_FLG" _
                                        & ", A.AFTER_HSP_DISEASE_FLG" _
                                        & ", A.CNR_REG_STATUS_CD" _
                                        & ", A.CNR_REG_EXTRACT_DT" _
                                        & ", A.ICDO_MNG_DIV" _
                                        & ", A.ICDO_MNG_NO" _
                                        & ", A.ICDO_FORM_NM" _
                                        & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                        & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", A.CAUSE_GRP_NM" _
                                        & ", A.CAUSE_4GRP_NM" _
                                        & ", A.DATA_CAPTURE_DT" _
                                        & ", A.NEW_REG_DT" _
                                        & ", A.LASTUPDUSER_CD" _
                                        & ", A.LASTUPD_DT" _
                                        & " FROM LORRIRIA_DISEASE AS A" _
                                        & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                        & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                        & " ORDER BY" _
                                        & " A.CH_NO DESC" _
                                        & ", " & strORDER_BY


    ''' <summary>
    ''' The ORDER BY here consists only of the marker, so replacing it is required. Left as it is,
    ''' the statement ends in a bare ORDER BY and fails to parse.
    ''' </summary>
    Public Const sqlSelDisease_Ch As String = "SELECT " _
                                        & "A.PATIENT_NO" _
                                        & ", A.HSP_HISTORY_NO" _
                                        & ", A.CH_NO" _
                                        & ", A.DISEASE_SERIAL_NO" _
                                        & ", A.HSP_CHANCE_DISEASE_FLG" _
                                        & ", A.DISEASE_MED_RES_FLG1" _
                                        & ", A.DISEASE_MED_RES_FLG2" _
                                        & ", A.DEATH_DISEASE_FLG" _
                                        & ", A.DISEASE_DIV" _
                                        & ", A.DISEASE" _
                                        & ", A.DIAGNOSIS_DT" _
                                        & ", A.ONSET_DT" _
                                        & ", A.END_DT" _
                                        & ", A.ICD10_CD" _
                                        & ", A.DISEASE_OUTCOME_CD" _
                                        & ", A.PLURAL_GRP_CD" _
                                        & ", A.REMARKS1" _
                                        & ", A.REMARKS2" _
                                        & ", A.HSP_DISEASE_CD" _
                                        & ", A.ICD9_CD" _
                                        & ", A.CAUSE_GRP_CD" _
                                        & ", A.DEATH_CAUSE_FLG" _
                                        & ", A.SPECIMEN_NO" _
                                        & ", A.ICDO_FORM_CD" _
                                        & ", A.ICDO_FORM_6DIGS_CD" _
                                        & ", A.L_GRP_CD" _
                                        & ", A.M_GRP_CD" _
                                        & ", A.S_GRP_CD" _
                                        & ", A.GRP300_CD" _
                                        & ", A.A_GRP_CD" _
                                        & ", A.B_GRP_CD" _
                                        & ", A.C_GRP_CD" _
                                        & ", A.DEATH_GRP_CD" _
                                        & ", A.CAUSE_L_GRP_CD" _
                                        & ", A.CAUSE_DEATH_GRP_CD" _
                                        & ", A.CAUSE_4GRP_PTN" _
                                        & ", A.CAUSE_4DIGS_CD" _
                                        & ", A.ICD9_L_GRP_CD" _
                                        & ", A.ICD9_M_GRP_CD" _
                                        & ", A.ICD9_ASST_GRP1_CD" _
                                        & ", A.ICD9_ASST_GRP2_CD" _
                                        & ", A.ICD9_ASST_GRP3_CD" _
                                        & ", A.DISEASE_MNG_DIV" _
                                        & ", A.DISEASE_MNG_NO" _
                                        & ", A.HSP_DISEASE_FLG" _
                                        & ", A.AFTER_HSP_DISEASE_FLG" _
                                        & ", A.CNR_REG_STATUS_CD" _
                                        & ", A.CNR_REG_EXTRACT_DT" _
                                        & ", A.ICDO_MNG_DIV" _
                                        & ", A.ICDO_MNG_NO" _
                                        & ", A.ICDO_FORM_NM" _
                                        & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                        & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", A.CAUSE_GRP_NM" _
                                        & ", A.CAUSE_4GRP_NM" _
                                        & ", A.DATA_CAPTURE_DT" _
                                        & ", A.NEW_REG_DT" _
                                        & ", A.LASTUPDUSER_CD" _
                                        & ", A.LASTUPD_DT" _
                                        & " FROM LORRIRIA_DISEASE AS A" _
                                        & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                        & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                        & " AND A.CH_NO = @CH_NO" _
                                        & " ORDER BY " & strORDER_BY

    ''' <summary>
    ''' This filters on the same four columns that sqlDelDisease_OneRec and the INSERT key on. It
    ''' has no ORDER BY and no marker. A record that does not exist yields an empty result, not an
    ''' error, so callers must check the row count themselves.
    ''' </summary>
    Public Const sqlSelDisease_OneRec As String = "SELECT " _
                                        & "A.PATIENT_NO" _
                                        & ", A.HSP_HISTORY_NO" _
                                        & ", A.CH_NO" _
                                        & ", A.DISEASE_SERIAL_NO" _
                                        & ", A.HSP_CHANCE_DISEASE_FLG" _
                                        & ", A.DISEASE_MED_RES_FLG1" _
                                        & ", A.DISEASE_MED_RES_FLG2" _
                                        & ", A.DEATH_DISEASE_FLG" _
                                        & ", A.DISEASE_DIV" _
                                        & ", A.DISEASE" _
                                        & ", A.DIAGNOSIS_DT" _
                                        & ", A.ONSET_DT" _
                                        & ", A.END_DT" _
                                        & ", A.ICD10_CD" _
                                        & ", A.DISEASE_OUTCOME_CD" _
                                        & ", A.PLURAL_GRP_CD" _
                                        & ", A.REMARKS1" _
                                        & ", A.REMARKS2" _
                                        & ", A.HSP_DISEASE_CD" _
                                        & ", A.ICD9_CD" _
                                        & ", A.CAUSE_GRP_CD" _
                                        & ", A.DEATH_CAUSE_FLG" _
                                        & ", A.SPECIMEN_NO" _
                                        & ", A.ICDO_FORM_CD" _
                                        & ", A.ICDO_FORM_6DIGS_CD" _
                                        & ", A.L_GRP_CD" _
                                        & ", A.M_GRP_CD" _
                                        & ", A.S_GRP_CD" _
                                        & ", A.GRP300_CD" _
                                        & ", A.A_GRP_CD" _
                                        & ", A.B_GRP_CD" _
                                        & ", A.C_GRP_CD" _
                                        & ", A.DEATH_GRP_CD" _
                                        & ", A.CAUSE_L_GRP_CD" _
                                        & ", A.CAUSE_DEATH_GRP_CD" _
                                        & ", A.CAUSE_4GRP_PTN" _
                                        & ", A.CAUSE_4DIGS_CD" _
                                        & ", A.ICD9_L_GRP_CD" _
                                        & ", A.ICD9_M_GRP_CD" _
                                        & ", A.ICD9_ASST_GRP1_CD" _
                                        & ", A.ICD9_ASST_GRP2_CD" _
                                        & ", A.ICD9_ASST_GRP3_CD" _
                                        & ", A.DISEASE_MNG_DIV" _
                                        & ", A.DISEASE_MNG_NO" _
                                        & ", A.HSP_DISEASE_FLG" _
                                        & ", A.AFTER_HSP_DISEASE_FLG" _
                                        & ", A.CNR_REG_STATUS_CD" _
                                        & ", A.CNR_REG_EXTRACT_DT" _
                                        & ", A.ICDO_MNG_DIV" _
                                        & ", A.ICDO_MNG_NO" _
                                        & ", A.ICDO_FORM_NM" _
                                        & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                        & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", A.CAUSE_GRP_NM" _
                                        & ", A.CAUSE_4GRP_NM" _
                                        & ", A.DATA_CAPTURE_DT" _
                                        & ", A.NEW_REG_DT" _
                                        & ", A.LASTUPDUSER_CD" _
                                        & ", A.LASTUPD_DT" _
                                        & " FROM LORRIRIA_DISEASE AS A" _
                                        & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                        & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                        & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                        & " AND A.CH_NO = @CH_NO AND A.DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO"

    '（Select（Plus）系）
    Public Const sqlSelDisease_Plus_Patient As String = "SELECT " _
                                        & "A.PATIENT_NO" _
                                        & ", A.HSP_HISTORY_NO" _
                                        & ", A.CH_NO" _
                                        & ", A.DISEASE_SERIAL_NO" _
                                        & ", A.HSP_CHANCE_DISEASE_FLG" _
                                        & ", A.DISEASE_MED_RES_FLG1" _
                                        & ", A.DISEASE_MED_RES_FLG2" _
                                        & ", A.DEATH_DISEASE_FLG" _
                                        & ", A.DISEASE_DIV" _
                                        & ", A.DISEASE" _
                                        & ", A.DIAGNOSIS_DT" _
                                        & ", A.ONSET_DT" _
                                        & ", A.END_DT" _
                                        & ", A.ICD10_CD" _
                                        & ", A.DISEASE_OUTCOME_CD" _
                                        & ", A.PLURAL_GRP_CD" _
                                        & ", A.REMARKS1" _
                                        & ", A.REMARKS2" _
                                        & ", A.HSP_DISEASE_CD" _
                                        & ", A.ICD9_CD" _
                                        & ", A.CAUSE_GRP_CD" _
                                        & ", A.DEATH_CAUSE_FLG" _
                                        & ", A.SPECIMEN_NO" _
                                        & ", A.ICDO_FORM_CD" _
                                        & ", A.ICDO_FORM_6DIGS_CD" _
                                        & ", A.L_GRP_CD" _
                                        & ", A.M_GRP_CD" _
                                        & ", A.S_GRP_CD" _
                                        & ", A.GRP300_CD" _
                                        & ", A.A_GRP_CD" _
                                        & ", A.B_GRP_CD" _
                                        & ", A.C_GRP_CD" _
                                        & ", A.DEATH_GRP_CD" _
                                        & ", A.CAUSE_L_GRP_CD" _
                                        & ", A.CAUSE_DEATH_GRP_CD" _
                                        & ", A.CAUSE_4GRP_PTN" _
                                        & ", A.CAUSE_4DIGS_CD" _
                                        & ", A.ICD9_L_GRP_CD" _
                                        & ", A.ICD9_M_GRP_CD" _
                                        & ", A.ICD9_ASST_GRP1_CD" _
                                        & ", A.ICD9_ASST_GRP2_CD" _
                                        & ", A.ICD9_ASST_GRP3_CD" _
                                        & ", A.DISEASE_MNG_DIV" _
                                        & ", A.DISEASE_MNG_NO" _
                                        & ", A.HSP_DISEASE_FLG" _
                                        & ", A.AFTER_HSP_DISEASE_FLG" _
                                        & ", A.CNR_REG_STATUS_CD" _
                                        & ", A.CNR_REG_EXTRACT_DT" _
                                        & ", A.ICDO_MNG_DIV" _
                                        & ", A.ICDO_MNG_NO" _
                                        & ", A.ICDO_FORM_NM" _
                                        & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                        & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", A.CAUSE_GRP_NM" _
                                        & ", A.CAUSE_4GRP_NM" _
                                        & ", A.DATA_CAPTURE_DT" _
                                        & ", A.NEW_REG_DT" _
                                        & ", A.LASTUPDUSER_CD" _
                                        & ", A.LASTUPD_DT" _
                                        & ", B.DISEASE_DIV_NM" _
                                        & ", B.DISEASE_DIV_RNM" _
                                        & ", B.FIXED_CD AS DISEASE_DIV_FIXED_CD" _
                                        & ", B.DSPORDER AS DISEASE_DIV_DSPORDER" _
                                        & ", C.DISEASE_OUTCOME_NM" _
                                        & ", C.DISEASE_OUTCOME_RNM" _
                                        & ", C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" _
                                        & ", D.CAUSE_L_GRP_NM" _
                                        & ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM" _
                                        & ", E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM" _
                                        & ", E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" _
                                        & ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" _
                                        & ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" _
                                        & ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" _
                                        & ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" _
                                        & " FROM LORRIRIA_DISEASE AS A" _
                                        & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                        & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                        & " LEFT JOIN MTM_DISEASE_OUTCOME AS C" _
                                        & " ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD" _
                                        & " LEFT JOIN MTM_CAUSE_LGRP AS D" _
                                        & " ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD" _
                                        & " LEFT JOIN MTM_CNR_REG_STATUS AS E" _
                                        & " ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD" _
                                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                                        & " ORDER BY" _
                                        & " A.HSP_HISTORY_NO DESC" _
                                        & ", A.CH_NO DESC" _
                                        & ", " & strORDER_BY

    ''' <summary>
    ''' This has the same filter and the same fixed CH_NO DESC key as sqlSelDisease_Hsp, plus the
    ''' lookups. In all the Plus selects, the first 59 columns match the plain queries in name and
    ''' order. The master names, aliases and *_DSP columns follow after them.
    ''' </summary>
    Public Const sqlSelDisease_Plus_Hsp As String = "SELECT " _
                                        & "A.PATIENT_NO" _
                                        & ", A.HSP_HISTORY_NO" _
                                        & ", A.CH_NO" _
                                        & ", A.DISEASE_SERIAL_NO" _
                                        & ", A.HSP_CHANCE_DISEASE_FLG" _
                                        & ", A.DISEASE_MED_RES_FLG1" _
                                        & ", A.DISEASE_MED_RES_FLG2" _
                                        & ", A.DEATH_DISEASE_FLG" _
                                        & ", A.DISEASE_DIV" _
                                        & ", A.DISEASE" _
                                        & ", A.DIAGNOSIS_DT" _
                                        & ", A.ONSET_DT" _
                                        & ", A.END_DT" _
                                        & ", A.ICD10_CD" _
                                        & ", A.DISEASE_OUTCOME_CD" _
                                        & ", A.PLURAL_GRP_CD" _
                                        & ", A.REMARKS1" _
                                        & ", A.REMARKS2" _
                                        & ", A.HSP_DISEASE_CD" _
                                        & ", A.ICD9_CD" _
                                        & ", A.CAUSE_GRP_CD" _
                                        & ", A.DEATH_CAUSE_FLG" _
                                        & ", A.SPECIMEN_NO" _
                                        & ", A.ICDO_FORM_CD" _
                                        & ", A.ICDO_FORM_6DIGS_CD" _
                                        & ", A.L_GRP_CD" _
                                        & ", A.M_GRP_CD" _
                                        & ", A.S_GRP_CD" _
                                        & ", A.GRP300_CD" _
                                        & ", A.A_GRP_CD" _
                                        & ", A.B_GRP_CD" _
                                        & ", A.C_GRP_CD" _
                                        & ", A.DEATH_GRP_CD" _
                                        & ", A.CAUSE_L_GRP_CD" _
                                        & ", A.CAUSE_DEATH_GRP_CD" _
                                        & ", A.CAUSE_4GRP_PTN" _
                                        & ", A.CAUSE_4DIGS_CD" _
                                        & ", A.ICD9_L_GRP_CD" _
                                        & ", A.ICD9_M_GRP_CD" _
                                        & ", A.ICD9_ASST_GRP1_CD" _
                                        & ", A.ICD9_ASST_GRP2_CD" _
                                        & ", A.ICD9_ASST_GRP3_CD" _
                                        & ", A.DISEASE_MNG_DIV" _
                                        & ", A.DISEASE_MNG_NO" _
                                        & ", A.HSP_DISEASE_FLG" _
                                        & ", A.AFTER_HSP_DISEASE_FLG" _
                                        & ", A.CNR_REG_STATUS_CD" _
                                        & ", A.CNR_REG_EXTRACT_DT" _
                                        & ", A.ICDO_MNG_DIV" _
                                        & ", A.ICDO_MNG_NO" _
                                        & ", A.ICDO_FORM_NM" _
                                        & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                        & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", A.CAUSE_GRP_NM" _
                                        & ", A.CAUSE_4GRP_NM" _
                                        & ", A.DATA_CAPTURE_DT" _
                                        & ", A.NEW_REG_DT" _
                                        & ", A.LASTUPDUSER_CD" _
                                        & ", A.LASTUPD_DT" _
                                        & ", B.DISEASE_DIV_NM" _
                                        & ", B.DISEASE_DIV_RNM" _
                                        & ", B.FIXED_CD AS DISEASE_DIV_FIXED_CD" _
                                        & ", B.DSPORDER AS DISEASE_DIV_DSPORDER" _
                                        & ", C.DISEASE_OUTCOME_NM" _
                                        & ", C.DISEASE_OUTCOME_RNM" _
                                        & ", C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" _
                                        & ", D.CAUSE_L_GRP_NM" _
                                        & ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM" _
                                        & ", E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM" _
                                        & ", E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" _
                                        & ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" _
                                        & ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" _
                                        & ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" _
                                        & ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" _
                                        & " FROM LORRIRIA_DISEASE AS A" _
                                        & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                        & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                        & " LEFT JOIN MTM_DISEASE_OUTCOME AS C" _
                                        & " ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD" _
                                        & " LEFT JOIN MTM_CAUSE_LGRP AS D" _
                                        & " ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD" _
                                        & " LEFT JOIN MTM_CNR_REG_STATUS AS E" _
                                        & " ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD" _
                                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                                        & " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                        & " ORDER BY" _
                                        & " A.CH_NO DESC" _
                                        & ", " & strORDER_BY

    ''' <summary>
    ''' As in sqlSelDisease_Ch, the ORDER BY holds only the marker, so the statement cannot run
    ''' until the marker is replaced.
    ''' </summary>
    Public Const sqlSelDisease_Plus_Ch As String = "SELECT " _
                                        & "A.PATIENT_NO" _
                                        & ", A.HSP_HISTORY_NO" _
                                        & ", A.CH_NO" _
                                        & ", A.DISEASE_SERIAL_NO" _
                                        & ", A.HSP_CHANCE_DISEASE_FLG" _
                                        & ", A.DISEASE_MED_RES_FLG1" _
                                        & ", A.DISEASE_MED_RES_FLG2" _
                                        & ", A.DEATH_DISEASE_FLG" _
                                        & ", A.DISEASE_DIV" _
                                        & ", A.DISEASE" _
                                        & ", A.DIAGNOSIS_DT" _
                                        & ", A.ONSET_DT" _
                                        & ", A.END_DT" _
                                        & ", A.ICD10_CD" _
                                        & ", A.DISEASE_OUTCOME_CD" _
                                        & ", A.PLURAL_GRP_CD" _
                                        & ", A.REMARKS1" _
                                        & ", A.REMARKS2" _
                                        & ", A.HSP_DISEASE_CD" _
                                        & ", A.ICD9_CD" _
                                        & ", A.CAUSE_GRP_CD" _
                                        & ", A.DEATH_CAUSE_FLG" _
                                        & ", A.SPECIMEN_NO" _
                                        & ", A.ICDO_FORM_CD" _
                                        & ", A.ICDO_FORM_6DIGS_CD" _
                                        & ", A.L_GRP_CD" _
                                        & ", A.M_GRP_CD" _
                                        & ", A.S_GRP_CD" _
                                        & ", A.GRP300_CD" _
                                        & ", A.A_GRP_CD" _
                                        & ", A.B_GRP_CD" _
                                        & ", A.C_GRP_CD" _
                                        & ", A.DEATH_GRP_CD" _
                                        & ", A.CAUSE_L_GRP_CD" _
                                        & ", A.CAUSE_DEATH_GRP_CD" _
                                        & ", A.CAUSE_4GRP_PTN" _
                                        & ", A.CAUSE_4DIGS_CD" _
                                        & ", A.ICD9_L_GRP_CD" _
                                        & ", A.ICD9_M_GRP_CD" _
                                        & ", A.ICD9_ASST_GRP1_CD" _
                                        & ", A.ICD9_ASST_GRP2_CD" _
                                        & ", A.ICD9_ASST_GRP3_CD" _
                                        & ", A.DISEASE_MNG_DIV" _
                                        & ", A.DISEASE_MNG_NO" _
                                        & ", A.HSP_DISEASE_FLG" _
                                        & ", A.AFTER_HSP_DISEASE_FLG" _
                                        & ", A.CNR_REG_STATUS_CD" _
                                        & ", A.CNR_REG_EXTRACT_DT" _
                                        & ", A.ICDO_MNG_DIV" _
                                        & ", A.ICDO_MNG_NO" _
                                        & ", A.ICDO_FORM_NM" _
                                        & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                        & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", A.CAUSE_GRP_NM" _
                                        & ", A.CAUSE_4GRP_NM" _
                                        & ", A.DATA_CAPTURE_DT" _
                                        & ", A.NEW_REG_DT" _
                                        & ", A.LASTUPDUSER_CD" _
                                        & ", A.LASTUPD_DT" _
                                        & ", B.DISEASE_DIV_NM" _
                                        & ", B.DISEASE_DIV_RNM" _
                                        & ", B.FIXED_CD AS DISEASE_DIV_FIXED_CD" _
                                        & ", B.DSPORDER AS DISEASE_DIV_DSPORDER" _
                                        & ", C.DISEASE_OUTCOME_NM" _
                                        & ", C.DISEASE_OUTCOME_RNM" _
                                        & ", C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" _
                                        & ", D.CAUSE_L_GRP_NM" _
                                        & ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM" _
                                        & ", E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM" _
                                        & ", E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" _
                                        & ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" _
                                        & ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" _
                                        & ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" _
                                        & ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" _
                                        & " FROM LORRIRIA_DISEASE AS A" _
                                        & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                        & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                        & " LEFT JOIN MTM_DISEASE_OUTCOME AS C" _
                                        & " ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD" _
                                        & " LEFT JOIN MTM_CAUSE_LGRP AS D" _
                                        & " ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD" _
                                        & " LEFT JOIN MTM_CNR_REG_STATUS AS E" _
                                        & " ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD" _
                                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                                        & " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" _
                                        & " ORDER BY" _
                                        & " " & strORDER_BY

    ''' <summary>
    ''' This returns one record with its lookups. It takes the four key parameters plus the four
    ''' Check parameters, eight in all, even though no ordering is involved.
    ''' </summary>
    Public Const sqlSelDisease_Plus_OneRec As String = "SELECT " _
                                        & "A.PATIENT_NO" _
                                        & ", A.HSP_HISTORY_NO" _
                                        & ", A.CH_NO" _
                                        & ", A.DISEASE_SERIAL_NO" _
                                        & ", A.HSP_CHANCE_DISEASE_FLG" _
                                        & ", A.DISEASE_MED_RES_FLG1" _
                                        & ", A.DISEASE_MED_RES_FLG2" _
                                        & ", A.DEATH_DISEASE_FLG" _
                                        & ", A.DISEASE_DIV" _
                                        & ", A.DISEASE" _
                                        & ", A.DIAGNOSIS_DT" _
                                        & ", A.ONSET_DT" _
                                        & ", A.END_DT" _
                                        & ", A.ICD10_CD" _
                                        & ", A.DISEASE_OUTCOME_CD" _
                                        & ", A.PLURAL_GRP_CD" _
                                        & ", A.REMARKS1" _
                                        & ", A.REMARKS2" _
                                        & ", A.HSP_DISEASE_CD" _
                                        & ", A.ICD9_CD" _
                                        & ", A.CAUSE_GRP_CD" _
                                        & ", A.DEATH_CAUSE_FLG" _
                                        & ", A.SPECIMEN_NO" _
                                        & ", A.ICDO_FORM_CD" _
                                        & ", A.ICDO_FORM_6DIGS_CD" _
                                        & ", A.L_GRP_CD" _
                                        & ", A.M_GRP_CD" _
                                        & ", A.S_GRP_CD" _
                                        & ", A.GRP300_CD" _
                                        & ", A.A_GRP_CD" _
                                        & ", A.B_GRP_CD" _
                                        & ", A.C_GRP_CD" _
                                        & ", A.DEATH_GRP_CD" _
                                        & ", A.CAUSE_L_GRP_CD" _
                                        & ", A.CAUSE_DEATH_GRP_CD" _
                                        & ", A.CAUSE_4GRP_PTN" _
                                        & ", A.CAUSE_4DIGS_CD" _
                                        & ", A.ICD9_L_GRP_CD" _
                                        & ", A.ICD9_M_GRP_CD" _
                                        & ", A.ICD9_ASST_GRP1_CD" _
                                        & ", A.ICD9_ASST_GRP2_CD" _
                                        & ", A.ICD9_ASST_GRP3_CD" _
                                        & ", A.DISEASE_MNG_DIV" _
                                        & ", A.DISEASE_MNG_NO" _
                                        & ", A.HSP_DISEASE_FLG" _
                                        & ", A.AFTER_HSP_DISEASE_FLG" _
                                        & ", A.CNR_REG_STATUS_CD" _
                                        & ", A.CNR_REG_EXTRACT_DT" _
                                        & ", A.ICDO_MNG_DIV" _
                                        & ", A.ICDO_MNG_NO" _
                                        & ", A.ICDO_FORM_NM" _
                                        & ", A.DIRECT_DEATH_DISEASE_FLG" _
                                        & ", A.DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", A.CAUSE_GRP_NM" _
                                        & ", A.CAUSE_4GRP_NM" _
                                        & ", A.DATA_CAPTURE_DT" _
                                        & ", A.NEW_REG_DT" _
                                        & ", A.LASTUPDUSER_CD" _
                                        & ", A.LASTUPD_DT" _
                                        & ", B.DISEASE_DIV_NM" _
                                        & ", B.DISEASE_DIV_RNM" _
                                        & ", B.FIXED_CD AS DISEASE_DIV_FIXED_CD" _
                                        & ", B.DSPORDER AS DISEASE_DIV_DSPORDER" _
                                        & ", C.DISEASE_OUTCOME_NM" _
                                        & ", C.DISEASE_OUTCOME_RNM" _
                                        & ", C.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" _
                                        & ", D.CAUSE_L_GRP_NM" _
                                        & ", E.REG_STATUS_NM AS CNR_REG_STATUS_NM" _
                                        & ", E.REG_STATUS_RNM AS CNR_REG_STATUS_RNM" _
                                        & ", E.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" _
                                        & ", CASE ISNULL(A.HSP_CHANCE_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_CHANCE_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DISEASE_MED_RES_FLG1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG1_DSP" _
                                        & ", CASE ISNULL(A.DISEASE_MED_RES_FLG2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DISEASE_MED_RES_FLG2_DSP" _
                                        & ", CASE ISNULL(A.DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DEATH_CAUSE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEATH_CAUSE_FLG_DSP" _
                                        & ", CASE ISNULL(A.HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS HSP_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.AFTER_HSP_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS AFTER_HSP_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DIRECT_DEATH_DISEASE_FLG, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_DISEASE_FLG_DSP" _
                                        & ", CASE ISNULL(A.DIRECT_DEATH_CAUSE_FLG_V3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DIRECT_DEATH_CAUSE_FLG_V3_DSP" _
                                        & " FROM LORRIRIA_DISEASE AS A" _
                                        & " LEFT JOIN MTM_DISEASE_DIV AS B" _
                                        & " ON A.DISEASE_DIV = B.DISEASE_DIV_CD" _
                                        & " LEFT JOIN MTM_DISEASE_OUTCOME AS C" _
                                        & " ON A.DISEASE_OUTCOME_CD = C.DISEASE_OUTCOME_CD" _
                                        & " LEFT JOIN MTM_CAUSE_LGRP AS D" _
                                        & " ON A.CAUSE_L_GRP_CD = D.CAUSE_L_GRP_CD" _
                                        & " LEFT JOIN MTM_CNR_REG_STATUS AS E" _
                                        & " ON A.CNR_REG_STATUS_CD = E.REG_STATUS_CD" _
                                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                                        & " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" _
                                        & " AND A.DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO"

    Public Const sqlDelDisease_Patient As String = "DELETE" _
                                        & " FROM LORRIRIA_DISEASE" _
                                        & " WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' This removes all admissions within one history of the patient. Rows of the patient's other
    ''' histories are untouched.
    ''' </summary>
    Public Const sqlDelDisease_Hsp As String = "DELETE" _
                                        & " FROM LORRIRIA_DISEASE" _
                                        & " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' This removes every disease row of one admission, within one history, for one patient. All
    ''' three key parameters must be bound.
    ''' </summary>
    Public Const sqlDelDisease_Ch As String = "DELETE" _
                                        & " FROM LORRIRIA_DISEASE" _
                                        & " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                        & " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' This removes a single record by the same four-column key used by sqlSelDisease_OneRec and
    ''' the INSERT. If the record does not exist, it affects zero rows.
    ''' </summary>
    Public Const sqlDelDisease_OneRec As String = "DELETE" _
                                        & " FROM LORRIRIA_DISEASE" _
                                        & " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                        & " AND CH_NO = @CH_NO AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO"

    ''' <summary>
    ''' This inserts one row. Every one of the 59 placeholders must be bound, even for columns that
    ''' are empty. With SqlClient, a parameter whose Value is Nothing counts as not supplied and the
    ''' command fails, while DBNull.Value stores NULL. The column list and the VALUES list match by
    ''' position. Reordering one list without the other would write values into the wrong columns
    ''' wherever the types happen to fit, with no error. No duplicate check is made here, so a
    ''' repeated key is accepted or refused only by the table's own constraints.
    ''' </summary>
    Public Const sqlInsDisease_OneRec As String = "INSERT INTO LORRIRIA_DISEASE" _
                                        & " ( PATIENT_NO" _
                                        & ", HSP_HISTORY_NO" _
                                        & ", CH_NO" _
                                        & ", DISEASE_SERIAL_NO" _
                                        & ", HSP_CHANCE_DISEASE_FLG" _
                                        & ", DISEASE_MED_RES_FLG1" _
                                        & ", DISEASE_MED_RES_FLG2" _
                                        & ", DEATH_DISEASE_FLG" _
                                        & ", DISEASE_DIV" _
                                        & ", DISEASE" _
                                        & ", DIAGNOSIS_DT" _
                                        & ", ONSET_DT" _
                                        & ", END_DT" _
                                        & ", ICD10_CD" _
                                        & ", DISEASE_OUTCOME_CD" _
                                        & ", PLURAL_GRP_CD" _
                                        & ", REMARKS1" _
                                        & ", REMARKS2" _
                                        & ", HSP_DISEASE_CD" _
                                        & ", ICD9_CD" _
                                        & ", CAUSE_GRP_CD" _
                                        & ", DEATH_CAUSE_FLG" _
                                        & ", SPECIMEN_NO" _
                                        & ", ICDO_FORM_CD" _
                                        & ", ICDO_FORM_6DIGS_CD" _
                                        & ", L_GRP_CD" _
                                        & ", M_GRP_CD" _
                                        & ", S_GRP_CD" _
                                        & ", GRP300_CD" _
                                        & ", A_GRP_CD" _
                                        & ", B_GRP_CD" _
                                        & ", C_GRP_CD" _
                                        & ", DEATH_GRP_CD" _
                                        & ", CAUSE_L_GRP_CD" _
                                        & ", CAUSE_DEATH_GRP_CD" _
                                        & ", CAUSE_4GRP_PTN" _
                                        & ", CAUSE_4DIGS_CD" _
                                        & ", ICD9_L_GRP_CD" _
                                        & ", ICD9_M_GRP_CD" _
                                        & ", ICD9_ASST_GRP1_CD" _
                                        & ", ICD9_ASST_GRP2_CD" _
                                        & ", ICD9_ASST_GRP3_CD" _
                                        & ", DISEASE_MNG_DIV" _
                                        & ", DISEASE_MNG_NO" _
                                        & ", HSP_DISEASE_FLG" _
                                        & ", AFTER_HSP_DISEASE_FLG" _
                                        & ", CNR_REG_STATUS_CD" _
                                        & ", CNR_REG_EXTRACT_DT" _
                                        & ", ICDO_MNG_DIV" _
                                        & ", ICDO_MNG_NO" _
                                        & ", ICDO_FORM_NM" _
                                        & ", DIRECT_DEATH_DISEASE_FLG" _
                                        & ", DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ", CAUSE_GRP_NM" _
                                        & ", CAUSE_4GRP_NM" _
                                        & ", DATA_CAPTURE_DT" _
                                        & ", NEW_REG_DT" _
                                        & ", LASTUPDUSER_CD" _
                                        & ", LASTUPD_DT" _
                                        & ") VALUES (" _
                                          & "@PATIENT_NO" _
                                        & ",@HSP_HISTORY_NO" _
                                        & ",@CH_NO" _
                                        & ",@DISEASE_SERIAL_NO" _
                                        & ",@HSP_CHANCE_DISEASE_FLG" _
                                        & ",@DISEASE_MED_RES_FLG1" _
                                        & ",@DISEASE_MED_RES_FLG2" _
                                        & ",@DEATH_DISEASE_FLG" _
                                        & ",@DISEASE_DIV" _
                                        & ",@DISEASE" _
                                        & ",@DIAGNOSIS_DT" _
                                        & ",@ONSET_DT" _
                                        & ",@END_DT" _
                                        & ",@ICD10_CD" _
                                        & ",@DISEASE_OUTCOME_CD" _
                                        & ",@PLURAL_GRP_CD" _
                                        & ",@REMARKS1" _
                                        & ",@REMARKS2" _
                                        & ",@HSP_DISEASE_CD" _
                                        & ",@ICD9_CD" _
                                        & ",@CAUSE_GRP_CD" _
                                        & ",@DEATH_CAUSE_FLG" _
                                        & ",@SPECIMEN_NO" _
                                        & ",@ICDO_FORM_CD" _
                                        & ",@ICDO_FORM_6DIGS_CD" _
                                        & ",@L_GRP_CD" _
                                        & ",@M_GRP_CD" _
                                        & ",@S_GRP_CD" _
                                        & ",@GRP300_CD" _
                                        & ",@A_GRP_CD" _
                                        & ",@B_GRP_CD" _
                                        & ",@C_GRP_CD" _
                                        & ",@DEATH_GRP_CD" _
                                        & ",@CAUSE_L_GRP_CD" _
                                        & ",@CAUSE_DEATH_GRP_CD" _
                                        & ",@CAUSE_4GRP_PTN" _
                                        & ",@CAUSE_4DIGS_CD" _
                                        & ",@ICD9_L_GRP_CD" _
                                        & ",@ICD9_M_GRP_CD" _
                                        & ",@ICD9_ASST_GRP1_CD" _
                                        & ",@ICD9_ASST_GRP2_CD" _
                                        & ",@ICD9_ASST_GRP3_CD" _
                                        & ",@DISEASE_MNG_DIV" _
                                        & ",@DISEASE_MNG_NO" _
                                        & ",@HSP_DISEASE_FLG" _
                                        & ",@AFTER_HSP_DISEASE_FLG" _
                                        & ",@CNR_REG_STATUS_CD" _
                                        & ",@CNR_REG_EXTRACT_DT" _
                                        & ",@ICDO_MNG_DIV" _
                                        & ",@ICDO_MNG_NO" _
                                        & ",@ICDO_FORM_NM" _
                                        & ",@DIRECT_DEATH_DISEASE_FLG" _
                                        & ",@DIRECT_DEATH_CAUSE_FLG_V3" _
                                        & ",@CAUSE_GRP_NM" _
                                        & ",@CAUSE_4GRP_NM" _
                                        & ",@DATA_CAPTURE_DT" _
                                        & ",@NEW_REG_DT" _
                                        & ",@LASTUPDUSER_CD" _
                                        & ",@LASTUPD_DT" _
                                        & ")"

End Class
