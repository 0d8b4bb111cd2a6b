''' <summary>
''' Constants only, no methods. Every statement reads or writes LORRIRIA_OPE. The selects come in plain
''' and _Plus forms, each at four scopes: patient, stay, CH_NO and one record.
''' </summary>
Public Class sqlLORRIRIA_OPE

    '@Param 定数宣言
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' Each prm constant is spelled exactly like its placeholder in the statements below, so
    ''' binding a parameter under one of these names fills the matching token. The statements write
    ''' their placeholders as literal text rather than concatenating these constants, so a rename
    ''' must be made in both places or the binding no longer lines up.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    ''' <summary>
    ''' PATIENT_NO, HSP_HISTORY_NO and CH_NO are the leading keys. Every select and delete filters
    ''' on a prefix of them: the patient alone, then the stay added, then CH_NO added.
    ''' </summary>
    Public Const prmCH_NO As String = "@CH_NO"
    ''' <summary>
    ''' OPE_SERIAL_NO completes the four-column key used by the OneRec selects, the OneRec delete
    ''' and the insert. The wider scopes never reference it, so it needs no binding there.
    ''' </summary>
    Public Const prmOPE_SERIAL_NO As String = "@OPE_SERIAL_NO"
    ''' <summary>
    ''' From here through LASTUPD_DT the placeholders appear only in the VALUES list of
    ''' sqlInsOpe_OneRec, so they need values only when a row is inserted.
    ''' </summary>
    Public Const prmOPE_DIV As String = "@OPE_DIV"
    Public Const prmOPE_NM As String = "@OPE_NM"
    Public Const prmOPE_DT As String = "@OPE_DT"
    Public Const prmOPE_TIME As String = "@OPE_TIME"
    Public Const prmOPE_REQUIRED_TIME As String = "@OPE_REQUIRED_TIME"
    Public Const prmOPE_AGE As String = "@OPE_AGE"
    Public Const prmOPE_MONTH_AGE As String = "@OPE_MONTH_AGE"
    Public Const prmOPE_DAY_AGE As String = "@OPE_DAY_AGE"
    Public Const prmANESTHESIA_DIV1 As String = "@ANESTHESIA_DIV1"
    Public Const prmANESTHESIA_TIME As String = "@ANESTHESIA_TIME"
    Public Const prmANESTHESIA_DIV2 As String = "@ANESTHESIA_DIV2"
    Public Const prmASST_DIV1 As String = "@ASST_DIV1"
    Public Const prmASST_DIV2 As String = "@ASST_DIV2"
    Public Const prmREMARKS1 As String = "@REMARKS1"
    Public Const prmREMARKS2 As String = "@REMARKS2"
    Public Const prmSPT_DISEASE_SERIAL_NO As String = "@SPT_DISEASE_SERIAL_NO"
    Public Const prmICD9CM_CD As String = "@ICD9CM_CD"
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"
    Public Const prmMNG_DIV As String = "@MNG_DIV"
    Public Const prmMNG_NO As String = "@MNG_NO"
    Public Const prmOPE_COUNT_CD As String = "@OPE_COUNT_CD"
    Public Const prmOPE_PART_CD As String = "@OPE_PART_CD"
    Public Const prmEND_DT As String = "@END_DT"
    Public Const prmEND_TIME As String = "@END_TIME"
    Public Const prmSPT_DISEASE_NM As String = "@SPT_DISEASE_NM"
    Public Const prmSPT_DISEASE_ICD10_CD As String = "@SPT_DISEASE_ICD10_CD"
    Public Const prmSPT_DISEASE_OUTCOME_CD As String = "@SPT_DISEASE_OUTCOME_CD"
    Public Const prmSPT_DISEASE_MNG_DIV1 As String = "@SPT_DISEASE_MNG_DIV1"
    Public Const prmSPT_DISEASE_MNG_NO As String = "@SPT_DISEASE_MNG_NO"
    Public Const prmSCORE_CD As String = "@SCORE_CD"
    Public Const prmAFTER_OPE_DAYS As String = "@AFTER_OPE_DAYS"
    Public Const prmAFTER_OPE_CMPC_CHK As String = "@AFTER_OPE_CMPC_CHK"
    Public Const prmHSP_OPE_CD As String = "@HSP_OPE_CD"
    Public Const prmPRE_OPE_DAYS As String = "@PRE_OPE_DAYS"
    Public Const prmPLAN_EMERGENCY_CD As String = "@PLAN_EMERGENCY_CD"
    Public Const prmASA_PS_GRP_CD As String = "@ASA_PS_GRP_CD"
    Public Const prmTIME_OUT_FLG As String = "@TIME_OUT_FLG"
    Public Const prmBLEEDING_VOLUME As String = "@BLEEDING_VOLUME"
    Public Const prmBLOOD_TRAN_VOLUME As String = "@BLOOD_TRAN_VOLUME"
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
    ''' <summary>
    ''' NEW_REG_DT, LASTUPDUSER_CD and LASTUPD_DT get no value from the SQL itself. The insert takes
    ''' them from whatever the caller binds.
    ''' </summary>
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' LASTUPD_DT closes both the column list and the VALUES list of the insert. The two lists run
    ''' in the same order, so a new column must go at the same position in each, along with a new
    ''' prm and itm constant.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '@Item 定数宣言
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' Up to LASTUPD_DT these match the LORRIRIA_OPE columns named in the selects and the insert.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    ''' <summary>
    ''' Both select forms return every one of these names through LASTUPD_DT, because each selects
    ''' all the A columns. A reader keyed by these names therefore works against plain and _Plus
    ''' results alike.
    ''' </summary>
    Public Const itmCH_NO As String = "CH_NO"
    Public Const itmOPE_SERIAL_NO As String = "OPE_SERIAL_NO"
    Public Const itmOPE_DIV As String = "OPE_DIV"
    Public Const itmOPE_NM As String = "OPE_NM"
    Public Const itmOPE_DT As String = "OPE_DT"
    Public Const itmOPE_TIME As String = "OPE_TIME"
    Public Const itmOPE_REQUIRED_TIME As String = "OPE_REQUIRED_TIME"
    Public Const itmOPE_AGE As String = "OPE_AGE"
    Public Const itmOPE_MONTH_AGE As String = "OPE_MONTH_AGE"
    Public Const itmOPE_DAY_AGE As String = "OPE_DAY_AGE"
    Public Const itmANESTHESIA_DIV1 As String = "ANESTHESIA_DIV1"
    Public Const itmANESTHESIA_TIME As String = "ANESTHESIA_TIME"
    Public Const itmANESTHESIA_DIV2 As String = "ANESTHESIA_DIV2"
    Public Const itmASST_DIV1 As String = "ASST_DIV1"
    Public Const itmASST_DIV2 As String = "ASST_DIV2"
    Public Const itmREMARKS1 As String = "REMARKS1"
    Public Const itmREMARKS2 As String = "REMARKS2"
    Public Const itmSPT_DISEASE_SERIAL_NO As String = "SPT_DISEASE_SERIAL_NO"
    Public Const itmICD9CM_CD As String = "ICD9CM_CD"
    Public Const itmL_GRP_CD As String = "L_GRP_CD"
    Public Const itmM_GRP_CD As String = "M_GRP_CD"
    Public Const itmDIGS3_GRP_CD As String = "DIGS3_GRP_CD"
    Public Const itmMNG_DIV As String = "MNG_DIV"
    Public Const itmMNG_NO As String = "MNG_NO"
    Public Const itmOPE_COUNT_CD As String = "OPE_COUNT_CD"
    Public Const itmOPE_PART_CD As String = "OPE_PART_CD"
    Public Const itmEND_DT As String = "END_DT"
    Public Const itmEND_TIME As String = "END_TIME"
    Public Const itmSPT_DISEASE_NM As String = "SPT_DISEASE_NM"
    Public Const itmSPT_DISEASE_ICD10_CD As String = "SPT_DISEASE_ICD10_CD"
    Public Const itmSPT_DISEASE_OUTCOME_CD As String = "SPT_DISEASE_OUTCOME_CD"
    Public Const itmSPT_DISEASE_MNG_DIV1 As String = "SPT_DISEASE_MNG_DIV1"
    Public Const itmSPT_DISEASE_MNG_NO As String = "SPT_DISEASE_MNG_NO"
    Public Const itmSCORE_CD As String = "SCORE_CD"
    Public Const itmAFTER_OPE_DAYS As String = "AFTER_OPE_DAYS"
    Public Const itmAFTER_OPE_CMPC_CHK As String = "AFTER_OPE_CMPC_CHK"
    Public Const itmHSP_OPE_CD As String = "HSP_OPE_CD"
    Public Const itmPRE_OPE_DAYS As String = "PRE_OPE_DAYS"
    Public Const itmPLAN_EMERGENCY_CD As String = "PLAN_EMERGENCY_CD"
    Public Const itmASA_PS_GRP_CD As String = "ASA_PS_GRP_CD"
    Public Const itmTIME_OUT_FLG As String = "TIME_OUT_FLG"
    Public Const itmBLEEDING_VOLUME As String = "BLEEDING_VOLUME"
    Public Const itmBLOOD_TRAN_VOLUME As String = "BLOOD_TRAN_VOLUME"
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' The names from here on exist only in the _Plus select. OPE_DIV_NM and OPE_DIV_RNM come from
    ''' MTM_OPE_DIV under their own names, while OPE_DIV_FIXED_CD and OPE_DIV_DSPORDER are aliases
    ''' of B.FIXED_CD and B.DSPORDER. Reading any of them from a plain select result finds no such
    ''' column.
    ''' </summary>
    Public Const itmOPE_DIV_NM As String = "OPE_DIV_NM"
    Public Const itmOPE_DIV_RNM As String = "OPE_DIV_RNM"
    Public Const itmOPE_DIV_FIXED_CD As String = "OPE_DIV_FIXED_CD"
    Public Const itmOPE_DIV_DSPORDER As String = "OPE_DIV_DSPORDER"
    ''' <summary>
    ''' ANESTHESIA_NM and ANESTHESIA_RNM come from the MTM_ANESTHESIA row joined on ANESTHESIA_DIV1.
    ''' Because it is a LEFT JOIN, an operation whose code has no master row is still returned, with
    ''' these fields null.
    ''' </summary>
    Public Const itmANESTHESIA_NM As String = "ANESTHESIA_NM"
    Public Const itmANESTHESIA_RNM As String = "ANESTHESIA_RNM"
    ''' <summary>
    ''' The second join of MTM_ANESTHESIA, on ANESTHESIA_DIV2, returns the same column names as the
    ''' first, so its values are aliased with a 2 suffix to keep the two apart in one row.
    ''' </summary>
    Public Const itmANESTHESIA_NM2 As String = "ANESTHESIA_NM2"
    Public Const itmANESTHESIA_RNM2 As String = "ANESTHESIA_RNM2"
    ''' <summary>
    ''' OPE_COUNT comes from MTM_OPE_CNT through OPE_COUNT_CD, and OPE_PART comes from
    ''' MTM_OPE_PART_CNT through OPE_PART_CD. Both are LEFT JOINs, so either field is null when its
    ''' code has no master row.
    ''' </summary>
    Public Const itmOPE_COUNT As String = "OPE_COUNT"
    Public Const itmOPE_PART As String = "OPE_PART"

    '@前処理
    '--- 画面で使用するORDER BY をStringで定義
    '--- Read 処理 で置換する	2020.01.10
    Public Const strORDER_BY As String = "/* ORDER_BY */"
    ''' <summary>
    ''' Each sqlOrder_By value is a fragment meant to replace strORDER_BY. The patient and stay
    ''' selects put it after their fixed keys; for example, sqlSelOpe_Hsp with Sort ends in ORDER BY
    ''' A.CH_NO DESC, A.OPE_DT, B.DSPORDER, A.OPE_DIV, A.OPE_SERIAL_NO. The token must be replaced
    ''' before running, because left in, the clause ends in a comment after a comma or after ORDER
    ''' BY. The OneRec selects carry no token.
    ''' </summary>
    Public Const sqlOrder_By_Default As String = "A.OPE_SERIAL_NO"
    ''' <summary>
    ''' NoSort holds the same text as Default, so either choice gives serial-number order within the
    ''' fixed keys.
    ''' </summary>
    Public Const sqlOrder_By_NoSort As String = "A.OPE_SERIAL_NO"
    ''' <summary>
    ''' Sort orders by date first, then by the division master's DSPORDER, then by division code,
    ''' with the serial number as the final tie-break. B is joined in both select forms, which is
    ''' why the plain select keeps its LEFT JOIN of MTM_OPE_DIV even though it returns no B column.
    ''' </summary>
    Public Const sqlOrder_By_Sort As String = "A.OPE_DT, B.DSPORDER, A.OPE_DIV, A.OPE_SERIAL_NO"
    ''' <summary>
    ''' SortDivDt swaps the first two levels. Take one row on day 1 in a division whose DSPORDER is
    ''' 2 and one on day 2 in a division whose DSPORDER is 1: Sort lists the day 1 row first, while
    ''' SortDivDt lists the day 2 row first.
    ''' </summary>
    Public Const sqlOrder_By_SortDivDt As String = "B.DSPORDER, A.OPE_DIV, A.OPE_DT, A.OPE_SERIAL_NO"

    '@Select
    Public Const sqlSelect_Ope As String = "" _
     + "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, A.OPE_DIV" _
     + ", A.OPE_NM, A.OPE_DT, A.OPE_TIME, A.OPE_REQUIRED_TIME, A.OPE_AGE" _
     + ", A.OPE_MONTH_AGE, A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME" _
     + ", A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, A.REMARKS2" _
     + ", A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD" _
     + ", A.MNG_DIV, A.MNG_NO, A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME" _
     + ", A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD" _
     + ", A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, A.AFTER_OPE_DAYS" _
     + ", A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD" _
     + ", A.TIME_OUT_FLG, A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, A.NEW_REG_DT" _
     + ", A.LASTUPDUSER_CD, A.LASTUPD_DT" _
     + " FROM LORRIRIA_OPE AS A" _
     + " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD"

    '@Select(Plus)
    Public Const sqlSelect_Ope_Plus As String = "" _
     + "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, A.OPE_DIV" _
     + ", A.OPE_NM, A.OPE_DT, A.OPE_TIME, A.OPE_REQUIRED_TIME, A.OPE_AGE" _
     + ", A.OPE_MONTH_AGE, A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME" _
     + ", A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, A.REMARKS2" _
     + ", A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD" _
     + ", A.MNG_DIV, A.MNG_NO, A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME" _
     + ", A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD" _
     + ", A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, A.AFTER_OPE_DAYS" _
     + ", A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD" _
     + ", A.TIME_OUT_FLG, A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, A.NEW_REG_DT" _
     + ", A.LASTUPDUSER_CD, A.LASTUPD_DT" _
     + ", B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, B.DSPORDER AS OPE_DIV_DSPORDER" _
     + ", C.ANESTHESIA_NM, C.ANESTHESIA_RNM, D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2" _
     + ", E.OPE_COUNT, F.OPE_PART" _
     + " FROM LORRIRIA_OPE AS A" _
     + " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" _
     + " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" _
     + " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" _
     + " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" _
     + " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD"

    '@Select Ope_Patient Query
    Public Const sqlSelOpe_Patient As String = "" _
     + sqlSelect_Ope _
     + " WHERE A.PATIENT_NO = @PATIENT_NO" _
     + " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, " + strORDER_BY

    '@Select Ope_Hsp Query
    Public Const sqlSelOpe_Hsp As String = "" _
     + sqlSelect_Ope _
     + " WHERE A.PATIENT_NO = @PATIENT_NO" _
     + " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
     + " ORDER BY A.CH_NO DESC, " + strORDER_BY

    '@Select Ope_Ch Query
    Public Const sqlSelOpe_Ch As String = "" _
     + sqlSelect_Ope _
     + " WHERE A.PATIENT_NO = @PATIENT_NO" _
     + " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
     + " AND A.CH_NO = @CH_NO" _
     + " ORDER BY " + strORDER_BY

    '@Select Ope_OneRec Query
    Public Const sqlSelOpe_OneRec As String = "" _
     + sqlSelect_Ope _
     + " WHERE A.PATIENT_NO = @PATIENT_NO" _
     + " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
     + " AND A.CH_NO = @CH_NO" _
     + " AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO"

    '@Select_Plus Ope_Patient Query
    Public Const sqlSelOpe_Plus_Patient As String = "" _
     + sqlSelect_Ope_Plus _
     + " WHERE A.PATIENT_NO = @PATIENT_NO" _
     + " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, " + strORDER_BY

    '@Select_Plus Ope_Hsp Query
    Public Const sqlSelOpe_Plus_Hsp As String = "" _
     + sqlSelect_Ope_Plus _
     + " WHERE A.PATIENT_NO = @PATIENT_NO" _
     + " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
     + " ORDER BY A.CH_NO DESC, " + strORDER_BY

    '@Select_Plus Ope_Ch Query
    Public Const sqlSelOpe_Plus_Ch As String = "" _
     + sqlSelect_Ope_Plus _
     + " WHERE A.PATIENT_NO = @PATIENT_NO" _
     + " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
     + " AND A.CH_NO = @CH_NO" _
     + " ORDER BY " + strORDER_BY

    '@Select_Plus Ope_OneRec Query
    Public Const sqlSelOpe_Plus_OneRec As String = "" _
     + sqlSelect_Ope_Plus _
     + " WHERE A.PATIENT_NO = @PATIENT_NO" _
     + " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
     + " AND A.CH_NO = @CH_NO" _
     + " AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO"

    '@Delete
    Public Const sqlDelOpe_Patient As String = "" _
     + "DELETE FROM LORRIRIA_OPE" _
     + " WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' The deletes narrow the same way as the selects. sqlDelOpe_Patient removes every row of the
    ''' patient, and this one removes only the rows of one stay.
    ''' </summary>
    Public Const sqlDelOpe_Hsp As String = "" _
     + "DELETE FROM LORRIRIA_OPE" _
     + " WHERE PATIENT_NO = @PATIENT_NO" _
     + " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' Adding CH_NO removes all operations under that CH_NO of the stay, which may be any number of
    ''' rows, including none.
    ''' </summary>
    Public Const sqlDelOpe_Ch As String = "" _
     + "DELETE FROM LORRIRIA_OPE" _
     + " WHERE PATIENT_NO = @PATIENT_NO" _
     + " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
     + " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' With all four key columns bound, this removes exactly the rows the OneRec selects would
    ''' return for the same values.
    ''' </summary>
    Public Const sqlDelOpe_OneRec As String = "" _
     + "DELETE FROM LORRIRIA_OPE" _
     + " WHERE PATIENT_NO = @PATIENT_NO" _
     + " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
     + " AND CH_NO = @CH_NO" _
     + " AND OPE_SERIAL_NO = @OPE_SERIAL_NO"


    '@Insert
    Public Const sqlInsOpe_OneRec As String = "" _
     + "INSERT INTO LORRIRIA_OPE (" _
     + " PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV" _
     + ", OPE_NM, OPE_DT, OPE_TIME, OPE_REQUIRED_TIME, OPE_AGE" _
     + ", OPE_MONTH_AGE, OPE_DAY_AGE, ANESTHESIA_DIV1, ANESTHESIA_TIME" _
     + ", ANESTHESIA_DIV2, ASST_DIV1, ASST_DIV2, REMARKS1, REMARKS2" _
     + ", SPT_DISEASE_SERIAL_NO, ICD9CM_CD, L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD" _
     + ", MNG_DIV, MNG_NO, OPE_COUNT_CD, OPE_PART_CD, END_DT, END_TIME" _
     + ", SPT_DISEASE_NM, SPT_DISEASE_ICD10_CD, SPT_DISEASE_OUTCOME_CD" _
     + ", SPT_DISEASE_MNG_DIV1, SPT_DISEASE_MNG_NO, SCORE_CD, AFTER_OPE_DAYS" _
     + ", AFTER_OPE_CMPC_CHK, HSP_OPE_CD, PRE_OPE_DAYS, PLAN_EMERGENCY_CD, ASA_PS_GRP_CD" _
     + ", TIME_OUT_FLG, BLEEDING_VOLUME, BLOOD_TRAN_VOLUME, DATA_CAPTURE_DT, NEW_REG_DT" _
     + ", LASTUPDUSER_CD" _
     + ", LASTUPD_DT) VALUES (" _
     + "@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@OPE_SERIAL_NO,@OPE_DIV" _
     + ",@OPE_NM,@OPE_DT,@OPE_TIME,@OPE_REQUIRED_TIME,@OPE_AGE" _
     + ",@OPE_MONTH_AGE,@OPE_DAY_AGE,@ANESTHESIA_DIV1,@ANESTHESIA_TIME" _
     + ",@ANESTHESIA_DIV2,@ASST_DIV1,@ASST_DIV2,@REMARKS1,@REMARKS2" _
     + ",@SPT_DISEASE_SERIAL_NO,@ICD9CM_CD,@L_GRP_CD,@M_GRP_CD,@DIGS3_GRP_CD" _
     + ",@MNG_DIV,@MNG_NO,@OPE_COUNT_CD,@OPE_PART_CD,@END_DT,@END_TIME" _
     + ",@SPT_DISEASE_NM,@SPT_DISEASE_ICD10_CD,@SPT_DISEASE_OUTCOME_CD" _
     + ",@SPT_DISEASE_MNG_DIV1,@SPT_DISEASE_MNG_NO,@SCORE_CD,@AFTER_OPE_DAYS" _
     + ",@AFTER_OPE_CMPC_CHK,@HSP_OPE_CD,@PRE_OPE_DAYS,@PLAN_EMERGENCY_CD,@ASA_PS_GRP_CD" _
     + ",@TIME_OUT_FLG,@BLEEDING_VOLUME,@BLOOD_TRAN_VOLUME,@DATA_CAPTURE_DT,@NEW_REG_DT" _
     + ",@LASTUPDUSER_CD" _
     + ",@LASTUPD_DT)"


End Class
