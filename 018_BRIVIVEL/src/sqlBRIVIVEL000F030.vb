''' <summary>
''' Holds only constants: the SQL Server statement texts and parameter names used to read and write
''' one patient's QUAVOTEC_BASICINFO row, LORRIRIA_DEATH row and XTM_SUBJECT_CONSULTATION rows, plus
''' the age columns of the LORRIRIA HSP, CH, EMERGENCY, OPE and CB tables. Callers bind values under
''' the prm names, which must equal the @ placeholders written literally inside the statements.
''' sqlSelforUpdate reads the basic-info row WITH(UPDLOCK,ROWLOCK,NOWAIT). Its update lock lasts
''' past the SELECT only inside an open transaction, and NOWAIT makes a lock held by another session
''' raise an error at once instead of waiting. In the age section, each SELECT of stored dates
''' returns exactly the key columns that its paired UPDATE matches in its WHERE, so every row read
''' can be written back with year, month and day ages bound by the caller. sqlUpdL_BasicInfo
''' contains the #ManJOUKEN token, which must be replaced before the text is executed.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL000F030

    ''' <summary>
    ''' Each prm value is the placeholder spelled out literally in the statement strings below;
    ''' those strings do not refer to these constants, so changing a value here without editing
    ''' every statement that uses it leaves a placeholder unbound.
    ''' </summary>
    Public Const prmPATIENT_NM = "@PATIENT_NM"
    Public Const prmPATIENT_KNM = "@PATIENT_KNM"
    Public Const prmPREVIOUS1_NM = "@PREVIOUS1_NM"
    Public Const prmPREVIOUS1_KNM = "@PREVIOUS1_KNM"
    Public Const prmPREVIOUS2_NM = "@PREVIOUS2_NM"
    Public Const prmPREVIOUS2_KNM = "@PREVIOUS2_KNM"
    '2014/03/05 外部変数対応
    Public Const prmGENDER_CD = "@GENDER_CD"
    Public Const prmBIRTH_DT = "@BIRTH_DT"
    Public Const prmBLOODTYPE_CD = "@BLOODTYPE_CD"
    Public Const prmRH_CD = "@RH_CD"
    Public Const prmBLOOD_TRAN_CHK = "@BLOOD_TRAN_CHK"
    Public Const prmRELATION_PATIENT_NO = "@RELATION_PATIENT_NO"
    Public Const prmSMOKING_CHK = "@SMOKING_CHK"
    Public Const prmSMOKING_START_AGE = "@SMOKING_START_AGE"
    Public Const prmSMOKING_END_AGE = "@SMOKING_END_AGE"
    Public Const prmSMOKING_COUNT = "@SMOKING_COUNT"
    Public Const prmSMOKING_AGE = "@SMOKING_AGE"
    Public Const prmDRINKING_CHK = "@DRINKING_CHK"
    Public Const prmPREGNANCY_CHK = "@PREGNANCY_CHK"
    Public Const prmPREGNANCY_COUNT = "@PREGNANCY_COUNT"
    Public Const prmCB_CHK = "@CB_CHK"
    Public Const prmCB_COUNT = "@CB_COUNT"
    Public Const prmMENARCHE_AGE = "@MENARCHE_AGE"
    Public Const prmMENOPAUSE_AGE = "@MENOPAUSE_AGE"
    Public Const prmREMARKS = "@REMARKS"
    Public Const prmFIRSTHSPVST_DT = "@FIRSTHSPVST_DT"
    Public Const prmLASTHSPVST_DT = "@LASTHSPVST_DT"
    Public Const prmLASTDEPT_CD = "@LASTDEPT_CD"
    Public Const prmLASTLEFTHSP_DT = "@LASTLEFTHSP_DT"
    Public Const prmNATIONALITY_CD = "@NATIONALITY_CD"
    Public Const prmDOMICILE_ADDRESS_CD = "@DOMICILE_ADDRESS_CD"
    Public Const prmDOMICILE_ADDRESS = "@DOMICILE_ADDRESS"
    Public Const prmCONTACT_PATIENT_NM = "@CONTACT_PATIENT_NM"
    Public Const prmCONTACT_RELATION = "@CONTACT_RELATION"
    Public Const prmCONTACT_ZIP_CD = "@CONTACT_ZIP_CD"
    Public Const prmCONTACT_TELNUMBER = "@CONTACT_TELNUMBER"
    Public Const prmCONTACT_ADDRESS = "@CONTACT_ADDRESS"
    Public Const prmNEW_REG_DT = "@NEW_REG_DT"
    Public Const prmDATA_CAPTURE_DT = "@DATA_CAPTURE_DT"
    ''' <summary>
    ''' The death parameters bind sqlInsDeath and sqlUpdDeath; of them, only the three DEATH ages
    ''' are rewritten on their own by sqlUpdDeath_NenTukiNiti.
    ''' </summary>
    Public Const prmDEATH_DT = "@DEATH_DT"
    Public Const prmDEATH_TIME = "@DEATH_TIME"
    Public Const prmDEATH_AGE = "@DEATH_AGE"
    Public Const prmDEATH_MONTH_AGE = "@DEATH_MONTH_AGE"
    Public Const prmDEATH_DAY_AGE = "@DEATH_DAY_AGE"
    Public Const prmAUTOPSY_CHK = "@AUTOPSY_CHK"
    Public Const prmAUTOPSY_NO = "@AUTOPSY_NO"
    Public Const prmDEATH_DIV = "@DEATH_DIV"
    Public Const prmAFTER_OPE_DEATH_DIV = "@AFTER_OPE_DEATH_DIV"
    Public Const prmDEATH_LCT_CD = "@DEATH_LCT_CD"
    Public Const prmDEATH_LCT = "@DEATH_LCT"
    Public Const prmDEATH_DISEASE1_CD = "@DEATH_DISEASE1_CD"
    Public Const prmDEATH_DISEASE1 = "@DEATH_DISEASE1"
    Public Const prmDEATH_DISEASE2_CD = "@DEATH_DISEASE2_CD"
    Public Const prmDEATH_DISEASE2 = "@DEATH_DISEASE2"
    Public Const prmDEATH_REMARKS = "@DEATH_REMARKS"
    ''' <summary>
    ''' prmHSP_HISTORY_NO, prmCH_NO, prmEMERGENCY_SERIAL_NO and prmOPE_SERIAL_NO are key parts used
    ''' only in WHERE clauses of the age updates, and take their values from the columns the
    ''' matching SELECT returns.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO = "@HSP_HISTORY_NO"
    ''' <summary>
    ''' Ages come as year, month and day triples, except CB, which has only year and month; no
    ''' statement here derives them from the stored dates, so whatever is bound is written as is.
    ''' </summary>
    Public Const prmHSP_AGE = "@HSP_AGE"
    Public Const prmHSP_MONTH_AGE = "@HSP_MONTH_AGE"
    Public Const prmHSP_DAY_AGE = "@HSP_DAY_AGE"
    Public Const prmOUT_HSP_AGE = "@OUT_HSP_AGE"
    Public Const prmOUT_HSP_MONTH_AGE = "@OUT_HSP_MONTH_AGE"
    Public Const prmOUT_HSP_DAY_AGE = "@OUT_HSP_DAY_AGE"
    Public Const prmSTART_AGE = "@START_AGE"
    Public Const prmSTART_MONTH_AGE = "@START_MONTH_AGE"
    Public Const prmSTART_DAY_AGE = "@START_DAY_AGE"
    Public Const prmEND_AGE = "@END_AGE"
    Public Const prmEND_MONTH_AGE = "@END_MONTH_AGE"
    Public Const prmEND_DAY_AGE = "@END_DAY_AGE"
    Public Const prmCH_NO = "@CH_NO"
    Public Const prmENTERING_AGE = "@ENTERING_AGE"
    Public Const prmENTERING_MONTH_AGE = "@ENTERING_MONTH_AGE"
    Public Const prmENTERING_DAY_AGE = "@ENTERING_DAY_AGE"
    Public Const prmLEAVING_AGE = "@LEAVING_AGE"
    Public Const prmLEAVING_MONTH_AGE = "@LEAVING_MONTH_AGE"
    Public Const prmLEAVING_DAY_AGE = "@LEAVING_DAY_AGE"
    Public Const prmEMERGENCY_SERIAL_NO = "@EMERGENCY_SERIAL_NO"
    Public Const prmOPE_AGE = "@OPE_AGE"
    Public Const prmOPE_MONTH_AGE = "@OPE_MONTH_AGE"
    Public Const prmOPE_DAY_AGE = "@OPE_DAY_AGE"
    Public Const prmOPE_SERIAL_NO = "@OPE_SERIAL_NO"
    Public Const prmCB_AGE = "@CB_AGE"
    Public Const prmCB_MONTH_AGE = "@CB_MONTH_AGE"
    ''' <summary>
    ''' Together with PATIENT_NO this identifies one XTM_SUBJECT_CONSULTATION row in
    ''' sqlsel_XTM_SUBJECT_CONSULTATION and in the CASE update.
    ''' </summary>
    Public Const prmDEPT_CD = "@DEPT_CD"
    Public Const prmSECOND_LASTHSPVST_DT = "@SECOND_LASTHSPVST_DT"
    ''' <summary>
    ''' Only sqlInsSuject_Consultation and sqlUpdSuject_Consultation read this name.
    ''' </summary>
    Public Const prmFINALHSPVST_DT = "@FINALHSPVST_DT"
    '2014/03/10 外部変数対応
    Public Const prmPATIENT_NO = "@PATIENT_NO"
    ''' <summary>
    ''' Every INSERT and UPDATE in this class sets LASTUPDUSER_CD and LASTUPD_DT from these two
    ''' names; the DELETEs do not use them.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT = "@LASTUPD_DT"

    ''' <summary>
    ''' This is a text token, not a SQL parameter: it sits inside sqlUpdL_BasicInfo and is meant to
    ''' be replaced in the string, for example by sqlUpdL_BasicInfo_ManJkn, before execution.
    ''' </summary>
    Public Const ManJOUKEN = "#ManJOUKEN"

    'QUAVOTEC_BasicInfo
    Public Const sqlSelforUpdate As String =
    "SELECT" & vbTab &
    "PATIENT_NO,PATIENT_NM,PATIENT_KNM" & vbTab &
    ",PREVIOUS1_NM,PREVIOUS1_KNM,PREVIOUS2_NM,PREVIOUS2_KNM" & vbTab &
    ",GENDER_CD,BIRTH_DT,BLOODTYPE_CD,RH_CD,BLOOD_TRAN_CHK" & vbTab &
    ",RELATION_PATIENT_NO" & vbTab &
    ",SMOKING_CHK,SMOKING_START_AGE,SMOKING_END_AGE,SMOKING_COUNT,SMOKING_AGE" & vbTab &
    ",DRINKING_CHK" & vbTab &
    ",PREGNANCY_CHK,PREGNANCY_COUNT,CB_CHK,CB_COUNT,MENARCHE_AGE,MENOPAUSE_AGE" & vbTab &
    ",REMARKS" & vbTab &
    ",FIRSTHSPVST_DT,LASTHSPVST_DT,LASTDEPT_CD,LASTLEFTHSP_DT" & vbTab &
    ",NATIONALITY_CD,DOMICILE_ADDRESS_CD,DOMICILE_ADDRESS" & vbTab &
    ",CONTACT_PATIENT_NM,CONTACT_RELATION,CONTACT_ZIP_CD,CONTACT_TELNUMBER,CONTACT_ADDRESS" & vbTab &
    ",NEW_REG_DT,DATA_CAPTURE_DT" & vbTab &
    ",LASTUPDUSER_CD,LASTUPD_DT " &
    "FROM QUAVOTEC_BASICINFO " & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " & " WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' Inserts the full row. NEW_REG_DT is written only by this and sqlInsL_BasicInfo, since
    ''' neither basic-info update sets it; DATA_CAPTURE_DT is read by sqlSelforUpdate but written by
    ''' no statement here.
    ''' </summary>
    Public Const sqlInsM_Basicinfo As String = "" &
    "INSERT INTO QUAVOTEC_BASICINFO" &
    "(" &
    "PATIENT_NO" &
    ",PATIENT_NM" &
    ",PATIENT_KNM" &
    ",PREVIOUS1_NM" &
    ",PREVIOUS1_KNM" &
    ",PREVIOUS2_NM" &
    ",PREVIOUS2_KNM" &
    ",GENDER_CD" &
    ",BIRTH_DT" &
    ",BLOODTYPE_CD" &
    ",RH_CD" &
    ",BLOOD_TRAN_CHK" &
    ",RELATION_PATIENT_NO" &
    ",SMOKING_CHK" &
    ",SMOKING_START_AGE" &
    ",SMOKING_END_AGE" &
    ",SMOKING_COUNT" &
    ",SMOKING_AGE" &
    ",DRINKING_CHK" &
    ",PREGNANCY_CHK" &
    ",PREGNANCY_COUNT" &
    ",CB_CHK" &
    ",CB_COUNT" &
    ",MENARCHE_AGE" &
    ",MENOPAUSE_AGE" &
    ",REMARKS" &
    ",FIRSTHSPVST_DT" &
    ",LASTHSPVST_DT" &
    ",LASTDEPT_CD" &
    ",LASTLEFTHSP_DT" &
    ",NATIONALITY_CD" &
    ",DOMICILE_ADDRESS_CD" &
    ",DOMICILE_ADDRESS" &
    ",CONTACT_PATIENT_NM" &
    ",CONTACT_RELATION" &
    ",CONTACT_ZIP_CD" &
    ",CONTACT_TELNUMBER" &
    ",CONTACT_ADDRESS" &
    ",NEW_REG_DT" &
    ",LASTUPDUSER_CD" &
    ",LASTUPD_DT" &
    ")" &
    "VALUES" &
    "(" &
    "@PATIENT_NO" &
    ",@PATIENT_NM" &
    ",@PATIENT_KNM" &
    ",@PREVIOUS1_NM" &
    ",@PREVIOUS1_KNM" &
    ",@PREVIOUS2_NM" &
    ",@PREVIOUS2_KNM" &
    ",@GENDER_CD" &
    ",@BIRTH_DT" &
    ",@BLOODTYPE_CD" &
    ",@RH_CD" &
    ",@BLOOD_TRAN_CHK" &
    ",@RELATION_PATIENT_NO" &
    ",@SMOKING_CHK" &
    ",@SMOKING_START_AGE" &
    ",@SMOKING_END_AGE" &
    ",@SMOKING_COUNT" &
    ",@SMOKING_AGE" &
    ",@DRINKING_CHK" &
    ",@PREGNANCY_CHK" &
    ",@PREGNANCY_COUNT" &
    ",@CB_CHK" &
    ",@CB_COUNT" &
    ",@MENARCHE_AGE" &
    ",@MENOPAUSE_AGE" &
    ",@REMARKS" &
    ",@FIRSTHSPVST_DT" &
    ",@LASTHSPVST_DT" &
    ",@LASTDEPT_CD" &
    ",@LASTLEFTHSP_DT" &
    ",@NATIONALITY_CD" &
    ",@DOMICILE_ADDRESS_CD" &
    ",@DOMICILE_ADDRESS" &
    ",@CONTACT_PATIENT_NM" &
    ",@CONTACT_RELATION" &
    ",@CONTACT_ZIP_CD" &
    ",@CONTACT_TELNUMBER" &
    ",@CONTACT_ADDRESS" &
    ",@NEW_REG_DT" &
    ",@LASTUPDUSER_CD" &
    ",@LASTUPD_DT" &
    ")"

    ''' <summary>
    ''' Inserts only the name, PREVIOUS, GENDER_CD, BIRTH_DT, REMARKS, visit-date, LASTDEPT_CD and
    ''' LASTUPD columns. Every other QUAVOTEC_BASICINFO column gets its table default or NULL, and
    ''' sqlUpdL_BasicInfo leaves those columns as they are unless the #ManJOUKEN clause is spliced
    ''' in.
    ''' </summary>
    Public Const sqlInsL_BasicInfo As String = "INSERT INTO QUAVOTEC_BASICINFO ( PATIENT_NO,PATIENT_NM,PATIENT_KNM ,PREVIOUS1_NM,PREVIOUS1_KNM,PREVIOUS2_NM,PREVIOUS2_KNM ,GENDER_CD,BIRTH_DT,REMARKS ,FIRSTHSPVST_DT,LASTHSPVST_DT,LASTLEFTHSP_DT ,NEW_REG_DT ,LASTDEPT_CD ,LASTUPDUSER_CD,LASTUPD_DT ) VALUES (@PATIENT_NO, @PATIENT_NM, @PATIENT_KNM, @PREVIOUS1_NM, @PREVIOUS1_KNM, @PREVIOUS2_NM, @PREVIOUS2_KNM, @GENDER_CD, @BIRTH_DT, @REMARKS, @FIRSTHSPVST_DT, @LASTHSPVST_DT, @LASTLEFTHSP_DT, @NEW_REG_DT, @LASTDEPT_CD,@LASTUPDUSER_CD, @LASTUPD_DT)"

    ''' <summary>
    ''' Overwrites every column except the PATIENT_NO key, NEW_REG_DT and DATA_CAPTURE_DT, so every
    ''' placeholder needs a bound value. A NULL bound here clears the stored value; unlike the CASE
    ''' update on XTM_SUBJECT_CONSULTATION, it does not keep the old value.
    ''' </summary>
    Public Const sqlUpdM_BasicInfo As String = " " &
    "UPDATE QUAVOTEC_BASICINFO SET" &
    " PATIENT_NM=@PATIENT_NM" &
    " ,PATIENT_KNM=@PATIENT_KNM" &
    " ,PREVIOUS1_NM=@PREVIOUS1_NM" &
    " ,PREVIOUS1_KNM=@PREVIOUS1_KNM" &
    " ,PREVIOUS2_NM=@PREVIOUS2_NM" &
    " ,PREVIOUS2_KNM=@PREVIOUS2_KNM" &
    " ,GENDER_CD=@GENDER_CD" &
    " ,BIRTH_DT=@BIRTH_DT" &
    " ,BLOODTYPE_CD=@BLOODTYPE_CD" &
    " ,RH_CD=@RH_CD" &
    " ,BLOOD_TRAN_CHK=@BLOOD_TRAN_CHK" &
    " ,RELATION_PATIENT_NO=@RELATION_PATIENT_NO" &
    " ,SMOKING_CHK=@SMOKING_CHK" &
    " ,SMOKING_START_AGE=@SMOKING_START_AGE" &
    " ,SMOKING_END_AGE=@SMOKING_END_AGE" &
    " ,SMOKING_COUNT=@SMOKING_COUNT" &
    " ,SMOKING_AGE=@SMOKING_AGE" &
    " ,DRINKING_CHK=@DRINKING_CHK" &
    " ,PREGNANCY_CHK=@PREGNANCY_CHK" &
    " ,PREGNANCY_COUNT=@PREGNANCY_COUNT" &
    " ,CB_CHK=@CB_CHK" &
    " ,CB_COUNT=@CB_COUNT" &
    " ,MENARCHE_AGE=@MENARCHE_AGE" &
    " ,MENOPAUSE_AGE=@MENOPAUSE_AGE" &
    " ,REMARKS=@REMARKS" &
    " ,FIRSTHSPVST_DT=@FIRSTHSPVST_DT" &
    " ,LASTHSPVST_DT=@LASTHSPVST_DT" &
    " ,LASTDEPT_CD=@LASTDEPT_CD" &
    " ,LASTLEFTHSP_DT=@LASTLEFTHSP_DT" &
    " ,NATIONALITY_CD=@NATIONALITY_CD" &
    " ,DOMICILE_ADDRESS_CD=@DOMICILE_ADDRESS_CD" &
    " ,DOMICILE_ADDRESS=@DOMICILE_ADDRESS" &
    " ,CONTACT_PATIENT_NM=@CONTACT_PATIENT_NM" &
    " ,CONTACT_RELATION=@CONTACT_RELATION" &
    " ,CONTACT_ZIP_CD=@CONTACT_ZIP_CD" &
    " ,CONTACT_TELNUMBER=@CONTACT_TELNUMBER" &
    " ,CONTACT_ADDRESS=@CONTACT_ADDRESS" &
    " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" &
    " ,LASTUPD_DT=@LASTUPD_DT" &
    " WHERE PATIENT_NO=@PATIENT_NO"

    Public Const sqlUpdL_BasicInfo As String = "UPDATE QUAVOTEC_BASICINFO SET PATIENT_NM = @PATIENT_NM ,PATIENT_KNM = @PATIENT_KNM ,PREVIOUS1_NM = @PREVIOUS1_NM ,PREVIOUS1_KNM = @PREVIOUS1_KNM ,PREVIOUS2_NM = @PREVIOUS2_NM ,PREVIOUS2_KNM = @PREVIOUS2_KNM ,GENDER_CD = @GENDER_CD ,BIRTH_DT = @BIRTH_DT ,REMARKS = @REMARKS#ManJOUKEN ,FIRSTHSPVST_DT = @FIRSTHSPVST_DT ,LASTHSPVST_DT = @LASTHSPVST_DT ,LASTDEPT_CD = @LASTDEPT_CD ,LASTLEFTHSP_DT = @LASTLEFTHSP_DT ,LASTUPDUSER_CD = @LASTUPDUSER_CD ,LASTUPD_DT = @LASTUPD_DT WHERE PATIENT_NO = @PATIENT_NO"

    Public Const sqlUpdL_BasicInfo_ManJkn = " ,PREGNANCY_CHK=NULL ,PREGNANCY_COUNT=NULL ,CB_CHK=NULL ,CB_COUNT=NULL ,MENARCHE_AGE=NULL ,MENOPAUSE_AGE=NULL "

    ''' <summary>
    ''' sqlUpdDeath and sqlUpdDeath_NenTukiNiti both match LORRIRIA_DEATH on PATIENT_NO alone, so if
    ''' a patient had several death rows, all of them would receive the same values.
    ''' </summary>
    Public Const sqlInsDeath As String = "INSERT INTO LORRIRIA_DEATH (PATIENT_NO ,DEATH_DT ,DEATH_TIME ,DEATH_AGE ,DEATH_MONTH_AGE ,DEATH_DAY_AGE ,AUTOPSY_CHK ,AUTOPSY_NO ,DEATH_DIV ,AFTER_OPE_DEATH_DIV ,DEATH_LCT_CD ,DEATH_LCT ,DEATH_DISEASE1_CD ,DEATH_DISEASE1 ,DEATH_DISEASE2_CD ,DEATH_DISEASE2 ,DEATH_REMARKS ,LASTUPDUSER_CD ,LASTUPD_DT) VALUES (@PATIENT_NO ,@DEATH_DT ,@DEATH_TIME ,@DEATH_AGE ,@DEATH_MONTH_AGE ,@DEATH_DAY_AGE ,@AUTOPSY_CHK ,@AUTOPSY_NO ,@DEATH_DIV ,@AFTER_OPE_DEATH_DIV ,@DEATH_LCT_CD ,@DEATH_LCT ,@DEATH_DISEASE1_CD ,@DEATH_DISEASE1 ,@DEATH_DISEASE2_CD ,@DEATH_DISEASE2 ,@DEATH_REMARKS ,@LASTUPDUSER_CD ,@LASTUPD_DT)"

    Public Const sqlUpdDeath As String = "UPDATE LORRIRIA_DEATH SET PATIENT_NO=@PATIENT_NO ,DEATH_DT=@DEATH_DT ,DEATH_TIME=@DEATH_TIME ,DEATH_AGE=@DEATH_AGE ,DEATH_MONTH_AGE=@DEATH_MONTH_AGE ,DEATH_DAY_AGE=@DEATH_DAY_AGE ,AUTOPSY_CHK=@AUTOPSY_CHK ,AUTOPSY_NO=@AUTOPSY_NO ,DEATH_DIV=@DEATH_DIV ,AFTER_OPE_DEATH_DIV=@AFTER_OPE_DEATH_DIV ,DEATH_LCT_CD=@DEATH_LCT_CD ,DEATH_LCT=@DEATH_LCT ,DEATH_DISEASE1_CD=@DEATH_DISEASE1_CD ,DEATH_DISEASE1=@DEATH_DISEASE1 ,DEATH_DISEASE2_CD=@DEATH_DISEASE2_CD ,DEATH_DISEASE2=@DEATH_DISEASE2 ,DEATH_REMARKS=@DEATH_REMARKS ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO"

    Public Const sqlInsSuject_Consultation As String = "INSERT INTO XTM_SUBJECT_CONSULTATION (PATIENT_NO ,DEPT_CD ,FIRSTHSPVST_DT ,SECOND_LASTHSPVST_DT ,FINALHSPVST_DT ,LASTUPDUSER_CD ,LASTUPD_DT) VALUES (@PATIENT_NO ,@DEPT_CD ,@FIRSTHSPVST_DT ,@SECOND_LASTHSPVST_DT ,@FINALHSPVST_DT ,@LASTUPDUSER_CD ,@LASTUPD_DT)"

    ''' <summary>
    ''' The WHERE matches on PATIENT_NO only, so every consultation row of the patient, whatever its
    ''' department, receives the same DEPT_CD and the same three dates.
    ''' </summary>
    Public Const sqlUpdSuject_Consultation As String = "UPDATE XTM_SUBJECT_CONSULTATION SET PATIENT_NO=@PATIENT_NO ,DEPT_CD=@DEPT_CD ,FIRSTHSPVST_DT=@FIRSTHSPVST_DT ,SECOND_LASTHSPVST_DT=@SECOND_LASTHSPVST_DT ,FINALHSPVST_DT=@FINALHSPVST_DT ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO"

    Public Const sqlsel_XTM_SUBJECT_CONSULTATION As String = "SELECT PATIENT_NO, DEPT_CD, FIRSTHSPVST_DT, SECOND_LASTHSPVST_DT, FINALHSPVST_DT FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO = @PATIENT_NO AND DEPT_CD = @DEPT_CD"
    Public Const sqlIns_XTM_SUBJECT_CONSULTATION As String = " " &
    "INSERT INTO XTM_SUBJECT_CONSULTATION(" &
    " PATIENT_NO" &
    ",DEPT_CD" &
    ",FIRSTHSPVST_DT" &
    ",SECOND_LASTHSPVST_DT" &
    ",FINALHSPVST_DT" &
    ",LASTUPDUSER_CD" &
    ",LASTUPD_DT" &
    ") " &
    "VALUES(" &
    " @PATIENT_NO" &
    ",@DEPT_CD" &
    ",@FIRSTHSPVST_DT" &
    ",@SECOND_LASTHSPVST_DT" &
    ",@LASTHSPVST_DT" &
    ",@LASTUPDUSER_CD" &
    ",@LASTUPD_DT" &
    ")" &
"" &
""

    '2014/04/10 外部変数対応（1行ごとにデータ精査するためCASE文追加）
    Public Const sqlUpd_XTM_SUBJECT_CONSULTATION As String = " " &
    "UPDATE " &
    "XTM_SUBJECT_CONSULTATION " &
    "SET " &
         " DEPT_CD              = CASE WHEN @DEPT_CD               IS NULL THEN DEPT_CD                ELSE @DEPT_CD              END" &
         " ,FIRSTHSPVST_DT       = CASE WHEN @FIRSTHSPVST_DT        IS NULL THEN FIRSTHSPVST_DT         ELSE @FIRSTHSPVST_DT       END" &
         " ,SECOND_LASTHSPVST_DT = CASE WHEN @SECOND_LASTHSPVST_DT  IS NULL THEN SECOND_LASTHSPVST_DT   ELSE @SECOND_LASTHSPVST_DT END" &
         " ,FINALHSPVST_DT       = CASE WHEN @LASTHSPVST_DT         IS NULL THEN FINALHSPVST_DT         ELSE @LASTHSPVST_DT        END" &
         " ,LASTUPDUSER_CD       = @LASTUPDUSER_CD" &
         ",LASTUPD_DT           = @LASTUPD_DT" &
    " WHERE" &
        "      PATIENT_NO = @PATIENT_NO" &
        " AND DEPT_CD    = @DEPT_CD" &
    "" &
    ""

    'データ更新
    Public Const sqlSelDeath_NenTukiNiti As String = "SELECT PATIENT_NO,DEATH_DT FROM LORRIRIA_DEATH WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' Returns every LORRIRIA_HSP row of the patient. The HSP_HISTORY_NO of each row keys
    ''' sqlUpdHsp_HspDtOutDt, which writes the ages for HSP_DT and OUT_HSP_DT in one statement, so
    ''' all six age parameters must be bound even for a row whose second date is empty.
    ''' </summary>
    Public Const sqlSelHsp_HspDtOutDt As String = "SELECT PATIENT_NO,HSP_HISTORY_NO,HSP_DT,OUT_HSP_DT FROM LORRIRIA_HSP WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' The three key columns returned match the WHERE of both sqlUpdCh_StrDtEndDt variants.
    ''' START_DT and END_DT give the two age triples.
    ''' </summary>
    Public Const sqlSelCh_StrDtEndDt As String = "SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,START_DT,END_DT FROM LORRIRIA_CH WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' EMERGENCY_SERIAL_NO is the fourth key part needed by sqlUpdEmergency_InDtOutDt; without it,
    ''' the update could not single out one emergency row under a CH_NO.
    ''' </summary>
    Public Const sqlSelEmergency_InDtOutDt As String = "SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,EMERGENCY_SERIAL_NO,ENTERING_DT,LEAVING_DT FROM LORRIRIA_EMERGENCY WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' OPE_SERIAL_NO plays the same fourth-key role for sqlUpdOpe_OpeDt, and OPE_DT is the only
    ''' date whose age is written back.
    ''' </summary>
    Public Const sqlSelOpe_OpeDt As String = "SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO,OPE_DT FROM LORRIRIA_OPE WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' CB_DT yields only a year and month age for sqlUpdCb_CbDt, keyed by the same three columns as
    ''' LORRIRIA_CH.
    ''' </summary>
    Public Const sqlSelCb_CbDt As String = "SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,CB_DT FROM LORRIRIA_CB WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' Writes only the three death ages and the LASTUPD pair, leaving every other LORRIRIA_DEATH
    ''' column as sqlInsDeath or sqlUpdDeath set it.
    ''' </summary>
    Public Const sqlUpdDeath_NenTukiNiti As String = "UPDATE LORRIRIA_DEATH SET DEATH_AGE=@DEATH_AGE ,DEATH_MONTH_AGE=@DEATH_MONTH_AGE ,DEATH_DAY_AGE=@DEATH_DAY_AGE ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' Both age triples are replaced together; the composite WHERE limits the write to the single
    ''' history row returned by sqlSelHsp_HspDtOutDt.
    ''' </summary>
    Public Const sqlUpdHsp_HspDtOutDt As String = " UPDATE LORRIRIA_HSP SET " &
    " HSP_AGE=@HSP_AGE" &
    " ,HSP_MONTH_AGE=@HSP_MONTH_AGE" &
    " ,HSP_DAY_AGE=@HSP_DAY_AGE" &
    " ,OUT_HSP_AGE=@OUT_HSP_AGE" &
    " ,OUT_HSP_MONTH_AGE=@OUT_HSP_MONTH_AGE" &
    " ,OUT_HSP_DAY_AGE=@OUT_HSP_DAY_AGE" &
    " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" &
    " ,LASTUPD_DT=@LASTUPD_DT" &
    " WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO"
    ''' <summary>
    ''' Has the same SET as sqlUpdCh_StrDtEndDt_Girl plus CB_COUNT=0, so it resets this one CH row's
    ''' count without touching LORRIRIA_CB rows. sqlUpdCh_DelCb does the same reset for the whole
    ''' patient.
    ''' </summary>
    Public Const sqlUpdCh_StrDtEndDt_Men As String = "UPDATE LORRIRIA_CH SET START_AGE=@START_AGE ,START_MONTH_AGE=@START_MONTH_AGE ,START_DAY_AGE=@START_DAY_AGE ,END_AGE=@END_AGE ,END_MONTH_AGE=@END_MONTH_AGE ,END_DAY_AGE=@END_DAY_AGE ,CB_COUNT=0 ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO"
    ''' <summary>
    ''' Leaves CB_COUNT as stored and changes only the start and end ages and the LASTUPD pair.
    ''' </summary>
    Public Const sqlUpdCh_StrDtEndDt_Girl As String = "UPDATE LORRIRIA_CH SET START_AGE=@START_AGE ,START_MONTH_AGE=@START_MONTH_AGE ,START_DAY_AGE=@START_DAY_AGE ,END_AGE=@END_AGE ,END_MONTH_AGE=@END_MONTH_AGE ,END_DAY_AGE=@END_DAY_AGE ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO"
    ''' <summary>
    ''' All four key parts must match, so binding a CH_NO or serial number that does not match the
    ''' row's values updates nothing and raises no error.
    ''' </summary>
    Public Const sqlUpdEmergency_InDtOutDt As String = "UPDATE LORRIRIA_EMERGENCY SET ENTERING_AGE=@ENTERING_AGE ,ENTERING_MONTH_AGE=@ENTERING_MONTH_AGE ,ENTERING_DAY_AGE=@ENTERING_DAY_AGE ,LEAVING_AGE=@LEAVING_AGE ,LEAVING_MONTH_AGE=@LEAVING_MONTH_AGE ,LEAVING_DAY_AGE=@LEAVING_DAY_AGE ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO AND EMERGENCY_SERIAL_NO=@EMERGENCY_SERIAL_NO"
    ''' <summary>
    ''' Like the emergency update, this matches on the four-part key and affects zero rows if any
    ''' part differs.
    ''' </summary>
    Public Const sqlUpdOpe_OpeDt As String = "UPDATE LORRIRIA_OPE SET OPE_AGE=@OPE_AGE ,OPE_MONTH_AGE=@OPE_MONTH_AGE ,OPE_DAY_AGE=@OPE_DAY_AGE ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO AND OPE_SERIAL_NO=@OPE_SERIAL_NO"
    ''' <summary>
    ''' Only year and month ages are stored for a birth; LORRIRIA_CB has no day-age column here.
    ''' </summary>
    Public Const sqlUpdCb_CbDt As String = "UPDATE LORRIRIA_CB SET CB_AGE=@CB_AGE ,CB_MONTH_AGE=@CB_MONTH_AGE ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO"

    ''' <summary>
    ''' These four statements clear childbirth data for the whole patient, not one admission. The
    ''' LORRIRIA_CB_CHILD and LORRIRIA_CB_SB rows go before LORRIRIA_CB, and sqlUpdCh_DelCb then zeroes CB_COUNT in
    ''' LORRIRIA_CH. Run them together so the counts match the rows left.
    ''' </summary>
    Public Const sqlDelCb_child As String = "DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO=@PATIENT_NO"
    Public Const sqlDelCb_sb As String = "DELETE FROM LORRIRIA_CB_SB WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' If the patient has no childbirth rows, each of these DELETEs affects zero rows without
    ''' error, so the group can run even when there is nothing to clear.
    ''' </summary>
    Public Const sqlDelCb As String = "DELETE FROM LORRIRIA_CB WHERE PATIENT_NO=@PATIENT_NO"
    ''' <summary>
    ''' Resets CB_COUNT on every LORRIRIA_CH row of the patient, since the WHERE has no HSP_HISTORY_NO or
    ''' CH_NO.
    ''' </summary>
    Public Const sqlUpdCh_DelCb As String = "UPDATE LORRIRIA_CH SET CB_COUNT=0 ,LASTUPDUSER_CD=@LASTUPDUSER_CD ,LASTUPD_DT=@LASTUPD_DT WHERE PATIENT_NO=@PATIENT_NO"
End Class
