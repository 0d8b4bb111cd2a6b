Imports System.Data.SqlClient
'******************************************************************************
'機能：BasicInfoマスタ用クラス
'******************************************************************************
Public NotInheritable Class sqlQUAVOTEC_BASICINFO

#Region "･･･列挙定数･･･"

    ''' <summary>
    ''' The members take the values 0 and 1 from their order. Adding a member before prdL changes
    ''' any value stored or compared as a number.
    ''' </summary>
    Public Enum Enum_PrdMode
        ''' <summary>
        ''' As the first member, prdM is 0. That is also the value an Enum_PrdMode variable holds
        ''' before anything is assigned to it, so an unset mode reads as prdM.
        ''' </summary>
        prdM
        prdL
    End Enum

#End Region

#Region "･･･定数･･･"

    '== DB Column Name ==
    Public Const TblNm As String = "QUAVOTEC_BASICINFO"
    ''' <summary>
    ''' PATIENT_NO is the key of every statement in this class. The three selects and the update
    ''' tail filter on it, both inserts write it, and each delete removes by it. sqlExist selects
    ''' only it and PATIENT_NM, so a caller can check for an existing patient and show the name
    ''' without reading the whole row.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' These names are declared in the same order as the columns of sqlBasicInfo_OneRec and both
    ''' lists of sqlInsBasicInfo_InsRec, and an ordinal read of the select result depends on that
    ''' order. Their values are built into those statements. sqlBasicInfo_Plus_OneRec spells its
    ''' columns as literal text, though, so renaming a column here needs the same edit there.
    ''' </summary>
    Public Const itmPATIENT_NM As String = "PATIENT_NM"
    ''' <summary>
    ''' PATIENT_NM and PATIENT_KNM are the only patient columns set by sqlUpdBasicInfo_LendRec_Gx
    ''' itself. Every update built from that template rewrites both even when only another
    ''' fragment's value changed, so both must be bound with their current values.
    ''' </summary>
    Public Const itmPATIENT_KNM As String = "PATIENT_KNM"
    ''' <summary>
    ''' On an existing row, the four PREVIOUS columns change only through
    ''' sqlUpdBasicInfo_LendRec_Gx_Previous. An update assembled without that fragment leaves them
    ''' as they were.
    ''' </summary>
    Public Const itmPREVIOUS1_NM As String = "PREVIOUS1_NM"
    Public Const itmPREVIOUS1_KNM As String = "PREVIOUS1_KNM"
    Public Const itmPREVIOUS2_NM As String = "PREVIOUS2_NM"
    Public Const itmPREVIOUS2_KNM As String = "PREVIOUS2_KNM"
    ''' <summary>
    ''' Both inserts and sqlUpdBasicInfo_LendRec_Gx_Gender write this code, and
    ''' sqlBasicInfo_Plus_OneRec turns it into GENDER_NM through XTM_GENDER.
    ''' </summary>
    Public Const itmGENDER_CD As String = "GENDER_CD"
    ''' <summary>
    ''' Both inserts set this column. On an existing row, only sqlUpdBasicInfo_LendRec_Gx_Birth
    ''' changes it.
    ''' </summary>
    Public Const itmBIRTH_DT As String = "BIRTH_DT"
    ''' <summary>
    ''' sqlInsBasicInfo_LeadRec leaves out BLOODTYPE_CD through MENOPAUSE_AGE, so a newly registered
    ''' row gets the table's default or NULL for them. No update fragment writes these columns
    ''' either, which leaves sqlInsBasicInfo_InsRec as the only statement here that sets them.
    ''' </summary>
    Public Const itmBLOODTYPE_CD As String = "BLOODTYPE_CD"
    ''' <summary>
    ''' RH_CD resolves through MTM_RH to RH_NM. Because the lead insert skips RH_CD, a newly
    ''' registered patient shows RH_NM as NULL unless the column's default matches an MTM_RH row.
    ''' </summary>
    Public Const itmRH_CD As String = "RH_CD"
    ''' <summary>
    ''' BLOOD_TRAN_CHK, DRINKING_CHK, PREGNANCY_CHK and CB_CHK all hold codes from the same XTM_CHK
    ''' list, matched on CHK_CD in sqlBasicInfo_Plus_OneRec.
    ''' </summary>
    Public Const itmBLOOD_TRAN_CHK As String = "BLOOD_TRAN_CHK"
    ''' <summary>
    ''' RELATION_PATIENT_NO has no join in sqlBasicInfo_Plus_OneRec, so it comes back as the stored
    ''' number with no name beside it.
    ''' </summary>
    Public Const itmRELATION_PATIENT_NO As String = "RELATION_PATIENT_NO"
    ''' <summary>
    ''' SMOKING_CHK is not matched against XTM_CHK like the other flags. Its name comes from
    ''' MTM_SMOKING_CHK, matched on SMOKING_CHK_CD.
    ''' </summary>
    Public Const itmSMOKING_CHK As String = "SMOKING_CHK"
    Public Const itmSMOKING_START_AGE As String = "SMOKING_START_AGE"
    Public Const itmSMOKING_END_AGE As String = "SMOKING_END_AGE"
    Public Const itmSMOKING_COUNT As String = "SMOKING_COUNT"
    Public Const itmSMOKING_AGE As String = "SMOKING_AGE"
    Public Const itmDRINKING_CHK As String = "DRINKING_CHK"
    Public Const itmPREGNANCY_CHK As String = "PREGNANCY_CHK"
    Public Const itmPREGNANCY_COUNT As String = "PREGNANCY_COUNT"
    Public Const itmCB_CHK As String = "CB_CHK"
    Public Const itmCB_COUNT As String = "CB_COUNT"
    Public Const itmMENARCHE_AGE As String = "MENARCHE_AGE"
    Public Const itmMENOPAUSE_AGE As String = "MENOPAUSE_AGE"
    ''' <summary>
    ''' Both inserts write REMARKS through LASTLEFTHSP_DT, but no update fragment sets them. Once a
    ''' row exists, none of the update statements here changes them.
    ''' </summary>
    Public Const itmREMARKS As String = "REMARKS"
    Public Const itmFIRSTHSPVST_DT As String = "FIRSTHSPVST_DT"
    Public Const itmLASTHSPVST_DT As String = "LASTHSPVST_DT"
    ''' <summary>
    ''' LASTDEPT_CD is matched to MTM_DEPT.DEPT_CD and returned as LASTDEPT_NM.
    ''' </summary>
    Public Const itmLASTDEPT_CD As String = "LASTDEPT_CD"
    Public Const itmLASTLEFTHSP_DT As String = "LASTLEFTHSP_DT"
    ''' <summary>
    ''' NATIONALITY_CD through CONTACT_ADDRESS are likewise missing from the lead insert and from
    ''' every update fragment. Only sqlInsBasicInfo_InsRec writes them.
    ''' </summary>
    Public Const itmNATIONALITY_CD As String = "NATIONALITY_CD"
    ''' <summary>
    ''' DOMICILE_ADDRESS_CD is matched to MTM_PREFECTURE.PREFECTURE_CD, not to an address table.
    ''' DOMICILE_ADDRESS beside it has no join and comes back as stored.
    ''' </summary>
    Public Const itmDOMICILE_ADDRESS_CD As String = "DOMICILE_ADDRESS_CD"
    Public Const itmDOMICILE_ADDRESS As String = "DOMICILE_ADDRESS"
    Public Const itmCONTACT_PATIENT_NM As String = "CONTACT_PATIENT_NM"
    ''' <summary>
    ''' CONTACT_RELATION stores a code that sqlBasicInfo_Plus_OneRec matches to
    ''' MTM_RELATION.RELATION_CD.
    ''' </summary>
    Public Const itmCONTACT_RELATION As String = "CONTACT_RELATION"
    Public Const itmCONTACT_ZIP_CD As String = "CONTACT_ZIP_CD"
    Public Const itmCONTACT_TELNUMBER As String = "CONTACT_TELNUMBER"
    Public Const itmCONTACT_ADDRESS As String = "CONTACT_ADDRESS"
    ''' <summary>
    ''' Both inserts set NEW_REG_DT and no update fragment touches it, so it keeps the value written
    ''' at insert.
    ''' </summary>
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"
    ''' <summary>
    ''' Only sqlInsBasicInfo_InsRec writes DATA_CAPTURE_DT. A row created by the lead insert has the
    ''' table's default or NULL here until something else sets it.
    ''' </summary>
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
    ''' <summary>
    ''' Both inserts and sqlUpdBasicInfo_LendRec_Gx_Last write LASTUPDUSER_CD and LASTUPD_DT, so any
    ''' insert or update built from this class stamps the row.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>
    ''' The stamp is whatever the caller binds to prmLASTUPD_DT. None of these statements reads a
    ''' server clock.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    '== DB Column Name(Plus) ==
    Public Const itmGENDER_NM As String = "GENDER_NM"
    ''' <summary>
    ''' These names come from sqlBasicInfo_Plus_OneRec, which starts from QUAVOTEC_BASICINFO and LEFT
    ''' JOINs each master table. A NULL or unmatched code still returns the patient row, with the
    ''' corresponding name as NULL. GENDER_NM, BLOODTYPE_NM, RH_NM, SMOKING_CHK_NM and
    ''' NATIONALITY_NM are the master tables' own column names. The others are AS aliases in the
    ''' query text, which must change together with these values.
    ''' </summary>
    Public Const itmBLOODTYPE_NM As String = "BLOODTYPE_NM"
    Public Const itmRH_NM As String = "RH_NM"
    ''' <summary>
    ''' BLOOD_TRAN_CHK_NM, DRINKING_CHK_NM, PREGNANCY_CHK_NM and CB_CHK_NM all read CHK_NM from
    ''' XTM_CHK, joined four times under separate aliases. Without the AS aliases the result would
    ''' hold four columns named CHK_NM.
    ''' </summary>
    Public Const itmBLOOD_TRAN_CHK_NM As String = "BLOOD_TRAN_CHK_NM"
    ''' <summary>
    ''' SMOKING_CHK_NM is the one flag name not read from XTM_CHK, so it keeps the master table's
    ''' own column name without an alias.
    ''' </summary>
    Public Const itmSMOKING_CHK_NM As String = "SMOKING_CHK_NM"
    ''' <summary>
    ''' sqlBasicInfo_Plus_OneRec returns one row per patient only while each joined master holds at
    ''' most one row per code. A duplicated code repeats the patient row. For example, two XTM_CHK
    ''' rows for one code, with all four flags holding that code, give 2 × 2 × 2 × 2 = 16 rows.
    ''' </summary>
    Public Const itmDRINKING_CHK_NM As String = "DRINKING_CHK_NM"
    Public Const itmPREGNANCY_CHK_NM As String = "PREGNANCY_CHK_NM"
    Public Const itmCB_CHK_NM As String = "CB_CHK_NM"
    Public Const itmLASTDEPT_NM As String = "LASTDEPT_NM"
    ''' <summary>
    ''' NATIONALITY_NM comes from MTM_NATIONALITY on NATIONALITY_CD. Only the full insert writes
    ''' that code, so a row made by the lead insert gets a name here only if the column's default
    ''' matches a master row.
    ''' </summary>
    Public Const itmNATIONALITY_NM As String = "NATIONALITY_NM"
    ''' <summary>
    ''' This name is joined on DOMICILE_ADDRESS_CD = PREFECTURE_CD, so a domicile code with no
    ''' MTM_PREFECTURE row yields NULL here.
    ''' </summary>
    Public Const itmDOMICILE_PREFECTURE_NM As String = "DOMICILE_PREFECTURE_NM"
    ''' <summary>
    ''' CONTACT_RELATION_NM is joined on CONTACT_RELATION = RELATION_CD. An unknown relation code
    ''' leaves it NULL while the code itself is still returned.
    ''' </summary>
    Public Const itmCONTACT_RELATION_NM As String = "CONTACT_RELATION_NM"

    '== DB Prameter Name ==
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmPATIENT_NM As String = "@PATIENT_NM"
    Public Const prmPATIENT_KNM As String = "@PATIENT_KNM"
    Public Const prmPREVIOUS1_NM As String = "@PREVIOUS1_NM"
    Public Const prmPREVIOUS1_KNM As String = "@PREVIOUS1_KNM"
    Public Const prmPREVIOUS2_NM As String = "@PREVIOUS2_NM"
    Public Const prmPREVIOUS2_KNM As String = "@PREVIOUS2_KNM"
    Public Const prmGENDER_CD As String = "@GENDER_CD"
    Public Const prmBIRTH_DT As String = "@BIRTH_DT"
    ''' <summary>
    ''' The parameters from BLOODTYPE_CD through MENOPAUSE_AGE and from NATIONALITY_CD through
    ''' CONTACT_ADDRESS, plus DATA_CAPTURE_DT, appear only in sqlInsBasicInfo_InsRec. The lead
    ''' insert and the update fragments do not need them bound.
    ''' </summary>
    Public Const prmBLOODTYPE_CD As String = "@BLOODTYPE_CD"
    Public Const prmRH_CD As String = "@RH_CD"
    Public Const prmBLOOD_TRAN_CHK As String = "@BLOOD_TRAN_CHK"
    Public Const prmRELATION_PATIENT_NO As String = "@RELATION_PATIENT_NO"
    Public Const prmSMOKING_CHK As String = "@SMOKING_CHK"
    Public Const prmSMOKING_START_AGE As String = "@SMOKING_START_AGE"
    Public Const prmSMOKING_END_AGE As String = "@SMOKING_END_AGE"
    Public Const prmSMOKING_COUNT As String = "@SMOKING_COUNT"
    Public Const prmSMOKING_AGE As String = "@SMOKING_AGE"
    Public Const prmDRINKING_CHK As String = "@DRINKING_CHK"
    Public Const prmPREGNANCY_CHK As String = "@PREGNANCY_CHK"
    Public Const prmPREGNANCY_COUNT As String = "@PREGNANCY_COUNT"
    Public Const prmCB_CHK As String = "@CB_CHK"
    Public Const prmCB_COUNT As String = "@CB_COUNT"
    Public Const prmMENARCHE_AGE As String = "@MENARCHE_AGE"
    Public Const prmMENOPAUSE_AGE As String = "@MENOPAUSE_AGE"
    Public Const prmREMARKS As String = "@REMARKS"
    Public Const prmFIRSTHSPVST_DT As String = "@FIRSTHSPVST_DT"
    Public Const prmLASTHSPVST_DT As String = "@LASTHSPVST_DT"
    Public Const prmLASTDEPT_CD As String = "@LASTDEPT_CD"
    Public Const prmLASTLEFTHSP_DT As String = "@LASTLEFTHSP_DT"
    Public Const prmNATIONALITY_CD As String = "@NATIONALITY_CD"
    Public Const prmDOMICILE_ADDRESS_CD As String = "@DOMICILE_ADDRESS_CD"
    Public Const prmDOMICILE_ADDRESS As String = "@DOMICILE_ADDRESS"
    Public Const prmCONTACT_PATIENT_NM As String = "@CONTACT_PATIENT_NM"
    Public Const prmCONTACT_RELATION As String = "@CONTACT_RELATION"
    Public Const prmCONTACT_ZIP_CD As String = "@CONTACT_ZIP_CD"
    Public Const prmCONTACT_TELNUMBER As String = "@CONTACT_TELNUMBER"
    Public Const prmCONTACT_ADDRESS As String = "@CONTACT_ADDRESS"
    ''' <summary>
    ''' NEW_REG_DT is bound only for the two inserts. The update fragments have no slot for it.
    ''' </summary>
    Public Const prmNEW_REG_DT As String = "@NEW_REG_DT"
    Public Const prmDATA_CAPTURE_DT As String = "@DATA_CAPTURE_DT"
    ''' <summary>
    ''' sqlUpdBasicInfo_LendRec_Gx opens the UPDATE, and each optional fragment begins with a comma.
    ''' sqlUpdBasicInfo_LendRec_Gx_Last adds these two stamp parameters and the WHERE on PATIENT_NO,
    ''' so Gx must come first and Gx_Last last. For example, Gx &amp; Gx_Gender &amp; Gx_Last
    ''' updates the name, kana name, gender and stamp. The WHERE lives only in Gx_Last, so leaving
    ''' Gx_Last off would let the UPDATE reach every row.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '== チェック　SQL ==
    Public Const sqlExist As String =
                "SELECT " & itmPATIENT_NO & ", " & itmPATIENT_NM & _
                " FROM QUAVOTEC_BASICINFO " & _
                " WHERE PATIENT_NO = @PATIENT_NO"

    '== 1レコード検索 SQL ==
    Public Const sqlBasicInfo_OneRec As String =
                "SELECT " & itmPATIENT_NO & _
                " , " & itmPATIENT_NM & _
                " , " & itmPATIENT_KNM & _
                " , " & itmPREVIOUS1_NM & _
                " , " & itmPREVIOUS1_KNM & _
                " , " & itmPREVIOUS2_NM & _
                " , " & itmPREVIOUS2_KNM & _
                " , " & itmGENDER_CD & _
                " , " & itmBIRTH_DT & _
                " , " & itmBLOODTYPE_CD & _
                " , " & itmRH_CD & _
                " , " & itmBLOOD_TRAN_CHK & _
                " , " & itmRELATION_PATIENT_NO & _
                " , " & itmSMOKING_CHK & _
                " , " & itmSMOKING_START_AGE & _
                " , " & itmSMOKING_END_AGE & _
                " , " & itmSMOKING_COUNT & _
                " , " & itmSMOKING_AGE & _
                " , " & itmDRINKING_CHK & _
                " , " & itmPREGNANCY_CHK & _
                " , " & itmPREGNANCY_COUNT & _
                " , " & itmCB_CHK & _
                " , " & itmCB_COUNT & _
                " , " & itmMENARCHE_AGE & _
                " , " & itmMENOPAUSE_AGE & _
                " , " & itmREMARKS & _
                " , " & itmFIRSTHSPVST_DT & _
                " , " & itmLASTHSPVST_DT & _
                " , " & itmLASTDEPT_CD & _
                " , " & itmLASTLEFTHSP_DT & _
                " , " & itmNATIONALITY_CD & _
                " , " & itmDOMICILE_ADDRESS_CD & _
                " , " & itmDOMICILE_ADDRESS & _
                " , " & itmCONTACT_PATIENT_NM & _
                " , " & itmCONTACT_RELATION & _
                " , " & itmCONTACT_ZIP_CD & _
                " , " & itmCONTACT_TELNUMBER & _
                " , " & itmCONTACT_ADDRESS & _
                " , " & itmNEW_REG_DT & _
                " , " & itmDATA_CAPTURE_DT & _
                " , " & itmLASTUPDUSER_CD & _
                " , " & itmLASTUPD_DT & _
                " FROM QUAVOTEC_BASICINFO" & _
                " WHERE " & itmPATIENT_NO & " = " & prmPATIENT_NO

    '== 1レコード検索(複数テーブル) SQL ==
    Public Const sqlBasicInfo_Plus_OneRec As String =
                "SELECT" & _
                " A.PATIENT_NO" & _
                " , A.PATIENT_NM" & _
                " , A.PATIENT_KNM" & _
                " , A.PREVIOUS1_NM" & _
                " , A.PREVIOUS1_KNM" & _
                " , A.PREVIOUS2_NM" & _
                " , A.PREVIOUS2_KNM" & _
                " , A.GENDER_CD" & _
                " , A.BIRTH_DT" & _
                " , A.BLOODTYPE_CD" & _
                " , A.RH_CD" & _
                " , A.BLOOD_TRAN_CHK" & _
                " , A.RELATION_PATIENT_NO" & _
                " , A.SMOKING_CHK" & _
                " , A.SMOKING_START_AGE" & _
                " , A.SMOKING_END_AGE" & _
                " , A.SMOKING_COUNT" & _
                " , A.SMOKING_AGE" & _
                " , A.DRINKING_CHK" & _
                " , A.PREGNANCY_CHK" & _
                " , A.PREGNANCY_COUNT" & _
                " , A.CB_CHK" & _
                " , A.CB_COUNT" & _
                " , A.MENARCHE_AGE" & _
                " , A.MENOPAUSE_AGE" & _
                " , A.REMARKS" & _
                " , A.FIRSTHSPVST_DT" & _
                " , A.LASTHSPVST_DT" & _
                " , A.LASTDEPT_CD" & _
                " , A.LASTLEFTHSP_DT" & _
                " , A.NATIONALITY_CD" & _
                " , A.DOMICILE_ADDRESS_CD" & _
                " , A.DOMICILE_ADDRESS" & _
                " , A.CONTACT_PATIENT_NM" & _
                " , A.CONTACT_RELATION" & _
                " , A.CONTACT_ZIP_CD" & _
                " , A.CONTACT_TELNUMBER" & _
                " , A.CONTACT_ADDRESS" & _
                " , A.NEW_REG_DT" & _
                " , A.DATA_CAPTURE_DT" & _
                " , A.LASTUPDUSER_CD" & _
                " , A.LASTUPD_DT" & _
                " , B.GENDER_NM" & _
                " , C.BLOODTYPE_NM" & _
                " , D.RH_NM" & _
                " , E.CHK_NM AS BLOOD_TRAN_CHK_NM" & _
                " , F.SMOKING_CHK_NM" & _
                " , G.CHK_NM AS DRINKING_CHK_NM" & _
                " , H.CHK_NM AS PREGNANCY_CHK_NM" & _
                " , I.CHK_NM AS CB_CHK_NM" & _
                " , J.DEPT_NM AS LASTDEPT_NM" & _
                " , K.NATIONALITY_NM" & _
                " , L.PREFECTURE_NM AS DOMICILE_PREFECTURE_NM" & _
                " , M.RELATION_NM AS CONTACT_RELATION_NM" & _
                " FROM QUAVOTEC_BASICINFO A" & _
                " LEFT JOIN XTM_GENDER B ON A.GENDER_CD = B.GENDER_CD" & _
                " LEFT JOIN MTM_BLOODTYPE C ON A.BLOODTYPE_CD = C.BLOODTYPE_CD" & _
                " LEFT JOIN MTM_RH D ON A.RH_CD = D.RH_CD" & _
                " LEFT JOIN XTM_CHK E ON A.BLOOD_TRAN_CHK = E.CHK_CD" & _
                " LEFT JOIN MTM_SMOKING_CHK F ON A.SMOKING_CHK = F.SMOKING_CHK_CD" & _
                " LEFT JOIN XTM_CHK G ON A.DRINKING_CHK = G.CHK_CD" & _
                " LEFT JOIN XTM_CHK H ON A.PREGNANCY_CHK = H.CHK_CD" & _
                " LEFT JOIN XTM_CHK I ON A.CB_CHK = I.CHK_CD" & _
                " LEFT JOIN MTM_DEPT J ON A.LASTDEPT_CD = J.DEPT_CD" & _
                " LEFT JOIN MTM_NATIONALITY K ON A.NATIONALITY_CD = K.NATIONALITY_CD" & _
                " LEFT JOIN MTM_PREFECTURE L ON A.DOMICILE_ADDRESS_CD = L.PREFECTURE_CD" & _
                " LEFT JOIN MTM_RELATION M ON A.CONTACT_RELATION = M.RELATION_CD" & _
                " WHERE A.PATIENT_NO = @PATIENT_NO"

    '== 挿入(全件指定の場合) SQL ==
    Public Const sqlInsBasicInfo_InsRec As String =
                "INSERT INTO QUAVOTEC_BASICINFO ( " & _
                itmPATIENT_NO & ", " & _
                itmPATIENT_NM & ", " & _
                itmPATIENT_KNM & ", " & _
                itmPREVIOUS1_NM & ", " & _
                itmPREVIOUS1_KNM & ", " & _
                itmPREVIOUS2_NM & ", " & _
                itmPREVIOUS2_KNM & ", " & _
                itmGENDER_CD & ", " & _
                itmBIRTH_DT & ", " & _
                itmBLOODTYPE_CD & ", " & _
                itmRH_CD & ", " & _
                itmBLOOD_TRAN_CHK & ", " & _
                itmRELATION_PATIENT_NO & ", " & _
                itmSMOKING_CHK & ", " & _
                itmSMOKING_START_AGE & ", " & _
                itmSMOKING_END_AGE & ", " & _
                itmSMOKING_COUNT & ", " & _
                itmSMOKING_AGE & ", " & _
                itmDRINKING_CHK & ", " & _
                itmPREGNANCY_CHK & ", " & _
                itmPREGNANCY_COUNT & ", " & _
                itmCB_CHK & ", " & _
                itmCB_COUNT & ", " & _
                itmMENARCHE_AGE & ", " & _
                itmMENOPAUSE_AGE & ", " & _
                itmREMARKS & ", " & _
                itmFIRSTHSPVST_DT & ", " & _
                itmLASTHSPVST_DT & ", " & _
                itmLASTDEPT_CD & ", " & _
                itmLASTLEFTHSP_DT & ", " & _
                itmNATIONALITY_CD & ", " & _
                itmDOMICILE_ADDRESS_CD & ", " & _
                itmDOMICILE_ADDRESS & ", " & _
                itmCONTACT_PATIENT_NM & ", " & _
                itmCONTACT_RELATION & ", " & _
                itmCONTACT_ZIP_CD & ", " & _
                itmCONTACT_TELNUMBER & ", " & _
                itmCONTACT_ADDRESS & ", " & _
                itmNEW_REG_DT & ", " & _
                itmDATA_CAPTURE_DT & ", " & _
                itmLASTUPDUSER_CD & ", " & _
                itmLASTUPD_DT & ")" & _
                " VALUES (" & _
                prmPATIENT_NO & "," & _
                prmPATIENT_NM & "," & _
                prmPATIENT_KNM & "," & _
                prmPREVIOUS1_NM & "," & _
                prmPREVIOUS1_KNM & "," & _
                prmPREVIOUS2_NM & "," & _
                prmPREVIOUS2_KNM & "," & _
                prmGENDER_CD & "," & _
                prmBIRTH_DT & "," & _
                prmBLOODTYPE_CD & "," & _
                prmRH_CD & "," & _
                prmBLOOD_TRAN_CHK & "," & _
                prmRELATION_PATIENT_NO & "," & _
                prmSMOKING_CHK & "," & _
                prmSMOKING_START_AGE & "," & _
                prmSMOKING_END_AGE & "," & _
                prmSMOKING_COUNT & "," & _
                prmSMOKING_AGE & "," & _
                prmDRINKING_CHK & "," & _
                prmPREGNANCY_CHK & "," & _
                prmPREGNANCY_COUNT & "," & _
                prmCB_CHK & "," & _
                prmCB_COUNT & "," & _
                prmMENARCHE_AGE & "," & _
                prmMENOPAUSE_AGE & "," & _
                prmREMARKS & "," & _
                prmFIRSTHSPVST_DT & "," & _
                prmLASTHSPVST_DT & "," & _
                prmLASTDEPT_CD & "," & _
                prmLASTLEFTHSP_DT & "," & _
                prmNATIONALITY_CD & "," & _
                prmDOMICILE_ADDRESS_CD & "," & _
                prmDOMICILE_ADDRESS & "," & _
                prmCONTACT_PATIENT_NM & "," & _
                prmCONTACT_RELATION & "," & _
                prmCONTACT_ZIP_CD & "," & _
                prmCONTACT_TELNUMBER & "," & _
                prmCONTACT_ADDRESS & "," & _
                prmNEW_REG_DT & "," & _
                prmDATA_CAPTURE_DT & "," & _
                prmLASTUPDUSER_CD & "," & _
                prmLASTUPD_DT & ")"

    '== 挿入(新規登録時) SQL ==
    Public Const sqlInsBasicInfo_LeadRec As String =
                "INSERT INTO QUAVOTEC_BASICINFO ( " & _
                itmPATIENT_NO & ", " & _
                itmPATIENT_NM & ", " & _
                itmPATIENT_KNM & ", " & _
                itmPREVIOUS1_NM & ", " & _
                itmPREVIOUS1_KNM & ", " & _
                itmPREVIOUS2_NM & ", " & _
                itmPREVIOUS2_KNM & ", " & _
                itmGENDER_CD & ", " & _
                itmBIRTH_DT & ", " & _
                itmREMARKS & ", " & _
                itmFIRSTHSPVST_DT & ", " & _
                itmLASTHSPVST_DT & "," & _
                itmLASTDEPT_CD & ", " & _
                itmLASTLEFTHSP_DT & ", " & _
                itmNEW_REG_DT & ", " & _
                itmLASTUPDUSER_CD & ", " & _
                itmLASTUPD_DT & ")" & _
                " VALUES (" & _
                prmPATIENT_NO & "," & _
                prmPATIENT_NM & "," & _
                prmPATIENT_KNM & "," & _
                prmPREVIOUS1_NM & "," & _
                prmPREVIOUS1_KNM & "," & _
                prmPREVIOUS2_NM & "," & _
                prmPREVIOUS2_KNM & "," & _
                prmGENDER_CD & "," & _
                prmBIRTH_DT & "," & _
                prmREMARKS & "," & _
                prmFIRSTHSPVST_DT & "," & _
                prmLASTHSPVST_DT & "," & _
                prmLASTDEPT_CD & "," & _
                prmLASTLEFTHSP_DT & "," & _
                prmNEW_REG_DT & "," & _
                prmLASTUPDUSER_CD & "," & _
                prmLASTUPD_DT & ")"

    '== 更新 検索条件(以外)による テンプレート ==
    ''' <summary>
    ''' 更新 検索条件(以外)による テンプレート
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpdBasicInfo_LendRec_Gx As String = _
                "UPDATE QUAVOTEC_BASICINFO SET " & _
                " " & itmPATIENT_NM & "=" & prmPATIENT_NM & _
                "," & itmPATIENT_KNM & "=" & prmPATIENT_KNM
    ''' <summary>
    ''' 更新 検索条件(以外)による テンプレート(PREVIOUS項目)
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpdBasicInfo_LendRec_Gx_Previous As String = _
                "," & itmPREVIOUS1_NM & "=" & prmPREVIOUS1_NM & _
                "," & itmPREVIOUS1_KNM & "=" & prmPREVIOUS1_KNM & _
                "," & itmPREVIOUS2_NM & "=" & prmPREVIOUS2_NM & _
                "," & itmPREVIOUS2_KNM & "=" & prmPREVIOUS2_KNM
    ''' <summary>
    ''' 更新 検索条件(以外)による テンプレート(Gender項目)
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpdBasicInfo_LendRec_Gx_Gender As String = _
                "," & itmGENDER_CD & "=" & prmGENDER_CD
    ''' <summary>
    ''' 更新 検索条件(以外)による テンプレート(誕生日)
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpdBasicInfo_LendRec_Gx_Birth As String = _
                "," & itmBIRTH_DT & "=" & prmBIRTH_DT
    ''' <summary>
    ''' 更新 検索条件(以外)による テンプレート(システム項目)
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpdBasicInfo_LendRec_Gx_Last As String = _
                "," & itmLASTUPDUSER_CD & "=" & prmLASTUPDUSER_CD & _
                "," & itmLASTUPD_DT & "=" & prmLASTUPD_DT & _
                " WHERE " & _
                " " & itmPATIENT_NO & "=" & prmPATIENT_NO

    '== 削除 SQL ==
    Public Const sqlDelDoctor As String = "DELETE FROM LORRIRIA_DOCTOR WHERE PATIENT_NO=@PATIENT_NO"               '外来医師歴
    ''' <summary>
    ''' Each delete removes every row of its table for the patient. It affects zero rows when there
    ''' are none, so running it on a patient without such data is not an error. These constants run
    ''' nothing on their own; the caller decides the order and whether they share one transaction.
    ''' </summary>
    Public Const sqlDelMed_cost As String = "DELETE FROM LORRIRIA_MED_COST WHERE PATIENT_NO=@PATIENT_NO"           '医療費情報
    Public Const sqlDelCh As String = "DELETE FROM LORRIRIA_CH WHERE PATIENT_NO=@PATIENT_NO"                       'C型肝炎登録
    Public Const sqlDelDeath As String = "DELETE FROM LORRIRIA_DEATH WHERE PATIENT_NO=@PATIENT_NO"                 '死亡情報
    Public Const sqlDelOther_dept As String = "DELETE FROM LORRIRIA_OTHER_DEPT WHERE PATIENT_NO=@PATIENT_NO"       '他科受診情報
    Public Const sqlDelHsp As String = "DELETE FROM LORRIRIA_HSP WHERE PATIENT_NO=@PATIENT_NO"                     '入院服用
    Public Const sqlDelWard As String = "DELETE FROM LORRIRIA_WARD WHERE PATIENT_NO=@PATIENT_NO"                   '病棟転科
    Public Const sqlDelOpe_doctor As String = "DELETE FROM LORRIRIA_OPE_DOCTOR WHERE PATIENT_NO=@PATIENT_NO"       '実施医
    Public Const sqlDelOpe As String = "DELETE FROM LORRIRIA_OPE WHERE PATIENT_NO=@PATIENT_NO"                     '手術／処置
    Public Const sqlDelDisease As String = "DELETE FROM LORRIRIA_DISEASE WHERE PATIENT_NO=@PATIENT_NO"             '疾患
    Public Const sqlDelPath As String = "DELETE FROM LORRIRIA_PATH WHERE PATIENT_NO=@PATIENT_NO"                   '病理所見
    Public Const sqlDelEmergency As String = "DELETE FROM LORRIRIA_EMERGENCY WHERE PATIENT_NO=@PATIENT_NO"         '救急
    Public Const sqlDelTest As String = "DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO=@PATIENT_NO"                   '検査
    Public Const sqlDelCare As String = "DELETE FROM LORRIRIA_CARE WHERE PATIENT_NO=@PATIENT_NO"                   'フォローアップ
    Public Const sqlDelCb_child As String = "DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO=@PATIENT_NO"           'チャイルドボードマスタ
    Public Const sqlDelCb_sb As String = "DELETE FROM LORRIRIA_CB_SB WHERE PATIENT_NO=@PATIENT_NO"                 'スモールボードマスタ
    ''' <summary>
    ''' LORRIRIA_CB, LORRIRIA_CB_CHILD and LORRIRIA_CB_SB each have their own delete. Running only
    ''' one of them leaves the other two tables' rows for the patient as they were.
    ''' </summary>
    Public Const sqlDelCb As String = "DELETE FROM LORRIRIA_CB WHERE PATIENT_NO=@PATIENT_NO"                       'キャンサーボード
    Public Const sqlDelAsst1 As String = "DELETE FROM LORRIRIA_ASST1 WHERE PATIENT_NO=@PATIENT_NO"                 'アシスト１情報
    Public Const sqlDelAsst2 As String = "DELETE FROM LORRIRIA_ASST2 WHERE PATIENT_NO=@PATIENT_NO"                 'アシスト２情報
    Public Const sqlDelMed_cost_details As String = "DELETE FROM LORRIRIA_MED_COST_DETAILS WHERE PATIENT_NO=@PATIENT_NO" '医療費明細
    Public Const sqlDelInspect As String = "DELETE FROM LORRIRIA_INSPECT WHERE PATIENT_NO=@PATIENT_NO"             '院内情報
    ''' <summary>
    ''' LORRIRIA_LEND, LORRIRIA_LENDITM and LTI_LENDINFO below are three separate deletes. No
    ''' statement here links them, so each must run for all lending rows of the patient to go.
    ''' </summary>
    Public Const sqlDelLend As String = "DELETE FROM LORRIRIA_LEND WHERE PATIENT_NO=@PATIENT_NO"                   '貸出情報
    Public Const sqlDelLenditm As String = "DELETE FROM LORRIRIA_LENDITM WHERE PATIENT_NO=@PATIENT_NO"             '貸出項目情報
    Public Const sqlDelDpc As String = "DELETE FROM LORRIRIA_DPC WHERE PATIENT_NO=@PATIENT_NO"                     'ＤＰＣ病名
    ''' <summary>
    ''' After this runs, sqlExist and both single-record selects return no rows for the patient.
    ''' </summary>
    Public Const sqlDelBasicinfo As String = "DELETE FROM QUAVOTEC_BASICINFO WHERE PATIENT_NO=@PATIENT_NO"         'BasicInfoマスタ
    ''' <summary>
    ''' The last three deletes reach tables outside the LORRIRIA set. sqlDelBasicinfo removes none
    ''' of the rows they target.
    ''' </summary>
    Public Const sqlDelLendinfo As String = "DELETE FROM LTI_LENDINFO WHERE PATIENT_NO=@PATIENT_NO"           '貸出履歴情報
    Public Const sqlDelMngiteminfo As String = "DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO=@PATIENT_NO"     '病名選択状況
    ''' <summary>
    ''' XTM_SUBJECT_CONSULTATION is filtered by PATIENT_NO, unlike the XTM tables used as lookups in
    ''' sqlBasicInfo_Plus_OneRec. Its rows are therefore per patient and are cleared together with
    ''' the patient.
    ''' </summary>
    Public Const sqlDelSuject_Consultation As String = "DELETE FROM XTM_SUBJECT_CONSULTATION WHERE PATIENT_NO=@PATIENT_NO"  'テーマ・PT情報を削除

#End Region


End Class
