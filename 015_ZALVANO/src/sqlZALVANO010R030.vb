''' <summary>
''' Holds the names used to fill the MTW_BACK_LIST work table: "itm" constants name columns, "prm"
''' constants name command parameters, and sqlIns_MTW_BACK_LIST inserts one row. All members are
''' Const, so this class is only a holder of names.
''' </summary>
Public Class sqlZALVANO010R030
#Region " Fields "
    ''' <summary>
    ''' Apart from the three exceptions noted below, each itm value equals the MTW_BACK_LIST column
    ''' of the same name. It also matches the text of its prm constant without the "@".
    ''' </summary>
    Public Const itmHOST_NM As String = "HOST_NM"
    ''' <summary>
    ''' PRT_ID and SORT_ORDER follow HOST_NM as the second and third columns of the insert. Their
    ''' prm constants hold the same slots, so the first three placeholders fill these three columns
    ''' in this order.
    ''' </summary>
    Public Const itmPRT_ID As String = "PRT_ID"
    Public Const itmSORT_ORDER As String = "SORT_ORDER"
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    ''' <summary>
    ''' HSP_HISTORY_NO and CH_NO are slots 5 and 6 of the insert. Their text is the same in the itm
    ''' constant, the prm constant and the column.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
    ''' <summary>
    ''' BYOREKI_NO is slot 9, between LENDITEM_NM and PATIENT_NM. PATIENT_NO at slot 4 and
    ''' PATIENT_NM at slot 10 are therefore not next to each other in the column order.
    ''' </summary>
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
    Public Const itmPATIENT_NM As String = "PATIENT_NM"
    Public Const itmPATIENT_KNM As String = "PATIENT_KNM"
    Public Const itmGENDER_CD As String = "GENDER_CD"
    Public Const itmGENDER_NM As String = "GENDER_NM"
    ''' <summary>
    ''' DEPT and WARD each come as a CD, NM, RNM triple at slots 14 to 19. Each group also has its
    ''' own DSPORDER column further down: DEPT_DSPORDER is slot 49 and WARD_DSPORDER is slot 50.
    ''' </summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"
    Public Const itmDEPT_NM As String = "DEPT_NM"
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    Public Const itmWARD_CD As String = "WARD_CD"
    Public Const itmWARD_NM As String = "WARD_NM"
    Public Const itmWARD_RNM As String = "WARD_RNM"
    ''' <summary>
    ''' This is one of the three exceptions. The constant holds START_DT, while prmHSP_DT and the
    ''' insert column use HSP_DT at slot 20. A match on this text finds START_DT, never a column
    ''' named HSP_DT.
    ''' </summary>
    Public Const itmHSP_DT As String = "START_DT"
    Public Const itmOUT_HSP_DT As String = "END_DT"
    ''' <summary>
    ''' The HSP_CNL, OUT_HSP_CNL and OUT_HSP_OUTCOME groups each follow the CD, NM, RNM pattern and
    ''' together fill slots 22 to 30 of the insert.
    ''' </summary>
    Public Const itmHSP_CNL_CD As String = "HSP_CNL_CD"
    Public Const itmHSP_CNL_NM As String = "HSP_CNL_NM"
    Public Const itmHSP_CNL_RNM As String = "HSP_CNL_RNM"
    Public Const itmOUT_HSP_CNL_CD As String = "OUT_HSP_CNL_CD"
    Public Const itmOUT_HSP_CNL_NM As String = "OUT_HSP_CNL_NM"
    Public Const itmOUT_HSP_CNL_RNM As String = "OUT_HSP_CNL_RNM"
    Public Const itmOUT_HSP_OUTCOME_CD As String = "OUT_HSP_OUTCOME_CD"
    Public Const itmOUT_HSP_OUTCOME_NM As String = "OUT_HSP_OUTCOME_NM"
    Public Const itmOUT_HSP_OUTCOME_RNM As String = "OUT_HSP_OUTCOME_RNM"
    ''' <summary>
    ''' HSP_DAYS is slot 31. DOCTOR follows with CD and NM at slots 32 and 33 but, unlike DEPT or
    ''' WARD, has no RNM constant. It does have DOCTOR_DSPORDER at slot 51.
    ''' </summary>
    Public Const itmHSP_DAYS As String = "HSP_DAYS"
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
    Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
    ''' <summary>
    ''' SLIP_CD and ISSUE_DT take slots 34 and 35, just before the ERR_FLG column at slot 36.
    ''' </summary>
    Public Const itmSLIP_CD As String = "SLIP_CD"
    Public Const itmISSUE_DT As String = "ISSUE_DT"
    ''' <summary>
    ''' This is the third exception. The constant holds UPDATED, but prmERR_FLG and the insert
    ''' column are ERR_FLG at slot 36. Of the three, this is the only one whose text shares no part
    ''' with its column name.
    ''' </summary>
    Public Const itmERR_FLG As String = "UPDATED"
    ''' <summary>
    ''' This unprefixed DSPORDER is slot 37. It is separate from the eight prefixed DSPORDER columns
    ''' at slots 49 to 56, so a rename must keep those prefixes to keep the names distinct.
    ''' </summary>
    Public Const itmDSPORDER As String = "DSPORDER"
    ''' <summary>
    ''' SEARCH_NO has no prm constant and no column in the insert. A value read under this name is
    ''' never written to MTW_BACK_LIST.
    ''' </summary>
    Public Const itmSEARCH_NO As String = "SEARCH_NO"
    ''' <summary>
    ''' In the itm list SEARCH_NO sits between DSPORDER and EXPECTBACK_DT. The insert goes straight
    ''' from DSPORDER at slot 37 to EXPECTBACK_DT at slot 38, so a position in the itm list does not
    ''' give the insert slot.
    ''' </summary>
    Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
    ''' <summary>
    ''' LENDITEM_RNM is slot 39, far from LENDITEM_CD and LENDITEM_NM at slots 7 and 8. The LENDITEM
    ''' triple is therefore split across the insert.
    ''' </summary>
    Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
    ''' <summary>
    ''' SELECTED and BACK_DT take slots 40 and 41 in both the column list and the placeholder list.
    ''' </summary>
    Public Const itmSELECTED As String = "SELECTED"
    Public Const itmBACK_DT As String = "BACK_DT"
    ''' <summary>
    ''' MNGSTATUS_CD and MNGSTATUS_NM at slots 42 and 43 have no "1", while MNGSTATUS1_RNM at slot
    ''' 44 has one. MNGSTATUS_DSPORDER at slot 55 also has no "1", so this group spells its prefix
    ''' two ways.
    ''' </summary>
    Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
    Public Const itmMNGSTATUS_NM As String = "MNGSTATUS_NM"
    ''' <summary>
    ''' The "1" belongs to the name in the itm constant, the prm constant and the insert column
    ''' alike. Dropping it in one place breaks the match with the other two.
    ''' </summary>
    Public Const itmMNGSTATUS1_RNM As String = "MNGSTATUS1_RNM"
    ''' <summary>
    ''' KEEPLCT is a full CD, NM, RNM triple at slots 45 to 47. KEEPLCT_DSPORDER at slot 56 closes
    ''' the block of eight DSPORDER columns.
    ''' </summary>
    Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
    Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
    Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
    ''' <summary>
    ''' CNT is slot 48, the last column before the block of DSPORDER columns that starts at slot 49.
    ''' </summary>
    Public Const itmCNT As String = "CNT"
    ''' <summary>
    ''' The DSPORDER block does not follow the order of the CD columns. Here DOCTOR comes third, at
    ''' slot 51, just after DEPT and WARD. DOCTOR_CD, however, comes after the OUT_HSP_OUTCOME
    ''' triple, at slot 32. Pair each DSPORDER with its group by name, not by position.
    ''' </summary>
    Public Const itmDEPT_DSPORDER As String = "DEPT_DSPORDER"
    Public Const itmWARD_DSPORDER As String = "WARD_DSPORDER"
    Public Const itmDOCTOR_DSPORDER As String = "DOCTOR_DSPORDER"
    Public Const itmHSP_CNL_DSPORDER As String = "HSP_CNL_DSPORDER"
    Public Const itmOUT_HSP_CNL_DSPORDER As String = "OUT_HSP_CNL_DSPORDER"
    Public Const itmOUT_HSP_OUTCOME_DSPORDER As String = "OUT_HSP_OUTCOME_DSPORDER"
    Public Const itmMNGSTATUS_DSPORDER As String = "MNGSTATUS_DSPORDER"
    Public Const itmKEEPLCT_DSPORDER As String = "KEEPLCT_DSPORDER"
    ''' <summary>
    ''' LENDAIM's three columns run CD, DSPORDER, RNM at slots 57 to 59, unlike the CD, NM, RNM
    ''' pattern elsewhere. There is no LENDAIM_NM constant.
    ''' </summary>
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
    Public Const itmLENDAIM_DSPORDER As String = "LENDAIM_DSPORDER"
    Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"
    ''' <summary>
    ''' The BORROWER block spells its prefix two ways. BORROWERDIV_RNM and BORROWERDIV_DSPORDER join
    ''' the words, while BORROWER_DIV uses an underscore. These are slots 60 to 63, and each
    ''' spelling appears alike in the itm, prm and column texts.
    ''' </summary>
    Public Const itmBORROWERDIV_RNM As String = "BORROWERDIV_RNM"
    Public Const itmBORROWER_NM As String = "BORROWER_NM"
    Public Const itmBORROWER_DIV As String = "BORROWER_DIV"
    Public Const itmBORROWERDIV_DSPORDER As String = "BORROWERDIV_DSPORDER"
    ''' <summary>
    ''' LASTUPDUSER_CD and LASTUPD_DT are slots 64 and 65, the last of the insert. LASTUPD_DT is the
    ''' only column and placeholder without a trailing comma, so a column appended after it needs a
    ''' comma added to that entry in both lists.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    ''' <summary>
    ''' Each prm constant is the column name from the insert prefixed with "@". It has no link to
    ''' the itm value, so the three renamed fields above still use their column names here.
    ''' </summary>
    Public Const prmHOST_NM As String = "@HOST_NM"
    Public Const prmPRT_ID As String = "@PRT_ID"
    Public Const prmSORT_ORDER As String = "@SORT_ORDER"
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    Public Const prmLENDITEM_NM As String = "@LENDITEM_NM"
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
    Public Const prmPATIENT_NM As String = "@PATIENT_NM"
    Public Const prmPATIENT_KNM As String = "@PATIENT_KNM"
    Public Const prmGENDER_CD As String = "@GENDER_CD"
    Public Const prmGENDER_NM As String = "@GENDER_NM"
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    Public Const prmDEPT_NM As String = "@DEPT_NM"
    Public Const prmDEPT_RNM As String = "@DEPT_RNM"
    Public Const prmWARD_CD As String = "@WARD_CD"
    Public Const prmWARD_NM As String = "@WARD_NM"
    Public Const prmWARD_RNM As String = "@WARD_RNM"
    Public Const prmHSP_DT As String = "@HSP_DT"
    Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT"
    Public Const prmHSP_CNL_CD As String = "@HSP_CNL_CD"
    Public Const prmHSP_CNL_NM As String = "@HSP_CNL_NM"
    Public Const prmHSP_CNL_RNM As String = "@HSP_CNL_RNM"
    Public Const prmOUT_HSP_CNL_CD As String = "@OUT_HSP_CNL_CD"
    Public Const prmOUT_HSP_CNL_NM As String = "@OUT_HSP_CNL_NM"
    Public Const prmOUT_HSP_CNL_RNM As String = "@OUT_HSP_CNL_RNM"
    Public Const prmOUT_HSP_OUTCOME_CD As String = "@OUT_HSP_OUTCOME_CD"
    Public Const prmOUT_HSP_OUTCOME_NM As String = "@OUT_HSP_OUTCOME_NM"
    Public Const prmOUT_HSP_OUTCOME_RNM As String = "@OUT_HSP_OUTCOME_RNM"
    Public Const prmHSP_DAYS As String = "@HSP_DAYS"
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"
    Public Const prmDOCTOR_NM As String = "@DOCTOR_NM"
    Public Const prmSLIP_CD As String = "@SLIP_CD"
    Public Const prmISSUE_DT As String = "@ISSUE_DT"
    Public Const prmERR_FLG As String = "@ERR_FLG"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmEXPECTBACK_DT As String = "@EXPECTBACK_DT"
    Public Const prmLENDITEM_RNM As String = "@LENDITEM_RNM"
    Public Const prmSELECTED As String = "@SELECTED"
    Public Const prmBACK_DT As String = "@BACK_DT"
    Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"
    Public Const prmMNGSTATUS_NM As String = "@MNGSTATUS_NM"
    Public Const prmMNGSTATUS1_RNM As String = "@MNGSTATUS1_RNM"
    Public Const prmKEEPLCT_CD As String = "@KEEPLCT_CD"
    Public Const prmKEEPLCT_NM As String = "@KEEPLCT_NM"
    Public Const prmKEEPLCT_RNM As String = "@KEEPLCT_RNM"
    Public Const prmCNT As String = "@CNT"
    Public Const prmDEPT_DSPORDER As String = "@DEPT_DSPORDER"
    Public Const prmWARD_DSPORDER As String = "@WARD_DSPORDER"
    Public Const prmDOCTOR_DSPORDER As String = "@DOCTOR_DSPORDER"
    Public Const prmHSP_CNL_DSPORDER As String = "@HSP_CNL_DSPORDER"
    Public Const prmOUT_HSP_CNL_DSPORDER As String = "@OUT_HSP_CNL_DSPORDER"
    Public Const prmOUT_HSP_OUTCOME_DSPORDER As String = "@OUT_HSP_OUTCOME_DSPORDER"
    Public Const prmMNGSTATUS_DSPORDER As String = "@MNGSTATUS_DSPORDER"
    Public Const prmKEEPLCT_DSPORDER As String = "@KEEPLCT_DSPORDER"
    Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"
    Public Const prmLENDAIM_DSPORDER As String = "@LENDAIM_DSPORDER"
    Public Const prmLENDAIM_RNM As String = "@LENDAIM_RNM"
    Public Const prmBORROWERDIV_RNM As String = "@BORROWERDIV_RNM"
    Public Const prmBORROWER_NM As String = "@BORROWER_NM"
    Public Const prmBORROWER_DIV As String = "@BORROWER_DIV"
    Public Const prmBORROWERDIV_DSPORDER As String = "@BORROWERDIV_DSPORDER"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region

    ''' <summary>
    ''' Column list and VALUES list pair by position: the Nth column takes the Nth placeholder. Both
    ''' lists hold 65 entries in the same order as the prm constants. Adding, removing or reordering
    ''' a column means making the same change in the VALUES list at the same slot. Otherwise values
    ''' land in the wrong columns, or the counts no longer match.
    ''' </summary>
    Public Const sqlIns_MTW_BACK_LIST As String = _
                  "INSERT INTO MTW_BACK_LIST ( " + _
                  " HOST_NM, " + _
                  " PRT_ID, " + _
                  " SORT_ORDER, " + _
                  " PATIENT_NO, " + _
                  " HSP_HISTORY_NO, " + _
                  " CH_NO, " + _
                  " LENDITEM_CD, " + _
                  " LENDITEM_NM, " + _
                  " BYOREKI_NO, " + _
                  " PATIENT_NM, " + _
                  " PATIENT_KNM, " + _
                  " GENDER_CD, " + _
                  " GENDER_NM, " + _
                  " DEPT_CD, " + _
                  " DEPT_NM, " + _
                  " DEPT_RNM, " + _
                  " WARD_CD, " + _
                  " WARD_NM, " + _
                  " WARD_RNM, " + _
                  " HSP_DT, " + _
                  " OUT_HSP_DT, " + _
                  " HSP_CNL_CD, " + _
                  " HSP_CNL_NM, " + _
                  " HSP_CNL_RNM, " + _
                  " OUT_HSP_CNL_CD, " + _
                  " OUT_HSP_CNL_NM, " + _
                  " OUT_HSP_CNL_RNM, " + _
                  " OUT_HSP_OUTCOME_CD, " + _
                  " OUT_HSP_OUTCOME_NM, " + _
                  " OUT_HSP_OUTCOME_RNM, " + _
                  " HSP_DAYS, " + _
                  " DOCTOR_CD, " + _
                  " DOCTOR_NM, " + _
                  " SLIP_CD, " + _
                  " ISSUE_DT, " + _
                  " ERR_FLG, " + _
                  " DSPORDER, " + _
                  " EXPECTBACK_DT, " + _
                  " LENDITEM_RNM, " + _
                  " SELECTED, " + _
                  " BACK_DT, " + _
                  " MNGSTATUS_CD, " + _
                  " MNGSTATUS_NM, " + _
                  " MNGSTATUS1_RNM, " + _
                  " KEEPLCT_CD, " + _
                  " KEEPLCT_NM, " + _
                  " KEEPLCT_RNM, " + _
                  " CNT, " + _
                  " DEPT_DSPORDER, " + _
                  " WARD_DSPORDER, " + _
                  " DOCTOR_DSPORDER, " + _
                  " HSP_CNL_DSPORDER, " + _
                  " OUT_HSP_CNL_DSPORDER, " + _
                  " OUT_HSP_OUTCOME_DSPORDER, " + _
                  " MNGSTATUS_DSPORDER, " + _
                  " KEEPLCT_DSPORDER, " + _
                  " LENDAIM_CD, " + _
                  " LENDAIM_DSPORDER, " + _
                  " LENDAIM_RNM, " + _
                  " BORROWERDIV_RNM, " + _
                  " BORROWER_NM, " + _
                  " BORROWER_DIV, " + _
                  " BORROWERDIV_DSPORDER, " + _
                  " LASTUPDUSER_CD, " + _
                  " LASTUPD_DT " + _
                  ") VALUES ( " + _
                  " @HOST_NM, " + _
                  " @PRT_ID, " + _
                  " @SORT_ORDER, " + _
                  " @PATIENT_NO, " + _
                  " @HSP_HISTORY_NO, " + _
                  " @CH_NO, " + _
                  " @LENDITEM_CD, " + _
                  " @LENDITEM_NM, " + _
                  " @BYOREKI_NO, " + _
                  " @PATIENT_NM, " + _
                  " @PATIENT_KNM, " + _
                  " @GENDER_CD, " + _
                  " @GENDER_NM, " + _
                  " @DEPT_CD, " + _
                  " @DEPT_NM, " + _
                  " @DEPT_RNM, " + _
                  " @WARD_CD, " + _
                  " @WARD_NM, " + _
                  " @WARD_RNM, " + _
                  " @HSP_DT, " + _
                  " @OUT_HSP_DT, " + _
                  " @HSP_CNL_CD, " + _
                  " @HSP_CNL_NM, " + _
                  " @HSP_CNL_RNM, " + _
                  " @OUT_HSP_CNL_CD, " + _
                  " @OUT_HSP_CNL_NM, " + _
                  " @OUT_HSP_CNL_RNM, " + _
                  " @OUT_HSP_OUTCOME_CD, " + _
                  " @OUT_HSP_OUTCOME_NM, " + _
                  " @OUT_HSP_OUTCOME_RNM, " + _
                  " @HSP_DAYS, " + _
                  " @DOCTOR_CD, " + _
                  " @DOCTOR_NM, " + _
                  " @SLIP_CD, " + _
                  " @ISSUE_DT, " + _
                  " @ERR_FLG, " + _
                  " @DSPORDER, " + _
                  " @EXPECTBACK_DT, " + _
                  " @LENDITEM_RNM, " + _
                  " @SELECTED, " + _
                  " @BACK_DT, " + _
                  " @MNGSTATUS_CD, " + _
                  " @MNGSTATUS_NM, " + _
                  " @MNGSTATUS1_RNM, " + _
                  " @KEEPLCT_CD, " + _
                  " @KEEPLCT_NM, " + _
                  " @KEEPLCT_RNM, " + _
                  " @CNT, " + _
                  " @DEPT_DSPORDER, " + _
                  " @WARD_DSPORDER, " + _
                  " @DOCTOR_DSPORDER, " + _
                  " @HSP_CNL_DSPORDER, " + _
                  " @OUT_HSP_CNL_DSPORDER, " + _
                  " @OUT_HSP_OUTCOME_DSPORDER, " + _
                  " @MNGSTATUS_DSPORDER, " + _
                  " @KEEPLCT_DSPORDER, " + _
                  " @LENDAIM_CD, " + _
                  " @LENDAIM_DSPORDER, " + _
                  " @LENDAIM_RNM, " + _
                  " @BORROWERDIV_RNM, " + _
                  " @BORROWER_NM, " + _
                  " @BORROWER_DIV, " + _
                  " @BORROWERDIV_DSPORDER, " + _
                  " @LASTUPDUSER_CD, " + _
                  " @LASTUPD_DT " + _
                  ")"
End Class
