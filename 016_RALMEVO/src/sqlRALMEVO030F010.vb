''' <summary>
''' Holds only constants. The itm values are result column names, the prm values are SQL parameter
''' names, and the SQL text is joined from literal pieces at compile time.
''' </summary>
Public Class sqlRALMEVO030F010

    '-----------------------------------------------------------------------------------------
    ' Const定義
    '-----------------------------------------------------------------------------------------

#Region "項目"
    ''' <summary>
    ''' Values here are bare column names with no @. They name result columns, while the prm
    ''' constants below name the parameters.
    ''' </summary>
    Public Const itmSELECTED As String = "SELECTED"    '選択
    ''' <summary>
    ''' Pairs with prmMNGITEM_CD, which differs only by the leading @. Passing this name where a
    ''' parameter name is expected finds no placeholder in any statement text.
    ''' </summary>
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"    '目的
    ''' <summary>
    ''' A result key only. No statement in this class selects or aliases a column under this name,
    ''' so its value has to come from a query whose column carries exactly this spelling.
    ''' </summary>
    Public Const itmMNGITEM_NM As String = "MNGITEM_NM"    '目的名称
    ''' <summary>
    ''' The four count names are read from result rows by name. They share no spelling with any prm
    ''' constant, so none of them can stand in for a parameter.
    ''' </summary>
    Public Const itmALL_COUNT As String = "ALL_COUNT"     '総数
    ''' <summary>
    ''' Keyed exactly as written; a result column spelled differently, even by case in a
    ''' case-sensitive lookup, would not be found under this name.
    ''' </summary>
    Public Const itmNORMAL_COUNT As String = "NORMAL_COUNT" '正常数
    ''' <summary>
    ''' A result key in the same group as ALL_COUNT and NORMAL_COUNT. No statement in this class
    ''' supplies a column of this name.
    ''' </summary>
    Public Const itmERROR_COUNT As String = "ERROR_COUNT"  '異常数
    ''' <summary>
    ''' Keyed the same way as ERROR_COUNT; renaming it means renaming the matching result column
    ''' too.
    ''' </summary>
    Public Const itmSLIGHT_COUNT As String = "SLIGHT_COUNT" '不備数
    Public Const itmDATATYPE_CD As String = "DATATYPE_CD" 'データ区分
    ''' <summary>
    ''' Pairs with prmPRE_CD by spelling, apart from the @.
    ''' </summary>
    Public Const itmPRE_CD As String = "PRE_CD" '準備コード
    ''' <summary>
    ''' A result key only; no prm constant shares this spelling.
    ''' </summary>
    Public Const itmUNIT_CD As String = "UNIT_CD" '準備単位コード
    ''' <summary>
    ''' Matches the alias in strSql_MaxSerialNo ("AS SERIAL_NO"), so that query's single value can
    ''' be read under this name. The same query yields 0 when the patient and item have no rows yet.
    ''' </summary>
    Public Const itmSERIAL_NO As String = "SERIAL_NO" '連番
    ''' <summary>
    ''' sqlSel_QUAVOTEC_BASICINFO and sqlSel_LTI_MNGITEMINFO return only this column. A returned row
    ''' therefore means only that a match exists; no other field comes back.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO" '患者番号
    ''' <summary>
    ''' The slip key of LTI_LENDPREPARE and LTI_LENDPREPARE_DETAIL. It is also the first condition
    ''' in the WHERE of the detail update.
    ''' </summary>
    Public Const itmSLIP_CD As String = "SLIP_CD" '伝票コード
    ''' <summary>
    ''' Written by sqlIns_LTI_LENDPREPARE through prmRESULT_DT; it is the only statement here that
    ''' uses this column.
    ''' </summary>
    Public Const itmRESULT_DT As String = "RESULT_DT" '結果日付
    ''' <summary>
    ''' Column of LTI_LENDPREPARE, set together with RESULT_DT by the same insert.
    ''' </summary>
    Public Const itmRESULTUSER_CD As String = "RESULTUSER_CD" '結果担当者コード
    ''' <summary>
    ''' Among the statements here, only the lend import log insert writes this column.
    ''' </summary>
    Public Const itmPREPARE_GRP_CD As String = "PREPARE_GRP_CD" '準備グループコード
    ''' <summary>
    ''' BACK_DT is also a parameter of the lend insert and of the detail insert and update. A DBNull
    ''' there leaves the returned date empty.
    ''' </summary>
    Public Const itmBACK_DT As String = "BACK_DT" '返却日
#End Region
#Region "パラメータ定義"
    ''' <summary>
    ''' Each name must match its placeholder in the SQL text exactly, including the @, since the
    ''' statements refer to parameters only by name.
    ''' </summary>
    Public Const prmPRE_CD As String = "@PRE_CD"
    ''' <summary>
    ''' Nearly every statement here uses this parameter. In strSqlInsLend and both LTI_MNGITEMINFO
    ''' inserts it appears twice, in VALUES and in the numbering subquery. SQL Server binds one
    ''' named parameter to every occurrence, so a single Add supplies both places with the same
    ''' value.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"
    ''' <summary>
    ''' For the select, the value only filters when sqlSel_LTI_MNGITEMINFO_WHERE_DIV1_CD is
    ''' appended. The LTI_MNGITEMINFO inserts and the mngitem and lend import logs always reference
    ''' it.
    ''' </summary>
    Public Const prmDIV1_CD As String = "@DIV1_CD"
    ''' <summary>
    ''' If the DIV2 fragment is appended and DBNull is bound, "DIV2_CD = NULL" is never true under
    ''' SQL Server's default null handling, so no row matches.
    ''' </summary>
    Public Const prmDIV2_CD As String = "@DIV2_CD"
    ''' <summary>
    ''' Equality with this parameter cannot find a row whose VOLUMEKEY is NULL. That case needs the
    ''' IS NULL fragment in its place.
    ''' </summary>
    Public Const prmVOLUMEKEY As String = "@VOLUMEKEY"
    Public Const prmREG_DT As String = "@REG_DT"
    ''' <summary>
    ''' The LTI_MNGITEMINFO inserts do not take this parameter; they compute SERIAL_NO as
    ''' MAX(SERIAL_NO) + 1 per patient and item, giving 1 when none exist. With serials 1 to 3
    ''' present, the next insert gets 4. strSqlInsLend, the prepare detail insert and update, and
    ''' the log inserts bind it directly.
    ''' </summary>
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"
    Public Const prmERR_FLG As String = "@ERR_FLG"
    ''' <summary>
    ''' Column name DATA_TYPE in every log table, unlike the DATATYPE_CD result key above.
    ''' </summary>
    Public Const prmDATA_TYPE As String = "@DATA_TYPE"
    ''' <summary>
    ''' Only the mngitem import log takes this parameter. The LTI_MNGITEMINFO inserts carry
    ''' VOLUMEKEY in its place.
    ''' </summary>
    Public Const prmVOLUME_SERIAL_NO As String = "@VOLUME_SERIAL_NO"
    Public Const prmFIRSTRECEIVING_DT As String = "@FIRSTRECEIVING_DT"
    Public Const prmLASTRECEIVING_DT As String = "@LASTRECEIVING_DT"
    ''' <summary>
    ''' The same three statements use this and the next four parameters: both LTI_MNGITEMINFO
    ''' inserts and the mngitem import log.
    ''' </summary>
    Public Const prmRECIPIENT_CD As String = "@RECIPIENT_CD"
    Public Const prmKEEPLCT_CD As String = "@KEEPLCT_CD"
    Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"
    Public Const prmPERM_PRESERV_FLG As String = "@PERM_PRESERV_FLG"
    ''' <summary>
    ''' Referenced by the LTI_MNGITEMINFO inserts, the mngitem import log and the patient/admission
    ''' import log.
    ''' </summary>
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
    ''' <summary>
    ''' DATE1 and DATE2 travel together in the LTI_MNGITEMINFO inserts and the mngitem import log.
    ''' </summary>
    Public Const prmDATE1 As String = "@DATE1"
    Public Const prmDATE2 As String = "@DATE2"
    ''' <summary>
    ''' Written by the LTI_MNGITEMINFO inserts and by the mngitem and patient/admission import logs.
    ''' The admission and attending selects return DOCTOR_CD as a column and do not filter on it.
    ''' </summary>
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"
    Public Const prmMNGITEMCMB1 As String = "@MNGITEMCMB1"
    Public Const prmMNGITEMCMB2 As String = "@MNGITEMCMB2"
    Public Const prmMNGITEMTEXT1 As String = "@MNGITEMTEXT1"
    Public Const prmMNGITEMTEXT2 As String = "@MNGITEMTEXT2"
    Public Const prmMNGITEMTEXT3 As String = "@MNGITEMTEXT3"
    ''' <summary>
    ''' All four check parameters appear in both LTI_MNGITEMINFO inserts and in the mngitem import
    ''' log.
    ''' </summary>
    Public Const prmMNGITEMCHK1 As String = "@MNGITEMCHK1"
    Public Const prmMNGITEMCHK2 As String = "@MNGITEMCHK2"
    Public Const prmMNGITEMCHK3 As String = "@MNGITEMCHK3"
    Public Const prmMNGITEMCHK4 As String = "@MNGITEMCHK4"
    ''' <summary>
    ''' The log tables take different numbers of spare columns: mngitem and lend logs use SPARE01 to
    ''' 05, the patient/admission log 01 to 04, and the basic log 01 to 03.
    ''' </summary>
    Public Const prmSPARE01 As String = "@SPARE01"
    Public Const prmSPARE02 As String = "@SPARE02"
    Public Const prmSPARE03 As String = "@SPARE03"
    ''' <summary>
    ''' Bound only by the mngitem and lend import logs, the two that take four or more spares.
    ''' </summary>
    Public Const prmSPARE04 As String = "@SPARE04"
    ''' <summary>
    ''' Only the mngitem and lend import logs go as far as SPARE05.
    ''' </summary>
    Public Const prmSPARE05 As String = "@SPARE05"
    ''' <summary>
    ''' Every import log insert takes MODULE_CD, ERR_CD and MESSAGE just before the last-update user
    ''' and time.
    ''' </summary>
    Public Const prmMODULE_CD As String = "@MODULE_CD"
    Public Const prmERR_CD As String = "@ERR_CD"
    Public Const prmMESSAGE As String = "@MESSAGE"
    ''' <summary>
    ''' Bound by every insert and update here. The consultation update writes it unconditionally
    ''' even where its CASE keeps the other columns.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    ''' <summary>
    ''' Written by strSqlInsLend, the LTI_MNGITEMINFO inserts, the prepare detail insert and update,
    ''' and the basic import log.
    ''' </summary>
    Public Const prmREMARKS As String = "@REMARKS"
    ''' <summary>
    ''' Name and kana name, gender and birth date appear in both the patient/admission log and the
    ''' basic log.
    ''' </summary>
    Public Const prmPATIENT_NM As String = "@PATIENT_NM"
    Public Const prmPATIENT_KNM As String = "@PATIENT_KNM"
    Public Const prmGENDER_CD As String = "@GENDER_CD"
    Public Const prmBIRTH_DT As String = "@BIRTH_DT"
    ''' <summary>
    ''' Blood type and Rh go only into the patient/admission import log.
    ''' </summary>
    Public Const prmBLOODTYPE_CD As String = "@BLOODTYPE_CD"
    Public Const prmRH_CD As String = "@RH_CD"
    ''' <summary>
    ''' Completes the WHERE of strSql_Sel_Hsp and strSql_Sel_Ch, so both need it bound before any
    ''' date fragment is added. In the consultation update, DBNull widens the WHERE to all of the
    ''' patient's departments.
    ''' </summary>
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    ''' <summary>
    ''' This parameter and the admission and discharge ones after it are bound only by the
    ''' patient/admission import log.
    ''' </summary>
    Public Const prmMAIN_DPM_FLG As String = "@MAIN_DPM_FLG"
    Public Const prmHSP_CNL_CD As String = "@HSP_CNL_CD"
    Public Const prmHSP_DT As String = "@HSP_DT"
    Public Const prmHSP_FLG As String = "@HSP_FLG"
    Public Const prmHSP_TIME As String = "@HSP_TIME"
    Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT"
    Public Const prmOUT_HSP_FLG As String = "@OUT_HSP_FLG"
    Public Const prmOUT_HSP_TIME As String = "@OUT_HSP_TIME"
    Public Const prmOUT_HSP_CNL_CD As String = "@OUT_HSP_CNL_CD"
    Public Const prmOUT_HSP_OUTCOME_CD As String = "@OUT_HSP_OUTCOME_CD"
    ''' <summary>
    ''' Ward, main-ward flag and doctor division belong to the patient/admission import log alone.
    ''' </summary>
    Public Const prmWARD_CD As String = "@WARD_CD"
    Public Const prmMAIN_WARD_FLG As String = "@MAIN_WARD_FLG"
    Public Const prmDOCTOR_DIV As String = "@DOCTOR_DIV"
    Public Const prmATTEND_START_DT As String = "@ATTEND_START_DT"
    Public Const prmATTEND_END_DT As String = "@ATTEND_END_DT"
    ''' <summary>
    ''' The patient/admission import log is the only statement here that binds this flag or the one
    ''' after it.
    ''' </summary>
    Public Const prmTAKE_AMBULANCE_CHK As String = "@TAKE_AMBULANCE_CHK"
    Public Const prmINTRODUCTION_CHK As String = "@INTRODUCTION_CHK"
    ''' <summary>
    ''' Zip, area, address and phone are bound only by the patient/admission import log. The basic
    ''' log uses the CONTACT_ parameters for contact details.
    ''' </summary>
    Public Const prmZIP_CD As String = "@ZIP_CD"
    Public Const prmAREA_CD As String = "@AREA_CD"
    Public Const prmADDRESS_NM As String = "@ADDRESS_NM"
    Public Const prmTELNUMBER As String = "@TELNUMBER"
    ''' <summary>
    ''' Nationality and domicile fields are written by both the patient/admission and basic import
    ''' logs.
    ''' </summary>
    Public Const prmNATIONALITY_CD As String = "@NATIONALITY_CD"
    Public Const prmDOMICILE_ADDRESS_CD As String = "@DOMICILE_ADDRESS_CD"
    Public Const prmDOMICILE_ADDRESS As String = "@DOMICILE_ADDRESS"
    ''' <summary>
    ''' Insurance codes 1 to 3 appear only in the patient/admission import log.
    ''' </summary>
    Public Const prmINSURANCE_CD1 As String = "@INSURANCE_CD1"
    Public Const prmINSURANCE_CD2 As String = "@INSURANCE_CD2"
    Public Const prmINSURANCE_CD3 As String = "@INSURANCE_CD3"
    ''' <summary>
    ''' Bound only by the patient/admission import log.
    ''' </summary>
    Public Const prmFIRST_DIAGNOSIS_DT As String = "@FIRST_DIAGNOSIS_DT"
    ''' <summary>
    ''' Relation, householder and the transfer-department fields are written only by the
    ''' patient/admission import log.
    ''' </summary>
    Public Const prmRELATION_PATIENT_NO As String = "@RELATION_PATIENT_NO"
    Public Const prmHOUSEHOLDER_NM As String = "@HOUSEHOLDER_NM"
    Public Const prmRELATION_CD As String = "@RELATION_CD"
    Public Const prmTO_DEPT_DOCTOR_DIV As String = "@TO_DEPT_DOCTOR_DIV"
    Public Const prmTO_DEPT_DOCTOR_CD As String = "@TO_DEPT_DOCTOR_CD"
    Public Const prmTO_DEPT_BYOREKI_NO As String = "@TO_DEPT_BYOREKI_NO"
    ''' <summary>
    ''' The last non-spare value of the patient/admission import log.
    ''' </summary>
    Public Const prmDPC_HSP As String = "@DPC_HSP"
    ''' <summary>
    ''' Fills strSql_Sel_Ch_Where_Start_Dt and nothing else here.
    ''' </summary>
    Public Const prmSTART_DT As String = "@START_DT"
    ''' <summary>
    ''' Fills strSql_Sel_Ch_Where_End_Dt only.
    ''' </summary>
    Public Const prmEND_DT As String = "@END_DT"
    ''' <summary>
    ''' Bound only by the lend import log.
    ''' </summary>
    Public Const prmPREPARE_GRP_CD As String = "@PREPARE_GRP_CD"
    Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"
    Public Const prmLCT_CD As String = "@LCT_CD"
    Public Const prmLCT_NM As String = "@LCT_NM"
    Public Const prmISSUE_DT As String = "@ISSUE_DT"
    Public Const prmEXPECTBACK_DT As String = "@EXPECTBACK_DT"
    Public Const prmBACK_DT As String = "@BACK_DT"
    Public Const prmBORROWER_CD As String = "@BORROWER_CD"
    Public Const prmBORROWER_NM As String = "@BORROWER_NM"
    Public Const prmTAKER_CD As String = "@TAKER_CD"
    Public Const prmTAKER_NM As String = "@TAKER_NM"
    ''' <summary>
    ''' Taken by strSqlInsLend and the lend import log. The prepare detail insert and update have no
    ''' LENDCLERK_CD column.
    ''' </summary>
    Public Const prmLENDCLERK_CD As String = "@LENDCLERK_CD"
    Public Const prmPERSONOFBACK_CD As String = "@PERSONOFBACK_CD"
    Public Const prmPERSONOFBACK_NM As String = "@PERSONOFBACK_NM"
    Public Const prmBACKCLERK_CD As String = "@BACKCLERK_CD"
    ''' <summary>
    ''' The two combo, two text and two check lend parameters appear in strSqlInsLend, both prepare
    ''' detail statements and the lend import log.
    ''' </summary>
    Public Const prmLENDCMB1 As String = "@LENDCMB1"
    Public Const prmLENDCMB2 As String = "@LENDCMB2"
    Public Const prmLENDTEXT1 As String = "@LENDTEXT1"
    Public Const prmLENDTEXT2 As String = "@LENDTEXT2"
    Public Const prmLENDCHK1 As String = "@LENDCHK1"
    Public Const prmLENDCHK2 As String = "@LENDCHK2"
    ''' <summary>
    ''' Only the lend import log has a COMMENT column.
    ''' </summary>
    Public Const prmCOMMENT As String = "@COMMENT"
    ''' <summary>
    ''' Appointment date and time are written by the prepare detail insert and update and by the
    ''' lend import log.
    ''' </summary>
    Public Const prmAPPOINTMENT_DT As String = "@APPOINTMENT_DT"
    Public Const prmAPPOINTMENT_TIME As String = "@APPOINTMENT_TIME"
    ''' <summary>
    ''' Ties a detail row to its prepare row: both prepare inserts bind it, and the detail update
    ''' uses it as its first key.
    ''' </summary>
    Public Const prmSLIP_CD As String = "@SLIP_CD"
    Public Const prmRESULT_DT As String = "@RESULT_DT"
    Public Const prmRESULTUSER_CD As String = "@RESULTUSER_CD"
    Public Const prmURGEDBACK_DT As String = "@URGEDBACK_DT"
    ''' <summary>
    ''' The detail update rewrites DEL_FLG on every call, so the bound value both sets and clears
    ''' the flag. Binding DBNull stores NULL.
    ''' </summary>
    Public Const prmDEL_FLG As String = "@DEL_FLG"
    ''' <summary>
    ''' strSqlInsLend derives LENDSERIAL_NO from MAX(LENDSERIAL_NO) + 1 for the same patient, item
    ''' and SERIAL_NO, or 1 when none exist. With lends 1 and 2 under serial 3, the next lend for
    ''' serial 3 gets 3.
    ''' </summary>
    Public Const prmLENDSERIAL_NO As String = "@LENDSERIAL_NO"
    ''' <summary>
    ''' Written into the basic import log and into both consultation statements, where the update
    ''' keeps the stored value if DBNull is bound.
    ''' </summary>
    Public Const prmFIRSTHSPVST_DT As String = "@FIRSTHSPVST_DT"
    Public Const prmLASTHSPVST_DT As String = "@LASTHSPVST_DT"
    ''' <summary>
    ''' Last department and last discharge date are bound only by the basic import log.
    ''' </summary>
    Public Const prmLASTDEPT_CD As String = "@LASTDEPT_CD"
    Public Const prmLASTLEFTHSP_DT As String = "@LASTLEFTHSP_DT"
    ''' <summary>
    ''' The death date, place and remarks are written only by the basic import log.
    ''' </summary>
    Public Const prmOUT_HSP_DEATH_DT As String = "@OUT_HSP_DEATH_DT"
    Public Const prmOUT_HSP_DEATH_LCT As String = "@OUT_HSP_DEATH_LCT"
    Public Const prmDEATH_REMARKS As String = "@DEATH_REMARKS"
    ''' <summary>
    ''' All five CONTACT_ parameters belong to the basic import log alone.
    ''' </summary>
    Public Const prmCONTACT_PATIENT_NM As String = "@CONTACT_PATIENT_NM"
    Public Const prmCONTACT_ZIP_CD As String = "@CONTACT_ZIP_CD"
    Public Const prmCONTACT_ADDRESS As String = "@CONTACT_ADDRESS"
    Public Const prmCONTACT_TELNUMBER As String = "@CONTACT_TELNUMBER"
    Public Const prmCONTACT_RELATION As String = "@CONTACT_RELATION"
    ''' <summary>
    ''' Used by the basic import log and the consultation insert and update. Under the update's
    ''' CASE, DBNull leaves SECOND_LASTHSPVST_DT unchanged.
    ''' </summary>
    Public Const prmSECOND_LASTHSPVST_DT As String = "@SECOND_LASTHSPVST_DT"
#End Region

    '-----------------------------------------------------------------------------------------
    ' 定義
    '-----------------------------------------------------------------------------------------

#Region "基本情報"
    '基本情報検索
    Public Const sqlSel_QUAVOTEC_BASICINFO As String = _
        " SELECT " &
        " PATIENT_NO" &
        " FROM" &
        " QUAVOTEC_BASICINFO" &
        " WHERE" &
        " PATIENT_NO = @PATIENT_NO"

#End Region

#Region "症例情報"
    '症例情報検索
    Public Const sqlSel_LTI_MNGITEMINFO As String = _
        " SELECT TOP 1" &
        " PATIENT_NO" &
        " FROM" &
        " LTI_MNGITEMINFO" &
        " WHERE" &
        " PATIENT_NO = @PATIENT_NO" &
        "   AND MNGITEM_CD = @MNGITEM_CD"
    ''' <summary>
    ''' These fragments begin with "   AND" and hold no WHERE, so they work only when appended after
    ''' sqlSel_LTI_MNGITEMINFO, whose text ends inside its WHERE clause.
    ''' </summary>
    Public Const sqlSel_LTI_MNGITEMINFO_WHERE_DIV1_CD As String = _
        "   AND DIV1_CD = @DIV1_CD"
    ''' <summary>
    ''' Leaving a DIV fragment out drops that condition, so rows match whatever DIV2_CD they hold,
    ''' NULL included.
    ''' </summary>
    Public Const sqlSel_LTI_MNGITEMINFO_WHERE_DIV2_CD As String = _
        "   AND DIV2_CD = @DIV2_CD"
    ''' <summary>
    ''' Append this or sqlSel_LTI_MNGITEMINFO_WHERE_VOLUMEKEY_NULL, never both. Together they demand
    ''' a value that is both equal and NULL, so no row would match.
    ''' </summary>
    Public Const sqlSel_LTI_MNGITEMINFO_WHERE_VOLUMEKEY As String = _
        "   AND VOLUMEKEY = @VOLUMEKEY"
    Public Const sqlSel_LTI_MNGITEMINFO_WHERE_VOLUMEKEY_NULL As String = _
        "   AND VOLUMEKEY IS NULL"
#End Region

    '-----------------------------------------------------------------------------------------
    ' フィールド
    '-----------------------------------------------------------------------------------------

    Public Const strSql_MaxSerialNo As String = _
        "SELECT" & _
        " ISNULL(MAX(SERIAL_NO), 0) AS SERIAL_NO" & _
        " FROM LTI_MNGITEMINFO" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        "   AND MNGITEM_CD = @MNGITEM_CD"

#Region "入院情報"
    ''' <summary>
    ''' The base text ends inside the WHERE for patient and department. Append
    ''' strSql_Sel_Hsp_Where_Hsp_Dt or strSql_Sel_Hsp_Where_Out_Hsp_Dt after it, and
    ''' strSql_Sel_Hsp_Order last, since ORDER BY must follow every condition.
    ''' </summary>
    Public Const strSql_Sel_Hsp As String = _
        "SELECT" & _
        " PATIENT_NO" & _
        ", HSP_HISTORY_NO" & _
        ", BYOREKI_NO" & _
        ", DEPT_CD" & _
        ", WARD_CD" & _
        ", DOCTOR_CD" & _
        ", HSP_CNL_CD" & _
        ", READMISSION_FLG" & _
        ", HSP_AIM_CD" & _
        ", HSP_FORM_CD" & _
        ", HSP_DT" & _
        ", HSP_TIME" & _
        ", HSP_AGE" & _
        ", HSP_MONTH_AGE" & _
        ", HSP_DAY_AGE" & _
        ", OUT_HSP_DT" & _
        ", OUT_HSP_TIME" & _
        ", OUT_HSP_AGE" & _
        ", OUT_HSP_MONTH_AGE" & _
        ", OUT_HSP_DAY_AGE" & _
        ", OUT_HSP_CNL_CD" & _
        ", OUT_HSP_OUTCOME_CD" & _
        ", HSP_DAYS" & _
        ", CHANGE_DEPT_CHK" & _
        ", HOLD_DEPT_CHK" & _
        ", TAKE_AMBULANCE_CHK" & _
        ", PLAN_EMERGENCY_CD" & _
        ", CLINICAL_TRIAL_CHK" & _
        ", LAST_SELF_OTHER_HSP_DIV" & _
        ", LAST_OUT_HSP_DT" & _
        ", DPC_NO" & _
        ", TOTAL_MED_COST" & _
        ", MED_COST_COUNT" & _
        ", EXCLUDE_STATISTICS_FLG" & _
        ", SAME_DISEASE_LAST_HSP_DT" & _
        ", REMARKS" & _
        ", HSP_INFECTION_CHK" & _
        ", HSP_FREEITEM1" & _
        ", HSP_FREEITEM2" & _
        ", HSP_FREEITEM3" & _
        ", HSP_FREEITEM4" & _
        ", HSP_FREEITEM5" & _
        ", HSP_FREEITEM6" & _
        ", DISEASE_READMISSION_FLG" & _
        ", STATURE" & _
        ", WEIGHT" & _
        ", TIME_OUT_FLG" & _
        ", DATA_CAPTURE_DT" & _
        ", NEW_REG_DT" & _
        " FROM LORRIRIA_HSP" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
           "   AND DEPT_CD = @DEPT_CD"
    ''' <summary>
    ''' Goes between strSql_Sel_Hsp and the order piece. It may be combined with the discharge-date
    ''' fragment, and each adds one more AND.
    ''' </summary>
    Public Const strSql_Sel_Hsp_Where_Hsp_Dt As String = _
           "   AND HSP_DT = @HSP_DT"
    ''' <summary>
    ''' Rows whose OUT_HSP_DT is NULL never match this equality, so admissions with no discharge
    ''' date drop out whenever this piece is appended.
    ''' </summary>
    Public Const strSql_Sel_Hsp_Where_Out_Hsp_Dt As String = _
           "   AND OUT_HSP_DT = @OUT_HSP_DT"
    ''' <summary>
    ''' Rows come back in ascending HSP_HISTORY_NO within each patient. Appending anything after
    ''' this piece would land after the ORDER BY.
    ''' </summary>
    Public Const strSql_Sel_Hsp_Order As String = _
        " ORDER BY PATIENT_NO, HSP_HISTORY_NO"

#End Region

#Region "担当医情報"
    ''' <summary>
    ''' Same shape as strSql_Sel_Hsp but over LORRIRIA_CH: patient and department in the base, then the
    ''' START_DT or END_DT fragment, then strSql_Sel_Ch_Order.
    ''' </summary>
    Public Const strSql_Sel_Ch As String = _
        "SELECT" & _
        " PATIENT_NO" & _
        ", HSP_HISTORY_NO" & _
        ", CH_NO" & _
        ", BYOREKI_NO" & _
        ", DEPT_CD" & _
        ", WARD_CD" & _
        ", DOCTOR_CD" & _
        ", HSP_FLG" & _
        ", OUT_HSP_FLG" & _
        ", MAIN_DPM_FLG" & _
        ", ZIP_CD" & _
        ", AREA_CD" & _
        ", ADDRESS_NM" & _
        ", TELNUMBER" & _
        ", READMISSION_FLG" & _
        ", HSP_AIM_CD" & _
        ", HSP_FORM_CD" & _
        ", INTRODUCED_CD" & _
        ", INTRODUCED_NM" & _
        ", INTRODUCED_DOCTOR_NM" & _
        ", INTRODUCED_REMARKS" & _
        ", REFERENCE_CD" & _
        ", REFERENCE_NM" & _
        ", REFERENCE_DOCTOR_NM" & _
        ", REFERENCE_REMARKS" & _
        ", START_CNL_CD" & _
        ", START_DT" & _
        ", START_TIME" & _
        ", START_AGE" & _
        ", START_MONTH_AGE" & _
        ", START_DAY_AGE" & _
        ", END_DT" & _
        ", END_TIME" & _
        ", END_AGE" & _
        ", END_MONTH_AGE" & _
        ", END_DAY_AGE" & _
        ", HSP_DAYS" & _
        ", END_CNL_CD" & _
        ", END_OUTCOME_CD" & _
        ", STATURE" & _
        ", WEIGHT" & _
        ", INSURANCE_CD1" & _
        ", INSURANCE_CD2" & _
        ", INSURANCE_CD3" & _
        ", CURRENT_JOB_CD" & _
        ", FIRST_DIAGNOSIS_DT" & _
        ", OTHER_DEPT_CHK" & _
        ", BLOOD_TRAN_CHK" & _
        ", OPE_CHK" & _
        ", DPC_CD" & _
        ", TOTAL_MED_COST" & _
        ", INFECTION1" & _
        ", INFECTION2" & _
        ", INFECTION3" & _
        ", INFECTION4" & _
        ", INFECTION5" & _
        ", INFECTION6" & _
        ", OTHER_INFECTION" & _
        ", ALLERGY1" & _
        ", ALLERGY2" & _
        ", ALLERGY3" & _
        ", ALLERGY4" & _
        ", ALLERGY5" & _
        ", ALLERGY6" & _
        ", OTHER_ALLERGY" & _
        ", LAST_OUT_HSP_DT" & _
        ", LAST_SELF_OTHER_HSP_DIV" & _
        ", COMMENT" & _
        ", EXCLUDE_STATISTICS_FLG" & _
        ", REG_STATUS_CD" & _
        ", REG_FINISHED_DT" & _
        ", REG_PERSON_CD" & _
        ", DISEASE_COUNT" & _
        ", OPE_COUNT" & _
        ", CARE_COUNT" & _
        ", TEST_COUNT" & _
        ", ASST_ITM1_COUNT" & _
        ", ASST_ITM2_COUNT" & _
        ", CB_COUNT" & _
        ", EMERGENCY_COUNT" & _
        ", OTHER_DEPT_COUNT" & _
        ", MED_COST_COUNT" & _
        ", HOUSEHOLDER_NM" & _
        ", RELATION_CD" & _
        ", TAKE_AMBULANCE_CHK" & _
        ", PLAN_EMERGENCY_CD" & _
        ", CLINICAL_TRIAL_CHK" & _
        ", CNR_REG_COUNT" & _
        ", CNR_REG_EXPECTED_COUNT" & _
        ", SAME_DISEASE_LAST_HSP_DT" & _
        ", REMARKS" & _
        ", HSP_INFECTION_CHK" & _
        ", DISEASE_READMISSION_FLG" & _
        ", PATH_COUNT" & _
        ", PAST_JOB_CD" & _
        ", LIVE_TOGETHER_STATE_CD" & _
        ", INTRODUCTION_CHK" & _
        ", TIME_OUT_FLG" & _
        ", DATA_CAPTURE_DT" & _
        ", NEW_REG_DT" & _
        " FROM LORRIRIA_CH" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
           "   AND DEPT_CD = @DEPT_CD"
    ''' <summary>
    ''' Exact equality on START_DT, so the bound value must equal the stored one, including any time
    ''' part the column holds.
    ''' </summary>
    Public Const strSql_Sel_Ch_Where_Start_Dt As String = _
           "   AND START_DT = @START_DT"
    ''' <summary>
    ''' An episode whose END_DT is NULL never matches this fragment, whatever value is bound.
    ''' </summary>
    Public Const strSql_Sel_Ch_Where_End_Dt As String = _
           "   AND END_DT = @END_DT"
    ''' <summary>
    ''' CH_NO is the last sort key, so several rows under one HSP_HISTORY_NO come back in CH_NO
    ''' order.
    ''' </summary>
    Public Const strSql_Sel_Ch_Order As String = _
        " ORDER BY PATIENT_NO, HSP_HISTORY_NO, CH_NO"
#End Region

#Region "個人基本情報"
    ' 個人基本情報
    Public Const strSql_Sel_BasicInfo As String = _
        "SELECT " &
        "PATIENT_NO" & _
        ", PATIENT_NM" & _
        ", PATIENT_KNM" & _
        ", PREVIOUS1_NM" & _
        ", PREVIOUS1_KNM" & _
        ", PREVIOUS2_NM" & _
        ", PREVIOUS2_KNM" & _
        ", GENDER_CD" & _
        ", BIRTH_DT" & _
        ", BLOODTYPE_CD" & _
        ", RH_CD" & _
        ", BLOOD_TRAN_CHK" & _
        ", RELATION_PATIENT_NO" & _
        ", SMOKING_CHK" & _
        ", SMOKING_START_AGE" & _
        ", SMOKING_END_AGE" & _
        ", SMOKING_COUNT" & _
        ", SMOKING_AGE" & _
        ", DRINKING_CHK" & _
        ", PREGNANCY_CHK" & _
        ", PREGNANCY_COUNT" & _
        ", CB_CHK" & _
        ", CB_COUNT" & _
        ", MENARCHE_AGE" & _
        ", MENOPAUSE_AGE" & _
        ", REMARKS" & _
        ", FIRSTHSPVST_DT" & _
        ", LASTHSPVST_DT" & _
        ", LASTDEPT_CD" & _
        ", LASTLEFTHSP_DT" & _
        ", NATIONALITY_CD" & _
        ", DOMICILE_ADDRESS_CD" & _
        ", DOMICILE_ADDRESS" & _
        ", CONTACT_PATIENT_NM" & _
        ", CONTACT_RELATION" & _
        ", CONTACT_ZIP_CD" & _
        ", CONTACT_TELNUMBER" & _
        ", CONTACT_ADDRESS" & _
        " FROM QUAVOTEC_BASICINFO" & _
        " WHERE PATIENT_NO = @PATIENT_NO"
#End Region

    ',貸出情報登録
    Public Const strSqlInsLend As String = _
        "INSERT INTO LTI_LENDINFO ( " & _
            "PATIENT_NO" & _
            ", MNGITEM_CD" & _
            ", SERIAL_NO" & _
            ", LENDSERIAL_NO" & _
            ",   LENDAIM_CD" & _
            ", LCT_CD" & _
            ", LCT_NM" & _
            ", ISSUE_DT" & _
            ", EXPECTBACK_DT" & _
            ",   BACK_DT" & _
            ", BORROWER_CD" & _
            ", BORROWER_NM" & _
            ", TAKER_CD" & _
            ", TAKER_NM" & _
            ",  LENDCLERK_CD" & _
            ", PERSONOFBACK_CD" & _
            ", BACKCLERK_CD" & _
            ", REMARKS" & _
            ", LENDCMB1" & _
            ",  LENDCMB2" & _
            ", LENDTEXT1" & _
            ", LENDTEXT2" & _
            ", LENDCHK1" & _
            ", LENDCHK2" & _
            ", LASTUPDUSER_CD" & _
            ", LASTUPD_DT" & _
       ") VALUES (" & _
            "@PATIENT_NO" & _
            ", @MNGITEM_CD" & _
            ", @SERIAL_NO" & _
            ", ( " & _
            " SELECT ISNULL(MAX(LENDSERIAL_NO) + 1, 1) AS LENDSERIAL_NO " & _
            "  FROM LTI_LENDINFO " & _
            " WHERE PATIENT_NO = @PATIENT_NO AND MNGITEM_CD = @MNGITEM_CD AND SERIAL_NO = @SERIAL_NO" & _
            ")" & _
            ",@LENDAIM_CD" & _
            ", @LCT_CD" & _
            ", @LCT_NM" & _
            ", @ISSUE_DT" & _
            ", @EXPECTBACK_DT" & _
            ", @BACK_DT" & _
            ", @BORROWER_CD" & _
            ", @BORROWER_NM" & _
            ", @TAKER_CD" & _
            ", @TAKER_NM" & _
            ",@LENDCLERK_CD" & _
            ", @PERSONOFBACK_CD" & _
            ", @BACKCLERK_CD" & _
            ", @REMARKS" & _
            ", @LENDCMB1" & _
            ",@LENDCMB2" & _
            ", @LENDTEXT1" & _
            ", @LENDTEXT2" & _
            ", @LENDCHK1" & _
            ", @LENDCHK2" & _
            ",@LASTUPDUSER_CD" & _
            ", @LASTUPD_DT" & _
        ")"


    ' 管理項目情報登録
    Public Const sqlIns_LTI_MNGITEMINFO As String = _
        " INSERT INTO LTI_MNGITEMINFO ( " &
        "PATIENT_NO" &
        ", MNGITEM_CD" &
        ", SERIAL_NO" &
        ", BYOREKI_NO" &
        ", DIV1_CD" &
        ", DIV2_CD" &
        ", FIRSTRECEIVING_DT" &
        ", LASTRECEIVING_DT" &
        ", RECIPIENT_CD" &
        ", KEEPLCT_CD" &
        ", MNGSTATUS_CD" &
        ", REMARKS" &
        ", DATE1" &
        ", DATE2" &
        ", DOCTOR_CD" &
        ", MNGITEMCMB1" &
        ", MNGITEMCMB2" &
        ", MNGITEMTEXT1" &
        ", MNGITEMTEXT2" &
        ", MNGITEMCHK1" &
        ", MNGITEMCHK2" &
        ", MNGITEMCHK3" &
        ", MNGITEMCHK4" &
        ", VOLUMEKEY" &
        ", PERM_PRESERV_FLG" &
        ", LASTUPDUSER_CD" &
        ", LASTUPD_DT" &
        ") VALUES (" &
        "@PATIENT_NO" &
        ",@MNGITEM_CD" &
        ",( " & _
            " SELECT ISNULL(MAX(SERIAL_NO) + 1, 1) AS SERIAL_NO " & _
            "  FROM LTI_MNGITEMINFO " & _
            " WHERE PATIENT_NO = @PATIENT_NO AND MNGITEM_CD = @MNGITEM_CD" & _
            ")" &
        ",@BYOREKI_NO" &
        ",@DIV1_CD" &
        ",@DIV2_CD" &
        ",@FIRSTRECEIVING_DT" &
        ",@LASTRECEIVING_DT" &
        ",@RECIPIENT_CD" &
        ",@KEEPLCT_CD" &
        ",@MNGSTATUS_CD" &
        ",@REMARKS" &
        ",@DATE1" &
        ",@DATE2" &
        ",@DOCTOR_CD" &
        ",@MNGITEMCMB1" &
        ",@MNGITEMCMB2" &
        ",@MNGITEMTEXT1" &
        ",@MNGITEMTEXT2" &
        ",@MNGITEMCHK1" &
        ",@MNGITEMCHK2" &
        ",@MNGITEMCHK3" &
        ",@MNGITEMCHK4" &
        ",@VOLUMEKEY" &
        ",@PERM_PRESERV_FLG" &
        ",@LASTUPDUSER_CD" &
        ",@LASTUPD_DT" &
        ")"
    ' 管理項目情報登録(VOLUMEKEY指定)
    Public Const sqlIns_LTI_MNGITEMINFO2 As String = _
        " INSERT INTO LTI_MNGITEMINFO ( " &
        "PATIENT_NO" &
        ", MNGITEM_CD" &
        ", SERIAL_NO" &
        ", BYOREKI_NO" &
        ", DIV1_CD" &
        ", DIV2_CD" &
        ", FIRSTRECEIVING_DT" &
        ", LASTRECEIVING_DT" &
        ", RECIPIENT_CD" &
        ", KEEPLCT_CD" &
        ", MNGSTATUS_CD" &
        ", REMARKS" &
        ", DATE1" &
        ", DATE2" &
        ", DOCTOR_CD" &
        ", MNGITEMCMB1" &
        ", MNGITEMCMB2" &
        ", MNGITEMTEXT1" &
        ", MNGITEMTEXT2" &
        ", MNGITEMCHK1" &
        ", MNGITEMCHK2" &
        ", MNGITEMCHK3" &
        ", MNGITEMCHK4" &
        ", VOLUMEKEY" &
        ", PERM_PRESERV_FLG" &
        ", LASTUPDUSER_CD" &
        ", LASTUPD_DT" &
        ") VALUES (" &
        "@PATIENT_NO" &
        ",@MNGITEM_CD" &
        ",( " & _
            " SELECT ISNULL(MAX(SERIAL_NO) + 1, 1) AS SERIAL_NO " & _
            "  FROM LTI_MNGITEMINFO " & _
            " WHERE PATIENT_NO = @PATIENT_NO AND MNGITEM_CD = @MNGITEM_CD" & _
            ")" &
        ",@BYOREKI_NO" &
        ",@DIV1_CD" &
        ",@DIV2_CD" &
        ",@FIRSTRECEIVING_DT" &
        ",@LASTRECEIVING_DT" &
        ",@RECIPIENT_CD" &
        ",@KEEPLCT_CD" &
        ",@MNGSTATUS_CD" &
        ",@REMARKS" &
        ",@DATE1" &
        ",@DATE2" &
        ",@DOCTOR_CD" &
        ",@MNGITEMCMB1" &
        ",@MNGITEMCMB2" &
        ",@MNGITEMTEXT1" &
        ",@MNGITEMTEXT2" &
        ",@MNGITEMCHK1" &
        ",@MNGITEMCHK2" &
        ",@MNGITEMCHK3" &
        ",@MNGITEMCHK4" &
        ",@VOLUMEKEY" &
        ",@PERM_PRESERV_FLG" &
        ",@LASTUPDUSER_CD" &
        ",@LASTUPD_DT" &
        ")"

    '貸出情報更新　クイック貸出　更新対象：貸出準備
    Public Const sqlIns_LTI_LENDPREPARE = _
        " INSERT INTO LTI_LENDPREPARE ( " &
        "SLIP_CD" &
        ", RESULT_DT" &
        ", RESULTUSER_CD" &
        ", LASTUPDUSER_CD" &
        ", LASTUPD_DT" &
        ") VALUES (" &
        "@SLIP_CD" &
        ",@RESULT_DT" &
        ",@RESULTUSER_CD" &
        ",@LASTUPDUSER_CD" &
        ",@LASTUPD_DT" &
        ")"

    ' 貸出情報更新　クイック貸出　更新対象：貸出内訳
    Public Const sqlIns_LTI_LENDPREPARE_DETAIL = _
        " INSERT INTO LTI_LENDPREPARE_DETAIL ( " &
        "SLIP_CD" &
        ", PATIENT_NO" &
        ", MNGITEM_CD" &
        ", SERIAL_NO" &
        ", LENDAIM_CD" &
        ", LCT_CD" &
        ", LCT_NM" &
        ", ISSUE_DT" &
        ", EXPECTBACK_DT" &
        ", BACK_DT" &
        ", BORROWER_CD" &
        ", BORROWER_NM" &
        ", TAKER_CD" &
        ", TAKER_NM" &
        ", PERSONOFBACK_CD" &
        ", PERSONOFBACK_NM" &
        ", BACKCLERK_CD" &
        ", REMARKS" &
        ", LENDCMB1" &
        ", LENDCMB2" &
        ", LENDTEXT1" &
        ", LENDTEXT2" &
        ", LENDCHK1" &
        ", LENDCHK2" &
        ", APPOINTMENT_DT" &
        ", APPOINTMENT_TIME" &
        ", DEL_FLG" &
        ", LASTUPDUSER_CD" &
        ", LASTUPD_DT" &
        ") VALUES (" &
        "@SLIP_CD" & _
        ",@PATIENT_NO" & _
        ",@MNGITEM_CD" & _
        ",@SERIAL_NO" & _
        ",@LENDAIM_CD" & _
        ",@LCT_CD" & _
        ",@LCT_NM" & _
        ",@ISSUE_DT" & _
        ",@EXPECTBACK_DT" & _
        ",@BACK_DT" & _
        ",@BORROWER_CD" & _
        ",@BORROWER_NM" & _
        ",@TAKER_CD" & _
        ",@TAKER_NM" & _
        ",@PERSONOFBACK_CD" & _
        ",@PERSONOFBACK_NM" & _
        ",@BACKCLERK_CD" & _
        ",@REMARKS" & _
        ",@LENDCMB1" & _
        ",@LENDCMB2" & _
        ",@LENDTEXT1" & _
        ",@LENDTEXT2" & _
        ",@LENDCHK1" & _
        ",@LENDCHK2" & _
        ",@APPOINTMENT_DT" & _
        ",@APPOINTMENT_TIME" & _
        ",@DEL_FLG" & _
        ",@LASTUPDUSER_CD" & _
        ",@LASTUPD_DT" & _
        ")"

    ''' <summary>
    ''' Unlike the consultation update, every listed column takes its parameter as is, so each one
    ''' must be bound. DBNull.Value clears the column. A parameter whose Value is Nothing counts in
    ''' SqlClient as not supplied and makes the command fail.
    ''' </summary>
    Public Const sqlUpd_LTI_LENDPREPARE_DETAIL = _
        " UPDATE LTI_LENDPREPARE_DETAIL SET " &
        " LENDAIM_CD                  = @LENDAIM_CD" & _
        ",LCT_CD						= @LCT_CD" & _
        ",LCT_NM						= @LCT_NM" & _
        ",ISSUE_DT					= @ISSUE_DT" & _
        ",EXPECTBACK_DT               = @EXPECTBACK_DT" & _
        ",BACK_DT                     = @BACK_DT" & _
        ",BORROWER_CD                 = @BORROWER_CD" & _
        ",BORROWER_NM					= @BORROWER_NM" & _
        ",TAKER_CD					= @TAKER_CD" & _
        ",TAKER_NM					= @TAKER_NM" & _
        ",PERSONOFBACK_CD             = @PERSONOFBACK_CD" & _
        ",PERSONOFBACK_NM             = @PERSONOFBACK_NM" & _
        ",BACKCLERK_CD				= @BACKCLERK_CD" & _
        ",REMARKS						= @REMARKS" & _
        ",LENDCMB1					= @LENDCMB1" & _
        ",LENDCMB2					= @LENDCMB2" & _
        ",LENDTEXT1                   = @LENDTEXT1" & _
        ",LENDTEXT2					= @LENDTEXT2" & _
        ",LENDCHK1					= @LENDCHK1" & _
        ",LENDCHK2					= @LENDCHK2" & _
        ",APPOINTMENT_DT			    = @APPOINTMENT_DT" & _
        ",APPOINTMENT_TIME			= @APPOINTMENT_TIME" & _
        ",DEL_FLG						= @DEL_FLG" & _
        ",LASTUPDUSER_CD              = @LASTUPDUSER_CD" & _
        ",LASTUPD_DT                  = @LASTUPD_DT" & _
        " WHERE " & _
        "     SLIP_CD      = @SLIP_CD" & _
        " AND PATIENT_NO  = @PATIENT_NO" & _
        " AND MNGITEM_CD  = @MNGITEM_CD" & _
        " AND SERIAL_NO  = @SERIAL_NO"

    '共通事項情報ログテーブル
    Public Const sqlIns_LTT_IMP_LOG_MNGITEMINFO As String = _
            " INSERT INTO LTT_IMP_LOG_MNGITEMINFO ( " &
            "REG_DT" &
            ", SERIAL_NO" &
            ", ERR_FLG" &
            ", DATA_TYPE" &
            ", PATIENT_NO" &
            ", MNGITEM_CD" &
            ", DIV1_CD" &
            ", DIV2_CD" &
            ", VOLUME_SERIAL_NO" &
            ", FIRSTRECEIVING_DT" &
            ", LASTRECEIVING_DT" &
            ", RECIPIENT_CD" &
            ", KEEPLCT_CD" &
            ", MNGSTATUS_CD" &
            ", PERM_PRESERV_FLG" &
            ", BYOREKI_NO" &
            ", DATE1" &
            ", DATE2" &
            ", DOCTOR_CD" &
            ", MNGITEMCMB1" &
            ", MNGITEMCMB2" &
            ", MNGITEMTEXT1" &
            ", MNGITEMTEXT2" &
            ", MNGITEMTEXT3" &
            ", MNGITEMCHK1" &
            ", MNGITEMCHK2" &
            ", MNGITEMCHK3" &
            ", MNGITEMCHK4" &
            ", SPARE01" &
            ", SPARE02" &
            ", SPARE03" &
            ", SPARE04" &
            ", SPARE05" &
            ", MODULE_CD" &
            ", ERR_CD" &
            ", MESSAGE" &
            ", LASTUPDUSER_CD" &
            ", LASTUPD_DT" &
            ") VALUES (" &
            "@REG_DT" &
            ",@SERIAL_NO" &
            ",@ERR_FLG" &
            ",@DATA_TYPE" &
            ",@PATIENT_NO" &
            ",@MNGITEM_CD" &
            ",@DIV1_CD" &
            ",@DIV2_CD" &
            ",@VOLUME_SERIAL_NO" &
            ",@FIRSTRECEIVING_DT" &
            ",@LASTRECEIVING_DT" &
            ",@RECIPIENT_CD" &
            ",@KEEPLCT_CD" &
            ",@MNGSTATUS_CD" &
            ",@PERM_PRESERV_FLG" &
            ",@BYOREKI_NO" &
            ",@DATE1" &
            ",@DATE2" &
            ",@DOCTOR_CD" &
            ",@MNGITEMCMB1" &
            ",@MNGITEMCMB2" &
            ",@MNGITEMTEXT1" &
            ",@MNGITEMTEXT2" &
            ",@MNGITEMTEXT3" &
            ",@MNGITEMCHK1" &
            ",@MNGITEMCHK2" &
            ",@MNGITEMCHK3" &
            ",@MNGITEMCHK4" &
            ",@SPARE01" &
            ",@SPARE02" &
            ",@SPARE03" &
            ",@SPARE04" &
            ",@SPARE05" &
            ",@MODULE_CD" &
            ",@ERR_CD" &
            ",@MESSAGE" &
            ",@LASTUPDUSER_CD" &
            ",@LASTUPD_DT" &
            ")"

    ''' <summary>
    ''' The trailing space lets a WHERE clause be appended directly. Run as is, it deletes every row
    ''' of LTT_IMP_LOG_MNGITEMINFO.
    ''' </summary>
    Public Const sqlDel_LTT_IMP_LOG_MNGITEMINFO As String = _
        "DELETE FROM " &
        "LTT_IMP_LOG_MNGITEMINFO" & " "

    '患者/入院情報ログテーブル
    Public Const sqlIns_LTT_IMP_LOG_BASIC_HSP As String = _
            " INSERT INTO LTT_IMP_LOG_BASIC_HSP ( " &
            "REG_DT" &
            ", SERIAL_NO" &
            ", ERR_FLG" &
            ", DATA_TYPE" &
            ", MNGITEM_CD" &
            ", PATIENT_NO" &
            ", PATIENT_NM" &
            ", PATIENT_KNM" &
            ", GENDER_CD" &
            ", BIRTH_DT" &
            ", BLOODTYPE_CD" &
            ", RH_CD" &
            ", BYOREKI_NO" &
            ", DEPT_CD" &
            ", MAIN_DPM_FLG" &
            ", HSP_CNL_CD" &
            ", HSP_DT" &
            ", HSP_FLG" &
            ", HSP_TIME" &
            ", OUT_HSP_DT" &
            ", OUT_HSP_FLG" &
            ", OUT_HSP_TIME" &
            ", OUT_HSP_CNL_CD" &
            ", OUT_HSP_OUTCOME_CD" &
            ", WARD_CD" &
            ", MAIN_WARD_FLG" &
            ", DOCTOR_DIV" &
            ", DOCTOR_CD" &
            ", ATTEND_START_DT" &
            ", ATTEND_END_DT" &
            ", TAKE_AMBULANCE_CHK" &
            ", INTRODUCTION_CHK" &
            ", ZIP_CD" &
            ", AREA_CD" &
            ", ADDRESS_NM" &
            ", TELNUMBER" &
            ", NATIONALITY_CD" &
            ", DOMICILE_ADDRESS_CD" &
            ", DOMICILE_ADDRESS" &
            ", INSURANCE_CD1" &
            ", INSURANCE_CD2" &
            ", INSURANCE_CD3" &
            ", FIRST_DIAGNOSIS_DT" &
            ", RELATION_PATIENT_NO" &
            ", HOUSEHOLDER_NM" &
            ", RELATION_CD" &
            ", TO_DEPT_DOCTOR_DIV" &
            ", TO_DEPT_DOCTOR_CD" &
            ", TO_DEPT_BYOREKI_NO" &
            ", DPC_HSP" &
            ", SPARE01" &
            ", SPARE02" &
            ", SPARE03" &
            ", SPARE04" &
            ", MODULE_CD" &
            ", ERR_CD" &
            ", MESSAGE" &
            ", LASTUPDUSER_CD" &
            ", LASTUPD_DT" &
            ") VALUES (" &
            "@REG_DT" &
            ",@SERIAL_NO" &
            ",@ERR_FLG" &
            ",@DATA_TYPE" &
            ",@MNGITEM_CD" &
            ",@PATIENT_NO" &
            ",@PATIENT_NM" &
            ",@PATIENT_KNM" &
            ",@GENDER_CD" &
            ",@BIRTH_DT" &
            ",@BLOODTYPE_CD" &
            ",@RH_CD" &
            ",@BYOREKI_NO" &
            ",@DEPT_CD" &
            ",@MAIN_DPM_FLG" &
            ",@HSP_CNL_CD" &
            ",@HSP_DT" &
            ",@HSP_FLG" &
            ",@HSP_TIME" &
            ",@OUT_HSP_DT" &
            ",@OUT_HSP_FLG" &
            ",@OUT_HSP_TIME" &
            ",@OUT_HSP_CNL_CD" &
            ",@OUT_HSP_OUTCOME_CD" &
            ",@WARD_CD" &
            ",@MAIN_WARD_FLG" &
            ",@DOCTOR_DIV" &
            ",@DOCTOR_CD" &
            ",@ATTEND_START_DT" &
            ",@ATTEND_END_DT" &
            ",@TAKE_AMBULANCE_CHK" &
            ",@INTRODUCTION_CHK" &
            ",@ZIP_CD" &
            ",@AREA_CD" &
            ",@ADDRESS_NM" &
            ",@TELNUMBER" &
            ",@NATIONALITY_CD" &
            ",@DOMICILE_ADDRESS_CD" &
            ",@DOMICILE_ADDRESS" &
            ",@INSURANCE_CD1" &
            ",@INSURANCE_CD2" &
            ",@INSURANCE_CD3" &
            ",@FIRST_DIAGNOSIS_DT" &
            ",@RELATION_PATIENT_NO" &
            ",@HOUSEHOLDER_NM" &
            ",@RELATION_CD" &
            ",@TO_DEPT_DOCTOR_DIV" &
            ",@TO_DEPT_DOCTOR_CD" &
            ",@TO_DEPT_BYOREKI_NO" &
            ",@DPC_HSP" &
            ",@SPARE01" &
            ",@SPARE02" &
            ",@SPARE03" &
            ",@SPARE04" &
            ",@MODULE_CD" &
            ",@ERR_CD" &
            ",@MESSAGE" &
            ",@LASTUPDUSER_CD" &
            ",@LASTUPD_DT" &
            ")"

    ''' <summary>
    ''' Same form as the other log deletes: every row of LTT_IMP_LOG_BASIC_HSP goes unless a WHERE
    ''' clause is appended after the trailing space.
    ''' </summary>
    Public Const sqlDel_LTT_IMP_LOG_BASIC_HSP As String = _
        "DELETE FROM " &
        "LTT_IMP_LOG_BASIC_HSP" & " "

    '基本情報ログテーブル
    Public Const sqlIns_LTT_IMP_LOG_BASIC As String = _
            " INSERT INTO LTT_IMP_LOG_BASIC ( " & _
            "REG_DT" & _
            ", SERIAL_NO" & _
            ", MNGITEM_CD" & _
            ", ERR_FLG" & _
            ", DATA_TYPE" & _
            ", PATIENT_NO" & _
            ", PATIENT_NM" & _
            ", PATIENT_KNM" & _
            ", GENDER_CD" & _
            ", BIRTH_DT" & _
            ", FIRSTHSPVST_DT" & _
            ", LASTHSPVST_DT" & _
            ", LASTDEPT_CD" & _
            ", LASTLEFTHSP_DT" & _
            ", REMARKS" & _
            ", OUT_HSP_DEATH_DT" & _
            ", OUT_HSP_DEATH_LCT" & _
            ", DEATH_REMARKS" & _
            ", NATIONALITY_CD" & _
            ", DOMICILE_ADDRESS_CD" & _
            ", DOMICILE_ADDRESS" & _
            ", CONTACT_PATIENT_NM" & _
            ", CONTACT_ZIP_CD" & _
            ", CONTACT_ADDRESS" & _
            ", CONTACT_TELNUMBER" & _
            ", CONTACT_RELATION" & _
            ", SECOND_LASTHSPVST_DT" & _
            ", SPARE01" & _
            ", SPARE02" & _
            ", SPARE03" & _
            ", MODULE_CD" & _
            ", ERR_CD" & _
            ", MESSAGE" & _
            ", LASTUPDUSER_CD" & _
            ", LASTUPD_DT" & _
            ") VALUES (" & _
            "@REG_DT" & _
            ",@SERIAL_NO" & _
            ",@MNGITEM_CD" & _
            ",@ERR_FLG" & _
            ",@DATA_TYPE" & _
            ",@PATIENT_NO" & _
            ",@PATIENT_NM" & _
            ",@PATIENT_KNM" & _
            ",@GENDER_CD" & _
            ",@BIRTH_DT" & _
            ",@FIRSTHSPVST_DT" & _
            ",@LASTHSPVST_DT" & _
            ",@LASTDEPT_CD" & _
            ",@LASTLEFTHSP_DT" & _
            ",@REMARKS" & _
            ",@OUT_HSP_DEATH_DT" & _
            ",@OUT_HSP_DEATH_LCT" & _
            ",@DEATH_REMARKS" & _
            ",@NATIONALITY_CD" & _
            ",@DOMICILE_ADDRESS_CD" & _
            ",@DOMICILE_ADDRESS" & _
            ",@CONTACT_PATIENT_NM" & _
            ",@CONTACT_ZIP_CD" & _
            ",@CONTACT_ADDRESS" & _
            ",@CONTACT_TELNUMBER" & _
            ",@CONTACT_RELATION" & _
            ",@SECOND_LASTHSPVST_DT" & _
            ",@SPARE01" & _
            ",@SPARE02" & _
            ",@SPARE03" & _
            ",@MODULE_CD" & _
            ",@ERR_CD" & _
            ",@MESSAGE" & _
            ",@LASTUPDUSER_CD" & _
            ",@LASTUPD_DT" & _
            ")"

    ''' <summary>
    ''' Without an appended WHERE clause this removes every row of LTT_IMP_LOG_BASIC.
    ''' </summary>
    Public Const sqlDel_LTT_IMP_LOG_BASIC As String = _
        "DELETE FROM " & _
        "LTT_IMP_LOG_BASIC" & " "

    '貸出情報ログテーブル
    Public Const sqlIns_LTT_IMP_LOG_LENDINFO As String = _
            " INSERT INTO LTT_IMP_LOG_LENDINFO ( " &
            "REG_DT" &
            ", SERIAL_NO" &
            ", ERR_FLG" &
            ", DATA_TYPE" &
            ", PATIENT_NO" &
            ", MNGITEM_CD" &
            ", DIV1_CD" &
            ", DIV2_CD" &
            ", VOLUMEKEY" &
            ", PREPARE_GRP_CD" &
            ", LENDAIM_CD" &
            ", LCT_CD" &
            ", LCT_NM" &
            ", ISSUE_DT" &
            ", EXPECTBACK_DT" &
            ", BACK_DT" &
            ", BORROWER_CD" &
            ", BORROWER_NM" &
            ", TAKER_CD" &
            ", TAKER_NM" &
            ", LENDCLERK_CD" &
            ", PERSONOFBACK_CD" &
            ", PERSONOFBACK_NM" &
            ", BACKCLERK_CD" &
            ", LENDCMB1" &
            ", LENDCMB2" &
            ", LENDTEXT1" &
            ", LENDTEXT2" &
            ", LENDCHK1" &
            ", LENDCHK2" &
            ", COMMENT" &
            ", APPOINTMENT_DT" &
            ", APPOINTMENT_TIME" &
            ", SPARE01" &
            ", SPARE02" &
            ", SPARE03" &
            ", SPARE04" &
            ", SPARE05" &
            ", MODULE_CD" &
            ", ERR_CD" &
            ", MESSAGE" &
            ", LASTUPDUSER_CD" &
            ", LASTUPD_DT" &
            ") VALUES (" &
            "@REG_DT" &
            ",@SERIAL_NO" &
            ",@ERR_FLG" &
            ",@DATA_TYPE" &
            ",@PATIENT_NO" &
            ",@MNGITEM_CD" &
            ",@DIV1_CD" &
            ",@DIV2_CD" &
            ",@VOLUMEKEY" &
            ",@PREPARE_GRP_CD" &
            ",@LENDAIM_CD" &
            ",@LCT_CD" &
            ",@LCT_NM" &
            ",@ISSUE_DT" &
            ",@EXPECTBACK_DT" &
            ",@BACK_DT" &
            ",@BORROWER_CD" &
            ",@BORROWER_NM" &
            ",@TAKER_CD" &
            ",@TAKER_NM" &
            ",@LENDCLERK_CD" &
            ",@PERSONOFBACK_CD" &
            ",@PERSONOFBACK_NM" &
            ",@BACKCLERK_CD" &
            ",@LENDCMB1" &
            ",@LENDCMB2" &
            ",@LENDTEXT1" &
            ",@LENDTEXT2" &
            ",@LENDCHK1" &
            ",@LENDCHK2" &
            ",@COMMENT" & _
            ",@APPOINTMENT_DT" &
            ",@APPOINTMENT_TIME" &
            ",@SPARE01" &
            ",@SPARE02" &
            ",@SPARE03" &
            ",@SPARE04" &
            ",@SPARE05" &
            ",@MODULE_CD" &
            ",@ERR_CD" &
            ",@MESSAGE" &
            ",@LASTUPDUSER_CD" &
            ",@LASTUPD_DT" &
            ")"

    ''' <summary>
    ''' Without an appended WHERE clause this removes every row of LTT_IMP_LOG_LENDINFO.
    ''' </summary>
    Public Const sqlDel_LTT_IMP_LOG_LENDINFO As String = _
        "DELETE FROM " &
        "LTT_IMP_LOG_LENDINFO" & " "

    '当科受診情報
    Public Const sqlsel_XTM_SUBJECT_CONSULTATION As String = _
        "SELECT" &
        " PATIENT_NO" &
        ", DEPT_CD" &
        ", FIRSTHSPVST_DT" &
        ", SECOND_LASTHSPVST_DT" &
        ", FINALHSPVST_DT" &
        " FROM XTM_SUBJECT_CONSULTATION" &
        " WHERE" &
        " PATIENT_NO = @PATIENT_NO" &
        " AND DEPT_CD = @DEPT_CD"
    Public Const sqlIns_XTM_SUBJECT_CONSULTATION As String = _
        " INSERT INTO XTM_SUBJECT_CONSULTATION(" &
        " PATIENT_NO" &
        ",DEPT_CD" &
        ",FIRSTHSPVST_DT" &
        ",SECOND_LASTHSPVST_DT" &
        ",FINALHSPVST_DT" &
        ",LASTUPDUSER_CD" &
        ",LASTUPD_DT" &
        ") VALUES(" &
        " @PATIENT_NO" &
        ",@DEPT_CD" &
        ",@FIRSTHSPVST_DT" &
        ",@SECOND_LASTHSPVST_DT" &
        ",@LASTHSPVST_DT" &
        ",@LASTUPDUSER_CD" &
        ",@LASTUPD_DT" &
        ")"
    Public Const sqlUpd_XTM_SUBJECT_CONSULTATION As String = _
        " UPDATE XTM_SUBJECT_CONSULTATION SET " &
        " DEPT_CD              = CASE WHEN @DEPT_CD               IS NULL THEN DEPT_CD                ELSE @DEPT_CD              END " &
        ",FIRSTHSPVST_DT       = CASE WHEN @FIRSTHSPVST_DT        IS NULL THEN FIRSTHSPVST_DT         ELSE @FIRSTHSPVST_DT       END " &
        ",SECOND_LASTHSPVST_DT = CASE WHEN @SECOND_LASTHSPVST_DT  IS NULL THEN SECOND_LASTHSPVST_DT   ELSE @SECOND_LASTHSPVST_DT END " &
        ",FINALHSPVST_DT       = CASE WHEN @LASTHSPVST_DT         IS NULL THEN FINALHSPVST_DT         ELSE @LASTHSPVST_DT        END " &
        ",LASTUPDUSER_CD       = @LASTUPDUSER_CD" &
        ",LASTUPD_DT           = @LASTUPD_DT" &
        " WHERE " &
        "     PATIENT_NO      = @PATIENT_NO" &
        " AND (@DEPT_CD IS NULL OR DEPT_CD = @DEPT_CD)"


End Class
