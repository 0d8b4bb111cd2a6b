''' <summary>
''' SQL文定義処理(XSX_STOCK⇒LTI_MNGITEMINFO)
''' </summary>
Public NotInheritable Class sqlLTI_MNGITEMINFO

    ' カラム定数定義
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' MNGITEM_CD is the join key that scopes almost every master lookup in the joined queries.
    ''' LTM_MNGITEM, LTM_DIV1, LTM_DIV2, the keep-location, status and both LTM_LENDCMB joins all
    ''' match on A.MNGITEM_CD, so the same DIV1_CD or status code stored under two different items
    ''' resolves to two different names. Together with PATIENT_NO and SERIAL_NO it forms the
    ''' three-part filter that sqlSel_MngInfo, sqlMngiteminfo_MngitemOneRec and sqlALL_MnginfoOneRec
    ''' use to pick out a single entry.
    ''' </summary>
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
    ''' <summary>
    ''' SERIAL_NO numbers a patient's entries within one management item. sqlSel_MngInfo_Serial
    ''' returns every SERIAL_NO for a patient and item pair, with no ORDER BY, so callers get them
    ''' in no defined order. strSqlMaxSerialNo returns only the highest. In the full-listing
    ''' queries, SERIAL_NO is also the fallback value of VOLUMEKEY_PARENT when VOLUMEKEY is NULL.
    ''' </summary>
    Public Const itmSERIAL_NO As String = "SERIAL_NO"
    ''' <summary>
    ''' BYOREKI_NO is what the three duplicate-check queries count, always within one MNGITEM_CD.
    ''' chk1 counts rows of other patients with the same number. chk2 also counts the same patient's
    ''' rows under a different DIV1_CD. chk3 also counts a different DIV2_CD. For example, take
    ''' patient P1, item X, DIV1 'A' and number 100, with an existing row P1/X/'B'/100. That row
    ''' gives chk1 = 0 but chk2 = 1, because its DIV1_CD differs.
    ''' </summary>
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
    Public Const itmDIV1_CD As String = "DIV1_CD"
    ''' <summary>
    ''' DIV2_CD follows the same rule as DIV1_CD, but is driven by DIV2TEXT_FLG and looked up in
    ''' LTM_DIV2 (alias D). Only chk3 compares it, which adds a third OR branch to the duplicate
    ''' count.
    ''' </summary>
    Public Const itmDIV2_CD As String = "DIV2_CD"
    Public Const itmFIRSTRECEIVING_DT As String = "FIRSTRECEIVING_DT"
    Public Const itmLASTRECEIVING_DT As String = "LASTRECEIVING_DT"
    ''' <summary>
    ''' RECIPIENT_CD joins XTM_STAFF as G and fills the REP_ staff columns. G's STAFFDIV_CD and
    ''' STAFFOPK_CD then drive the K and M joins. If the code has no staff row, every REP_ column,
    ''' including the division and OPK names, comes back NULL.
    ''' </summary>
    Public Const itmRECIPIENT_CD As String = "RECIPIENT_CD"
    ''' <summary>
    ''' KEEPLCT_CD is resolved in LTM_MNGITEMKEEPLCT (alias E) by item and code together. A location
    ''' code that is valid for one item but not for this one therefore yields NULL KEEPLCT_NM
    ''' instead of another item's name.
    ''' </summary>
    Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
    ''' <summary>
    ''' MNGSTATUS_CD is resolved in LTM_MNGITEMMNGSTATUS (alias F) by item and code. This join
    ''' supplies the status name, its color, its display order and both FIXED_CD columns.
    ''' </summary>
    Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
    ''' <summary>
    ''' REMARKS always means the entry's own A.REMARKS. The patient master's REMARKS column is
    ''' renamed PAT_REMARKS so that both can coexist in one result row.
    ''' </summary>
    Public Const itmREMARKS As String = "REMARKS"
    Public Const itmDATE1 As String = "DATE1"
    Public Const itmDATE2 As String = "DATE2"
    ''' <summary>
    ''' DOCTOR_CD joins XTM_STAFF a second time, as H, independently of RECIPIENT_CD. It fills the
    ''' DOC_ columns, and H's division and OPK codes drive the L and N joins. A missing staff row
    ''' leaves all DOC_ values NULL.
    ''' </summary>
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
    Public Const itmMNGITEMCMB1 As String = "MNGITEMCMB1"
    Public Const itmMNGITEMCMB2 As String = "MNGITEMCMB2"
    Public Const itmMNGITEMTEXT1 As String = "MNGITEMTEXT1"
    Public Const itmMNGITEMTEXT2 As String = "MNGITEMTEXT2"
    Public Const itmMNGITEMCHK1 As String = "MNGITEMCHK1"
    Public Const itmMNGITEMCHK2 As String = "MNGITEMCHK2"
    Public Const itmMNGITEMCHK3 As String = "MNGITEMCHK3"
    Public Const itmMNGITEMCHK4 As String = "MNGITEMCHK4"
    Public Const itmVOLUMEKEY As String = "VOLUMEKEY"
    ''' <summary>
    ''' VOLUMEKEY_PARENT is computed only in the two sqlALL queries. It takes VOLUMEKEY, or
    ''' SERIAL_NO when VOLUMEKEY is NULL. For example, serial 3 with a NULL VOLUMEKEY gives 3, and
    ''' serial 7 with VOLUMEKEY 3 also gives 3, so a parent and its children share one value.
    ''' </summary>
    Public Const itmVOLUMEKEY_PARENT As String = "VOLUMEKEY_PARENT"
    ''' <summary>
    ''' PERM_PRESERV_FLG is selected only by sqlALL_Mnginfo and sqlALL_MnginfoOneRec. A row read
    ''' through sqlMngiteminfo_MngitemOneRec or the patient queries has no such column.
    ''' </summary>
    Public Const itmPERM_PRESERV_FLG As String = "PERM_PRESERV_FLG"
    Public Const itmMNGITEM_NM As String = "MNGITEM_NM"
    Public Const itmMNGITEM_RNM As String = "MNGITEM_RNM"
    Public Const itmDIV1TITLE As String = "DIV1TITLE"
    Public Const itmDIV1TITLE_RNM As String = "DIV1TITLE_RNM"
    Public Const itmDIV1TEXT_FLG As String = "DIV1TEXT_FLG"
    Public Const itmDIV2TITLE As String = "DIV2TITLE"
    Public Const itmDIV2TITLE_RNM As String = "DIV2TITLE_RNM"
    Public Const itmDIV2TEXT_FLG As String = "DIV2TEXT_FLG"
    Public Const itmDATE1TITLE As String = "DATE1TITLE"
    Public Const itmDATE1TITLE_RNM As String = "DATE1TITLE_RNM"
    Public Const itmDATE1NEED_FLG As String = "DATE1NEED_FLG"
    Public Const itmDATE2TITLE As String = "DATE2TITLE"
    Public Const itmDATE2TITLE_RNM As String = "DATE2TITLE_RNM"
    Public Const itmDATE2NEED_FLG As String = "DATE2NEED_FLG"
    Public Const itmBYOREKINONEED_FLG As String = "BYOREKINONEED_FLG"
    Public Const itmMNGITEMCMB1TITLE As String = "MNGITEMCMB1TITLE"
    Public Const itmMNGITEMCMB1TITLE_RNM As String = "MNGITEMCMB1TITLE_RNM"
    Public Const itmMNGITEMCMB2TITLE As String = "MNGITEMCMB2TITLE"
    Public Const itmMNGITEMCMB2TITLE_RNM As String = "MNGITEMCMB2TITLE_RNM"
    Public Const itmMNGITEMTEXT1TITLE As String = "MNGITEMTEXT1TITLE"
    Public Const itmMNGITEMTEXT1TITLE_RNM As String = "MNGITEMTEXT1TITLE_RNM"
    Public Const itmMNGITEMTEXT2TITLE As String = "MNGITEMTEXT2TITLE"
    Public Const itmMNGITEMTEXT2TITLE_RNM As String = "MNGITEMTEXT2TITLE_RNM"
    Public Const itmMNGITEMCHK1TITLE As String = "MNGITEMCHK1TITLE"
    Public Const itmMNGITEMCHK1TITLE_RNM As String = "MNGITEMCHK1TITLE_RNM"
    Public Const itmMNGITEMCHK1TITLE1 As String = "MNGITEMCHK1TITLE1"
    Public Const itmMNGITEMCHK2TITLE As String = "MNGITEMCHK2TITLE"
    Public Const itmMNGITEMCHK2TITLE_RNM As String = "MNGITEMCHK2TITLE_RNM"
    Public Const itmMNGITEMCHK2TITLE1 As String = "MNGITEMCHK2TITLE1"
    Public Const itmMNGITEMCHK3TITLE As String = "MNGITEMCHK3TITLE"
    Public Const itmMNGITEMCHK3TITLE_RNM As String = "MNGITEMCHK3TITLE_RNM"
    Public Const itmMNGITEMCHK3TITLE1 As String = "MNGITEMCHK3TITLE1"
    Public Const itmMNGITEMCHK4TITLE As String = "MNGITEMCHK4TITLE"
    Public Const itmMNGITEMCHK4TITLE_RNM As String = "MNGITEMCHK4TITLE_RNM"
    Public Const itmMNGITEMCHK4TITLE1 As String = "MNGITEMCHK4TITLE1"
    ''' <summary>
    ''' The item color columns are aliased because LTM_MNGITEMMNGSTATUS also has COLOR_CD_R,
    ''' COLOR_CD_G and COLOR_CD_B. Without the MNGITEM_ and STATUS_ prefixes, the full-listing
    ''' result would contain several columns with the same name.
    ''' </summary>
    Public Const itmMNGITEM_COLOR_R As String = "MNGITEM_COLOR_R"
    Public Const itmMNGITEM_COLOR_G As String = "MNGITEM_COLOR_G"
    Public Const itmMNGITEM_COLOR_B As String = "MNGITEM_COLOR_B"
    ''' <summary>
    ''' DSPORDER exists in nearly every joined table, including B, C, D, E, F, G, H, I, J, K, L, M
    ''' and N. Each query therefore renames each one to a prefixed alias like this, and readers of
    ''' the result must use these alias names, not DSPORDER.
    ''' </summary>
    Public Const itmMNGITEM_DSPORDER As String = "MNGITEM_DSPORDER"
    Public Const itmMNGITEM_FIXED_CD1 As String = "MNGITEM_FIXED_CD1"
    Public Const itmDIV1_NM As String = "DIV1_NM"
    Public Const itmDIV1_RNM As String = "DIV1_RNM"
    ''' <summary>
    ''' In text or date mode, DIV1_DSPORDER and DIV1_FIXED_CD1 are forced to NULL even if an
    ''' LTM_DIV1 row happens to match. Code that reads them has to handle NULL for every text-type
    ''' or date-type item.
    ''' </summary>
    Public Const itmDIV1_DSPORDER As String = "DIV1_DSPORDER"
    Public Const itmDIV1_FIXED_CD1 As String = "DIV1_FIXED_CD1"
    Public Const itmDIV2_NM As String = "DIV2_NM"
    Public Const itmDIV2_RNM As String = "DIV2_RNM"
    Public Const itmDIV2_DSPORDER As String = "DIV2_DSPORDER"
    Public Const itmDIV2_FIXED_CD1 As String = "DIV2_FIXED_CD1"
    Public Const itmBYOREKITITLE As String = "BYOREKITITLE"
    Public Const itmBYOREKITITLE_RNM As String = "BYOREKITITLE_RNM"
    Public Const itmDOCTORDSP_FLG As String = "DOCTORDSP_FLG"
    Public Const itmMNGITEMTEXT3TITLE As String = "MNGITEMTEXT3TITLE"
    Public Const itmMNGITEMTEXT3TITLE_RNM As String = "MNGITEMTEXT3TITLE_RNM"
    ''' <summary>
    ''' The keep-location columns come from alias E and exist only in the two sqlALL queries.
    ''' KEEPLCT_NM and KEEPLCT_RNM keep their own names, while E's DSPORDER and FIXED_CD1 are
    ''' renamed with the KEEPLCT_ prefix.
    ''' </summary>
    Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
    Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
    Public Const itmKEEPLCT_DSPORDER As String = "KEEPLCT_DSPORDER"
    Public Const itmKEEPLCT_FIXED_CD1 As String = "KEEPLCT_FIXED_CD1"
    Public Const itmMNGSTATUS_NM As String = "MNGSTATUS_NM"
    Public Const itmMNGSTATUS_RNM As String = "MNGSTATUS_RNM"
    ''' <summary>
    ''' STATUS_COLOR_R, _G and _B are the status master's COLOR_CD values, renamed so they can sit
    ''' alongside the item's colors.
    ''' </summary>
    Public Const itmSTATUS_COLOR_R As String = "STATUS_COLOR_R"
    Public Const itmSTATUS_COLOR_G As String = "STATUS_COLOR_G"
    Public Const itmSTATUS_COLOR_B As String = "STATUS_COLOR_B"
    Public Const itmSTATUS_DSPORDER As String = "STATUS_DSPORDER"
    Public Const itmSTATUS_FIXED_CD1 As String = "STATUS_FIXED_CD1"
    Public Const itmSTATUS_FIXED_CD2 As String = "STATUS_FIXED_CD2"
    ''' <summary>
    ''' The REP_ staff columns are all taken from alias G, the staff row for RECIPIENT_CD, and
    ''' renamed so they do not clash with the DOC_ set taken from H.
    ''' </summary>
    Public Const itmREP_STAFF_NM As String = "REP_STAFF_NM"
    Public Const itmREP_STAFF_KNM As String = "REP_STAFF_KNM"
    ''' <summary>
    ''' The value of REP_SATFF_DIV is G.STAFFDIV_CD, the same code that the K join uses to fetch
    ''' REP_DIV_NM and REP_DIV_RNM. Callers reading the raw code must use this name exactly as
    ''' written.
    ''' </summary>
    Public Const itmREP_SATFF_DIV As String = "REP_SATFF_DIV"
    Public Const itmREP_STAFF_OPK As String = "REP_STAFF_OPK"
    Public Const itmREP_NONDSP_FLG As String = "REP_NONDSP_FLG"
    Public Const itmREP_DSPORDER As String = "REP_DSPORDER"
    Public Const itmREP_NONPRINT_FLG As String = "REP_NONPRINT_FLG"
    ''' <summary>
    ''' The DOC_ staff columns mirror the REP_ set one for one, but are read from alias H, the staff
    ''' row for DOCTOR_CD.
    ''' </summary>
    Public Const itmDOC_STAFF_NM As String = "DOC_STAFF_NM"
    Public Const itmDOC_STAFF_KNM As String = "DOC_STAFF_KNM"
    Public Const itmDOC_SATFF_DIV As String = "DOC_SATFF_DIV"
    Public Const itmDOC_STAFF_OPK As String = "DOC_STAFF_OPK"
    Public Const itmDOC_NONDSP_FLG As String = "DOC_NONDSP_FLG"
    Public Const itmDOC_DSPORDER As String = "DOC_DSPORDER"
    Public Const itmDOC_NONPRINT_FLG As String = "DOC_NONPRINT_FLG"
    ''' <summary>
    ''' LENDCMB1_NM, _RNM and _DSPORDER are LTM_LENDCMB's CMBCNT_NM, CMBCNT_RNM and DSPORDER, taken
    ''' from alias I. The LENDCMB2_ set reads the same three columns from alias J.
    ''' </summary>
    Public Const itmLENDCMB1_NM As String = "LENDCMB1_NM"
    Public Const itmLENDCMB1_RNM As String = "LENDCMB1_RNM"
    Public Const itmLENDCMB1_DSPORDER As String = "LENDCMB1_DSPORDER"
    Public Const itmLENDCMB2_NM As String = "LENDCMB2_NM"
    Public Const itmLENDCMB2_RNM As String = "LENDCMB2_RNM"
    Public Const itmLENDCMB2_DSPORDER As String = "LENDCMB2_DSPORDER"
    ''' <summary>
    ''' REP_DIV_ columns come from XTM_STAFFDIV (alias K), joined through G.STAFFDIV_CD rather than
    ''' any column of the entry itself. They are NULL whenever the recipient has no staff row or
    ''' that staff row has no matching division.
    ''' </summary>
    Public Const itmREP_DIV_NM As String = "REP_DIV_NM"
    Public Const itmREP_DIV_RNM As String = "REP_DIV_RNM"
    Public Const itmREP_DIV_NONDSP As String = "REP_DIV_NONDSP"
    Public Const itmREP_DIV_DSPORDER As String = "REP_DIV_DSPORDER"
    Public Const itmDOC_DIV_NM As String = "DOC_DIV_NM"
    Public Const itmDOC_DIV_RNM As String = "DOC_DIV_RNM"
    Public Const itmDOC_DIV_NONDSP As String = "DOC_DIV_NONDSP"
    Public Const itmDOC_DIV_DSPORDER As String = "DOC_DIV_DSPORDER"
    ''' <summary>
    ''' REP_OPK_ columns and REP_FIXED_CD1 come from XTM_STAFFOPK (alias M), joined through
    ''' G.STAFFOPK_CD. The DOC_OPK_ set and DOC_FIXED_CD1 come from alias N through H in the same
    ''' way.
    ''' </summary>
    Public Const itmREP_OPK_NM As String = "REP_OPK_NM"
    Public Const itmREP_OPK_RNM As String = "REP_OPK_RNM"
    Public Const itmREP_OPK_DSPORDER As String = "REP_OPK_DSPORDER"
    Public Const itmREP_FIXED_CD1 As String = "REP_FIXED_CD1"
    Public Const itmDOC_OPK_NM As String = "DOC_OPK_NM"
    Public Const itmDOC_OPK_RNM As String = "DOC_OPK_RNM"
    Public Const itmDOC_OPK_DSPORDER As String = "DOC_OPK_DSPORDER"
    Public Const itmDOC_FIXED_CD1 As String = "DOC_FIXED_CD1"

    ''' <summary>
    ''' Patient columns come from QUAVOTEC_BASICINFO by a LEFT JOIN. An item row whose patient number has
    ''' no basic-info row is still returned, with these columns NULL. Only the full-listing queries
    ''' return them.
    ''' </summary>
    Public Const itmPATIENT_NM As String = "PATIENT_NM"
    Public Const itmPATIENT_KNM As String = "PATIENT_KNM"
    Public Const itmPREVIOUS1_NM As String = "PREVIOUS1_NM"
    Public Const itmPREVIOUS1_KNM As String = "PREVIOUS1_KNM"
    Public Const itmPREVIOUS2_NM As String = "PREVIOUS2_NM"
    Public Const itmPREVIOUS2_KNM As String = "PREVIOUS2_KNM"
    Public Const itmGENDER_CD As String = "GENDER_CD"
    ''' <summary>
    ''' This comes from XTM_GENDER joined through the patient master's GENDER_CD. It is NULL when
    ''' the patient has no QUAVOTEC_BASICINFO row or the code has no gender row.
    ''' </summary>
    Public Const itmGENDER_NM As String = "GENDER_NM"
    Public Const itmBIRTH_DT As String = "BIRTH_DT"
    ''' <summary>
    ''' PAT_REMARKS is QUAVOTEC_BASICINFO.REMARKS, renamed to avoid a clash with the entry's
    ''' REMARKS.
    ''' </summary>
    Public Const itmPAT_REMARKS As String = "PAT_REMARKS"
    Public Const itmFIRSTHSPVST_DT As String = "FIRSTHSPVST_DT"
    Public Const itmLASTHSPVST_DT As String = "LASTHSPVST_DT"
    Public Const itmLASTLEFTHSP_DT As String = "LASTLEFTHSP_DT"
    Public Const itmNEW_REG_DT As String = "NEW_REG_DT"
    Public Const itmDATA_CAPTURE_DT As String = "DATA_CAPTURE_DT"
    Public Const itmLASTDEPT_CD As String = "LASTDEPT_CD"

    ' パラメータ定数定義
    Public Const prmPATIENT_NO As String = "@" & itmPATIENT_NO
    Public Const prmMNGITEM_CD As String = "@" & itmMNGITEM_CD
    Public Const prmSERIAL_NO As String = "@" & itmSERIAL_NO
    Public Const prmTextType As String = "@TEXTTYPE"
    Public Const prmDateType As String = "@DATETYPE"
    Public Const prmLENDCMB1 As String = "@LENDCMB1"
    Public Const prmLENDCMB2 As String = "@LENDCMB2"
    Public Const prmDIV1_CD As String = "@" & itmDIV1_CD
    Public Const prmDIV2_CD As String = "@" & itmDIV2_CD
    Public Const prmBYOREKI_NO As String = "@" & itmBYOREKI_NO

    ' 条件置き換え用定数定義
    Public Const JOUKEN As String = "#JOUKEN#"

    ' CSV出力用カラム定数
    Public Const CSV_DATA_TYPE As String = "DATA_TYPE"
    ''' <summary>
    ''' The CSV_ column strings equal the corresponding itm constants, so a result column can be
    ''' addressed by either name.
    ''' </summary>
    Public Const CSV_PATIENT_NO As String = "PATIENT_NO"
    Public Const CSV_PATIENT_NM As String = "PATIENT_NM"
    Public Const CSV_PATIENT_KNM As String = "PATIENT_KNM"
    Public Const CSV_GENDER_CD As String = "GENDER_CD"
    Public Const CSV_BIRTH_DT As String = "BIRTH_DT"
    Public Const CSV_FIRSTHSPVST_DT As String = "FIRSTHSPVST_DT"
    Public Const CSV_LASTHSPVST_DT As String = "LASTHSPVST_DT"
    Public Const CSV_LASTDEPT_CD As String = "LASTDEPT_CD"
    Public Const CSV_LASTLEFTHSP_DT As String = "LASTLEFTHSP_DT"


    ''' <summary>
    ''' 管理項目入力情報取得用SQL文(患者1件分)
    ''' </summary>
    Public Const sqlMngiteminfo_PatientOneRec As String = _
    " SELECT PATIENT_NO , MNGITEM_CD ,  SERIAL_NO , BYOREKI_NO , DIV1_CD , DIV2_CD , " & _
    " FIRSTRECEIVING_DT , LASTRECEIVING_DT , RECIPIENT_CD , " & _
    " KEEPLCT_CD , MNGSTATUS_CD , REMARKS , " & _
    " DATE1 , DATE2 , " & _
    " DOCTOR_CD , " & _
    " MNGITEMCMB1 , MNGITEMCMB2 , " & _
    " MNGITEMTEXT1 , MNGITEMTEXT2 , " & _
    " MNGITEMCHK1 , MNGITEMCHK2 , MNGITEMCHK3 , MNGITEMCHK4 , " & _
    " VOLUMEKEY , " & _
    " LASTUPDUSER_CD , LASTUPD_DT " & _
    "  FROM LTI_MNGITEMINFO" & _
    " WHERE" & _
    "  " & itmPATIENT_NO & " =  " & prmPATIENT_NO

    ''' <summary>
    ''' 条件付管理項目入力情報取得用SQL文(患者1件分)
    ''' </summary>
    Public Const sqlMngiteminfo_PatientOneRec_Jouken As String = _
    " SELECT PATIENT_NO , MNGITEM_CD ,  SERIAL_NO , BYOREKI_NO , DIV1_CD , DIV2_CD , " & _
    " FIRSTRECEIVING_DT , LASTRECEIVING_DT , RECIPIENT_CD , " & _
    " KEEPLCT_CD , MNGSTATUS_CD , REMARKS , " & _
    " DATE1 , DATE2 , " & _
    " DOCTOR_CD , " & _
    " MNGITEMCMB1 , MNGITEMCMB2 , " & _
    " MNGITEMTEXT1 , MNGITEMTEXT2 , " & _
    " MNGITEMCHK1 , MNGITEMCHK2 , MNGITEMCHK3 , MNGITEMCHK4 , " & _
    " VOLUMEKEY , " & _
    " LASTUPDUSER_CD , LASTUPD_DT " & _
    "  FROM LTI_MNGITEMINFO" & _
    " WHERE" & _
    "  " & itmPATIENT_NO & " =  " & prmPATIENT_NO & _
    JOUKEN

    ''' <summary>
    ''' 管理項目入力情報取得用SQL文(管理項目単位１件)
    ''' </summary>
    Public Const sqlMngiteminfo_MngitemOneRec As String = _
    " SELECT A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.BYOREKI_NO," & _
           " A.DIV1_CD,A.DIV2_CD,A.FIRSTRECEIVING_DT,A.LASTRECEIVING_DT," & _
           " A.RECIPIENT_CD,A.KEEPLCT_CD,A.MNGSTATUS_CD," & _
           " A.REMARKS,A.DATE1,A.DATE2,A.DOCTOR_CD," & _
           " A.MNGITEMCMB1,A.MNGITEMCMB2,A.MNGITEMTEXT1,A.MNGITEMTEXT2," & _
           " A.MNGITEMCHK1,A.MNGITEMCHK2,A.MNGITEMCHK3,A.MNGITEMCHK4," & _
           " A.VOLUMEKEY," & _
           " B.MNGITEM_NM,B.MNGITEM_RNM," & _
           " B.DIV1TITLE,B.DIV1TITLE_RNM,B.DIV1TEXT_FLG," & _
           " B.DIV2TITLE,B.DIV2TITLE_RNM,B.DIV2TEXT_FLG," & _
           " B.DATE1TITLE,B.DATE1TITLE_RNM,B.DATE1NEED_FLG," & _
           " B.DATE2TITLE,B.DATE2TITLE_RNM,B.DATE2NEED_FLG," & _
           " B.BYOREKINONEED_FLG," & _
           " B.MNGITEMCMB1TITLE,B.MNGITEMCMB1TITLE_RNM,B.MNGITEMCMB2TITLE,B.MNGITEMCMB2TITLE_RNM," & _
           " B.MNGITEMTEXT1TITLE,B.MNGITEMTEXT1TITLE_RNM,B.MNGITEMTEXT2TITLE,B.MNGITEMTEXT2TITLE_RNM," & _
           " B.MNGITEMCHK1TITLE,B.MNGITEMCHK1TITLE_RNM,B.MNGITEMCHK1TITLE1," & _
           " B.MNGITEMCHK2TITLE,B.MNGITEMCHK2TITLE_RNM,B.MNGITEMCHK2TITLE1," & _
           " B.MNGITEMCHK3TITLE,B.MNGITEMCHK3TITLE_RNM,B.MNGITEMCHK3TITLE1," & _
           " B.MNGITEMCHK4TITLE,B.MNGITEMCHK4TITLE_RNM,B.MNGITEMCHK4TITLE1," & _
           " B.COLOR_CD_R AS " & itmMNGITEM_COLOR_R & ",B.COLOR_CD_G AS " & itmMNGITEM_COLOR_G & ",B.COLOR_CD_B AS " & itmMNGITEM_COLOR_B & "," & _
           " B.DSPORDER AS " & itmMNGITEM_DSPORDER & ",B.FIXED_CD1 AS " & itmMNGITEM_FIXED_CD1 & "," & _
           " B.BYOREKITITLE,B.BYOREKITITLE_RNM,B.DOCTORDSP_FLG,B.MNGITEMTEXT3TITLE,B.MNGITEMTEXT3TITLE_RNM, " & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_NM END " & itmDIV1_NM & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_RNM END " & itmDIV1_RNM & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.DSPORDER END " & itmDIV1_DSPORDER & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.FIXED_CD1 END " & itmDIV1_FIXED_CD1 & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_NM END " & itmDIV2_NM & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_RNM END " & itmDIV2_RNM & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.DSPORDER END " & itmDIV2_DSPORDER & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.FIXED_CD1 END " & itmDIV2_FIXED_CD1 & _
     " FROM LTI_MNGITEMINFO A" & _
    " LEFT JOIN LTM_MNGITEM B ON A.MNGITEM_CD=B.MNGITEM_CD" & _
    " LEFT JOIN LTM_DIV1 C ON A.MNGITEM_CD=C.MNGITEM_CD AND A.DIV1_CD=C.DIV1_CD" & _
    " LEFT JOIN LTM_DIV2 D ON A.MNGITEM_CD=D.MNGITEM_CD AND A.DIV2_CD=D.DIV2_CD" & _
    " WHERE" & _
    " A." & itmPATIENT_NO & " =  " & prmPATIENT_NO & _
    " AND A." & itmMNGITEM_CD & " = " & prmMNGITEM_CD & _
    " AND A." & itmSERIAL_NO & " = " & prmSERIAL_NO


    '2021.04.02 INSERT START
    '同一の管理項目をもつレコード情報を取得するためのSQL
    Public Const sqlSel_MngInfo_Children As String =
    " SELECT " & itmPATIENT_NO & ", " & itmMNGITEM_CD & ", " & itmSERIAL_NO &
    " FROM LTI_MNGITEMINFO" &
    " WHERE " &
    itmPATIENT_NO & "=" & prmPATIENT_NO &
    " AND " & itmMNGITEM_CD & "=" & prmMNGITEM_CD &
    " AND " & itmVOLUMEKEY & "=" & prmSERIAL_NO

    '同一の管理項目をもつレコードを取得するためのSQL
    Public Const sqlSel_MngInfo As String =
    " SELECT " & itmPATIENT_NO & ", " & itmMNGITEM_CD & ", " & itmSERIAL_NO &
    " FROM LTI_MNGITEMINFO" &
    " WHERE " &
    itmPATIENT_NO & "=" & prmPATIENT_NO &
    " AND " & itmMNGITEM_CD & "=" & prmMNGITEM_CD &
    " AND " & itmSERIAL_NO & "=" & prmSERIAL_NO
    '2021.04.02 INSERT END

    ''' <summary>
    ''' 管理項目入力情報取得用SQL文(管理項目単位全件)
    ''' </summary>
    Public Const sqlALL_Mnginfo As String = _
    " SELECT A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.BYOREKI_NO," & _
           " A.DIV1_CD,A.DIV2_CD,A.FIRSTRECEIVING_DT,A.LASTRECEIVING_DT," & _
           " A.RECIPIENT_CD,A.KEEPLCT_CD,A.MNGSTATUS_CD," & _
           " A.REMARKS,A.DATE1,A.DATE2,A.DOCTOR_CD," & _
           " A.MNGITEMCMB1,A.MNGITEMCMB2,A.MNGITEMTEXT1,A.MNGITEMTEXT2," & _
           " A.MNGITEMCHK1,A.MNGITEMCHK2,A.MNGITEMCHK3,A.MNGITEMCHK4," & _
           " A.VOLUMEKEY,CASE WHEN A.VOLUMEKEY IS NULL THEN A.SERIAL_NO ELSE A.VOLUMEKEY END VOLUMEKEY_PARENT," & _
           " A.PERM_PRESERV_FLG," & _
           " B.MNGITEM_NM,B.MNGITEM_RNM," & _
           " B.DIV1TITLE,B.DIV1TITLE_RNM,B.DIV1TEXT_FLG," & _
           " B.DIV2TITLE,B.DIV2TITLE_RNM,B.DIV2TEXT_FLG," & _
           " B.DATE1TITLE,B.DATE1TITLE_RNM,B.DATE1NEED_FLG," & _
           " B.DATE2TITLE,B.DATE2TITLE_RNM,B.DATE2NEED_FLG," & _
           " B.BYOREKINONEED_FLG," & _
           " B.MNGITEMCMB1TITLE,B.MNGITEMCMB1TITLE_RNM,B.MNGITEMCMB2TITLE,B.MNGITEMCMB2TITLE_RNM," & _
           " B.MNGITEMTEXT1TITLE,B.MNGITEMTEXT1TITLE_RNM,B.MNGITEMTEXT2TITLE,B.MNGITEMTEXT2TITLE_RNM," & _
           " B.MNGITEMCHK1TITLE,B.MNGITEMCHK1TITLE_RNM,B.MNGITEMCHK1TITLE1," & _
           " B.MNGITEMCHK2TITLE,B.MNGITEMCHK2TITLE_RNM,B.MNGITEMCHK2TITLE1," & _
           " B.MNGITEMCHK3TITLE,B.MNGITEMCHK3TITLE_RNM,B.MNGITEMCHK3TITLE1," & _
           " B.MNGITEMCHK4TITLE,B.MNGITEMCHK4TITLE_RNM,B.MNGITEMCHK4TITLE1," & _
           " B.COLOR_CD_R AS " & itmMNGITEM_COLOR_R & ",B.COLOR_CD_G AS " & itmMNGITEM_COLOR_G & ",B.COLOR_CD_B AS " & itmMNGITEM_COLOR_B & "," & _
           " B.DSPORDER AS " & itmMNGITEM_DSPORDER & ",B.FIXED_CD1 AS " & itmMNGITEM_FIXED_CD1 & "," & _
           " B.BYOREKITITLE,B.BYOREKITITLE_RNM,B.DOCTORDSP_FLG,B.MNGITEMTEXT3TITLE,B.MNGITEMTEXT3TITLE_RNM, " & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_NM END " & itmDIV1_NM & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_RNM END " & itmDIV1_RNM & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.DSPORDER END " & itmDIV1_DSPORDER & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.FIXED_CD1 END " & itmDIV1_FIXED_CD1 & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_NM END " & itmDIV2_NM & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_RNM END " & itmDIV2_RNM & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.DSPORDER END " & itmDIV2_DSPORDER & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.FIXED_CD1 END " & itmDIV2_FIXED_CD1 & "," & _
           " E.KEEPLCT_NM,E.KEEPLCT_RNM,E.DSPORDER AS " & itmKEEPLCT_DSPORDER & ",E.FIXED_CD1 AS " & itmKEEPLCT_FIXED_CD1 & "," & _
           " F.MNGSTATUS_NM,F.MNGSTATUS_RNM,F.COLOR_CD_R AS " & itmSTATUS_COLOR_R & ",F.COLOR_CD_G AS " & itmSTATUS_COLOR_G & ",F.COLOR_CD_B AS " & itmSTATUS_COLOR_B & "," & _
           " F.DSPORDER AS " & itmSTATUS_DSPORDER & ",F.FIXED_CD1 AS " & itmSTATUS_FIXED_CD1 & ",F.FIXED_CD2 AS " & itmSTATUS_FIXED_CD2 & "," & _
           " G.STAFF_NM AS " & itmREP_STAFF_NM & ",G.STAFF_KNM AS " & itmREP_STAFF_KNM & ",G.STAFFDIV_CD AS " & itmREP_SATFF_DIV & ",G.STAFFOPK_CD AS " & itmREP_STAFF_OPK & "," & _
           " G.NONDSP_FLG AS " & itmREP_NONDSP_FLG & ",G.DSPORDER AS " & itmREP_DSPORDER & ",G.NONPRINT_FLG AS " & itmREP_NONPRINT_FLG & "," & _
           " H.STAFF_NM AS " & itmDOC_STAFF_NM & ",H.STAFF_KNM AS " & itmDOC_STAFF_KNM & ",H.STAFFDIV_CD AS " & itmDOC_SATFF_DIV & ",H.STAFFOPK_CD AS " & itmDOC_STAFF_OPK & "," & _
           " H.NONDSP_FLG AS " & itmDOC_NONDSP_FLG & ",H.DSPORDER AS " & itmDOC_DSPORDER & ",H.NONPRINT_FLG AS " & itmDOC_NONPRINT_FLG & "," & _
           " I.CMBCNT_NM AS " & itmLENDCMB1_NM & ",I.CMBCNT_RNM AS " & itmLENDCMB1_RNM & ",I.DSPORDER AS " & itmLENDCMB1_DSPORDER & "," & _
           " J.CMBCNT_NM AS " & itmLENDCMB2_NM & ",J.CMBCNT_RNM AS " & itmLENDCMB2_RNM & ",J.DSPORDER AS " & itmLENDCMB2_DSPORDER & "," & _
           " K.STAFFDIV_NM AS " & itmREP_DIV_NM & ",K.STAFFDIV_RNM AS " & itmREP_DIV_RNM & ",K.NONDSP_FLG AS " & itmREP_DIV_NONDSP & ",K.DSPORDER AS " & itmREP_DIV_DSPORDER & "," & _
           " L.STAFFDIV_NM AS " & itmDOC_DIV_NM & ",L.STAFFDIV_RNM AS " & itmDOC_DIV_RNM & ",L.NONDSP_FLG AS " & itmDOC_DIV_NONDSP & ",L.DSPORDER AS " & itmDOC_DIV_DSPORDER & "," & _
           " M.STAFFOPK_NM AS " & itmREP_OPK_NM & ",M.STAFFOPK_RNM AS " & itmREP_OPK_RNM & ",M.DSPORDER AS " & itmREP_OPK_DSPORDER & ",M.FIXED_CD1 AS " & itmREP_FIXED_CD1 & "," & _
           " N.STAFFOPK_NM AS " & itmDOC_OPK_NM & ",N.STAFFOPK_RNM AS " & itmDOC_OPK_RNM & ",N.DSPORDER AS " & itmDOC_OPK_DSPORDER & ",N.FIXED_CD1 AS " & itmDOC_FIXED_CD1 & "," & _
           " O.PATIENT_NM,O.PATIENT_KNM,O.PREVIOUS1_NM,O.PREVIOUS1_KNM,O.PREVIOUS2_NM,O.PREVIOUS2_KNM," & _
           " O.GENDER_CD,O.BIRTH_DT,O.FIRSTHSPVST_DT,O.LASTHSPVST_DT,O.LASTLEFTHSP_DT,O.NEW_REG_DT,O.DATA_CAPTURE_DT,O.REMARKS AS PAT_REMARKS," & _
           " P.GENDER_NM" & _
    " FROM LTI_MNGITEMINFO A" & _
    " LEFT JOIN LTM_MNGITEM B ON A.MNGITEM_CD=B.MNGITEM_CD" & _
    " LEFT JOIN LTM_DIV1 C ON A.MNGITEM_CD=C.MNGITEM_CD AND A.DIV1_CD=C.DIV1_CD" & _
    " LEFT JOIN LTM_DIV2 D ON A.MNGITEM_CD=D.MNGITEM_CD AND A.DIV2_CD=D.DIV2_CD" & _
    " LEFT JOIN LTM_MNGITEMKEEPLCT E ON A.MNGITEM_CD=E.MNGITEM_CD AND A.KEEPLCT_CD=E.KEEPLCT_CD" & _
    " LEFT JOIN LTM_MNGITEMMNGSTATUS F ON A.MNGITEM_CD=F.MNGITEM_CD AND A.MNGSTATUS_CD=F.MNGSTATUS_CD" & _
    " LEFT JOIN XTM_STAFF G ON A.RECIPIENT_CD=G.STAFF_CD" & _
    " LEFT JOIN XTM_STAFF H ON A.DOCTOR_CD=H.STAFF_CD" & _
    " LEFT JOIN LTM_LENDCMB I ON A.MNGITEM_CD=I.MNGITEM_CD AND I.DIV_CD=@LENDCMB1 AND A.MNGITEMCMB1=I.CMB_CD" & _
    " LEFT JOIN LTM_LENDCMB J ON A.MNGITEM_CD=J.MNGITEM_CD AND J.DIV_CD=@LENDCMB2 AND A.MNGITEMCMB2=J.CMB_CD" & _
    " LEFT JOIN XTM_STAFFDIV K ON G.STAFFDIV_CD=K.STAFFDIV_CD" & _
    " LEFT JOIN XTM_STAFFDIV L ON H.STAFFDIV_CD=L.STAFFDIV_CD" & _
    " LEFT JOIN XTM_STAFFOPK M ON G.STAFFOPK_CD=M.STAFFOPK_CD" & _
    " LEFT JOIN XTM_STAFFOPK N ON H.STAFFOPK_CD=N.STAFFOPK_CD" & _
    " LEFT JOIN QUAVOTEC_BASICINFO O ON A.PATIENT_NO=O.PATIENT_NO" & _
    " LEFT JOIN XTM_GENDER P ON O.GENDER_CD=P.GENDER_CD" & _
    " " & JOUKEN & " "

    ''' <summary>
    ''' 管理項目入力情報取得用SQL文(管理項目１件)
    ''' </summary>
    Public Const sqlALL_MnginfoOneRec As String = _
    " SELECT A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.BYOREKI_NO," & _
           " A.DIV1_CD,A.DIV2_CD,A.FIRSTRECEIVING_DT,A.LASTRECEIVING_DT," & _
           " A.RECIPIENT_CD,A.KEEPLCT_CD,A.MNGSTATUS_CD," & _
           " A.REMARKS,A.DATE1,A.DATE2,A.DOCTOR_CD," & _
           " A.MNGITEMCMB1,A.MNGITEMCMB2,A.MNGITEMTEXT1,A.MNGITEMTEXT2," & _
           " A.MNGITEMCHK1,A.MNGITEMCHK2,A.MNGITEMCHK3,A.MNGITEMCHK4," & _
           " A.VOLUMEKEY,CASE WHEN A.VOLUMEKEY IS NULL THEN A.SERIAL_NO ELSE A.VOLUMEKEY END VOLUMEKEY_PARENT," & _
           " A.PERM_PRESERV_FLG," & _
           " B.MNGITEM_NM,B.MNGITEM_RNM," & _
           " B.DIV1TITLE,B.DIV1TITLE_RNM,B.DIV1TEXT_FLG," & _
           " B.DIV2TITLE,B.DIV2TITLE_RNM,B.DIV2TEXT_FLG," & _
           " B.DATE1TITLE,B.DATE1TITLE_RNM,B.DATE1NEED_FLG," & _
           " B.DATE2TITLE,B.DATE2TITLE_RNM,B.DATE2NEED_FLG," & _
           " B.BYOREKINONEED_FLG," & _
           " B.MNGITEMCMB1TITLE,B.MNGITEMCMB1TITLE_RNM,B.MNGITEMCMB2TITLE,B.MNGITEMCMB2TITLE_RNM," & _
           " B.MNGITEMTEXT1TITLE,B.MNGITEMTEXT1TITLE_RNM,B.MNGITEMTEXT2TITLE,B.MNGITEMTEXT2TITLE_RNM," & _
           " B.MNGITEMCHK1TITLE,B.MNGITEMCHK1TITLE_RNM,B.MNGITEMCHK1TITLE1," & _
           " B.MNGITEMCHK2TITLE,B.MNGITEMCHK2TITLE_RNM,B.MNGITEMCHK2TITLE1," & _
           " B.MNGITEMCHK3TITLE,B.MNGITEMCHK3TITLE_RNM,B.MNGITEMCHK3TITLE1," & _
           " B.MNGITEMCHK4TITLE,B.MNGITEMCHK4TITLE_RNM,B.MNGITEMCHK4TITLE1," & _
           " B.COLOR_CD_R AS " & itmMNGITEM_COLOR_R & ",B.COLOR_CD_G AS " & itmMNGITEM_COLOR_G & ",B.COLOR_CD_B AS " & itmMNGITEM_COLOR_B & "," & _
           " B.DSPORDER AS " & itmMNGITEM_DSPORDER & ",B.FIXED_CD1 AS " & itmMNGITEM_FIXED_CD1 & "," & _
           " B.BYOREKITITLE,B.BYOREKITITLE_RNM,B.DOCTORDSP_FLG,B.MNGITEMTEXT3TITLE,B.MNGITEMTEXT3TITLE_RNM, " & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_NM END " & itmDIV1_NM & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_RNM END " & itmDIV1_RNM & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.DSPORDER END " & itmDIV1_DSPORDER & "," & _
           " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.FIXED_CD1 END " & itmDIV1_FIXED_CD1 & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_NM END " & itmDIV2_NM & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_RNM END " & itmDIV2_RNM & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.DSPORDER END " & itmDIV2_DSPORDER & "," & _
           " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.FIXED_CD1 END " & itmDIV2_FIXED_CD1 & "," & _
           " E.KEEPLCT_NM,E.KEEPLCT_RNM,E.DSPORDER AS " & itmKEEPLCT_DSPORDER & ",E.FIXED_CD1 AS " & itmKEEPLCT_FIXED_CD1 & "," & _
           " F.MNGSTATUS_NM,F.MNGSTATUS_RNM,F.COLOR_CD_R AS " & itmSTATUS_COLOR_R & ",F.COLOR_CD_G AS " & itmSTATUS_COLOR_G & ",F.COLOR_CD_B AS " & itmSTATUS_COLOR_B & "," & _
           " F.DSPORDER AS " & itmSTATUS_DSPORDER & ",F.FIXED_CD1 AS " & itmSTATUS_FIXED_CD1 & ",F.FIXED_CD2 AS " & itmSTATUS_FIXED_CD2 & "," & _
           " G.STAFF_NM AS " & itmREP_STAFF_NM & ",G.STAFF_KNM AS " & itmREP_STAFF_KNM & ",G.STAFFDIV_CD AS " & itmREP_SATFF_DIV & ",G.STAFFOPK_CD AS " & itmREP_STAFF_OPK & "," & _
           " G.NONDSP_FLG AS " & itmREP_NONDSP_FLG & ",G.DSPORDER AS " & itmREP_DSPORDER & ",G.NONPRINT_FLG AS " & itmREP_NONPRINT_FLG & "," & _
           " H.STAFF_NM AS " & itmDOC_STAFF_NM & ",H.STAFF_KNM AS " & itmDOC_STAFF_KNM & ",H.STAFFDIV_CD AS " & itmDOC_SATFF_DIV & ",H.STAFFOPK_CD AS " & itmDOC_STAFF_OPK & "," & _
           " H.NONDSP_FLG AS " & itmDOC_NONDSP_FLG & ",H.DSPORDER AS " & itmDOC_DSPORDER & ",H.NONPRINT_FLG AS " & itmDOC_NONPRINT_FLG & "," & _
           " I.CMBCNT_NM AS " & itmLENDCMB1_NM & ",I.CMBCNT_RNM AS " & itmLENDCMB1_RNM & ",I.DSPORDER AS " & itmLENDCMB1_DSPORDER & "," & _
           " J.CMBCNT_NM AS " & itmLENDCMB2_NM & ",J.CMBCNT_RNM AS " & itmLENDCMB2_RNM & ",J.DSPORDER AS " & itmLENDCMB2_DSPORDER & "," & _
           " K.STAFFDIV_NM AS " & itmREP_DIV_NM & ",K.STAFFDIV_RNM AS " & itmREP_DIV_RNM & ",K.NONDSP_FLG AS " & itmREP_DIV_NONDSP & ",K.DSPORDER AS " & itmREP_DIV_DSPORDER & "," & _
           " L.STAFFDIV_NM AS " & itmDOC_DIV_NM & ",L.STAFFDIV_RNM AS " & itmDOC_DIV_RNM & ",L.NONDSP_FLG AS " & itmDOC_DIV_NONDSP & ",L.DSPORDER AS " & itmDOC_DIV_DSPORDER & "," & _
           " M.STAFFOPK_NM AS " & itmREP_OPK_NM & ",M.STAFFOPK_RNM AS " & itmREP_OPK_RNM & ",M.DSPORDER AS " & itmREP_OPK_DSPORDER & ",M.FIXED_CD1 AS " & itmREP_FIXED_CD1 & "," & _
           " N.STAFFOPK_NM AS " & itmDOC_OPK_NM & ",N.STAFFOPK_RNM AS " & itmDOC_OPK_RNM & ",N.DSPORDER AS " & itmDOC_OPK_DSPORDER & ",N.FIXED_CD1 AS " & itmDOC_FIXED_CD1 & "," & _
           " O.PATIENT_NM,O.PATIENT_KNM,O.PREVIOUS1_NM,O.PREVIOUS1_KNM,O.PREVIOUS2_NM,O.PREVIOUS2_KNM," & _
           " O.GENDER_CD,O.BIRTH_DT,O.FIRSTHSPVST_DT,O.LASTHSPVST_DT,O.LASTLEFTHSP_DT,O.NEW_REG_DT,O.DATA_CAPTURE_DT,O.REMARKS AS PAT_REMARKS," & _
           " P.GENDER_NM" & _
    " FROM (" & _
    "     SELECT * FROM LTI_MNGITEMINFO" & _
    "     WHERE " & itmPATIENT_NO & "=" & prmPATIENT_NO & _
    "     AND   " & itmMNGITEM_CD & "=" & prmMNGITEM_CD & _
    "     AND   " & itmSERIAL_NO & "=" & prmSERIAL_NO & _
    " )A" & _
    " LEFT JOIN LTM_MNGITEM B ON A.MNGITEM_CD=B.MNGITEM_CD" & _
    " LEFT JOIN LTM_DIV1 C ON A.MNGITEM_CD=C.MNGITEM_CD AND A.DIV1_CD=C.DIV1_CD" & _
    " LEFT JOIN LTM_DIV2 D ON A.MNGITEM_CD=D.MNGITEM_CD AND A.DIV2_CD=D.DIV2_CD" & _
    " LEFT JOIN LTM_MNGITEMKEEPLCT E ON A.MNGITEM_CD=E.MNGITEM_CD AND A.KEEPLCT_CD=E.KEEPLCT_CD" & _
    " LEFT JOIN LTM_MNGITEMMNGSTATUS F ON A.MNGITEM_CD=F.MNGITEM_CD AND A.MNGSTATUS_CD=F.MNGSTATUS_CD" & _
    " LEFT JOIN XTM_STAFF G ON A.RECIPIENT_CD=G.STAFF_CD" & _
    " LEFT JOIN XTM_STAFF H ON A.DOCTOR_CD=H.STAFF_CD" & _
    " LEFT JOIN LTM_LENDCMB I ON A.MNGITEM_CD=I.MNGITEM_CD AND I.DIV_CD=@LENDCMB1 AND A.MNGITEMCMB1=I.CMB_CD" & _
    " LEFT JOIN LTM_LENDCMB J ON A.MNGITEM_CD=J.MNGITEM_CD AND J.DIV_CD=@LENDCMB2 AND A.MNGITEMCMB2=J.CMB_CD" & _
    " LEFT JOIN XTM_STAFFDIV K ON G.STAFFDIV_CD=K.STAFFDIV_CD" & _
    " LEFT JOIN XTM_STAFFDIV L ON H.STAFFDIV_CD=L.STAFFDIV_CD" & _
    " LEFT JOIN XTM_STAFFOPK M ON G.STAFFOPK_CD=M.STAFFOPK_CD" & _
    " LEFT JOIN XTM_STAFFOPK N ON H.STAFFOPK_CD=N.STAFFOPK_CD" & _
    " LEFT JOIN QUAVOTEC_BASICINFO O ON A.PATIENT_NO=O.PATIENT_NO" & _
    " LEFT JOIN XTM_GENDER P ON O.GENDER_CD=P.GENDER_CD"


    ''' <summary>
    ''' 管理符号取得用SQL文(実施番号重複チェック)
    ''' </summary>
    Public Const sqlSel_MngInfo_Serial As String = _
    " SELECT SERIAL_NO " & _
    " FROM LTI_MNGITEMINFO" & _
    " WHERE " & itmPATIENT_NO & "=" & prmPATIENT_NO & _
    " AND " & itmMNGITEM_CD & "=" & prmMNGITEM_CD

    ''' <summary>
    ''' 管理項目入力情報取得用SQL文(病歴番号重複チェック)
    ''' </summary>
    Public Const sqlSel_MngInfo_ByorekiNo_chk1 As String = _
     " SELECT COUNT(*) AS CNT" & _
    " FROM LTI_MNGITEMINFO" & _
    " WHERE" & _
    " " & itmMNGITEM_CD & " = " & prmMNGITEM_CD & _
    " AND " & itmBYOREKI_NO & " = " & prmBYOREKI_NO & _
    " AND " & itmPATIENT_NO & " != " & prmPATIENT_NO

    ''' <summary>
    ''' 管理項目入力情報取得用SQL文(病歴番号重複チェック(1階層))
    ''' </summary>
    Public Const sqlSel_MngInfo_ByorekiNo_chk2 As String = _
     " SELECT COUNT(*) AS CNT" & _
    " FROM LTI_MNGITEMINFO" & _
    " WHERE" & _
    " " & itmMNGITEM_CD & " = " & prmMNGITEM_CD & _
    " AND (" & itmPATIENT_NO & " != " & prmPATIENT_NO & _
    "      OR " & itmDIV1_CD & " != " & prmDIV1_CD & ")" & _
    " AND " & itmBYOREKI_NO & " = " & prmBYOREKI_NO

    ''' <summary>
    ''' 管理項目入力情報取得用SQL文(病歴番号重複チェック(2階層))
    ''' </summary>
    Public Const sqlSel_MngInfo_ByorekiNo_chk3 As String = _
     " SELECT COUNT(*) AS CNT" & _
    " FROM LTI_MNGITEMINFO" & _
    " WHERE" & _
    " " & itmMNGITEM_CD & " = " & prmMNGITEM_CD & _
    " AND (" & itmPATIENT_NO & " != " & prmPATIENT_NO & _
    "      OR " & itmDIV1_CD & " != " & prmDIV1_CD & _
    "      OR " & itmDIV2_CD & " != " & prmDIV2_CD & ")" & _
    " AND " & itmBYOREKI_NO & " = " & prmBYOREKI_NO


    Public Const strSqlMaxSerialNo As String =
    "SELECT ISNULL(MAX(SERIAL_NO), 0) AS SERIAL_NO " &
    "FROM LTI_MNGITEMINFO " &
    "WHERE PATIENT_NO = @PATIENT_NO " &
    "  AND MNGITEM_CD = @MNGITEM_CD"
End Class
