''' <summary>
''' Holds only constants for the LORRIRIA_HSP stay table: result column names (itm), parameter names
''' (prm) and the SQL texts that use them. It is NotInheritable and has no instance members, so it
''' is never subclassed or needed as an object.
''' </summary>
Public NotInheritable Class sqlLORRIRIA_HSP

#Region "Item"

    ''' <summary>
    ''' Each itm value equals a result column name produced by the SELECT texts below. A field read
    ''' by one of these names is therefore the same field whichever query produced the row, as long
    ''' as that query returns it. Reading by position does not carry over between queries, because
    ''' the texts order the stored columns differently; see the INTRODUCED and REFERENCE names
    ''' further down.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' Together with PATIENT_NO this is the pair that the OneRec select and delete texts filter on.
    ''' The max-history query aliases MAX(HSP_HISTORY_NO) back to this same name, so its result is
    ''' read with itmHSP_HISTORY_NO as well.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    ''' <summary>
    ''' Also the column compared by the sqlWhere_ByorekiNo fragment, whose value is bound through
    ''' prmBYOREKI_NO.
    ''' </summary>
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
    ''' <summary>
    ''' In the Plus queries this code is joined to MTM_DEPT on DEPT_CD, which supplies DEPT_NM and
    ''' DEPT_RNM. The sqlWhere_DeptCd fragment filters on it by equality.
    ''' </summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"
    ''' <summary>
    ''' Joined to MTM_WARD on WARD_CD in the Plus queries to give WARD_NM and WARD_RNM.
    ''' </summary>
    Public Const itmWARD_CD As String = "WARD_CD"
    ''' <summary>
    ''' In the Plus queries this is matched against STAFF_CD of XTM_STAFF, not against a DOCTOR_CD
    ''' column, and the staff name comes back renamed as DOCTOR_NM.
    ''' </summary>
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
    ''' <summary>
    ''' Looked up in MTM_HSP_CNL by the column of the same name. That master contributes three
    ''' columns: its name, its RNM and its FIXED_CD under a new name.
    ''' </summary>
    Public Const itmHSP_CNL_CD As String = "HSP_CNL_CD"
    Public Const itmREADMISSION_FLG As String = "READMISSION_FLG"
    ''' <summary>
    ''' Looked up in MTM_HSP_AIM; like the code above, it yields a name, an RNM and a renamed
    ''' FIXED_CD.
    ''' </summary>
    Public Const itmHSP_AIM_CD As String = "HSP_AIM_CD"
    ''' <summary>
    ''' Looked up in MTM_HSP_FORM, yielding HSP_FORM_NM, HSP_FORM_RNM and HSP_FORM_FIXED_CD.
    ''' </summary>
    Public Const itmHSP_FORM_CD As String = "HSP_FORM_CD"
    ''' <summary>
    ''' Compared by exact equality in the sqlWhere_HspDt fragment.
    ''' </summary>
    Public Const itmHSP_DT As String = "HSP_DT"
    Public Const itmHSP_TIME As String = "HSP_TIME"
    Public Const itmHSP_AGE As String = "HSP_AGE"
    Public Const itmHSP_MONTH_AGE As String = "HSP_MONTH_AGE"
    Public Const itmHSP_DAY_AGE As String = "HSP_DAY_AGE"
    ''' <summary>
    ''' Compared by equality in sqlWhere_OutHspDt; see that fragment for how a NULL value behaves.
    ''' </summary>
    Public Const itmOUT_HSP_DT As String = "OUT_HSP_DT"
    Public Const itmOUT_HSP_TIME As String = "OUT_HSP_TIME"
    Public Const itmOUT_HSP_AGE As String = "OUT_HSP_AGE"
    Public Const itmOUT_HSP_MONTH_AGE As String = "OUT_HSP_MONTH_AGE"
    Public Const itmOUT_HSP_DAY_AGE As String = "OUT_HSP_DAY_AGE"
    ''' <summary>
    ''' Joined to MTM_OUT_HSP_CNL in the Plus queries, giving the OUT_HSP_CNL name, RNM and renamed
    ''' FIXED_CD.
    ''' </summary>
    Public Const itmOUT_HSP_CNL_CD As String = "OUT_HSP_CNL_CD"
    ''' <summary>
    ''' Joined to MTM_OUT_HSP_OUTCOME, the last of the five masters whose FIXED_CD is returned under
    ''' a renamed column.
    ''' </summary>
    Public Const itmOUT_HSP_OUTCOME_CD As String = "OUT_HSP_OUTCOME_CD"
    ''' <summary>
    ''' Stored exactly as bound on insert. None of the texts here computes it from HSP_DT and
    ''' OUT_HSP_DT, so keeping it in step with those dates depends on the values bound.
    ''' </summary>
    Public Const itmHSP_DAYS As String = "HSP_DAYS"
    ''' <summary>
    ''' This column and the other four CHK columns (HOLD_DEPT_CHK, TAKE_AMBULANCE_CHK,
    ''' CLINICAL_TRIAL_CHK, HSP_INFECTION_CHK) all look up the one table XTM_CHK on CHK_CD, each
    ''' through its own alias. One code table therefore labels all five.
    ''' </summary>
    Public Const itmCHANGE_DEPT_CHK As String = "CHANGE_DEPT_CHK"
    Public Const itmHOLD_DEPT_CHK As String = "HOLD_DEPT_CHK"
    Public Const itmTAKE_AMBULANCE_CHK As String = "TAKE_AMBULANCE_CHK"
    ''' <summary>
    ''' Looked up in MTM_PLAN_EMERGENCY; the name column keeps the master's own name,
    ''' PLAN_EMERGENCY_NM, with no alias.
    ''' </summary>
    Public Const itmPLAN_EMERGENCY_CD As String = "PLAN_EMERGENCY_CD"
    Public Const itmCLINICAL_TRIAL_CHK As String = "CLINICAL_TRIAL_CHK"
    ''' <summary>
    ''' Joined to MTM_SELF_OTHER_HSP_DIV on that master's SELF_OTHER_HSP_DIV_CD column rather than
    ''' on a column of the same name.
    ''' </summary>
    Public Const itmLAST_SELF_OTHER_HSP_DIV As String = "LAST_SELF_OTHER_HSP_DIV"
    Public Const itmLAST_OUT_HSP_DT As String = "LAST_OUT_HSP_DT"
    Public Const itmDPC_NO As String = "DPC_NO"
    Public Const itmTOTAL_MED_COST As String = "TOTAL_MED_COST"
    Public Const itmMED_COST_COUNT As String = "MED_COST_COUNT"
    Public Const itmEXCLUDE_STATISTICS_FLG As String = "EXCLUDE_STATISTICS_FLG"
    Public Const itmSAME_DISEASE_LAST_HSP_DT As String = "SAME_DISEASE_LAST_HSP_DT"
    Public Const itmREMARKS As String = "REMARKS"
    Public Const itmHSP_INFECTION_CHK As String = "HSP_INFECTION_CHK"
    ''' <summary>
    ''' The six free item columns are plain stored fields: every SELECT that returns stored columns
    ''' includes them, and the insert writes all six, with no master lookup.
    ''' </summary>
    Public Const itmHSP_FREEITEM1 As String = "HSP_FREEITEM1"
    Public Const itmHSP_FREEITEM2 As String = "HSP_FREEITEM2"
    Public Const itmHSP_FREEITEM3 As String = "HSP_FREEITEM3"
    Public Const itmHSP_FREEITEM4 As String = "HSP_FREEITEM4"
    Public Const itmHSP_FREEITEM5 As String = "HSP_FREEITEM5"
    Public Const itmHSP_FREEITEM6 As String = "HSP_FREEITEM6"
    Public Const itmDISEASE_READMISSION_FLG As String = "DISEASE_READMISSION_FLG"
    Public Const itmSTATURE As String = "STATURE"
    Public Const itmWEIGHT As String = "WEIGHT"
    ''' <summary>
    ''' In every full SELECT and in the insert, the columns from PATIENT_NO through this one keep
    ''' the order of these constants, at positions 1 to 47; only the columns after this one are
    ''' placed differently from text to text.
    ''' </summary>
    Public Const itmTIME_OUT_FLG As String = "TIME_OUT_FLG"
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
    ''' <summary>
    ''' Bound by the caller on insert. The insert names every column, so no column is left to a
    ''' table default.
    ''' </summary>
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"
    ''' <summary>
    ''' The insert and the plain selects put this column and LASTUPD_DT last, after the eight
    ''' INTRODUCED and REFERENCE columns. The Plus selects put them before those eight.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' From here to HSP_INFECTION_CHK_NM the names exist only in the Plus queries, which return 86
    ''' columns: the 59 stored in LORRIRIA_HSP and 27 looked up from masters. All lookups are LEFT JOINs,
    ''' so a stay whose code is blank or missing from its master still comes back, with these name
    ''' columns NULL. If a master held two rows for one code, that stay would appear twice.
    ''' </summary>
    Public Const itmDEPT_NM As String = "DEPT_NM"
    ''' <summary>
    ''' Comes from the same MTM_DEPT row as DEPT_NM. Each NM and RNM pair in this block is read from
    ''' one master row, so both are NULL together when that row is absent.
    ''' </summary>
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    Public Const itmWARD_NM As String = "WARD_NM"
    Public Const itmWARD_RNM As String = "WARD_RNM"
    Public Const itmHSP_CNL_NM As String = "HSP_CNL_NM"
    Public Const itmHSP_CNL_RNM As String = "HSP_CNL_RNM"
    ''' <summary>
    ''' Five masters each have a column named FIXED_CD. The AS aliases give them five distinct
    ''' result names (HSP_CNL_, HSP_AIM_, HSP_FORM_, OUT_HSP_CNL_ and OUT_HSP_OUTCOME_FIXED_CD).
    ''' Without the aliases one result would hold five columns all called FIXED_CD, and reading by
    ''' name could not tell them apart.
    ''' </summary>
    Public Const itmHSP_CNL_FIXED_CD As String = "HSP_CNL_FIXED_CD"
    Public Const itmHSP_AIM_NM As String = "HSP_AIM_NM"
    Public Const itmHSP_AIM_RNM As String = "HSP_AIM_RNM"
    Public Const itmHSP_AIM_FIXED_CD As String = "HSP_AIM_FIXED_CD"
    Public Const itmHSP_FORM_NM As String = "HSP_FORM_NM"
    Public Const itmHSP_FORM_RNM As String = "HSP_FORM_RNM"
    Public Const itmHSP_FORM_FIXED_CD As String = "HSP_FORM_FIXED_CD"
    Public Const itmOUT_HSP_CNL_NM As String = "OUT_HSP_CNL_NM"
    Public Const itmOUT_HSP_CNL_RNM As String = "OUT_HSP_CNL_RNM"
    Public Const itmOUT_HSP_CNL_FIXED_CD As String = "OUT_HSP_CNL_FIXED_CD"
    Public Const itmOUT_HSP_OUTCOME_NM As String = "OUT_HSP_OUTCOME_NM"
    Public Const itmOUT_HSP_OUTCOME_RNM As String = "OUT_HSP_OUTCOME_RNM"
    Public Const itmOUT_HSP_OUTCOME_FIXED_CD As String = "OUT_HSP_OUTCOME_FIXED_CD"
    ''' <summary>
    ''' Renamed from STAFF_NM of XTM_STAFF.
    ''' </summary>
    Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
    ''' <summary>
    ''' The five CHK names are all CHK_NM from XTM_CHK, under aliases J, K, M, N and P. Each alias
    ''' is a separate join on a different stay column, so the five names can differ within one row.
    ''' </summary>
    Public Const itmCHANGE_DEPT_CHK_NM As String = "CHANGE_DEPT_CHK_NM"
    Public Const itmHOLD_DEPT_CHK_NM As String = "HOLD_DEPT_CHK_NM"
    ''' <summary>
    ''' Unlike its neighbours, this name is returned under the master's own column name.
    ''' </summary>
    Public Const itmPLAN_EMERGENCY_NM As String = "PLAN_EMERGENCY_NM"
    Public Const itmTAKE_AMBULANCE_CHK_NM As String = "TAKE_AMBULANCE_CHK_NM"
    Public Const itmCLINICAL_TRIAL_CHK_NM As String = "CLINICAL_TRIAL_CHK_NM"
    ''' <summary>
    ''' Filled from the SELF_OTHER_HSP_DIV column of MTM_SELF_OTHER_HSP_DIV and renamed with an _NM
    ''' suffix; that master's code column is SELF_OTHER_HSP_DIV_CD.
    ''' </summary>
    Public Const itmLAST_SELF_OTHER_HSP_DIV_NM As String = "LAST_SELF_OTHER_HSP_DIV_NM"
    Public Const itmHSP_INFECTION_CHK_NM As String = "HSP_INFECTION_CHK_NM"

    ''' <summary>
    ''' These eight are stored in LORRIRIA_HSP like the columns above, but their result position
    ''' depends on the text. INTRODUCED_CD is the 48th column of the plain selects, the 52nd of the
    ''' Plus selects and the 50th value of the insert. Position 48 of a Plus row holds
    ''' DATA_CAPTURE_DT instead, so code that reads by index must know which text ran.
    ''' </summary>
    Public Const itmINTRODUCED_CD As String = "INTRODUCED_CD"
    Public Const itmINTRODUCED_NM As String = "INTRODUCED_NM"
    Public Const itmINTRODUCED_DOCTOR_NM As String = "INTRODUCED_DOCTOR_NM"
    Public Const itmINTRODUCED_REMARKS As String = "INTRODUCED_REMARKS"
    ''' <summary>
    ''' No text here joins REFERENCE_CD or INTRODUCED_CD to a master. The NM columns next to them
    ''' are stored values read from the stay table, not lookups.
    ''' </summary>
    Public Const itmREFERENCE_CD As String = "REFERENCE_CD"
    Public Const itmREFERENCE_NM As String = "REFERENCE_NM"
    Public Const itmREFERENCE_DOCTOR_NM As String = "REFERENCE_DOCTOR_NM"
    Public Const itmREFERENCE_REMARKS As String = "REFERENCE_REMARKS"

#End Region

#Region "Parameter"

    ''' <summary>
    ''' Each prm value is the matching itm name with an "@" prefix, and it appears verbatim inside
    ''' the SQL texts. Renaming one side without the other leaves a placeholder with no value bound
    ''' to it. PATIENT_NO is the filter of every statement here that has a WHERE clause, both
    ''' deletes included; sqlDelHsp_Patient removes every stay of the patient, and a patient with no
    ''' stays deletes zero rows.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    ''' <summary>
    ''' Needed only when the sqlWhere_ByorekiNo fragment is in the query text, and by the insert.
    ''' </summary>
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
    ''' <summary>
    ''' Needed only when the sqlWhere_DeptCd fragment is in the query text, and by the insert.
    ''' </summary>
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    Public Const prmWARD_CD As String = "@WARD_CD"
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"
    Public Const prmHSP_CNL_CD As String = "@HSP_CNL_CD"
    Public Const prmREADMISSION_FLG As String = "@READMISSION_FLG"
    Public Const prmHSP_AIM_CD As String = "@HSP_AIM_CD"
    Public Const prmHSP_FORM_CD As String = "@HSP_FORM_CD"
    ''' <summary>
    ''' Bound for the sqlWhere_HspDt fragment and for the insert.
    ''' </summary>
    Public Const prmHSP_DT As String = "@HSP_DT"
    Public Const prmHSP_TIME As String = "@HSP_TIME"
    Public Const prmHSP_AGE As String = "@HSP_AGE"
    Public Const prmHSP_MONTH_AGE As String = "@HSP_MONTH_AGE"
    Public Const prmHSP_DAY_AGE As String = "@HSP_DAY_AGE"
    ''' <summary>
    ''' Bound for the sqlWhere_OutHspDt fragment and for the insert.
    ''' </summary>
    Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT"
    Public Const prmOUT_HSP_TIME As String = "@OUT_HSP_TIME"
    Public Const prmOUT_HSP_AGE As String = "@OUT_HSP_AGE"
    Public Const prmOUT_HSP_MONTH_AGE As String = "@OUT_HSP_MONTH_AGE"
    Public Const prmOUT_HSP_DAY_AGE As String = "@OUT_HSP_DAY_AGE"
    Public Const prmOUT_HSP_CNL_CD As String = "@OUT_HSP_CNL_CD"
    Public Const prmOUT_HSP_OUTCOME_CD As String = "@OUT_HSP_OUTCOME_CD"
    Public Const prmHSP_DAYS As String = "@HSP_DAYS"
    Public Const prmCHANGE_DEPT_CHK As String = "@CHANGE_DEPT_CHK"
    Public Const prmHOLD_DEPT_CHK As String = "@HOLD_DEPT_CHK"
    Public Const prmTAKE_AMBULANCE_CHK As String = "@TAKE_AMBULANCE_CHK"
    Public Const prmPLAN_EMERGENCY_CD As String = "@PLAN_EMERGENCY_CD"
    Public Const prmCLINICAL_TRIAL_CHK As String = "@CLINICAL_TRIAL_CHK"
    Public Const prmLAST_SELF_OTHER_HSP_DIV As String = "@LAST_SELF_OTHER_HSP_DIV"
    Public Const prmLAST_OUT_HSP_DT As String = "@LAST_OUT_HSP_DT"
    Public Const prmDPC_NO As String = "@DPC_NO"
    Public Const prmTOTAL_MED_COST As String = "@TOTAL_MED_COST"
    Public Const prmMED_COST_COUNT As String = "@MED_COST_COUNT"
    Public Const prmEXCLUDE_STATISTICS_FLG As String = "@EXCLUDE_STATISTICS_FLG"
    Public Const prmSAME_DISEASE_LAST_HSP_DT As String = "@SAME_DISEASE_LAST_HSP_DT"
    Public Const prmREMARKS As String = "@REMARKS"
    Public Const prmHSP_INFECTION_CHK As String = "@HSP_INFECTION_CHK"
    Public Const prmHSP_FREEITEM1 As String = "@HSP_FREEITEM1"
    Public Const prmHSP_FREEITEM2 As String = "@HSP_FREEITEM2"
    Public Const prmHSP_FREEITEM3 As String = "@HSP_FREEITEM3"
    Public Const prmHSP_FREEITEM4 As String = "@HSP_FREEITEM4"
    Public Const prmHSP_FREEITEM5 As String = "@HSP_FREEITEM5"
    Public Const prmHSP_FREEITEM6 As String = "@HSP_FREEITEM6"
    Public Const prmDISEASE_READMISSION_FLG As String = "@DISEASE_READMISSION_FLG"
    Public Const prmSTATURE As String = "@STATURE"
    Public Const prmWEIGHT As String = "@WEIGHT"
    Public Const prmTIME_OUT_FLG As String = "@TIME_OUT_FLG"
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' The insert lists all 59 stored columns and then 59 placeholders in the same order, and the
    ''' database pairs them by position. A new column must therefore be added to both lists at the
    ''' same place, or values land in the wrong columns or the counts differ.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    ''' <summary>
    ''' Among this class's texts, these eight placeholders appear only in the insert; the selects
    ''' return the columns but never filter on them.
    ''' </summary>
    Public Const prmINTRODUCED_CD As String = "@INTRODUCED_CD"
    Public Const prmINTRODUCED_NM As String = "@INTRODUCED_NM"
    Public Const prmINTRODUCED_DOCTOR_NM As String = "@INTRODUCED_DOCTOR_NM"
    Public Const prmINTRODUCED_REMARKS As String = "@INTRODUCED_REMARKS"
    Public Const prmREFERENCE_CD As String = "@REFERENCE_CD"
    Public Const prmREFERENCE_NM As String = "@REFERENCE_NM"
    Public Const prmREFERENCE_DOCTOR_NM As String = "@REFERENCE_DOCTOR_NM"
    Public Const prmREFERENCE_REMARKS As String = "@REFERENCE_REMARKS"
#End Region

#Region "******************** SQL Statement ********************"

#Region "CondTag"

    ''' <summary>
    ''' The tag is a SQL block comment, so a sqlSelHsp_Key_Barcode text left unchanged still runs
    ''' and filters by patient alone, newest history number first, returning only the two key
    ''' columns. The tag sits after the patient condition and before ORDER BY, with a space on each
    ''' side, which is where the AND fragments below fit. No other text here contains it.
    ''' </summary>
    Public Const strCONDITION As String = "/* CONDITION */"

#End Region

#Region "Select"

    '--------------------------------------------------
    'Select Hsp
    '--------------------------------------------------
    Public Const sqlSelect_Hsp As String _
    = "SELECT" _
    & " PATIENT_NO" _
    & ", HSP_HISTORY_NO" _
    & ", BYOREKI_NO" _
    & ", DEPT_CD" _
    & ", WARD_CD" _
    & ", DOCTOR_CD" _
    & ", HSP_CNL_CD" _
    & ", READMISSION_FLG" _
    & ", HSP_AIM_CD" _
    & ", HSP_FORM_CD" _
    & ", HSP_DT" _
    & ", HSP_TIME" _
    & ", HSP_AGE" _
    & ", HSP_MONTH_AGE" _
    & ", HSP_DAY_AGE" _
    & ", OUT_HSP_DT" _
    & ", OUT_HSP_TIME" _
    & ", OUT_HSP_AGE" _
    & ", OUT_HSP_MONTH_AGE" _
    & ", OUT_HSP_DAY_AGE" _
    & ", OUT_HSP_CNL_CD" _
    & ", OUT_HSP_OUTCOME_CD" _
    & ", HSP_DAYS" _
    & ", CHANGE_DEPT_CHK" _
    & ", HOLD_DEPT_CHK" _
    & ", TAKE_AMBULANCE_CHK" _
    & ", PLAN_EMERGENCY_CD" _
    & ", CLINICAL_TRIAL_CHK" _
    & ", LAST_SELF_OTHER_HSP_DIV" _
    & ", LAST_OUT_HSP_DT" _
    & ", DPC_NO" _
    & ", TOTAL_MED_COST" _
    & ", MED_COST_COUNT" _
    & ", EXCLUDE_STATISTICS_FLG" _
    & ", SAME_DISEASE_LAST_HSP_DT" _
    & ", REMARKS" _
    & ", HSP_INFECTION_CHK" _
    & ", HSP_FREEITEM1" _
    & ", HSP_FREEITEM2" _
    & ", HSP_FREEITEM3" _
    & ", HSP_FREEITEM4" _
    & ", HSP_FREEITEM5" _
    & ", HSP_FREEITEM6" _
    & ", DISEASE_READMISSION_FLG" _
    & ", STATURE" _
    & ", WEIGHT" _
    & ", TIME_OUT_FLG" _
    & ", INTRODUCED_CD" _
    & ", INTRODUCED_NM" _
    & ", INTRODUCED_DOCTOR_NM" _
    & ", INTRODUCED_REMARKS" _
    & ", REFERENCE_CD" _
    & ", REFERENCE_NM" _
    & ", REFERENCE_DOCTOR_NM" _
    & ", REFERENCE_REMARKS" _
    & ", DATA_CAPTURE_DT" _
    & ", NEW_REG_DT" _
    & ", LASTUPDUSER_CD" _
    & ", LASTUPD_DT" _
    & " FROM LORRIRIA_HSP"

    '--------------------------------------------------
    'Select Hsp_Plus
    '--------------------------------------------------
    Public Const sqlSelect_Hsp_Plus As String _
    = "SELECT" _
    & " A.PATIENT_NO, A.HSP_HISTORY_NO" _
    & ", A.BYOREKI_NO" _
    & ", A.DEPT_CD" _
    & ", A.WARD_CD" _
    & ", A.DOCTOR_CD" _
    & ", A.HSP_CNL_CD" _
    & ", A.READMISSION_FLG" _
    & ", A.HSP_AIM_CD" _
    & ", A.HSP_FORM_CD" _
    & ", A.HSP_DT" _
    & ", A.HSP_TIME" _
    & ", A.HSP_AGE" _
    & ", A.HSP_MONTH_AGE" _
    & ", A.HSP_DAY_AGE" _
    & ", A.OUT_HSP_DT" _
    & ", A.OUT_HSP_TIME" _
    & ", A.OUT_HSP_AGE" _
    & ", A.OUT_HSP_MONTH_AGE" _
    & ", A.OUT_HSP_DAY_AGE" _
    & ", A.OUT_HSP_CNL_CD" _
    & ", A.OUT_HSP_OUTCOME_CD" _
    & ", A.HSP_DAYS" _
    & ", A.CHANGE_DEPT_CHK" _
    & ", A.HOLD_DEPT_CHK" _
    & ", A.TAKE_AMBULANCE_CHK" _
    & ", A.PLAN_EMERGENCY_CD" _
    & ", A.CLINICAL_TRIAL_CHK" _
    & ", A.LAST_SELF_OTHER_HSP_DIV" _
    & ", A.LAST_OUT_HSP_DT" _
    & ", A.DPC_NO" _
    & ", A.TOTAL_MED_COST" _
    & ", A.MED_COST_COUNT" _
    & ", A.EXCLUDE_STATISTICS_FLG" _
    & ", A.SAME_DISEASE_LAST_HSP_DT" _
    & ", A.REMARKS" _
    & ", A.HSP_INFECTION_CHK" _
    & ", A.HSP_FREEITEM1" _
    & ", A.HSP_FREEITEM2" _
    & ", A.HSP_FREEITEM3" _
    & ", A.HSP_FREEITEM4" _
    & ", A.HSP_FREEITEM5" _
    & ", A.HSP_FREEITEM6" _
    & ", A.DISEASE_READMISSION_FLG" _
    & ", A.STATURE" _
    & ", A.WEIGHT" _
    & ", A.TIME_OUT_FLG" _
    & ", A.DATA_CAPTURE_DT" _
    & ", A.NEW_REG_DT" _
    & ", A.LASTUPDUSER_CD" _
    & ", A.LASTUPD_DT" _
    & ", A.INTRODUCED_CD" _
    & ", A.INTRODUCED_NM" _
    & ", A.INTRODUCED_DOCTOR_NM" _
    & ", A.INTRODUCED_REMARKS" _
    & ", A.REFERENCE_CD" _
    & ", A.REFERENCE_NM" _
    & ", A.REFERENCE_DOCTOR_NM" _
    & ", A.REFERENCE_REMARKS" _
    & ", B.DEPT_NM" _
    & ", B.DEPT_RNM" _
    & ", C.WARD_NM" _
    & ", C.WARD_RNM" _
    & ", D.HSP_CNL_NM" _
    & ", D.HSP_CNL_RNM" _
    & ", D.FIXED_CD AS HSP_CNL_FIXED_CD" _
    & ", E.HSP_AIM_NM" _
    & ", E.HSP_AIM_RNM" _
    & ", E.FIXED_CD AS HSP_AIM_FIXED_CD" _
    & ", F.HSP_FORM_NM" _
    & ", F.HSP_FORM_RNM" _
    & ", F.FIXED_CD AS HSP_FORM_FIXED_CD" _
    & ", G.OUT_HSP_CNL_NM" _
    & ", G.OUT_HSP_CNL_RNM" _
    & ", G.FIXED_CD AS OUT_HSP_CNL_FIXED_CD" _
    & ", H.OUT_HSP_OUTCOME_NM" _
    & ", H.OUT_HSP_OUTCOME_RNM" _
    & ", H.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD" _
    & ", I.STAFF_NM AS DOCTOR_NM" _
    & ", J.CHK_NM AS CHANGE_DEPT_CHK_NM" _
    & ", K.CHK_NM AS HOLD_DEPT_CHK_NM" _
    & ", L.PLAN_EMERGENCY_NM" _
    & ", M.CHK_NM AS TAKE_AMBULANCE_CHK_NM" _
    & ", N.CHK_NM AS CLINICAL_TRIAL_CHK_NM" _
    & ", O.SELF_OTHER_HSP_DIV AS LAST_SELF_OTHER_HSP_DIV_NM" _
    & ", P.CHK_NM AS HSP_INFECTION_CHK_NM" _
    & " FROM LORRIRIA_HSP AS A" _
    & " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" _
    & " LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD" _
    & " LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD" _
    & " LEFT JOIN MTM_HSP_AIM AS E ON A.HSP_AIM_CD = E.HSP_AIM_CD" _
    & " LEFT JOIN MTM_HSP_FORM AS F ON A.HSP_FORM_CD = F.HSP_FORM_CD" _
    & " LEFT JOIN MTM_OUT_HSP_CNL AS G ON A.OUT_HSP_CNL_CD = G.OUT_HSP_CNL_CD" _
    & " LEFT JOIN MTM_OUT_HSP_OUTCOME AS H ON A.OUT_HSP_OUTCOME_CD = H.OUT_HSP_OUTCOME_CD" _
    & " LEFT JOIN XTM_STAFF AS I ON A.DOCTOR_CD = I.STAFF_CD" _
    & " LEFT JOIN XTM_CHK AS J ON A.CHANGE_DEPT_CHK = J.CHK_CD" _
    & " LEFT JOIN XTM_CHK AS K ON A.HOLD_DEPT_CHK = K.CHK_CD" _
    & " LEFT JOIN MTM_PLAN_EMERGENCY AS L ON A.PLAN_EMERGENCY_CD = L.PLAN_EMERGENCY_CD" _
    & " LEFT JOIN XTM_CHK AS M ON A.TAKE_AMBULANCE_CHK = M.CHK_CD" _
    & " LEFT JOIN XTM_CHK AS N ON A.CLINICAL_TRIAL_CHK = N.CHK_CD" _
    & " LEFT JOIN MTM_SELF_OTHER_HSP_DIV AS O ON A.LAST_SELF_OTHER_HSP_DIV = O.SELF_OTHER_HSP_DIV_CD" _
    & " LEFT JOIN XTM_CHK AS P ON A.HSP_INFECTION_CHK = P.CHK_CD"

    '--------------------------------------------------
    'Select Hsp Patient
    '--------------------------------------------------
    Public Const sqlSelHsp_Patient As String _
    = "SELECT" _
    & " PATIENT_NO, HSP_HISTORY_NO" _
    & ", BYOREKI_NO" _
    & ", DEPT_CD" _
    & ", WARD_CD" _
    & ", DOCTOR_CD" _
    & ", HSP_CNL_CD" _
    & ", READMISSION_FLG" _
    & ", HSP_AIM_CD" _
    & ", HSP_FORM_CD" _
    & ", HSP_DT" _
    & ", HSP_TIME" _
    & ", HSP_AGE" _
    & ", HSP_MONTH_AGE" _
    & ", HSP_DAY_AGE" _
    & ", OUT_HSP_DT" _
    & ", OUT_HSP_TIME" _
    & ", OUT_HSP_AGE" _
    & ", OUT_HSP_MONTH_AGE" _
    & ", OUT_HSP_DAY_AGE" _
    & ", OUT_HSP_CNL_CD" _
    & ", OUT_HSP_OUTCOME_CD" _
    & ", HSP_DAYS" _
    & ", CHANGE_DEPT_CHK" _
    & ", HOLD_DEPT_CHK" _
    & ", TAKE_AMBULANCE_CHK" _
    & ", PLAN_EMERGENCY_CD" _
    & ", CLINICAL_TRIAL_CHK" _
    & ", LAST_SELF_OTHER_HSP_DIV" _
    & ", LAST_OUT_HSP_DT" _
    & ", DPC_NO" _
    & ", TOTAL_MED_COST" _
    & ", MED_COST_COUNT" _
    & ", EXCLUDE_STATISTICS_FLG" _
    & ", SAME_DISEASE_LAST_HSP_DT" _
    & ", REMARKS" _
    & ", HSP_INFECTION_CHK" _
    & ", HSP_FREEITEM1" _
    & ", HSP_FREEITEM2" _
    & ", HSP_FREEITEM3" _
    & ", HSP_FREEITEM4" _
    & ", HSP_FREEITEM5" _
    & ", HSP_FREEITEM6" _
    & ", DISEASE_READMISSION_FLG" _
    & ", STATURE" _
    & ", WEIGHT" _
    & ", TIME_OUT_FLG" _
    & ", INTRODUCED_CD" _
    & ", INTRODUCED_NM" _
    & ", INTRODUCED_DOCTOR_NM" _
    & ", INTRODUCED_REMARKS" _
    & ", REFERENCE_CD" _
    & ", REFERENCE_NM" _
    & ", REFERENCE_DOCTOR_NM" _
    & ", REFERENCE_REMARKS" _
    & ", DATA_CAPTURE_DT" _
    & ", NEW_REG_DT" _
    & ", LASTUPDUSER_CD" _
    & ", LASTUPD_DT" _
    & " FROM LORRIRIA_HSP" _
    & " WHERE PATIENT_NO = @PATIENT_NO" _
    & " ORDER BY HSP_HISTORY_NO DESC"

    '--------------------------------------------------
    'Select Hsp One Record
    '--------------------------------------------------
    Public Const sqlSelHsp_OneRec As String _
    = "SELECT" _
    & " PATIENT_NO, HSP_HISTORY_NO" _
    & ", BYOREKI_NO" _
    & ", DEPT_CD" _
    & ", WARD_CD" _
    & ", DOCTOR_CD" _
    & ", HSP_CNL_CD" _
    & ", READMISSION_FLG" _
    & ", HSP_AIM_CD" _
    & ", HSP_FORM_CD" _
    & ", HSP_DT" _
    & ", HSP_TIME" _
    & ", HSP_AGE" _
    & ", HSP_MONTH_AGE" _
    & ", HSP_DAY_AGE" _
    & ", OUT_HSP_DT" _
    & ", OUT_HSP_TIME" _
    & ", OUT_HSP_AGE" _
    & ", OUT_HSP_MONTH_AGE" _
    & ", OUT_HSP_DAY_AGE" _
    & ", OUT_HSP_CNL_CD" _
    & ", OUT_HSP_OUTCOME_CD" _
    & ", HSP_DAYS" _
    & ", CHANGE_DEPT_CHK" _
    & ", HOLD_DEPT_CHK" _
    & ", TAKE_AMBULANCE_CHK" _
    & ", PLAN_EMERGENCY_CD" _
    & ", CLINICAL_TRIAL_CHK" _
    & ", LAST_SELF_OTHER_HSP_DIV" _
    & ", LAST_OUT_HSP_DT" _
    & ", DPC_NO" _
    & ", TOTAL_MED_COST" _
    & ", MED_COST_COUNT" _
    & ", EXCLUDE_STATISTICS_FLG" _
    & ", SAME_DISEASE_LAST_HSP_DT" _
    & ", REMARKS" _
    & ", HSP_INFECTION_CHK" _
    & ", HSP_FREEITEM1" _
    & ", HSP_FREEITEM2" _
    & ", HSP_FREEITEM3" _
    & ", HSP_FREEITEM4" _
    & ", HSP_FREEITEM5" _
    & ", HSP_FREEITEM6" _
    & ", DISEASE_READMISSION_FLG" _
    & ", STATURE" _
    & ", WEIGHT" _
    & ", TIME_OUT_FLG" _
    & ", INTRODUCED_CD" _
    & ", INTRODUCED_NM" _
    & ", INTRODUCED_DOCTOR_NM" _
    & ", INTRODUCED_REMARKS" _
    & ", REFERENCE_CD" _
    & ", REFERENCE_NM" _
    & ", REFERENCE_DOCTOR_NM" _
    & ", REFERENCE_REMARKS" _
    & ", DATA_CAPTURE_DT" _
    & ", NEW_REG_DT" _
    & ", LASTUPDUSER_CD" _
    & ", LASTUPD_DT" _
    & " FROM LORRIRIA_HSP" _
    & " WHERE PATIENT_NO = @PATIENT_NO" _
    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    '--------------------------------------------------
    'Select Hsp_Plus Patient
    '--------------------------------------------------
    Public Const sqlSelHsp_Plus_Patient As String _
    = "SELECT" _
    & " A.PATIENT_NO, A.HSP_HISTORY_NO" _
    & ", A.BYOREKI_NO" _
    & ", A.DEPT_CD" _
    & ", A.WARD_CD" _
    & ", A.DOCTOR_CD" _
    & ", A.HSP_CNL_CD" _
    & ", A.READMISSION_FLG" _
    & ", A.HSP_AIM_CD" _
    & ", A.HSP_FORM_CD" _
    & ", A.HSP_DT" _
    & ", A.HSP_TIME" _
    & ", A.HSP_AGE" _
    & ", A.HSP_MONTH_AGE" _
    & ", A.HSP_DAY_AGE" _
    & ", A.OUT_HSP_DT" _
    & ", A.OUT_HSP_TIME" _
    & ", A.OUT_HSP_AGE" _
    & ", A.OUT_HSP_MONTH_AGE" _
    & ", A.OUT_HSP_DAY_AGE" _
    & ", A.OUT_HSP_CNL_CD" _
    & ", A.OUT_HSP_OUTCOME_CD" _
    & ", A.HSP_DAYS" _
    & ", A.CHANGE_DEPT_CHK" _
    & ", A.HOLD_DEPT_CHK" _
    & ", A.TAKE_AMBULANCE_CHK" _
    & ", A.PLAN_EMERGENCY_CD" _
    & ", A.CLINICAL_TRIAL_CHK" _
    & ", A.LAST_SELF_OTHER_HSP_DIV" _
    & ", A.LAST_OUT_HSP_DT" _
    & ", A.DPC_NO" _
    & ", A.TOTAL_MED_COST" _
    & ", A.MED_COST_COUNT" _
    & ", A.EXCLUDE_STATISTICS_FLG" _
    & ", A.SAME_DISEASE_LAST_HSP_DT" _
    & ", A.REMARKS" _
    & ", A.HSP_INFECTION_CHK" _
    & ", A.HSP_FREEITEM1" _
    & ", A.HSP_FREEITEM2" _
    & ", A.HSP_FREEITEM3" _
    & ", A.HSP_FREEITEM4" _
    & ", A.HSP_FREEITEM5" _
    & ", A.HSP_FREEITEM6" _
    & ", A.DISEASE_READMISSION_FLG" _
    & ", A.STATURE" _
    & ", A.WEIGHT" _
    & ", A.TIME_OUT_FLG" _
    & ", A.DATA_CAPTURE_DT" _
    & ", A.NEW_REG_DT" _
    & ", A.LASTUPDUSER_CD" _
    & ", A.LASTUPD_DT" _
    & ", A.INTRODUCED_CD" _
    & ", A.INTRODUCED_NM" _
    & ", A.INTRODUCED_DOCTOR_NM" _
    & ", A.INTRODUCED_REMARKS" _
    & ", A.REFERENCE_CD" _
    & ", A.REFERENCE_NM" _
    & ", A.REFERENCE_DOCTOR_NM" _
    & ", A.REFERENCE_REMARKS" _
    & ", B.DEPT_NM" _
    & ", B.DEPT_RNM" _
    & ", C.WARD_NM" _
    & ", C.WARD_RNM" _
    & ", D.HSP_CNL_NM" _
    & ", D.HSP_CNL_RNM" _
    & ", D.FIXED_CD AS HSP_CNL_FIXED_CD" _
    & ", E.HSP_AIM_NM" _
    & ", E.HSP_AIM_RNM" _
    & ", E.FIXED_CD AS HSP_AIM_FIXED_CD" _
    & ", F.HSP_FORM_NM" _
    & ", F.HSP_FORM_RNM" _
    & ", F.FIXED_CD AS HSP_FORM_FIXED_CD" _
    & ", G.OUT_HSP_CNL_NM" _
    & ", G.OUT_HSP_CNL_RNM" _
    & ", G.FIXED_CD AS OUT_HSP_CNL_FIXED_CD" _
    & ", H.OUT_HSP_OUTCOME_NM" _
    & ", H.OUT_HSP_OUTCOME_RNM" _
    & ", H.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD" _
    & ", I.STAFF_NM AS DOCTOR_NM" _
    & ", J.CHK_NM AS CHANGE_DEPT_CHK_NM" _
    & ", K.CHK_NM AS HOLD_DEPT_CHK_NM" _
    & ", L.PLAN_EMERGENCY_NM" _
    & ", M.CHK_NM AS TAKE_AMBULANCE_CHK_NM" _
    & ", N.CHK_NM AS CLINICAL_TRIAL_CHK_NM" _
    & ", O.SELF_OTHER_HSP_DIV AS LAST_SELF_OTHER_HSP_DIV_NM" _
    & ", P.CHK_NM AS HSP_INFECTION_CHK_NM" _
    & " FROM LORRIRIA_HSP AS A" _
    & " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" _
    & " LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD" _
    & " LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD" _
    & " LEFT JOIN MTM_HSP_AIM AS E ON A.HSP_AIM_CD = E.HSP_AIM_CD" _
    & " LEFT JOIN MTM_HSP_FORM AS F ON A.HSP_FORM_CD = F.HSP_FORM_CD" _
    & " LEFT JOIN MTM_OUT_HSP_CNL AS G ON A.OUT_HSP_CNL_CD = G.OUT_HSP_CNL_CD" _
    & " LEFT JOIN MTM_OUT_HSP_OUTCOME AS H ON A.OUT_HSP_OUTCOME_CD = H.OUT_HSP_OUTCOME_CD" _
    & " LEFT JOIN XTM_STAFF AS I ON A.DOCTOR_CD = I.STAFF_CD" _
    & " LEFT JOIN XTM_CHK AS J ON A.CHANGE_DEPT_CHK = J.CHK_CD" _
    & " LEFT JOIN XTM_CHK AS K ON A.HOLD_DEPT_CHK = K.CHK_CD" _
    & " LEFT JOIN MTM_PLAN_EMERGENCY AS L ON A.PLAN_EMERGENCY_CD = L.PLAN_EMERGENCY_CD" _
    & " LEFT JOIN XTM_CHK AS M ON A.TAKE_AMBULANCE_CHK = M.CHK_CD" _
    & " LEFT JOIN XTM_CHK AS N ON A.CLINICAL_TRIAL_CHK = N.CHK_CD" _
    & " LEFT JOIN MTM_SELF_OTHER_HSP_DIV AS O ON A.LAST_SELF_OTHER_HSP_DIV = O.SELF_OTHER_HSP_DIV_CD" _
    & " LEFT JOIN XTM_CHK AS P ON A.HSP_INFECTION_CHK = P.CHK_CD" _
    & " WHERE A.PATIENT_NO = @PATIENT_NO" _
    & " ORDER BY A.HSP_HISTORY_NO DESC"

    '--------------------------------------------------
    'Select Hsp_Plus One Record
    '--------------------------------------------------
    Public Const sqlSelHsp_Plus_OneRec As String _
    = "SELECT" _
    & " A.PATIENT_NO, A.HSP_HISTORY_NO" _
    & ", A.BYOREKI_NO" _
    & ", A.DEPT_CD" _
    & ", A.WARD_CD" _
    & ", A.DOCTOR_CD" _
    & ", A.HSP_CNL_CD" _
    & ", A.READMISSION_FLG" _
    & ", A.HSP_AIM_CD" _
    & ", A.HSP_FORM_CD" _
    & ", A.HSP_DT" _
    & ", A.HSP_TIME" _
    & ", A.HSP_AGE" _
    & ", A.HSP_MONTH_AGE" _
    & ", A.HSP_DAY_AGE" _
    & ", A.OUT_HSP_DT" _
    & ", A.OUT_HSP_TIME" _
    & ", A.OUT_HSP_AGE" _
    & ", A.OUT_HSP_MONTH_AGE" _
    & ", A.OUT_HSP_DAY_AGE" _
    & ", A.OUT_HSP_CNL_CD" _
    & ", A.OUT_HSP_OUTCOME_CD" _
    & ", A.HSP_DAYS" _
    & ", A.CHANGE_DEPT_CHK" _
    & ", A.HOLD_DEPT_CHK" _
    & ", A.TAKE_AMBULANCE_CHK" _
    & ", A.PLAN_EMERGENCY_CD" _
    & ", A.CLINICAL_TRIAL_CHK" _
    & ", A.LAST_SELF_OTHER_HSP_DIV" _
    & ", A.LAST_OUT_HSP_DT" _
    & ", A.DPC_NO" _
    & ", A.TOTAL_MED_COST" _
    & ", A.MED_COST_COUNT" _
    & ", A.EXCLUDE_STATISTICS_FLG" _
    & ", A.SAME_DISEASE_LAST_HSP_DT" _
    & ", A.REMARKS" _
    & ", A.HSP_INFECTION_CHK" _
    & ", A.HSP_FREEITEM1" _
    & ", A.HSP_FREEITEM2" _
    & ", A.HSP_FREEITEM3" _
    & ", A.HSP_FREEITEM4" _
    & ", A.HSP_FREEITEM5" _
    & ", A.HSP_FREEITEM6" _
    & ", A.DISEASE_READMISSION_FLG" _
    & ", A.STATURE" _
    & ", A.WEIGHT" _
    & ", A.TIME_OUT_FLG" _
    & ", A.DATA_CAPTURE_DT" _
    & ", A.NEW_REG_DT" _
    & ", A.LASTUPDUSER_CD" _
    & ", A.LASTUPD_DT" _
    & ", A.INTRODUCED_CD" _
    & ", A.INTRODUCED_NM" _
    & ", A.INTRODUCED_DOCTOR_NM" _
    & ", A.INTRODUCED_REMARKS" _
    & ", A.REFERENCE_CD" _
    & ", A.REFERENCE_NM" _
    & ", A.REFERENCE_DOCTOR_NM" _
    & ", A.REFERENCE_REMARKS" _
    & ", B.DEPT_NM" _
    & ", B.DEPT_RNM" _
    & ", C.WARD_NM" _
    & ", C.WARD_RNM" _
    & ", D.HSP_CNL_NM" _
    & ", D.HSP_CNL_RNM" _
    & ", D.FIXED_CD AS HSP_CNL_FIXED_CD" _
    & ", E.HSP_AIM_NM" _
    & ", E.HSP_AIM_RNM" _
    & ", E.FIXED_CD AS HSP_AIM_FIXED_CD" _
    & ", F.HSP_FORM_NM" _
    & ", F.HSP_FORM_RNM" _
    & ", F.FIXED_CD AS HSP_FORM_FIXED_CD" _
    & ", G.OUT_HSP_CNL_NM" _
    & ", G.OUT_HSP_CNL_RNM" _
    & ", G.FIXED_CD AS OUT_HSP_CNL_FIXED_CD" _
    & ", H.OUT_HSP_OUTCOME_NM" _
    & ", H.OUT_HSP_OUTCOME_RNM" _
    & ", H.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD" _
    & ", I.STAFF_NM AS DOCTOR_NM" _
    & ", J.CHK_NM AS CHANGE_DEPT_CHK_NM" _
    & ", K.CHK_NM AS HOLD_DEPT_CHK_NM" _
    & ", L.PLAN_EMERGENCY_NM" _
    & ", M.CHK_NM AS TAKE_AMBULANCE_CHK_NM" _
    & ", N.CHK_NM AS CLINICAL_TRIAL_CHK_NM" _
    & ", O.SELF_OTHER_HSP_DIV AS LAST_SELF_OTHER_HSP_DIV_NM" _
    & ", P.CHK_NM AS HSP_INFECTION_CHK_NM" _
    & " FROM LORRIRIA_HSP AS A" _
    & " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" _
    & " LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD" _
    & " LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD" _
    & " LEFT JOIN MTM_HSP_AIM AS E ON A.HSP_AIM_CD = E.HSP_AIM_CD" _
    & " LEFT JOIN MTM_HSP_FORM AS F ON A.HSP_FORM_CD = F.HSP_FORM_CD" _
    & " LEFT JOIN MTM_OUT_HSP_CNL AS G ON A.OUT_HSP_CNL_CD = G.OUT_HSP_CNL_CD" _
    & " LEFT JOIN MTM_OUT_HSP_OUTCOME AS H ON A.OUT_HSP_OUTCOME_CD = H.OUT_HSP_OUTCOME_CD" _
    & " LEFT JOIN XTM_STAFF AS I ON A.DOCTOR_CD = I.STAFF_CD" _
    & " LEFT JOIN XTM_CHK AS J ON A.CHANGE_DEPT_CHK = J.CHK_CD" _
    & " LEFT JOIN XTM_CHK AS K ON A.HOLD_DEPT_CHK = K.CHK_CD" _
    & " LEFT JOIN MTM_PLAN_EMERGENCY AS L ON A.PLAN_EMERGENCY_CD = L.PLAN_EMERGENCY_CD" _
    & " LEFT JOIN XTM_CHK AS M ON A.TAKE_AMBULANCE_CHK = M.CHK_CD" _
    & " LEFT JOIN XTM_CHK AS N ON A.CLINICAL_TRIAL_CHK = N.CHK_CD" _
    & " LEFT JOIN MTM_SELF_OTHER_HSP_DIV AS O ON A.LAST_SELF_OTHER_HSP_DIV = O.SELF_OTHER_HSP_DIV_CD" _
    & " LEFT JOIN XTM_CHK AS P ON A.HSP_INFECTION_CHK = P.CHK_CD" _
    & " WHERE A.PATIENT_NO = @PATIENT_NO" _
    & " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO"

    '--------------------------------------------------
    'Select Max History No Patient
    '--------------------------------------------------
    Public Const sqlSelMaxHistoryNo_Patient As String _
    = "SELECT" _
    & " PATIENT_NO" _
    & ", MAX(HSP_HISTORY_NO) AS HSP_HISTORY_NO" _
    & " FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO GROUP BY PATIENT_NO"

    '--------------------------------------------------
    'Select Hsp Key For Barcode
    '--------------------------------------------------
    Public Const sqlSelHsp_Key_Barcode As String _
    = "SELECT" _
    & " PATIENT_NO" _
    & ", HSP_HISTORY_NO" _
    & " FROM LORRIRIA_HSP" _
    & " WHERE PATIENT_NO = @PATIENT_NO" _
    & " " & strCONDITION & " ORDER BY HSP_HISTORY_NO DESC"

#End Region

#Region "Where"

    Public Const sqlWhere_ByorekiNo As String _
    = "AND BYOREKI_NO = @BYOREKI_NO"

    Public Const sqlWhere_DeptCd As String _
    = "AND DEPT_CD = @DEPT_CD"

    ''' <summary>
    ''' An equality test, so only stays whose HSP_DT equals the bound value exactly pass; no range
    ''' form exists here.
    ''' </summary>
    Public Const sqlWhere_HspDt As String _
    = "AND HSP_DT = @HSP_DT"

    ''' <summary>
    ''' Under SQL's NULL rules, a row whose OUT_HSP_DT is NULL never satisfies this equality, even
    ''' when NULL is bound. This fragment therefore cannot select stays that have no discharge date
    ''' stored.
    ''' </summary>
    Public Const sqlWhere_OutHspDt As String _
    = "AND OUT_HSP_DT = @OUT_HSP_DT"

#End Region

#Region "Delete"

    '--------------------------------------------------
    'Delete Hsp Patient
    '--------------------------------------------------
    Public Const sqlDelHsp_Patient As String _
    = "DELETE FROM LORRIRIA_HSP" _
    & " WHERE PATIENT_NO = @PATIENT_NO"

    '--------------------------------------------------
    'Delete Hsp One Record
    '--------------------------------------------------
    Public Const sqlDelHsp_OneRec As String _
    = "DELETE FROM LORRIRIA_HSP" _
    & " WHERE PATIENT_NO = @PATIENT_NO" _
    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

#End Region

#Region "Insert"

    '--------------------------------------------------
    'Insert Hsp One Record
    '--------------------------------------------------
    Public Const sqlInsHsp_OneRec As String _
    = "INSERT INTO LORRIRIA_HSP" _
    & " ( PATIENT_NO" _
    & ", HSP_HISTORY_NO" _
    & ", BYOREKI_NO" _
    & ", DEPT_CD" _
    & ", WARD_CD" _
    & ", DOCTOR_CD" _
    & ", HSP_CNL_CD" _
    & ", READMISSION_FLG" _
    & ", HSP_AIM_CD" _
    & ", HSP_FORM_CD" _
    & ", HSP_DT" _
    & ", HSP_TIME" _
    & ", HSP_AGE" _
    & ", HSP_MONTH_AGE" _
    & ", HSP_DAY_AGE" _
    & ", OUT_HSP_DT" _
    & ", OUT_HSP_TIME" _
    & ", OUT_HSP_AGE" _
    & ", OUT_HSP_MONTH_AGE" _
    & ", OUT_HSP_DAY_AGE" _
    & ", OUT_HSP_CNL_CD" _
    & ", OUT_HSP_OUTCOME_CD" _
    & ", HSP_DAYS" _
    & ", CHANGE_DEPT_CHK" _
    & ", HOLD_DEPT_CHK" _
    & ", TAKE_AMBULANCE_CHK" _
    & ", PLAN_EMERGENCY_CD" _
    & ", CLINICAL_TRIAL_CHK" _
    & ", LAST_SELF_OTHER_HSP_DIV" _
    & ", LAST_OUT_HSP_DT" _
    & ", DPC_NO" _
    & ", TOTAL_MED_COST" _
    & ", MED_COST_COUNT" _
    & ", EXCLUDE_STATISTICS_FLG" _
    & ", SAME_DISEASE_LAST_HSP_DT" _
    & ", REMARKS" _
    & ", HSP_INFECTION_CHK" _
    & ", HSP_FREEITEM1" _
    & ", HSP_FREEITEM2" _
    & ", HSP_FREEITEM3" _
    & ", HSP_FREEITEM4" _
    & ", HSP_FREEITEM5" _
    & ", HSP_FREEITEM6" _
    & ", DISEASE_READMISSION_FLG" _
    & ", STATURE" _
    & ", WEIGHT" _
    & ", TIME_OUT_FLG" _
    & ", DATA_CAPTURE_DT" _
    & ", NEW_REG_DT" _
    & ", INTRODUCED_CD" _
    & ", INTRODUCED_NM" _
    & ", INTRODUCED_DOCTOR_NM" _
    & ", INTRODUCED_REMARKS" _
    & ", REFERENCE_CD" _
    & ", REFERENCE_NM" _
    & ", REFERENCE_DOCTOR_NM" _
    & ", REFERENCE_REMARKS" _
    & ", LASTUPDUSER_CD" _
    & ", LASTUPD_DT" _
    & ") VALUES" _
    & " (@PATIENT_NO" _
    & ",@HSP_HISTORY_NO" _
    & ",@BYOREKI_NO" _
    & ",@DEPT_CD" _
    & ",@WARD_CD" _
    & ",@DOCTOR_CD" _
    & ",@HSP_CNL_CD" _
    & ",@READMISSION_FLG" _
    & ",@HSP_AIM_CD" _
    & ",@HSP_FORM_CD" _
    & ",@HSP_DT" _
    & ",@HSP_TIME" _
    & ",@HSP_AGE" _
    & ",@HSP_MONTH_AGE" _
    & ",@HSP_DAY_AGE" _
    & ",@OUT_HSP_DT" _
    & ",@OUT_HSP_TIME" _
    & ",@OUT_HSP_AGE" _
    & ",@OUT_HSP_MONTH_AGE" _
    & ",@OUT_HSP_DAY_AGE" _
    & ",@OUT_HSP_CNL_CD" _
    & ",@OUT_HSP_OUTCOME_CD" _
    & ",@HSP_DAYS" _
    & ",@CHANGE_DEPT_CHK" _
    & ",@HOLD_DEPT_CHK" _
    & ",@TAKE_AMBULANCE_CHK" _
    & ",@PLAN_EMERGENCY_CD" _
    & ",@CLINICAL_TRIAL_CHK" _
    & ",@LAST_SELF_OTHER_HSP_DIV" _
    & ",@LAST_OUT_HSP_DT" _
    & ",@DPC_NO" _
    & ",@TOTAL_MED_COST" _
    & ",@MED_COST_COUNT" _
    & ",@EXCLUDE_STATISTICS_FLG" _
    & ",@SAME_DISEASE_LAST_HSP_DT" _
    & ",@REMARKS" _
    & ",@HSP_INFECTION_CHK" _
    & ",@HSP_FREEITEM1" _
    & ",@HSP_FREEITEM2" _
    & ",@HSP_FREEITEM3" _
    & ",@HSP_FREEITEM4" _
    & ",@HSP_FREEITEM5" _
    & ",@HSP_FREEITEM6" _
    & ",@DISEASE_READMISSION_FLG" _
    & ",@STATURE" _
    & ",@WEIGHT" _
    & ",@TIME_OUT_FLG" _
    & ",@DATA_CAPTURE_DT" _
    & ",@NEW_REG_DT" _
    & ",@INTRODUCED_CD" _
    & ",@INTRODUCED_NM" _
    & ",@INTRODUCED_DOCTOR_NM" _
    & ",@INTRODUCED_REMARKS" _
    & ",@REFERENCE_CD" _
    & ",@REFERENCE_NM" _
    & ",@REFERENCE_DOCTOR_NM" _
    & ",@REFERENCE_REMARKS" _
    & ",@LASTUPDUSER_CD" _
    & ",@LASTUPD_DT" _
    & ")"

#End Region

#End Region

    '--------------------------------------------------
    'Sql Number
    '--------------------------------------------------
    Public Enum Enum_SqlNo
        ''' <summary>
        ''' Zero is also the value an Enum_SqlNo variable holds before assignment. The named members
        ''' cover five SELECT constants; sqlSelect_Hsp, sqlSelect_Hsp_Plus, the barcode query, the
        ''' deletes and the insert have none. The first two of those have no WHERE or ORDER BY, so
        ''' they return every stay in an order the database picks.
        ''' </summary>
        sqlNull = 0

        ''' <summary>
        ''' Only this member has an explicit value; the rest count up from it, so
        ''' sqlSelHsp_Patient_Da is 2 and sqlSelMaxHistoryNo_Patient is 9. Inserting a member
        ''' anywhere after this line shifts every later value by one. The matching constant returns
        ''' all stays of one patient, highest HSP_HISTORY_NO first: history numbers 1, 2 and 3 come
        ''' back as 3, 2, 1.
        ''' </summary>
        sqlSelHsp_Patient = 1
        sqlSelHsp_Patient_Da
        ''' <summary>
        ''' Value 3. Its constant narrows by both PATIENT_NO and HSP_HISTORY_NO, so it returns the
        ''' rows for that pair, or none if the pair is absent.
        ''' </summary>
        sqlSelHsp_OneRec
        sqlSelHsp_OneRec_Da

        ''' <summary>
        ''' Value 5. Its constant is the patient query with the master lookups added, newest history
        ''' number first. It sorts on A.HSP_HISTORY_NO because every column in that text is
        ''' qualified by its alias.
        ''' </summary>
        sqlSelHsp_Plus_Patient
        sqlSelHsp_Plus_Patient_Da
        ''' <summary>
        ''' Value 7; the pair lookup of the Plus form, filtering on A.PATIENT_NO and
        ''' A.HSP_HISTORY_NO.
        ''' </summary>
        sqlSelHsp_Plus_OneRec
        sqlSelHsp_Plus_OneRec_Da

        ''' <summary>
        ''' Value 9. Its constant groups by PATIENT_NO under a WHERE on that same column, so it
        ''' yields at most one row: a patient with stays 1, 2 and 5 gives 5. A patient with no stays
        ''' yields no row at all rather than a row holding NULL, because GROUP BY over no matching
        ''' rows forms no group.
        ''' </summary>
        sqlSelMaxHistoryNo_Patient

    End Enum

End Class
