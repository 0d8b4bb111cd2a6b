''' <summary>
''' Holds the column names, parameter names, display marks and SQL text a loan-item screen uses to
''' fill its receipt, lend, back, update and inspection grids and its lookup lists. The fragments
''' fit together in one order: a head SELECT ending in 'FROM (', one or more inner branches (a
''' sqlSelLendItmN projection followed by a TR fragment such as sqlSel_CH or a sqlSelSearchResult_
''' variant) joined with sqlSelUnion_All, then sqlSelEnd to close the derived table LI, sqlSel_Join
''' for names, any loan joins the head reads, one fragment starting with WHERE, AND-filters, and an
''' ORDER BY. The inspection query instead reads LORRIRIA_LENDITM directly and takes one LIR
''' fragment plus sqlSel_Inspect_Join. Caller values reach the SQL through @ parameters named by the
''' prm constants, and result columns are read back by the itm names, so renaming a column alias or
''' parameter on one side alone breaks the link.
''' </summary>
Public NotInheritable Class sqlZALVANO010F010

    ''' <summary>
    ''' Mscxx: Constant of column
    ''' </summary>
    Public Const itmSELECTED As String = "SELECTED"
    ''' <summary>
    ''' SLIP_CD is the slip code of the joined loan row in the lend, back and loan-update grids; the
    ''' receipt, update and inspection heads put '' here, so a blank value there says nothing about
    ''' the item's loans.
    ''' </summary>
    Public Const itmSLIP_CD As String = "SLIP_CD"
    Public Const itmPATIENT_NM As String = "PATIENT_NM"
    ''' <summary>
    ''' CNT carries the count column of the slot a branch reads: RECORD_COUNT for slot 1,
    ''' SUMMARY_COUNT for slot 2, OTHER1_COUNT to OTHER3_COUNT for slots 3 to 5. The inspection head
    ''' writes '' instead, so code reading this column across grids must accept text as well as
    ''' numbers.
    ''' </summary>
    Public Const itmCNT As String = "CNT"
    Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
    Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
    ''' <summary>
    ''' The grids fill MNGSTATUS1_RNM from MTM_LENDITEM_MNGSTATUS matched on both item code and
    ''' status code, since status codes are kept per item; a status with no master row leaves NULL
    ''' here rather than ''.
    ''' </summary>
    Public Const itmMNGSTATUS1_RNM As String = "MNGSTATUS1_RNM"
    Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
    Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
    Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
    Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"
    ''' <summary>
    ''' EXPECTBACK_DT is filled, as zero-padded year/month/day text from CONVERT style 111, only by
    ''' the back and loan-update heads, which read it from L; the other heads write ''.
    ''' </summary>
    Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
    ''' <summary>
    ''' AUDIT is '○' in the inspection grid when LORRIRIA_INSPECT.INSPECT1_DT is set and '×'
    ''' otherwise, including when the stay has no inspection row at all; the other heads write ''.
    ''' </summary>
    Public Const itmAUDIT As String = "AUDIT"
    ''' <summary>
    ''' Outside the inspection grid FINISH is ''. Inside it, a stay with no LORRIRIA_INSPECT row
    ''' gets '×', because a NULL flag does not equal the parameter.
    ''' </summary>
    Public Const itmFINISH As String = "FINISH"
    ''' <summary>
    ''' Text date of INS.INSPECT_FINISHING_DT, or '' when it is NULL or the stay has no inspection
    ''' row; only the inspection head fills it.
    ''' </summary>
    Public Const itmINSPECT_FINISHING_DT As String = "INSPECT_FINISHING_DT"
    ''' <summary>
    ''' Only the inspection head fills the RECORD_MNGSTATUS and RECORD_ARG_STATUS name columns from
    ''' LIR; which item row LIR is (patient, admission or stay level) depends on the sqlSel_Inspect_
    ''' fragment appended. The receipt and update heads write ''.
    ''' </summary>
    Public Const itmRECORD_MNGSTATUS_CD As String = "RECORD_MNGSTATUS_CD"
    Public Const itmRECORD_MNGSTATUS_RNM As String = "RECORD_MNGSTATUS_RNM"
    ''' <summary>
    ''' SUMMARY_MNGSTATUS_CD and its name come from the stay's own LORRIRIA_LENDITM row in the
    ''' inspection grid, named through the slot-2 item code; the other grid heads write ''.
    ''' </summary>
    Public Const itmSUMMARY_MNGSTATUS_CD As String = "SUMMARY_MNGSTATUS_CD"
    Public Const itmSUMMARY_MNGSTATUS_RNM As String = "SUMMARY_MNGSTATUS_RNM"
    ''' <summary>
    ''' In the lend, back and loan-update grids this column holds LI.ARG_STATUS_CD, which only the
    ''' slot-1 branch (sqlSelLendItm1) fills; rows from slots 2 to 5 carry '' here. The receipt and
    ''' update heads write '' directly, and the inspection head takes it from LIR.
    ''' </summary>
    Public Const itmRECORD_ARG_STATUS_CD As String = "RECORD_ARG_STATUS_CD"
    Public Const itmRECORD_ARG_STATUS_RNM As String = "RECORD_ARG_STATUS_RNM"
    ''' <summary>
    ''' Every grid head starts UPDATED at 0, so a non-zero value can only be set by the program
    ''' after loading.
    ''' </summary>
    Public Const itmUPDATED As String = "UPDATED"
    Public Const itmLENDCAP As String = "LENDCAP"
    Public Const itmARG_STATUS_CD As String = "ARG_STATUS_CD"
    Public Const itmARG_STATUS_RNM As String = "ARG_STATUS_RNM"


    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    ''' <summary>
    ''' LENDSERIAL_NO is 0 in the receipt and update grids, '' in the inspection grid, and the
    ''' loan's serial in the lend, back and loan-update grids; in the lend grid an item with no open
    ''' loan gets NULL.
    ''' </summary>
    Public Const itmLENDSERIAL_NO As String = "LENDSERIAL_NO"
    ''' <summary>
    ''' HISTORY_NO is built as text in every grid head, so sorting on it sorts text: '10 - 1' comes
    ''' before '2 - 1'. Sort on HSP_HISTORY_NO and CH_NO when numeric order matters.
    ''' </summary>
    Public Const itmHISTORY_NO As String = "HISTORY_NO"
    Public Const itmDEPT_CD As String = "DEPT_CD"
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    ''' <summary>
    ''' START_DT is '' in the back grid, which keeps only END_DT; in the other grids it is the
    ''' admission date for patient and admission rows and the stay start for stay rows, as text.
    ''' </summary>
    Public Const itmSTART_DT As String = "START_DT"
    Public Const itmEND_DT As String = "END_DT"
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
    ''' <summary>
    ''' DOCTOR_NM is XTM_STAFF.STAFF_NM looked up by the doctor code through a LEFT JOIN, so a
    ''' doctor code with no staff row shows NULL.
    ''' </summary>
    Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
    Public Const itmWARD_CD As String = "WARD_CD"
    ''' <summary>
    ''' MAIN_DPM_FLG is -1 for patient- and admission-level rows, set by the LORRIRIA_HSP-based TR
    ''' fragments, and the stay's own LORRIRIA_CH flag for stay rows; the inspection head writes ''.
    ''' </summary>
    Public Const itmMAIN_DPM_FLG As String = "MAIN_DPM_FLG"
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
    Public Const itmSTAFF_CD As String = "STAFF_CD"
    Public Const itmSTAFFDIV_CD As String = "STAFFDIV_CD"
    Public Const itmISSUE_DT As String = "ISSUE_DT"
    Public Const itmLCT_CD As String = "LCT_CD"
    Public Const itmBORROWER_CD As String = "BORROWER_CD"
    Public Const itmBORROWER_NM As String = "BORROWER_NM"
    Public Const itmBORROWER_DIV As String = "BORROWER_DIV"
    Public Const itmTAKER_CD As String = "TAKER_CD"
    Public Const itmTAKER_NM As String = "TAKER_NM"
    Public Const itmTAKER_DIV As String = "TAKER_DIV"
    Public Const itmREMARKS As String = "REMARKS"
    Public Const itmLENDCLERK_CD As String = "LENDCLERK_CD"
    Public Const itmLENDCLERK_NM As String = "LENDCLERK_NM"
    Public Const itmPRE_ISSUE_DT As String = "PRE_ISSUE_DT"
    Public Const itmPRE_LENDAIM_CD As String = "PRE_LENDAIM_CD"
    Public Const itmPRE_EXPECTBACK_DT As String = "PRE_EXPECTBACK_DT"
    Public Const itmPRE_LCT_CD As String = "PRE_LCT_CD"
    Public Const itmPRE_BORROWER_CD As String = "PRE_BORROWER_CD"
    Public Const itmPRE_BORROWER_NM As String = "PRE_BORROWER_NM"
    Public Const itmPRE_BORROWER_DIV As String = "PRE_BORROWER_DIV"
    Public Const itmPRE_TAKER_CD As String = "PRE_TAKER_CD"
    Public Const itmPRE_TAKER_NM As String = "PRE_TAKER_NM"
    Public Const itmPRE_TAKER_DIV As String = "PRE_TAKER_DIV"
    Public Const itmPRE_REMARKS As String = "PRE_REMARKS"
    Public Const itmPRE_LENDCLERK_CD As String = "PRE_LENDCLERK_CD"
    Public Const itmSEARCH_NO As String = "SEARCH_NO"
    ''' <summary>
    ''' PATIENT_KNM, PATIENT_NM and GENDER_CD come from QUAVOTEC_BASICINFO through a LEFT JOIN, so a
    ''' patient with no basic-info row keeps the grid row with NULL names.
    ''' </summary>
    Public Const itmPATIENT_KNM As String = "PATIENT_KNM"
    Public Const itmBACK_DT As String = "BACK_DT"
    Public Const itmMAKER_CD As String = "MAKER_CD"
    Public Const itmMAKER_NM As String = "MAKER_NM"
    Public Const itmRECIPIENT_CD As String = "RECIPIENT_CD"
    Public Const itmRECIPIENT_NM As String = "RECIPIENT_NM"
    Public Const itmRECEIPT_DT As String = "RECEIPT_DT"

    Public Const itmDEPT_DSPORDER As String = "DEPT_DSPORDER"
    Public Const itmDEPT_NM As String = "DEPT_NM"
    Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
    Public Const itmMNGSTATUS_NM As String = "MNGSTATUS_NM"
    Public Const itmMNGSTATUS_DSPORDER As String = "MNGSTATUS_DSPORDER"
    Public Const itmFIXED_CD1 As String = "FIXED_CD1"
    Public Const itmFIXED_CD2 As String = "FIXED_CD2"
    Public Const itmLCT_NM As String = "LCT_NM"
    Public Const itmLCT_RNM As String = "LCT_RNM"
    Public Const itmLCT_DSPORDER As String = "LCT_DSPORDER"
    Public Const itmARG_STATUS_NM As String = "ARG_STATUS_NM"
    Public Const itmARG_STATUS_DSPORDER As String = "ARG_STATUS_DSPORDER"
    Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
    Public Const itmKEEPLCT_DSPORDER As String = "KEEPLCT_DSPORDER"
    Public Const itmLENDAIM_NM As String = "LENDAIM_NM"
    Public Const itmLENDAIM_DSPORDER As String = "LENDAIM_DSPORDER"
    Public Const itmOUT_HSP_CNL_DSPORDER As String = "OUT_HSP_CNL_DSPORDER"
    Public Const itmOUT_HSP_CNL_NM As String = "OUT_HSP_CNL_NM"
    Public Const itmOUT_HSP_CNL_RNM As String = "OUT_HSP_CNL_RNM"
    Public Const itmOUT_HSP_OUTCOME_DSPORDER As String = "OUT_HSP_OUTCOME_DSPORDER"
    Public Const itmOUT_HSP_OUTCOME_NM As String = "OUT_HSP_OUTCOME_NM"
    Public Const itmOUT_HSP_OUTCOME_RNM As String = "OUT_HSP_OUTCOME_RNM"
    Public Const itmHSP_CNL_DSPORDER As String = "HSP_CNL_DSPORDER"
    Public Const itmHSP_CNL_NM As String = "HSP_CNL_NM"
    Public Const itmHSP_CNL_RNM As String = "HSP_CNL_RNM"
    Public Const itmWARD_DSPORDER As String = "WARD_DSPORDER"
    Public Const itmWARD_NM As String = "WARD_NM"
    Public Const itmWARD_RNM As String = "WARD_RNM"
    Public Const itmDOCTOR_DSPORDER As String = "DOCTOR_DSPORDER"
    Public Const itmMAKER_DSPORDER As String = "MAKER_DSPORDER"
    Public Const itmBORROWER_DSPORDER As String = "BORROWER_DSPORDER"
    Public Const itmBORROWERDIV_NM As String = "BORROWERDIV_NM"
    Public Const itmBORROWERDIV_RNM As String = "BORROWERDIV_RNM"
    Public Const itmRECIPIENT_DSPORDER As String = "RECIPIENT_DSPORDER"
    Public Const itmLENDCLERK_DSPORDER As String = "LENDCLERK_DSPORDER"
    Public Const itmBORROWERDIV_DSPORDER As String = "BORROWERDIV_DSPORDER"
    ''' <summary>
    ''' The value is 'TAKERDIV_NM', without the underscore the constant name has; look the column up
    ''' through this constant rather than through a name built from it.
    ''' </summary>
    Public Const itmTAKER_DIV_NM As String = "TAKERDIV_NM"
    Public Const itmTAKER_DSPORDER As String = "TAKER_DSPORDER"
    Public Const itmGENDER_NM As String = "GENDER_NM"

    ''' <summary>
    ''' sqlSelCh reads START_CNL_CD, END_CNL_CD and END_OUTCOME_CD but renames them HSP_CNL_CD,
    ''' OUT_HSP_CNL_CD and OUT_HSP_OUTCOME_CD, so its result is read with the same constants as the
    ''' result of sqlSelHsp.
    ''' </summary>
    Public Const itmSTART_CNL_CD As String = "START_CNL_CD"
    ''' <summary>
    ''' HSP_DAYS is returned under its own name by both sqlSelCh and sqlSelHsp.
    ''' </summary>
    Public Const itmHSP_DAYS As String = "HSP_DAYS"
    Public Const itmEND_CNL_CD As String = "END_CNL_CD"
    Public Const itmEND_OUTCOME_CD As String = "END_OUTCOME_CD"

    ''' <summary>
    ''' Every grid head writes '' to NOTLENDBARIANCE; no query here computes it.
    ''' </summary>
    Public Const itmNOTLENDBARIANCE As String = "NOTLENDBARIANCE"

    Public Const itmSTAFF_NM As String = "STAFF_NM"
    Public Const itmSTAFF_KNM As String = "STAFF_KNM"
    Public Const itmERR_FLG As String = "ERR_FLG"

    Public Const itmDSPORDER As String = "DSPORDER"
    Public Const itmSTAFFDIV_NM As String = "STAFFDIV_NM"
    Public Const itmSTAFFDIV_RNM As String = "STAFFDIV_RNM"
    Public Const itmUNIT_CD As String = "UNIT_CD"

    Public Const itmOUT_HSP_CNL_CD As String = "OUT_HSP_CNL_CD"
    Public Const itmOUT_HSP_OUTCOME_CD As String = "OUT_HSP_OUTCOME_CD"
    Public Const itmHSP_CNL_CD As String = "HSP_CNL_CD"
    Public Const itmGENDER_CD As String = "GENDER_CD"

    ''' <summary>
    ''' These names match the aliases sqlSelSummaryInfo returns, SUMMARY_MNGSTATUS1_RNM and
    ''' SUMMARY_MAKER_NM, next to the raw SUMMARY_MNGSTATUS_CD and SUMMARY_MAKER_CD.
    ''' </summary>
    Public Const itmSUMMARY_MNGSTATUS1_RNM As String = "SUMMARY_MNGSTATUS1_RNM"
    Public Const itmSUMMARY_MAKER_CD As String = "SUMMARY_MAKER_CD"
    Public Const itmSUMMARY_MAKER_NM As String = "SUMMARY_MAKER_NM"

    Public Const itmSUMMARY_MNGSTATUS_CD_1 As String = "SUMMARY_MNGSTATUS_CD_1"
    Public Const itmSUMMARY_MNGSTATUS1_RNM_1 As String = "SUMMARY_MNGSTATUS1_RNM_1"
    Public Const itmSUMMARY_MAKER_CD_1 As String = "SUMMARY_MAKER_CD_1"
    Public Const itmSUMMARY_MAKER_NM_1 As String = "SUMMARY_MAKER_NM_1"

    Public Const itmSUMMARY_MNGSTATUS_CD_2 As String = "SUMMARY_MNGSTATUS_CD_2"
    Public Const itmSUMMARY_MNGSTATUS1_RNM_2 As String = "SUMMARY_MNGSTATUS1_RNM_2"
    Public Const itmSUMMARY_MAKER_CD_2 As String = "SUMMARY_MAKER_CD_2"
    Public Const itmSUMMARY_MAKER_NM_2 As String = "SUMMARY_MAKER_NM_2"

    Public Const itmSUMMARY_MNGSTATUS_CD_3 As String = "SUMMARY_MNGSTATUS_CD_3"
    Public Const itmSUMMARY_MNGSTATUS1_RNM_3 As String = "SUMMARY_MNGSTATUS1_RNM_3"
    Public Const itmSUMMARY_MAKER_CD_3 As String = "SUMMARY_MAKER_CD_3"
    Public Const itmSUMMARY_MAKER_NM_3 As String = "SUMMARY_MAKER_NM_3"

    Public Const itmSUMMARY_MNGSTATUS_CD_4 As String = "SUMMARY_MNGSTATUS_CD_4"
    Public Const itmSUMMARY_MNGSTATUS1_RNM_4 As String = "SUMMARY_MNGSTATUS1_RNM_4"
    Public Const itmSUMMARY_MAKER_CD_4 As String = "SUMMARY_MAKER_CD_4"
    Public Const itmSUMMARY_MAKER_NM_4 As String = "SUMMARY_MAKER_NM_4"

    Public Const itmSUMMARY_MNGSTATUS_CD_5 As String = "SUMMARY_MNGSTATUS_CD_5"
    Public Const itmSUMMARY_MNGSTATUS1_RNM_5 As String = "SUMMARY_MNGSTATUS1_RNM_5"
    Public Const itmSUMMARY_MAKER_CD_5 As String = "SUMMARY_MAKER_CD_5"
    Public Const itmSUMMARY_MAKER_NM_5 As String = "SUMMARY_MAKER_NM_5"

    ''' <summary>
    ''' Mscxx: Constant of parameter
    ''' </summary>
    Public Const prmSELECTED As String = "@SELECTED"
    Public Const prmSEARCH_SEQ As String = "@SEARCH_SEQ"
    Public Const prmCHK_LENDITEM_CD1 As String = "@CHK_LENDITEM_CD1"
    Public Const prmCHK_LENDITEM_CD2 As String = "@CHK_LENDITEM_CD2"
    Public Const prmCHK_LENDITEM_CD3 As String = "@CHK_LENDITEM_CD3"
    Public Const prmCHK_LENDITEM_CD4 As String = "@CHK_LENDITEM_CD4"
    Public Const prmCHK_LENDITEM_CD5 As String = "@CHK_LENDITEM_CD5"
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
    Public Const prmLENDITEM_CD1 As String = "@LENDITEM_CD1"
    ''' <summary>
    ''' Slot 2 is the summary slot: sqlSelLendItm2 and sqlSelReceiptSummaryOnly read the SUMMARY_
    ''' columns under it, and the inspection and summary-info queries use it to name
    ''' SUMMARY_MNGSTATUS_CD.
    ''' </summary>
    Public Const prmLENDITEM_CD2 As String = "@LENDITEM_CD2"
    Public Const prmLENDITEM_CD3 As String = "@LENDITEM_CD3"
    Public Const prmLENDITEM_CD4 As String = "@LENDITEM_CD4"
    Public Const prmLENDITEM_CD5 As String = "@LENDITEM_CD5"
    Public Const prmDEPT_CD As String = "@DEPT_CD"
    Public Const prmDATE_FROM As String = "@DATE_FROM"
    Public Const prmDATE_TO As String = "@DATE_TO"
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmRSLIP_CD As String = "@RSLIP_CD"
    Public Const prmBARCODE As String = "@BARCODE"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
    Public Const prmSLIP_CD As String = "@SLIP_CD"
    Public Const prmUSER_CD As String = "@USER_CD"
    Public Const prmSEARCH_NO As String = "@SEARCH_NO"
    ''' <summary>
    ''' FINISH shows ○ only when LORRIRIA_INSPECT.FINISHING_FLG equals this value.
    ''' </summary>
    Public Const prmFINISHING_FLG As String = "@FINISHING_FLG"
    Public Const prmFIXED_CD2 As String = "@FIXED_CD2"
    Public Const prmCHECKBOX_ON As String = "@CHECKBOX_ON"

    Public Const prmHOST_NM As String = "@HOST_NM"
    ''' <summary>
    ''' The three print ids are ORed in sqlDel_XTW_HEADER_WORK; binding the same id three times
    ''' deletes just that id's header rows.
    ''' </summary>
    Public Const prmPRT_ID_1 As String = "@PRT_ID_1"
    Public Const prmPRT_ID_2 As String = "@PRT_ID_2"
    Public Const prmPRT_ID_3 As String = "@PRT_ID_3"
    ''' <summary>
    ''' This is compared with LORRIRIA_CH.MAIN_DPM_FLG in sqlSelSummaryInfo_CH.
    ''' </summary>
    Public Const prmCHECKBOX_FLG_ON As String = "@CHECKBOX_FLG_ON"

    ''' <summary>
    ''' Mscxx: Constant of information display
    ''' </summary>
    Public Const C_FINISH_STR As String = "○"
    ''' <summary>
    ''' sqlSelInspect writes '○' and '×' as literals in AUDIT and FINISH, so changing these
    ''' constants does not change what the query returns; code comparing grid cells with them relies
    ''' on the two matching.
    ''' </summary>
    Public Const C_NOTFINISH_STR As String = "×"

    ''' <summary>
    ''' M0-002:Load tab 4 lay out
    ''' </summary>
    Public Const sqlSelStaffInfo As String = _
        "SELECT " &
        " STF.STAFF_CD, " &
        " STF.STAFF_NM, " &
        " STF.NONDSP_FLG, " &
        " STF.DSPORDER, " &
        " STD.STAFFDIV_CD, " &
        " STD.STAFFDIV_NM, " &
        " STD.STAFFDIV_RNM, " &
        " STD.NONDSP_FLG, " &
        " STD.DSPORDER, " &
        " STO.FIXED_CD1 " &
        "FROM XTM_STAFF STF " &
        "LEFT JOIN XTM_STAFFDIV STD " &
        " ON STF.STAFFDIV_CD = STD.STAFFDIV_CD " &
        "LEFT JOIN XTM_STAFFOPK STO " &
        " ON STF.STAFFOPK_CD = STO.STAFFOPK_CD"

    ''' <summary>
    ''' M0-002:Load tab 2 　Grid（Receipt)
    ''' </summary>
    Public Const sqlSelReceipt As String = _
        "SELECT " &
        " @SELECTED AS SELECTED, " &
        " LI.PATIENT_NO, " &
        " '' AS SLIP_CD, " &
        " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " &
        " LI.BYOREKI_NO, " &
        " BI.PATIENT_NM, " &
        " LI.DEPT_CD, " &
        " DEP.DEPT_RNM, " &
        " LI.START_DT, " &
        " LI.END_DT, " &
        " LI.DOCTOR_CD, " &
        " STF.STAFF_NM AS DOCTOR_NM, " &
        " STF.DSPORDER AS DOCTOR_DSPORDER, " &
        " LI.WARD_CD, " &
        " LI.MAIN_DPM_FLG, " &
        " LI.CNT, " &
        " LI.LENDITEM_CD, " &
        " LIM.LENDITEM_RNM, " &
        " LI.BARCODE, " &
        " '' AS LENDAIM_CD, " &
        " '' AS LENDAIM_RNM, " &
        " '' AS EXPECTBACK_DT, " &
        " LI.MNGSTATUS_CD, " &
        " LIMS.MNGSTATUS1_RNM, " &
        " LI.KEEPLCT_CD, " &
        " LIKL.KEEPLCT_RNM, " &
        " '' AS AUDIT, " &
        " '' AS FINISH, " &
        " '' AS INSPECT_FINISHING_DT, " &
        " '' AS RECORD_MNGSTATUS_CD, " &
        " '' AS RECORD_MNGSTATUS_RNM, " &
        " '' AS RECORD_ARG_STATUS_CD, " &
        " '' AS RECORD_ARG_STATUS_RNM, " &
        " '' AS SUMMARY_MNGSTATUS_CD, " &
        " '' AS SUMMARY_MNGSTATUS_RNM, " &
        " @SEARCH_SEQ AS SEARCH_NO, " &
        " 0 AS LENDSERIAL_NO, " &
        " 0 AS UPDATED, " &
        " LI.HSP_HISTORY_NO, " &
        " LI.CH_NO, " &
        " '' AS ISSUE_DT, " &
        " '' AS LCT_CD, " &
        " '' AS BORROWER_DIV, " &
        " '' AS BORROWER_CD, " &
        " '' AS BORROWER_NM, " &
        " '' AS TAKER_DIV, " &
        " '' AS TAKER_CD, " &
        " '' AS TAKER_NM, " &
        " '' AS LENDCLERK_CD, " &
        " '' AS REMARKS, " &
        " BI.PATIENT_KNM, " &
        " BI.GENDER_CD, " &
        " 0 AS LENDCAP, " &
        " '' AS NOTLENDBARIANCE, " &
        " '' AS PRE_LENDAIM_CD, " &
        " '' AS PRE_ISSUE_DT, " &
        " '' AS PRE_BORROWER_CD, " &
        " '' AS PRE_BORROWER_NM, " &
        " '' AS PRE_BORROWER_DIV, " &
        " '' AS PRE_LCT_CD, " &
        " '' AS PRE_EXPECTBACK_DT, " &
        " '' AS PRE_TAKER_CD, " &
        " '' AS PRE_TAKER_NM, " &
        " '' AS PRE_TAKER_DIV, " &
        " '' AS PRE_LENDCLERK_CD, " &
        " '' AS PRE_REMARKS " &
        "FROM ("
    Public Const sqlSelReceipt_WHERE_REQUIRE As String = _
        " WHERE RECEIPT_DT = '' AND " &
        "((@CHK_LENDITEM_CD1 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD1) OR " &
        "  (@CHK_LENDITEM_CD2 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD2) OR " &
        "  (@CHK_LENDITEM_CD3 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD3) OR " &
        "  (@CHK_LENDITEM_CD4 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD4) OR " &
        "  (@CHK_LENDITEM_CD5 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD5) ) "
    ''' <summary>
    ''' This is a stand-alone receipt query for the summary item at department-stay level. It
    ''' carries its own inner select and closing ') LI', so only sqlSel_Join,
    ''' sqlSelReceiptSummaryOnly_Require and filters go after it. Stays with no LORRIRIA_CH row are
    ''' dropped by the TR tests.
    ''' </summary>
    Public Const sqlSelReceiptSummaryOnly As String = _
        "SELECT " &
        " @SELECTED AS SELECTED, " &
        " LI.PATIENT_NO, " &
        " '' AS SLIP_CD, " &
        " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " &
        " LI.BYOREKI_NO, " &
        " BI.PATIENT_NM, " &
        " LI.DEPT_CD, " &
        " DEP.DEPT_RNM, " &
        " LI.START_DT, " &
        " LI.END_DT, " &
        " LI.DOCTOR_CD, " &
        " STF.STAFF_NM AS DOCTOR_NM, " &
        " STF.DSPORDER AS DOCTOR_DSPORDER, " &
        " LI.WARD_CD, " &
        " LI.MAIN_DPM_FLG, " &
        " LI.CNT, " &
        " LI.LENDITEM_CD, " &
        " LIM.LENDITEM_RNM, " &
        " LI.BARCODE, " &
        " '' AS LENDAIM_CD, " &
        " '' AS LENDAIM_RNM, " &
        " '' AS EXPECTBACK_DT, " &
        " LI.MNGSTATUS_CD, " &
        " LIMS.MNGSTATUS1_RNM, " &
        " LI.KEEPLCT_CD, " &
        " LIKL.KEEPLCT_RNM, " &
        " '' AS AUDIT, " &
        " '' AS FINISH, " &
        " '' AS INSPECT_FINISHING_DT, " &
        " '' AS RECORD_MNGSTATUS_CD, " &
        " '' AS RECORD_MNGSTATUS_RNM, " &
        " '' AS RECORD_ARG_STATUS_CD, " &
        " '' AS RECORD_ARG_STATUS_RNM, " &
        " '' AS SUMMARY_MNGSTATUS_CD, " &
        " '' AS SUMMARY_MNGSTATUS_RNM, " &
        " @SEARCH_SEQ AS SEARCH_NO, " &
        " 0 AS LENDSERIAL_NO, " &
        " 0 AS UPDATED, " &
        " LI.HSP_HISTORY_NO, " &
        " LI.CH_NO, " &
        " '' AS ISSUE_DT, " &
        " '' AS LCT_CD, " &
        " '' AS BORROWER_DIV, " &
        " '' AS BORROWER_CD, " &
        " '' AS BORROWER_NM, " &
        " '' AS TAKER_DIV, " &
        " '' AS TAKER_CD, " &
        " '' AS TAKER_NM, " &
        " '' AS LENDCLERK_CD, " &
        " '' AS REMARKS, " &
        " BI.PATIENT_KNM, " &
        " BI.GENDER_CD, " &
        " 0 AS LENDCAP, " &
        " '' AS NOTLENDBARIANCE, " &
        " '' AS PRE_LENDAIM_CD, " &
        " '' AS PRE_ISSUE_DT, " &
        " '' AS PRE_BORROWER_CD, " &
        " '' AS PRE_BORROWER_NM, " &
        " '' AS PRE_BORROWER_DIV, " &
        " '' AS PRE_LCT_CD, " &
        " '' AS PRE_EXPECTBACK_DT, " &
        " '' AS PRE_TAKER_CD, " &
        " '' AS PRE_TAKER_NM, " &
        " '' AS PRE_TAKER_DIV, " &
        " '' AS PRE_LENDCLERK_CD, " &
        " '' AS PRE_REMARKS " &
        "FROM ( " &
        "SELECT " &
        " LIS.PATIENT_NO, " &
        " LIS.HSP_HISTORY_NO, " &
        " LIS.CH_NO, " &
        " @LENDITEM_CD2 AS LENDITEM_CD, " &
        " LIS.SUMMARY_BARCODE AS BARCODE, " &
        " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " SUMMARY_COUNT AS CNT, " &
        " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " SUMMARY_MAKER_CD, " &
        " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111) " &
        "  END AS SUMMARY_APPROVAL_DT, " &
        " TR.BYOREKI_NO, " &
        " TR.DEPT_CD, " &
        " CASE WHEN TR.START_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.START_DT, 111) " &
        " END AS START_DT, " &
        " CASE WHEN TR.END_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.END_DT, 111) " &
        " END AS END_DT, " &
        " TR.DOCTOR_CD, " &
        " TR.WARD_CD, " &
        " TR.MAIN_DPM_FLG " &
        " FROM LORRIRIA_LENDITM LIS" &
        " LEFT JOIN ( " &
            " SELECT " &
            "   PATIENT_NO, " &
            "   BYOREKI_NO, " &
            "   DEPT_CD, " &
            "   START_DT, " &
            "   END_DT, " &
            "   DOCTOR_CD, " &
            "   WARD_CD, " &
            "   MAIN_DPM_FLG, " &
            "   HSP_HISTORY_NO, " &
            "   CH_NO " &
            " FROM LORRIRIA_CH ) TR " &
        " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
        " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " &
        " AND LIS.CH_NO = TR.CH_NO " &
        "WHERE LIS.HSP_HISTORY_NO > 0 " &
        "  AND LIS.CH_NO > 0 " &
        "  AND TR.HSP_HISTORY_NO > 0 " &
        "  AND TR.CH_NO > 0 " &
        ") LI"
    Public Const sqlSelReceiptSummaryOnly_Require As String = _
        " WHERE RECEIPT_DT = '' AND LI.LENDITEM_CD = @LENDITEM_CD2"

    ''' <summary>
    ''' M0-002: Load tab 3 Grid（Lend)
    ''' </summary>
    Public Const sqlSelLend As String = _
        "SELECT " &
        " @SELECTED AS SELECTED, " &
        " LI.PATIENT_NO, " &
        " L.SLIP_CD, " &
        " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " &
        " LI.BYOREKI_NO, " &
        " BI.PATIENT_NM, " &
        " LI.DEPT_CD, " &
        " DEP.DEPT_RNM, " &
        " LI.START_DT, " &
        " LI.END_DT, " &
        " LI.DOCTOR_CD, " &
        " STF.STAFF_NM AS DOCTOR_NM, " &
        " STF.DSPORDER AS DOCTOR_DSPORDER, " &
        " LI.WARD_CD, " &
        " LI.MAIN_DPM_FLG, " &
        " LI.CNT, " &
        " LI.LENDITEM_CD, " &
        " LIM.LENDITEM_RNM, " &
        " LI.BARCODE, " &
        " '' AS LENDAIM_CD, " &
        " '' AS LENDAIM_RNM, " &
        " '' AS EXPECTBACK_DT, " &
        " LI.MNGSTATUS_CD, " &
        " LIMS.MNGSTATUS1_RNM, " &
        " LI.KEEPLCT_CD, " &
        " LIKL.KEEPLCT_RNM, " &
        " '' AS AUDIT, " &
        " '' AS FINISH, " &
        " '' AS INSPECT_FINISHING_DT, " &
        " '' AS RECORD_MNGSTATUS_CD, " &
        " '' AS RECORD_MNGSTATUS_RNM, " &
        " LI.ARG_STATUS_CD AS RECORD_ARG_STATUS_CD, " &
        " '' AS RECORD_ARG_STATUS_RNM, " &
        " '' AS SUMMARY_MNGSTATUS_CD, " &
        " '' AS SUMMARY_MNGSTATUS_RNM, " &
        " @SEARCH_SEQ AS SEARCH_NO, " &
        " L.LENDSERIAL_NO, " &
        " 0 AS UPDATED, " &
        " LI.HSP_HISTORY_NO, " &
        " LI.CH_NO, " &
        " '' AS ISSUE_DT, " &
        " L.LCT_CD, " &
        " L.BORROWER_DIV, " &
        " L.BORROWER_CD, " &
        " L.BORROWER_NM, " &
        " L.TAKER_DIV, " &
        " L.TAKER_CD, " &
        " L.TAKER_NM, " &
        " L.LENDCLERK_CD, " &
        " L.REMARKS, " &
        " BI.PATIENT_KNM, " &
        " BI.GENDER_CD, " &
        " CASE WHEN LI.RECEIPT_DT <> '' AND ISNULL(LIMS.FIXED_CD2, '0') <> @FIXED_CD2 AND L.PATIENT_NO IS NULL " &
        "  THEN 1 " &
        "  ELSE 0 " &
        " END AS LENDCAP, " &
        " '' AS NOTLENDBARIANCE, " &
        " LP.LENDAIM_CD AS PRE_LENDAIM_CD, " &
        " CASE WHEN LP.ISSUE_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, LP.ISSUE_DT, 111) " &
        " END AS PRE_ISSUE_DT, " &
        " LP.BORROWER_CD AS PRE_BORROWER_CD, " &
        " LP.BORROWER_NM AS PRE_BORROWER_NM, " &
        " LP.BORROWER_DIV AS PRE_BORROWER_DIV, " &
        " LP.LCT_CD AS PRE_LCT_CD, " &
        " CASE WHEN LP.EXPECTBACK_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, LP.EXPECTBACK_DT, 111) " &
        " END AS PRE_EXPECTBACK_DT, " &
        " LP.TAKER_CD AS PRE_TAKER_CD, " &
        " LP.TAKER_NM AS PRE_TAKER_NM, " &
        " LP.TAKER_DIV AS PRE_TAKER_DIV, " &
        " LP.LENDCLERK_CD AS PRE_LENDCLERK_CD, " &
        " LP.REMARKS AS PRE_REMARKS " &
        "FROM ("
    ''' <summary>
    ''' This joins only the open loan of each item, meaning one that is issued and not returned. The
    ''' sqlSelLend head reads L and LP, so this fragment and sqlSelLORRIRIA_LendPrepare must follow
    ''' sqlSel_Join. Being a LEFT JOIN, it keeps items with no open loan, with NULL L columns that
    ''' LENDCAP tests. Two open loans for the same item would repeat the row.
    ''' </summary>
    Public Const sqlSelLORRIRIA_Lend As String = _
        " LEFT JOIN LORRIRIA_LEND L " &
        " ON  LI.PATIENT_NO = L.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " &
        " AND LI.CH_NO = L.CH_NO " &
        " AND LI.LENDITEM_CD = L.LENDITEM_CD " &
        " AND ISNULL(L.ISSUE_DT, '') <> '' " &
        " AND ISNULL(L.BACK_DT, '') = ''"
    Public Const sqlSelLORRIRIA_LendPrepare As String = _
        " LEFT JOIN ( " &
            "SELECT " &
            "PATIENT_NO," &
            "HSP_HISTORY_NO," &
            "CH_NO," &
            "LENDITEM_CD," &
            "        SLIP_CD," &
            "LENDAIM_CD," &
            "ISSUE_DT," &
            "BORROWER_CD," &
            "BORROWER_NM," &
            "BORROWER_DIV," &
            "        LCT_CD," &
            "EXPECTBACK_DT," &
            "TAKER_CD," &
            "TAKER_NM," &
            "TAKER_DIV," &
            "LENDCLERK_CD," &
            "REMARKS FROM LORRIRIA_LENDPREPARE WHERE ISNULL(@RSLIP_CD,'')<>'' AND SLIP_CD=@RSLIP_CD ) LP " &
        " ON  LI.PATIENT_NO = LP.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = LP.HSP_HISTORY_NO " &
        " AND LI.CH_NO = LP.CH_NO " &
        " AND LI.LENDITEM_CD = LP.LENDITEM_CD"
    ''' <summary>
    ''' The lend grid's WHERE applies only the slot test, so received and unreceived items and items
    ''' already on loan all appear, with LENDCAP marking which can be lent. Fragments that begin
    ''' with AND, such as sqlSelLend_Lendable and the sqlSel_WHERE_ filters, go after this.
    ''' </summary>
    Public Const sqlSelLend_WHERE_REQUIRE As String = _
        " WHERE " &
        "     " &
        "((@CHK_LENDITEM_CD1 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD1) OR " &
        "  (@CHK_LENDITEM_CD2 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD2) OR " &
        "  (@CHK_LENDITEM_CD3 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD3) OR " &
        "  (@CHK_LENDITEM_CD4 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD4) OR " &
        "  (@CHK_LENDITEM_CD5 = @CHECKBOX_ON AND LI.LENDITEM_CD = @LENDITEM_CD5) ) "
    Public Const sqlSelLend_Lendable As String = _
        " AND RECEIPT_DT <> '' AND ISNULL(LIMS.FIXED_CD2, '0') <> @FIXED_CD2 AND L.PATIENT_NO IS NULL"

    ''' <summary>
    ''' M0-002: Load tab 4　Grid（Back)
    ''' </summary>
    Public Const sqlSelBack As String = _
        "SELECT " &
        " @SELECTED AS SELECTED, " &
        " LI.PATIENT_NO, " &
        " L.SLIP_CD, " &
        " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " &
        " LI.BYOREKI_NO, " &
        " BI.PATIENT_NM, " &
        " LI.DEPT_CD, " &
        " DEP.DEPT_RNM, " &
        " '' AS START_DT, " &
        " LI.END_DT, " &
        " LI.DOCTOR_CD, " &
        " STF.STAFF_NM AS DOCTOR_NM, " &
        " STF.DSPORDER AS DOCTOR_DSPORDER, " &
        " LI.WARD_CD, " &
        " LI.MAIN_DPM_FLG, " &
        " LI.CNT, " &
        " LI.LENDITEM_CD, " &
        " LIM.LENDITEM_RNM, " &
        " LI.BARCODE, " &
        " L.LENDAIM_CD, " &
        " LA.LENDAIM_RNM, " &
        " CASE WHEN L.EXPECTBACK_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " &
        " END AS EXPECTBACK_DT, " &
        " LI.MNGSTATUS_CD, " &
        " LIMS.MNGSTATUS1_RNM, " &
        " LI.KEEPLCT_CD, " &
        " LIKL.KEEPLCT_RNM, " &
        " '' AS AUDIT, " &
        " '' AS FINISH, " &
        " '' AS INSPECT_FINISHING_DT, " &
        " '' AS RECORD_MNGSTATUS_CD, " &
        " '' AS RECORD_MNGSTATUS_RNM, " &
        " LI.ARG_STATUS_CD AS RECORD_ARG_STATUS_CD, " &
        " '' AS RECORD_ARG_STATUS_RNM, " &
        " '' AS SUMMARY_MNGSTATUS_CD, " &
        " '' AS SUMMARY_MNGSTATUS_RNM, " &
        " @SEARCH_SEQ AS SEARCH_NO, " &
        " L.LENDSERIAL_NO, " &
        " 0 AS UPDATED, " &
        " LI.HSP_HISTORY_NO, " &
        " LI.CH_NO, " &
        " CASE WHEN L.ISSUE_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) " &
        " END AS ISSUE_DT, " &
        " L.LCT_CD, " &
        " L.BORROWER_DIV, " &
        " L.BORROWER_CD, " &
        " L.BORROWER_NM, " &
        " L.TAKER_DIV, " &
        " L.TAKER_CD, " &
        " L.TAKER_NM, " &
        " L.LENDCLERK_CD, " &
        " L.REMARKS, " &
        " BI.PATIENT_KNM, " &
        " BI.GENDER_CD, " &
        " 0 AS LENDCAP, " &
        " '' AS NOTLENDBARIANCE, " &
        " '' AS PRE_LENDAIM_CD, " &
        " '' AS PRE_ISSUE_DT, " &
        " '' AS PRE_BORROWER_CD, " &
        " '' AS PRE_BORROWER_NM, " &
        " '' AS PRE_BORROWER_DIV, " &
        " '' AS PRE_LCT_CD, " &
        " '' AS PRE_EXPECTBACK_DT, " &
        " '' AS PRE_TAKER_CD, " &
        " '' AS PRE_TAKER_NM, " &
        " '' AS PRE_TAKER_DIV, " &
        " '' AS PRE_LENDCLERK_CD, " &
        " '' AS PRE_REMARKS " &
        "FROM ("
    ''' <summary>
    ''' The INNER JOIN keeps only items with a loan that is issued and not returned, so the back
    ''' grid lists nothing else. These tests use IS NULL and IS NOT NULL, while the lend and
    ''' loan-update fragments also count '' as missing. LA is a LEFT JOIN, so a loan whose aim has
    ''' no master row keeps LENDAIM_RNM NULL.
    ''' </summary>
    Public Const sqlSelLORRIRIA_Back As String = _
        " INNER JOIN LORRIRIA_LEND L " &
        " ON  LI.PATIENT_NO = L.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " &
        " AND LI.CH_NO = L.CH_NO " &
        " AND LI.LENDITEM_CD = L.LENDITEM_CD " &
        " AND L.ISSUE_DT IS NOT NULL " &
        " AND L.BACK_DT IS NULL " &
        "LEFT JOIN MTM_LENDAIM LA " &
        " ON  L.LENDAIM_CD = LA.LENDAIM_CD"
    Public Const sqlSelBack_WHERE_REQUIRE As String = _
        " WHERE " &
        "     " &
        "((@CHK_LENDITEM_CD1 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD1) OR " &
        "  (@CHK_LENDITEM_CD2 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD2) OR " &
        "  (@CHK_LENDITEM_CD3 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD3) OR " &
        "  (@CHK_LENDITEM_CD4 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD4) OR " &
        "  (@CHK_LENDITEM_CD5 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD5) ) "

    ''' <summary>
    ''' M0-002: Load tab 5 　Grid（Update)
    ''' </summary>
    Public Const sqlSelUpdate As String = _
        "SELECT " &
        " @SELECTED AS SELECTED, " &
        " LI.PATIENT_NO, " &
        " '' AS SLIP_CD, " &
        " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " &
        " LI.BYOREKI_NO, " &
        " BI.PATIENT_NM, " &
        " LI.DEPT_CD, " &
        " DEP.DEPT_RNM, " &
        " LI.START_DT, " &
        " LI.END_DT, " &
        " LI.DOCTOR_CD, " &
        " STF.STAFF_NM AS DOCTOR_NM, " &
        " STF.DSPORDER AS DOCTOR_DSPORDER, " &
        " LI.WARD_CD, " &
        " LI.MAIN_DPM_FLG, " &
        " LI.CNT, " &
        " LI.LENDITEM_CD, " &
        " LIM.LENDITEM_RNM, " &
        " LI.BARCODE, " &
        " '' AS LENDAIM_CD, " &
        " '' AS LENDAIM_RNM, " &
        " '' AS EXPECTBACK_DT, " &
        " LI.MNGSTATUS_CD, " &
        " LIMS.MNGSTATUS1_RNM, " &
        " LI.KEEPLCT_CD, " &
        " LIKL.KEEPLCT_RNM, " &
        " '' AS AUDIT, " &
        " '' AS FINISH, " &
        " '' AS INSPECT_FINISHING_DT, " &
        " '' AS RECORD_MNGSTATUS_CD, " &
        " '' AS RECORD_MNGSTATUS_RNM, " &
        " '' AS RECORD_ARG_STATUS_CD, " &
        " '' AS RECORD_ARG_STATUS_RNM, " &
        " '' AS SUMMARY_MNGSTATUS_CD, " &
        " '' AS SUMMARY_MNGSTATUS_RNM, " &
        " @SEARCH_SEQ AS SEARCH_NO, " &
        " 0 AS LENDSERIAL_NO, " &
        " 0 AS UPDATED, " &
        " LI.HSP_HISTORY_NO, " &
        " LI.CH_NO, " &
        " '' AS ISSUE_DT, " &
        " '' AS LCT_CD, " &
        " '' AS BORROWER_DIV, " &
        " '' AS BORROWER_CD, " &
        " '' AS BORROWER_NM, " &
        " '' AS TAKER_DIV, " &
        " '' AS TAKER_CD, " &
        " '' AS TAKER_NM, " &
        " '' AS REMARKS, " &
        " '' AS LENDCLERK_CD, " &
        " BI.PATIENT_KNM, " &
        " BI.GENDER_CD, " &
        " 0 AS LENDCAP, " &
        " '' AS NOTLENDBARIANCE, " &
        " '' AS PRE_LENDAIM_CD, " &
        " '' AS PRE_ISSUE_DT, " &
        " '' AS PRE_BORROWER_CD, " &
        " '' AS PRE_BORROWER_NM, " &
        " '' AS PRE_BORROWER_DIV, " &
        " '' AS PRE_LCT_CD, " &
        " '' AS PRE_EXPECTBACK_DT, " &
        " '' AS PRE_TAKER_CD, " &
        " '' AS PRE_TAKER_NM, " &
        " '' AS PRE_TAKER_DIV, " &
        " '' AS PRE_LENDCLERK_CD, " &
        " '' AS PRE_REMARKS " &
        "FROM ("
    ''' <summary>
    ''' Same -1 slot test as the back grid. sqlSelUpdate reads no loan columns, so this WHERE
    ''' follows sqlSelEnd and sqlSel_Join with no loan join between.
    ''' </summary>
    Public Const sqlSelUpdate_WHERE_REQUIRE As String = _
        " WHERE " &
        "     " &
        "((@CHK_LENDITEM_CD1 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD1) OR " &
        "  (@CHK_LENDITEM_CD2 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD2) OR " &
        "  (@CHK_LENDITEM_CD3 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD3) OR " &
        "  (@CHK_LENDITEM_CD4 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD4) OR " &
        "  (@CHK_LENDITEM_CD5 = -1 AND LI.LENDITEM_CD = @LENDITEM_CD5) ) "

    ''' <summary>
    ''' This is the update-tab head for loan rows and needs sqlSelLORRIRIA_LendUpdate, which defines L
    ''' and LA. HISTORY_NO joins the two numbers as text. Admission 3, stay 2 gives '3 - 2', an
    ''' admission-level row gives '3 - 0', and a patient-level row gives '0 - 0'.
    ''' </summary>
    Public Const sqlSelLendUpdate As String = _
    "SELECT " &
        " @SELECTED AS SELECTED, " &
        " LI.PATIENT_NO, " &
        " L.SLIP_CD, " &
        " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " &
        " LI.BYOREKI_NO, " &
        " BI.PATIENT_NM, " &
        " LI.DEPT_CD, " &
        " DEP.DEPT_RNM, " &
        " LI.START_DT, " &
        " LI.END_DT, " &
        " LI.DOCTOR_CD, " &
        " STF.STAFF_NM AS DOCTOR_NM, " &
        " STF.DSPORDER AS DOCTOR_DSPORDER, " &
        " LI.WARD_CD, " &
        " LI.MAIN_DPM_FLG, " &
        " LI.CNT, " &
        " LI.LENDITEM_CD, " &
        " LIM.LENDITEM_RNM, " &
        " LI.BARCODE, " &
        " L.LENDAIM_CD, " &
        " LA.LENDAIM_RNM, " &
        " CASE WHEN L.EXPECTBACK_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " &
        " END AS EXPECTBACK_DT, " &
        " LI.MNGSTATUS_CD, " &
        " LIMS.MNGSTATUS1_RNM, " &
        " LI.KEEPLCT_CD, " &
        " LIKL.KEEPLCT_RNM, " &
        " '' AS AUDIT, " &
        " '' AS FINISH, " &
        " '' AS INSPECT_FINISHING_DT, " &
        " '' AS RECORD_MNGSTATUS_CD, " &
        " '' AS RECORD_MNGSTATUS_RNM, " &
        " LI.ARG_STATUS_CD AS RECORD_ARG_STATUS_CD, " &
        " '' AS RECORD_ARG_STATUS_RNM, " &
        " '' AS SUMMARY_MNGSTATUS_CD, " &
        " '' AS SUMMARY_MNGSTATUS_RNM, " &
        " @SEARCH_SEQ AS SEARCH_NO, " &
        " L.LENDSERIAL_NO, " &
        " 0 AS UPDATED, " &
        " LI.HSP_HISTORY_NO, " &
        " LI.CH_NO, " &
        " CASE WHEN L.ISSUE_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) " &
        " END AS ISSUE_DT, " &
        " L.LCT_CD, " &
        " L.BORROWER_DIV, " &
        " L.BORROWER_CD, " &
        " L.BORROWER_NM, " &
        " L.TAKER_DIV, " &
        " L.TAKER_CD, " &
        " L.TAKER_NM, " &
        " L.LENDCLERK_CD, " &
        " L.REMARKS, " &
        " BI.PATIENT_KNM, " &
        " BI.GENDER_CD, " &
        " 0 AS LENDCAP, " &
        " '' AS NOTLENDBARIANCE, " &
        " '' AS PRE_LENDAIM_CD, " &
        " '' AS PRE_ISSUE_DT, " &
        " '' AS PRE_BORROWER_CD, " &
        " '' AS PRE_BORROWER_NM, " &
        " '' AS PRE_BORROWER_DIV, " &
        " '' AS PRE_LCT_CD, " &
        " '' AS PRE_EXPECTBACK_DT, " &
        " '' AS PRE_TAKER_CD, " &
        " '' AS PRE_TAKER_NM, " &
        " '' AS PRE_TAKER_DIV, " &
        " '' AS PRE_LENDCLERK_CD, " &
        " '' AS PRE_REMARKS " &
        "FROM ("
    ''' <summary>
    ''' The INNER JOIN brings in each loan of the item, returned or not, one row per loan; the
    ''' open-loan restriction comes later from sqlSelLendUpdate_WHERE_REQUIRE. Items that have no
    ''' loan row drop out here.
    ''' </summary>
    Public Const sqlSelLORRIRIA_LendUpdate As String = _
       " INNER JOIN LORRIRIA_LEND L " &
        " ON  LI.PATIENT_NO = L.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " &
        " AND LI.CH_NO = L.CH_NO " &
        " AND LI.LENDITEM_CD = L.LENDITEM_CD " &
        "LEFT JOIN MTM_LENDAIM LA " &
        " ON  L.LENDAIM_CD = LA.LENDAIM_CD"
    ''' <summary>
    ''' This WHERE narrows L to loans with an issue date and no return date, counting '' as missing.
    ''' It has no slot test, so item-code filtering must come from AND fragments appended after it.
    ''' </summary>
    Public Const sqlSelLendUpdate_WHERE_REQUIRE As String = _
        " WHERE " &
         "     " &
         " ISNULL(L.ISSUE_DT, '') <> '' " &
         " AND ISNULL(L.BACK_DT, '') = ''"

    ''' <summary>
    ''' M0-002: Load tab 6 　Grid（Inspection)
    ''' </summary>
    Public Const sqlSelInspect As String = _
        "SELECT " &
        " @SELECTED AS SELECTED, " &
        " LI.PATIENT_NO, " &
        " '' AS SLIP_CD, " &
        " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " &
        " SRH_CH.BYOREKI_NO, " &
        " BI.PATIENT_NM, " &
        " SRH_CH.DEPT_CD, " &
        " DEP.DEPT_RNM, " &
        " CASE WHEN SRH_CH.START_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, SRH_CH.START_DT, 111) " &
        " END AS START_DT, " &
        " CASE WHEN SRH_CH.END_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, SRH_CH.END_DT, 111) " &
        " END AS END_DT, " &
        " SRH_CH.DOCTOR_CD, " &
        " STF.STAFF_NM AS DOCTOR_NM, " &
        " STF.DSPORDER AS DOCTOR_DSPORDER, " &
        " '' AS WARD_CD, " &
        " '' AS MAIN_DPM_FLG, " &
        " '' AS CNT, " &
        " '' AS LENDITEM_CD, " &
        " '' AS LENDITEM_RNM, " &
        " '' AS BARCODE, " &
        " '' AS LENDAIM_CD, " &
        " '' AS LENDAIM_RNM, " &
        " '' AS EXPECTBACK_DT, " &
        " '' AS MNGSTATUS_CD, " &
        " '' AS MNGSTATUS1_RNM, " &
        " '' AS KEEPLCT_CD, " &
        " '' AS KEEPLCT_RNM, " &
        " CASE WHEN INS.INSPECT1_DT IS NOT NULL " &
        "  THEN '○' " &
        "  ELSE '×' " &
        " END AS AUDIT, " &
        " CASE WHEN INS.FINISHING_FLG = @FINISHING_FLG " &
        "  THEN '○' " &
        "  ELSE '×' " &
        " END AS FINISH, " &
        " CASE WHEN INS.INSPECT_FINISHING_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, INS.INSPECT_FINISHING_DT, 111) " &
        " END AS INSPECT_FINISHING_DT, " &
        " LIR.RECORD_MNGSTATUS_CD, " &
        " LIMSR.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_RNM, " &
        " LIR.RECORD_ARG_STATUS_CD, " &
        " LIAS.ARG_STATUS_RNM AS RECORD_ARG_STATUS_RNM, " &
        " LI.SUMMARY_MNGSTATUS_CD, " &
        " LIMS.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_RNM, " &
        " @SEARCH_SEQ AS SEARCH_NO, " &
        " '' AS LENDSERIAL_NO, " &
        " 0 AS UPDATED, " &
        " LI.HSP_HISTORY_NO, " &
        " LI.CH_NO, " &
        " '' AS ISSUE_DT, " &
        " '' AS LCT_CD, " &
        " '' AS BORROWER_DIV, " &
        " '' AS BORROWER_CD, " &
        " '' AS BORROWER_NM, " &
        " '' AS TAKER_DIV, " &
        " '' AS TAKER_CD, " &
        " '' AS TAKER_NM, " &
        " '' AS LENDCLERK_CD, " &
        " '' AS REMARKS, " &
        " BI.PATIENT_KNM, " &
        " BI.GENDER_CD, " &
        " 0 AS LENDCAP, " &
        " '' AS NOTLENDBARIANCE, " &
        " '' AS PRE_LENDAIM_CD, " &
        " '' AS PRE_ISSUE_DT, " &
        " '' AS PRE_BORROWER_CD, " &
        " '' AS PRE_BORROWER_NM, " &
        " '' AS PRE_BORROWER_DIV, " &
        " '' AS PRE_LCT_CD, " &
        " '' AS PRE_EXPECTBACK_DT, " &
        " '' AS PRE_TAKER_CD, " &
        " '' AS PRE_TAKER_NM, " &
        " '' AS PRE_TAKER_DIV, " &
        " '' AS PRE_LENDCLERK_CD, " &
        " '' AS PRE_REMARKS " & vbTab &
        " FROM LORRIRIA_LENDITM LI " &
        " LEFT JOIN QUAVOTEC_BASICINFO BI " &
        "  ON LI.PATIENT_NO = BI.PATIENT_NO " &
        " LEFT JOIN LORRIRIA_CH SRH_CH " &
        "  ON LI.PATIENT_NO = SRH_CH.PATIENT_NO " &
        "  AND LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " &
        "  AND LI.CH_NO = SRH_CH.CH_NO " &
        " LEFT JOIN LORRIRIA_HSP SRH_HSP " &
        "  ON LI.PATIENT_NO = SRH_HSP.PATIENT_NO " &
        "  AND LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO " &
        " LEFT JOIN LORRIRIA_INSPECT INS " &
        "  ON LI.PATIENT_NO = INS.PATIENT_NO " &
        "  AND LI.HSP_HISTORY_NO = INS.HSP_HISTORY_NO " &
        "  AND LI.CH_NO = INS.CH_NO " &
        " LEFT JOIN MTM_DEPT DEP " &
        "  ON SRH_CH.DEPT_CD = DEP.DEPT_CD " &
        " LEFT JOIN XTM_STAFF STF " &
        "  ON SRH_CH.DOCTOR_CD = STF.STAFF_CD " &
        " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " &
        "  ON @LENDITEM_CD2 = LIMS.LENDITEM_CD " &
        "  AND LI.SUMMARY_MNGSTATUS_CD = LIMS.MNGSTATUS_CD"

    ''' <summary>
    ''' For the inspection grid at patient level, the record status comes from the patient-level
    ''' LORRIRIA_LENDITM row (keys 0 and 0), shared by every stay of that patient. It joins through
    ''' SRH_CH, so a stay with no LORRIRIA_CH row gets no record status. Append it after sqlSelInspect
    ''' and before sqlSel_Inspect_Join, which reads LIR.
    ''' </summary>
    Public Const sqlSel_Inspect_Patient As String = _
        "  LEFT JOIN " &
          " ( " &
            "  SELECT " &
            "   PATIENT_NO, " &
            "   HSP_HISTORY_NO, " &
            "   CH_NO, " &
            "   RECORD_MNGSTATUS_CD, " &
            "   RECORD_ARG_STATUS_CD, " &
            "   RECORD_BARCODE " &
            "  FROM LORRIRIA_LENDITM " &
            "  WHERE HSP_HISTORY_NO = 0 " &
            "    AND CH_NO = 0 " &
          " ) LIR " &
        " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO"

    ''' <summary>
    ''' Admission-level record status: LIR is the CH_NO 0 row for the stay's patient and admission.
    ''' Example: a stay at patient P, admission 3, stay 2 reads the item row (P, 3, 0). When SRH_CH
    ''' did not match, LIR stays NULL.
    ''' </summary>
    Public Const sqlSel_Inspect_Hsp As String = _
        "  LEFT JOIN " &
          " ( " &
            "  SELECT " &
            "   PATIENT_NO, " &
            "   HSP_HISTORY_NO, " &
            "   CH_NO, " &
            "   RECORD_MNGSTATUS_CD, " &
            "   RECORD_ARG_STATUS_CD, " &
            "   RECORD_BARCODE " &
            "  FROM LORRIRIA_LENDITM " &
            "  WHERE CH_NO = 0 " &
          " ) LIR " &
        " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO " &
        " AND LIR.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO"

    ''' <summary>
    ''' Stay-level record status: LIR is matched on all three keys, so for a stay (P, 3, 2) it is
    ''' the LORRIRIA_LENDITM row with those same keys, the keys of LI itself when SRH_CH matched.
    ''' </summary>
    Public Const sqlSel_Inspect_Ch As String = _
        "  LEFT JOIN " &
          " ( " &
            "  SELECT " &
            "   PATIENT_NO, " &
            "   HSP_HISTORY_NO, " &
            "   CH_NO, " &
            "   RECORD_MNGSTATUS_CD, " &
            "   RECORD_ARG_STATUS_CD, " &
            "   RECORD_BARCODE " &
            "  FROM LORRIRIA_LENDITM " &
          " ) LIR " &
        " ON LIR.PATIENT_NO = SRH_CH.PATIENT_NO " &
        " AND LIR.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " &
        " AND LIR.CH_NO = SRH_CH.CH_NO"

    Public Const sqlSel_Inspect_Join As String = _
        "  LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMSR " &
        " ON @LENDITEM_CD1 = LIMSR.LENDITEM_CD " &
        " AND LIR.RECORD_MNGSTATUS_CD = LIMSR.MNGSTATUS_CD " &
        " LEFT JOIN MTM_LENDITEM_ARG_STATUS LIAS " &
        " ON @LENDITEM_CD1 = LIAS.LENDITEM_CD " &
        " AND LIR.RECORD_ARG_STATUS_CD = LIAS.ARG_STATUS_CD " &
        " WHERE LI.CH_NO > 0"


    ''' <summary>
    ''' M0-001:Load inforamtion grid
    ''' </summary>

    Public Const sqlSelLendItm1 As String = _
        "SELECT " &
        " LIS.PATIENT_NO, " &
        " LIS.HSP_HISTORY_NO, " &
        " LIS.CH_NO, " &
        " @LENDITEM_CD1 AS LENDITEM_CD, " &
        " CASE WHEN RECORD_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " RECORD_COUNT AS CNT, " &
        " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " &
        " RECORD_BARCODE AS BARCODE, " &
        " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, " &
        " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " &
        " '' AS SUMMARY_MAKER_CD, " &
        " '' AS SUMMARY_APPROVAL_DT, " &
        " TR.BYOREKI_NO, " &
        " TR.DEPT_CD, " &
        " CASE WHEN TR.START_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.START_DT, 111) " &
        " END AS START_DT, " &
        " CASE WHEN TR.END_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.END_DT, 111) " &
        " END AS END_DT, " &
        " TR.DOCTOR_CD, " &
        " TR.WARD_CD, " &
        " TR.MAIN_DPM_FLG " &
        "FROM LORRIRIA_LENDITM LIS"

    ''' <summary>
    ''' Each sqlSelLendItmN projects one slot of a LORRIRIA_LENDITM row into the same twenty columns
    ''' in the same order, so branches can be joined with sqlSelUnion_All, which matches by
    ''' position. This one reads the SUMMARY_ set and is the only branch with a maker and approval
    ''' date. All five read TR, so a TR fragment (sqlSel_PATIENT, sqlSel_HSP, sqlSel_CH or a
    ''' sqlSelSearchResult_ variant) must follow each, and one item row yields up to five grid rows,
    ''' one per branch.
    ''' </summary>
    Public Const sqlSelLendItm2 As String = _
        "SELECT " &
        " LIS.PATIENT_NO, " &
        " LIS.HSP_HISTORY_NO, " &
        " LIS.CH_NO, " &
        " @LENDITEM_CD2 AS LENDITEM_CD, " &
        " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " SUMMARY_COUNT AS CNT, " &
        " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " &
        " SUMMARY_BARCODE AS BARCODE, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " SUMMARY_MAKER_CD, " &
        " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111) " &
        "  END AS SUMMARY_APPROVAL_DT, " &
        " TR.BYOREKI_NO, " &
        " TR.DEPT_CD, " &
        " CASE WHEN TR.START_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.START_DT, 111) " &
        " END AS START_DT, " &
        " CASE WHEN TR.END_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.END_DT, 111) " &
        " END AS END_DT, " &
        " TR.DOCTOR_CD, " &
        " TR.WARD_CD, " &
        " TR.MAIN_DPM_FLG " &
        " FROM LORRIRIA_LENDITM LIS"

    ''' <summary>
    ''' Slot 3 reads the OTHER1_ set; ARG_STATUS_CD, RECIPIENT_CD and the two summary columns are ''
    ''' so the branch lines up with the others.
    ''' </summary>
    Public Const sqlSelLendItm3 As String = _
        "SELECT " &
        " LIS.PATIENT_NO, " &
        " LIS.HSP_HISTORY_NO, " &
        " LIS.CH_NO, " &
        " @LENDITEM_CD3 AS LENDITEM_CD, " &
        " CASE WHEN OTHER1_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " OTHER1_COUNT AS CNT, " &
        " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " &
        " OTHER1_BARCODE AS BARCODE, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " '' AS SUMMARY_MAKER_CD, " &
        " '' AS SUMMARY_APPROVAL_DT, " &
        " TR.BYOREKI_NO, " &
        " TR.DEPT_CD, " &
        " CASE WHEN TR.START_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.START_DT, 111) " &
        " END AS START_DT, " &
        " CASE WHEN TR.END_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.END_DT, 111) " &
        " END AS END_DT, " &
        " TR.DOCTOR_CD, " &
        " TR.WARD_CD, " &
        " TR.MAIN_DPM_FLG " &
        "FROM LORRIRIA_LENDITM LIS"

    ''' <summary>
    ''' Slot 4, reading the OTHER2_ set in the same way.
    ''' </summary>
    Public Const sqlSelLendItm4 As String = _
        "SELECT " &
        " LIS.PATIENT_NO, " &
        " LIS.HSP_HISTORY_NO, " &
        " LIS.CH_NO, " &
        " @LENDITEM_CD4 AS LENDITEM_CD, " &
        " CASE WHEN OTHER2_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " OTHER2_COUNT AS CNT, " &
        " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " &
        " OTHER2_BARCODE AS BARCODE, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " '' AS SUMMARY_MAKER_CD, " &
        " '' AS SUMMARY_APPROVAL_DT, " &
        " TR.BYOREKI_NO, " &
        " TR.DEPT_CD, " &
        " CASE WHEN TR.START_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.START_DT, 111) " &
        " END AS START_DT, " &
        " CASE WHEN TR.END_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.END_DT, 111) " &
        " END AS END_DT, " &
        " TR.DOCTOR_CD, " &
        " TR.WARD_CD, " &
        " TR.MAIN_DPM_FLG " &
        "FROM LORRIRIA_LENDITM LIS"

    ''' <summary>
    ''' Slot 5, reading the OTHER3_ set in the same way.
    ''' </summary>
    Public Const sqlSelLendItm5 As String = _
        "SELECT " &
        " LIS.PATIENT_NO, " &
        " LIS.HSP_HISTORY_NO, " &
        " LIS.CH_NO, " &
        " @LENDITEM_CD5 AS LENDITEM_CD, " &
        " CASE WHEN OTHER3_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " OTHER3_COUNT AS CNT, " &
        " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " &
        " OTHER3_BARCODE AS BARCODE, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " '' AS SUMMARY_MAKER_CD, " &
        " '' AS SUMMARY_APPROVAL_DT, " &
        " TR.BYOREKI_NO, " &
        " TR.DEPT_CD, " &
        " CASE WHEN TR.START_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.START_DT, 111) " &
        " END AS START_DT, " &
        " CASE WHEN TR.END_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, TR.END_DT, 111) " &
        " END AS END_DT, " &
        " TR.DOCTOR_CD, " &
        " TR.WARD_CD, " &
        " TR.MAIN_DPM_FLG " &
        "FROM LORRIRIA_LENDITM LIS"


    ''' <summary>
    ''' UNION ALL keeps duplicate rows and matches columns by position, so the branches must list
    ''' columns in the same order. Each branch carries its own WHERE inside its TR fragment, for
    ''' example sqlSelLendItm1 and sqlSel_CH, then this, then sqlSelLendItm2 and sqlSel_CH.
    ''' </summary>
    Public Const sqlSelUnion_All As String = _
        " UNION ALL "

    ''' <summary>
    ''' Names for the derived LI rows; it refers to the LI alias, so it goes after sqlSelEnd. LIMS
    ''' and LIKL match on item code as well as status or place code because those codes are kept per
    ''' item. Being LEFT JOINs, missing master rows leave NULL names without dropping the row;
    ''' LIMS.FIXED_CD2 also feeds LENDCAP and sqlSelLend_Lendable.
    ''' </summary>
    Public Const sqlSel_Join As String = _
        " LEFT JOIN QUAVOTEC_BASICINFO BI " &
        " ON  LI.PATIENT_NO = BI.PATIENT_NO" &
        " LEFT JOIN MTM_DEPT DEP " &
        " ON  LI.DEPT_CD = DEP.DEPT_CD" &
        " LEFT JOIN XTM_STAFF STF " &
        " ON  LI.DOCTOR_CD = STF.STAFF_CD" &
        " LEFT JOIN MTM_LENDITEM LIM " &
        " ON  LI.LENDITEM_CD = LIM.LENDITEM_CD" &
        " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " &
        " ON  LI.LENDITEM_CD = LIMS.LENDITEM_CD " &
        " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD" &
        " LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " &
        " ON  LI.LENDITEM_CD = LIKL.LENDITEM_CD " &
        " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD"


    ''' <summary>
    ''' Closes the 'FROM (' that the receipt, lend, back, update and loan-update heads end with, and
    ''' names the combined branches LI, the alias the head and the later joins read.
    ''' </summary>
    Public Const sqlSelEnd As String = _
        " ) LI"

    ''' <summary>
    ''' Sub Title: Common part NOT USE for loading
    ''' </summary>
    Public Const sqlSel_WHERE_DEPT As String = " AND LI.DEPT_CD = @DEPT_CD"
    ''' <summary>
    ''' The sqldtSel_ forms drop the leading AND and the LI alias, so one can open a condition list
    ''' or stand where no LI alias exists.
    ''' </summary>
    Public Const sqldtSel_WHERE_DEPT As String = " DEPT_CD = @DEPT_CD"
    ''' <summary>
    ''' Keeps rows with no department; patient and admission rows take DEPT_CD from LORRIRIA_HSP and
    ''' stay rows from LORRIRIA_CH, so its meaning follows the TR fragment used.
    ''' </summary>
    Public Const sqlSel_WHERE_DEPT_NULL As String = " AND LI.DEPT_CD IS NULL"
    ''' <summary>
    ''' BETWEEN is inclusive at both ends and compares END_DT as text; a row whose END_DT is ''
    ''' sorts before any date and falls outside a range starting at a date.
    ''' </summary>
    Public Const sqlSel_WHERE_DATE_BETWEEN As String = " AND END_DT BETWEEN @DATE_FROM AND @DATE_TO"
    Public Const sqlSel_WHERE_DATE_FROM As String = " AND END_DT >= @DATE_FROM"
    Public Const sqlSel_WHERE_DATE_TO As String = " AND END_DT <= @DATE_TO"
    ''' <summary>
    ''' Open stays or admissions: the inner branches turn a NULL end date into '', so the '' test is
    ''' the one that matches LI rows.
    ''' </summary>
    Public Const sqlSel_WHERE_DATE_NULL As String = " AND (END_DT IS NULL OR END_DT = '')"
    ''' <summary>
    ''' The complement of sqlSel_WHERE_DATE_NULL.
    ''' </summary>
    Public Const sqlSel_WHERE_DATE_NOTNULL As String = " AND (END_DT IS NOT NULL AND END_DT <> '')"
    Public Const sqlSel_WHERE_DATE_START_EQUALS As String = " AND START_DT = @DATE_FROM"
    Public Const sqldtSel_WHERE_DATE_START_EQUALS As String = " START_DT = @DATE_FROM"

    Public Const sqlSel_WHERE_DATE_END_EQUALS As String = " AND END_DT = @DATE_FROM"
    Public Const sqldtSel_WHERE_DATE_END_EQUALS As String = " END_DT = @DATE_FROM"

    Public Const sqlSel_WHERE_PATIENT_NO As String = " AND LI.PATIENT_NO = @PATIENT_NO"
    Public Const sqldtSel_WHERE_PATIENT_NO As String = "PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' LI.BARCODE is whichever slot barcode the branch projected, so a barcode search finds the row
    ''' of the slot that carries it.
    ''' </summary>
    Public Const sqlSel_WHERE_BARCODE As String = " AND LI.BARCODE = @BARCODE"
    Public Const sqldtSel_WHERE_BARCODE As String = " BARCODE = @BARCODE"

    Public Const sqlSel_WHERE_HSP_HISTORY_NO As String = " AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO"
    Public Const sqlSel_WHERE_CH_NO As String = " AND LI.CH_NO = @CH_NO"
    Public Const sqlSel_WHERE_BYOREKI_NO As String = " AND BYOREKI_NO = @BYOREKI_NO"
    Public Const sqldtSel_WHERE_BYOREKI_NO As String = " BYOREKI_NO = @BYOREKI_NO"

    Public Const sqlSel_WHERE_SLIP_CD As String = " AND SLIP_CD = @SLIP_CD"
    ''' <summary>
    ''' Filtering on LP.SLIP_CD turns the LEFT JOIN of sqlSelLORRIRIA_LendPrepare into a match:
    ''' items without a prepare row on the slip have NULL here and are dropped.
    ''' </summary>
    Public Const sqlSel_WHERE_RSLIP_CD As String = " AND LP.SLIP_CD = @RSLIP_CD"




    ''' <summary>
    ''' Mscxx: Constant grid of inspection 
    ''' </summary>
    Public Const sqlSel_WHERE_DEPT_INS As String = " AND SRH_CH.DEPT_CD = @DEPT_CD"
    ''' <summary>
    ''' The inspection grid takes its department from SRH_CH; a stay whose LORRIRIA_CH row is
    ''' missing also has NULL here and passes this test.
    ''' </summary>
    Public Const sqlSel_WHERE_DEPT_NULL_INS As String = " AND SRH_CH.DEPT_CD IS NULL"
    ''' <summary>
    ''' Reads SRH_CH like the other _INS filters, since LI in the inspection query is the raw item
    ''' table joined to the stay.
    ''' </summary>
    Public Const sqlSel_WHERE_BYOREKI_NO_INS As String = " AND SRH_CH.BYOREKI_NO = @BYOREKI_NO"
    ''' <summary>
    ''' Needs LIR from one of the sqlSel_Inspect_ fragments. It matches the record barcode at the
    ''' chosen level or the stay's own summary barcode, so with the patient-level fragment one
    ''' record barcode finds every stay row of that patient.
    ''' </summary>
    Public Const sqlSel_WHERE_BARCODE_INS As String = " AND (LIR.RECORD_BARCODE = @BARCODE OR LI.SUMMARY_BARCODE = @BARCODE)"

    ''' <summary>
    ''' Mscxx: Constant of order
    ''' </summary>

    Public Const sqlSel_Order As String = _
        " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, LI.LENDITEM_CD, CH_NO DESC"
    ''' <summary>
    ''' Inspection rows are one per stay with no item column, so the order has no LENDITEM_CD:
    ''' newest admission first, then newest stay, giving (3, 2), (3, 1), (2, 1).
    ''' </summary>
    Public Const sqlSel_Order_Inspect As String = _
        " ORDER BY LI.PATIENT_NO, HSP_HISTORY_NO DESC, CH_NO DESC"
    ''' <summary>
    ''' Mscxx : Main SQL
    ''' </summary>
    Public Const sqlSelSearchFix_LendItm As String = _
        " LEFT JOIN LORRIRIA_HSP SRH_HSP " &
        " ON  LI.PATIENT_NO = SRH_HSP.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO" &
        " LEFT JOIN LORRIRIA_CH SRH_CH " &
        " ON  LI.PATIENT_NO = SRH_CH.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " &
        " AND LI.CH_NO = SRH_CH.CH_NO"

    ''' <summary>
    ''' This refers to L.LENDSERIAL_NO, so it must come after a fragment that defines L:
    ''' sqlSelLORRIRIA_Lend, sqlSelLORRIRIA_Back or sqlSelLORRIRIA_LendUpdate. Under sqlSelLORRIRIA_Lend an item with no
    ''' open loan has L.LENDSERIAL_NO NULL, and SRH_LI finds no row for it.
    ''' </summary>
    Public Const sqlSelSearchFix_Lend As String = _
        " LEFT JOIN LORRIRIA_HSP SRH_HSP " &
        " ON  LI.PATIENT_NO = SRH_HSP.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = SRH_HSP.HSP_HISTORY_NO" &
        " LEFT JOIN LORRIRIA_CH SRH_CH " &
        " ON  LI.PATIENT_NO = SRH_CH.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = SRH_CH.HSP_HISTORY_NO " &
        " AND LI.CH_NO = SRH_CH.CH_NO" &
        " LEFT JOIN LORRIRIA_LEND SRH_LI " &
        " ON  LI.PATIENT_NO = SRH_LI.PATIENT_NO " &
        " AND LI.HSP_HISTORY_NO = SRH_LI.HSP_HISTORY_NO " &
        " AND LI.CH_NO = SRH_LI.CH_NO " &
        " AND LI.LENDITEM_CD = SRH_LI.LENDITEM_CD " &
        " AND L.LENDSERIAL_NO = SRH_LI.LENDSERIAL_NO"

    ''' <summary>
    ''' Patient-level rows: the LIS row with keys 0 and 0 is joined to the patient's LORRIRIA_HSP
    ''' rows on PATIENT_NO alone, so it yields one row per admission, each showing HSP_HISTORY_NO 0
    ''' from LIS but that admission's department, doctor and dates. A patient with three admissions
    ''' gives three rows; one with none is dropped, since NULL fails TR.HSP_HISTORY_NO &gt; 0.
    ''' </summary>
    Public Const sqlSel_PATIENT As String = _
        " LEFT JOIN ( " &
            " SELECT " &
            "   PATIENT_NO, " &
            "   BYOREKI_NO, " &
            "   DEPT_CD, " &
            "   HSP_DT AS START_DT, " &
            "   OUT_HSP_DT AS END_DT, " &
            "   DOCTOR_CD, " &
            "   WARD_CD, " &
            "   -1 AS MAIN_DPM_FLG, " &
            "   HSP_HISTORY_NO, " &
            "   0 AS CH_NO " &
            " FROM LORRIRIA_HSP ) TR " &
        " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
        "WHERE LIS.HSP_HISTORY_NO = 0 " &
        "  AND LIS.CH_NO = 0 " &
        "  AND TR.HSP_HISTORY_NO > 0 " &
        "  AND TR.CH_NO = 0"

    ''' <summary>
    ''' This builds admission-level rows: LIS.CH_NO is 0 and HSP_HISTORY_NO is above 0, each matched
    ''' to its own LORRIRIA_HSP row. MAIN_DPM_FLG is fixed at -1 for these rows. A row with no LORRIRIA_HSP
    ''' match is dropped by the TR tests.
    ''' </summary>
    Public Const sqlSel_HSP As String = _
        " LEFT JOIN ( " &
            " SELECT " &
            "   PATIENT_NO, " &
            "   BYOREKI_NO, " &
            "   DEPT_CD, " &
            "   HSP_DT AS START_DT, " &
            "   OUT_HSP_DT AS END_DT, " &
            "   DOCTOR_CD, " &
            "   WARD_CD, " &
            "   -1 AS MAIN_DPM_FLG, " &
            "   HSP_HISTORY_NO, " &
            "   0 AS CH_NO " &
            " FROM LORRIRIA_HSP ) TR " &
        " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
        " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" &
        " WHERE LIS.HSP_HISTORY_NO > 0 " &
        "  AND LIS.CH_NO = 0 " &
        "  AND TR.HSP_HISTORY_NO > 0 " &
        "  AND TR.CH_NO = 0"

    ''' <summary>
    ''' This builds department-stay rows, where all three keys must match LORRIRIA_CH and both numbers
    ''' are above 0. A stay row with no LORRIRIA_CH match is dropped.
    ''' </summary>
    Public Const sqlSel_CH As String = _
        " LEFT JOIN ( " &
            " SELECT " &
            "   PATIENT_NO, " &
            "   BYOREKI_NO, " &
            "   DEPT_CD, " &
            "   START_DT, " &
            "   END_DT, " &
            "   DOCTOR_CD, " &
            "   WARD_CD, " &
            "   MAIN_DPM_FLG, " &
            "   HSP_HISTORY_NO, " &
            "   CH_NO " &
            " FROM LORRIRIA_CH ) TR " &
        " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
        " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " &
        " AND LIS.CH_NO = TR.CH_NO" &
        " WHERE LIS.HSP_HISTORY_NO > 0 " &
        "  AND LIS.CH_NO > 0 " &
        "  AND TR.HSP_HISTORY_NO > 0 " &
        "  AND TR.CH_NO > 0"

    Public Const sqlSelSearchResult_PATIENT As String = _
        " LEFT JOIN ( " &
            " SELECT " &
            "   PATIENT_NO, " &
            "   BYOREKI_NO, " &
            "   DEPT_CD, " &
            "   HSP_DT AS START_DT, " &
            "   OUT_HSP_DT AS END_DT, " &
            "   DOCTOR_CD, " &
            "   WARD_CD, " &
            "   -1 AS MAIN_DPM_FLG, " &
            "   HSP_HISTORY_NO, " &
            "   0 AS CH_NO " &
            " FROM LORRIRIA_HSP ) TR " &
        " ON  LIS.PATIENT_NO = TR.PATIENT_NO" &
         " INNER JOIN MTT_SEARCH_RESULT SR " &
         " ON  TR.PATIENT_NO = SR.PATIENT_NO " &
         " AND SR.USER_CD = @USER_CD " &
         " AND SR.SEARCH_NO = @SEARCH_NO" &
        " WHERE LIS.HSP_HISTORY_NO = 0 " &
        "  AND LIS.CH_NO = 0 " &
        "  AND TR.HSP_HISTORY_NO > 0 " &
        "  AND TR.CH_NO = 0"

    ''' <summary>
    ''' The admission-level form with the search join: search rows match on patient and admission
    ''' but not CH_NO, so two search rows stored for admission 3 give two copies of its row.
    ''' </summary>
    Public Const sqlSelSearchResult_HSP As String = _
        " LEFT JOIN ( " &
            " SELECT " &
            "   PATIENT_NO, " &
            "   BYOREKI_NO, " &
            "   DEPT_CD, " &
            "   HSP_DT AS START_DT, " &
            "   OUT_HSP_DT AS END_DT, " &
            "   DOCTOR_CD, " &
            "   WARD_CD, " &
            "   -1 AS MAIN_DPM_FLG, " &
            "   HSP_HISTORY_NO, " &
            "   0 AS CH_NO " &
            " FROM LORRIRIA_HSP ) TR " &
        " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
        " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" &
         " INNER JOIN MTT_SEARCH_RESULT SR " &
         " ON  TR.PATIENT_NO = SR.PATIENT_NO " &
         " AND TR.HSP_HISTORY_NO = SR.HSP_HISTORY_NO " &
         " AND SR.USER_CD = @USER_CD " &
         " AND SR.SEARCH_NO = @SEARCH_NO" &
        " WHERE LIS.HSP_HISTORY_NO > 0 " &
        "  AND LIS.CH_NO = 0 " &
        "  AND TR.HSP_HISTORY_NO > 0 " &
        "  AND TR.CH_NO = 0"

    ''' <summary>
    ''' The stay-level form: search rows must match all three keys, so a stay appears once per
    ''' matching search row and stays absent from the search are dropped.
    ''' </summary>
    Public Const sqlSelSearchResult_CH As String = _
        " LEFT JOIN ( " &
            " SELECT " &
            "   PATIENT_NO, " &
            "   BYOREKI_NO, " &
            "   DEPT_CD, " &
            "   START_DT, " &
            "   END_DT, " &
            "   DOCTOR_CD, " &
            "   WARD_CD, " &
            "   MAIN_DPM_FLG, " &
            "   HSP_HISTORY_NO, " &
            "   CH_NO " &
            " FROM LORRIRIA_CH ) TR " &
        " ON  LIS.PATIENT_NO = TR.PATIENT_NO " &
        " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " &
        " AND LIS.CH_NO = TR.CH_NO" &
         " INNER JOIN MTT_SEARCH_RESULT SR " &
         " ON  TR.PATIENT_NO = SR.PATIENT_NO " &
         " AND TR.HSP_HISTORY_NO = SR.HSP_HISTORY_NO " &
         " AND TR.CH_NO = SR.CH_NO " &
         " AND SR.USER_CD = @USER_CD " &
         " AND SR.SEARCH_NO = @SEARCH_NO" &
        " WHERE LIS.HSP_HISTORY_NO > 0 " &
        "  AND LIS.CH_NO > 0 " &
        "  AND TR.HSP_HISTORY_NO > 0 " &
        "  AND TR.CH_NO > 0"

    ''' <summary>
    ''' Department master for lookups: code, full name, short name and display order. There is no
    ''' ORDER BY, so row order is up to the server; DSPORDER is returned for sorting.
    ''' </summary>
    Public Const sqlSelDeptAll As String = _
      "SELECT " &
        " DEPT_CD, " &
        " DEPT_NM, " &
        " DEPT_RNM, " &
        " DSPORDER " &
        "FROM MTM_DEPT"

    Public Const sqlSelMngStatusAll As String = _
        "SELECT " &
        " LENDITEM_CD, " &
        " MNGSTATUS_CD, " &
        " MNGSTATUS_NM, " &
        " MNGSTATUS1_RNM, " &
        " MNGSTATUS2_RNM, " &
        " DSPORDER, " &
        " FIXED_CD1, " &
        " FIXED_CD2 " &
        "FROM MTM_LENDITEM_MNGSTATUS"

    ''' <summary>
    ''' Loan place master; LCT_CD matches L.LCT_CD and the PRE_LCT_CD of prepare rows.
    ''' </summary>
    Public Const sqlSelLctAll As String = _
        "SELECT " &
        " LCT_CD, " &
        " LCT_NM, " &
        " LCT_RNM, " &
        " DSPORDER " &
        "FROM MTM_LENDITEM_LCT"

    ''' <summary>
    ''' ARG_STATUS master, kept per item like the status master; sqlSel_Inspect_Join reads its short
    ''' name under the slot-1 code.
    ''' </summary>
    Public Const sqlSelArgStatusAll As String = _
         "SELECT " &
        " LENDITEM_CD, " &
        " ARG_STATUS_CD, " &
        " ARG_STATUS_NM, " &
        " ARG_STATUS_RNM, " &
        " DSPORDER " &
        "FROM MTM_LENDITEM_ARG_STATUS"

    ''' <summary>
    ''' Keep-place master per item, keyed the same way as the LIKL join.
    ''' </summary>
    Public Const sqlSelKeepLctAll As String = _
        "SELECT " &
        " LENDITEM_CD, " &
        " KEEPLCT_CD, " &
        " KEEPLCT_NM, " &
        " KEEPLCT_RNM, " &
        " DSPORDER " &
        "FROM MTM_LENDITEM_KEEPLCT"

    ''' <summary>
    ''' Loan aim master; LENDAIM_CD matches L.LENDAIM_CD, which the back and loan-update heads name
    ''' through LA.
    ''' </summary>
    Public Const sqlSelLendAimAll As String = _
        "SELECT " &
        " LENDAIM_CD, " &
        " LENDAIM_NM, " &
        " LENDAIM_RNM, " &
        " DSPORDER " &
        "FROM MTM_LENDAIM"

    ''' <summary>
    ''' Code, name, short name and display order; OUT_HSP_CNL_CD is also what sqlSelCh and sqlSelHsp
    ''' return.
    ''' </summary>
    Public Const sqlSelOutHspCnlAll As String = _
        "SELECT " &
        " OUT_HSP_CNL_CD, " &
        " OUT_HSP_CNL_NM, " &
        " OUT_HSP_CNL_RNM, " &
        " DSPORDER " &
        "FROM MTM_OUT_HSP_CNL"

    ''' <summary>
    ''' Same shape for OUT_HSP_OUTCOME_CD, the other code returned by sqlSelCh and sqlSelHsp.
    ''' </summary>
    Public Const sqlSelOutHspOutComeAll As String = _
        "SELECT " &
        " OUT_HSP_OUTCOME_CD, " &
        " OUT_HSP_OUTCOME_NM, " &
        " OUT_HSP_OUTCOME_RNM, " &
        " DSPORDER " &
        "FROM MTM_OUT_HSP_OUTCOME"

    ''' <summary>
    ''' Same shape for HSP_CNL_CD, which sqlSelCh returns renamed from START_CNL_CD.
    ''' </summary>
    Public Const sqlSelHspCnlAll As String = _
        "SELECT " &
        " HSP_CNL_CD, " &
        " HSP_CNL_NM, " &
        " HSP_CNL_RNM, " &
        " DSPORDER " &
        "FROM MTM_HSP_CNL"

    ''' <summary>
    ''' Ward master with code, name, short name and display order, for WARD_CD in the grid rows.
    ''' </summary>
    Public Const sqlSelWardAll As String = _
        "SELECT " &
        " WARD_CD, " &
        " WARD_NM, " &
        " WARD_RNM, " &
        " DSPORDER " &
        "FROM MTM_WARD"

    ''' <summary>
    ''' Staff master with a reading name, STAFF_KNM, in place of a short name; doctors and makers
    ''' are both looked up here.
    ''' </summary>
    Public Const sqlSelStaffAll As String = _
        "SELECT " &
        " STAFF_CD, " &
        " STAFF_NM, " &
        " STAFF_KNM, " &
        " DSPORDER " &
        "FROM XTM_STAFF"

    ''' <summary>
    ''' Staff division master, the same table sqlSelStaffInfo joins for division names.
    ''' </summary>
    Public Const sqlSelStaffDivAll As String = _
        "SELECT " &
        " STAFFDIV_CD, " &
        " STAFFDIV_NM, " &
        " STAFFDIV_RNM, " &
        " DSPORDER " &
        "FROM XTM_STAFFDIV"

    ''' <summary>
    ''' Gender master with no display order column.
    ''' </summary>
    Public Const sqlSelGenderAll As String = _
        "SELECT " &
        " GENDER_CD, " &
        " GENDER_NM " &
        "FROM XTM_GENDER"

    ''' <summary>
    ''' Item master returning UNIT_CD instead of a display order; LENDITEM_RNM is the name the grids
    ''' show through LIM.
    ''' </summary>
    Public Const sqlSelLendItemAll As String = _
        "SELECT " &
        " LENDITEM_CD, " &
        " LENDITEM_NM, " &
        " LENDITEM_RNM, " &
        " UNIT_CD " &
        "FROM MTM_LENDITEM"

    ''' <summary>
    ''' One stay's detail by all three keys; CH_NO 0 or a missing stay returns no row. START_DT is
    ''' text in style 111, or '' when NULL.
    ''' </summary>
    Public Const sqlSelCh As String = _
        "SELECT " &
        " CASE WHEN START_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, START_DT, 111) " &
        " END AS START_DT, " &
        " START_CNL_CD AS HSP_CNL_CD, " &
        " END_CNL_CD AS OUT_HSP_CNL_CD, " &
        " END_OUTCOME_CD AS OUT_HSP_OUTCOME_CD, " &
        " HSP_DAYS " &
        "FROM LORRIRIA_CH " &
        "WHERE PATIENT_NO = @PATIENT_NO  " &
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " &
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Admission detail by patient and admission; the column names match those of sqlSelCh so one
    ''' reader serves both levels.
    ''' </summary>
    Public Const sqlSelHsp As String = _
        "SELECT " &
        " CASE WHEN HSP_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, HSP_DT, 111) " &
        " END AS START_DT, " &
        " HSP_CNL_CD, " &
        " OUT_HSP_CNL_CD, " &
        " OUT_HSP_OUTCOME_CD, " &
        " HSP_DAYS " &
        "FROM LORRIRIA_HSP " &
        "WHERE PATIENT_NO = @PATIENT_NO  " &
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' One item row's slot-1 RECORD set by its three keys; keys 0 and 0 read the patient-level row
    ''' and CH_NO 0 the admission row. MAKER_CD and APPROVAL_DT are '' so the five sqlSelLendN share
    ''' one column list.
    ''' </summary>
    Public Const sqlSelLend1 As String = _
        "SELECT " &
        " CASE WHEN RECORD_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " RECORD_COUNT AS CNT, " &
        " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " &
        " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, " &
        " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " &
        " RECORD_BARCODE AS BARCODE, " &
        " '' AS MAKER_CD, " &
        " '' AS APPROVAL_DT " &
        "FROM LORRIRIA_LENDITM " &
        "WHERE PATIENT_NO = @PATIENT_NO  " &
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " &
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Slot 2 SUMMARY set, the only one of the five returning a maker and approval date.
    ''' </summary>
    Public Const sqlSelLend2 As String = _
        "SELECT " &
        " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " SUMMARY_COUNT AS CNT, " &
        " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " &
        " SUMMARY_BARCODE AS BARCODE, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " SUMMARY_MAKER_CD AS MAKER_CD, " &
        " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111) " &
        " END AS APPROVAL_DT " &
        "FROM LORRIRIA_LENDITM " &
        "WHERE PATIENT_NO = @PATIENT_NO  " &
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " &
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Slot 3 OTHER1_ set, with the unused slots filled by ''.
    ''' </summary>
    Public Const sqlSelLend3 As String = _
        "SELECT " &
        " CASE WHEN OTHER1_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " OTHER1_COUNT AS CNT, " &
        " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " &
        " OTHER1_BARCODE AS BARCODE, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " '' AS MAKER_CD, " &
        " '' AS APPROVAL_DT " &
        "FROM LORRIRIA_LENDITM " &
        "WHERE PATIENT_NO = @PATIENT_NO  " &
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " &
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Slot 4 OTHER2_ set in the same shape.
    ''' </summary>
    Public Const sqlSelLend4 As String = _
        "SELECT " &
        " CASE WHEN OTHER2_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " OTHER2_COUNT AS CNT, " &
        " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " &
        " OTHER2_BARCODE AS BARCODE, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " '' AS MAKER_CD, " &
        " '' AS APPROVAL_DT " &
        "FROM LORRIRIA_LENDITM " &
        "WHERE PATIENT_NO = @PATIENT_NO  " &
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " &
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Slot 5 OTHER3_ set in the same shape.
    ''' </summary>
    Public Const sqlSelLend5 As String = _
        "SELECT " &
        " CASE WHEN OTHER3_RECEIPT_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " &
        " END AS RECEIPT_DT, " &
        " OTHER3_COUNT AS CNT, " &
        " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " &
        " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " &
        " OTHER3_BARCODE AS BARCODE, " &
        " '' AS ARG_STATUS_CD, " &
        " '' AS RECIPIENT_CD, " &
        " '' AS MAKER_CD, " &
        " '' AS APPROVAL_DT " &
        "FROM LORRIRIA_LENDITM " &
        "WHERE PATIENT_NO = @PATIENT_NO  " &
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " &
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Returns the issue and expected return dates, as text, of the item's loans with no return
    ''' date. There is no ORDER BY, so when more than one such loan exists their order is up to the
    ''' server.
    ''' </summary>
    Public Const sqlSelLendMax As String = _
        "SELECT " &
        " CASE WHEN ISSUE_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, ISSUE_DT, 111) " &
        " END AS ISSUE_DT, " &
        " CASE WHEN EXPECTBACK_DT IS NULL " &
        "  THEN '' " &
        "  ELSE CONVERT(varchar, EXPECTBACK_DT, 111) " &
        " END AS EXPECTBACK_DT " &
        "FROM LORRIRIA_LEND " &
        "WHERE PATIENT_NO = @PATIENT_NO  " &
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " &
        " AND CH_NO = @CH_NO  " &
        " AND LENDITEM_CD = @LENDITEM_CD  " &
        " AND BACK_DT IS NULL"

    ''' <summary>
    ''' Clears header work rows for this host whose print id is any of the three bound ids.
    ''' </summary>
    Public Const sqlDel_XTW_HEADER_WORK As String = _
        "DELETE FROM XTW_HEADER_WORK " &
        "WHERE HOST_NM = @HOST_NM " &
        "  AND (PRT_ID = @PRT_ID_1 " &
        "   OR PRT_ID = @PRT_ID_2 " &
        "   OR PRT_ID = @PRT_ID_3)"

    ''' <summary>
    ''' Clears this host's receipt list work rows; the next two statements do the same for the lend
    ''' and back lists.
    ''' </summary>
    Public Const sqlDel_MTW_RECEIPT_LIST As String = _
        "DELETE FROM MTW_RECEIPT_LIST " &
        "WHERE HOST_NM = @HOST_NM"
    ''' <summary>
    ''' Lend list work rows for this host.
    ''' </summary>
    Public Const sqlDel_MTW_LEND_LIST As String = "DELETE FROM MTW_LEND_LIST WHERE HOST_NM = @HOST_NM"
    ''' <summary>
    ''' Back list work rows for this host.
    ''' </summary>
    Public Const sqlDel_MTW_BACK_LIST As String = "DELETE FROM MTW_BACK_LIST WHERE HOST_NM = @HOST_NM"

    ''' <summary>
    ''' Summary status name, looked up under the slot-2 item code, and maker name for
    ''' LORRIRIA_LENDITM rows. It has no WHERE of its own: sqlSelSummaryInfo_CH, when used, goes
    ''' right after it, and sqlSelSummaryInfo_WHERE, which starts with WHERE and ends with ORDER BY,
    ''' goes last.
    ''' </summary>
    Public Const sqlSelSummaryInfo As String = " SELECT   LI.SUMMARY_MNGSTATUS_CD, " &
                                               "  LIMS.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS1_RNM, " &
                                               "  LI.SUMMARY_MAKER_CD, " &
                                               "  STF.STAFF_NM AS SUMMARY_MAKER_NM " &
                                               "FROM LORRIRIA_LENDITM LI " &
                                               "LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " &
                                               " ON  LI.SUMMARY_MNGSTATUS_CD = LIMS.MNGSTATUS_CD " &
                                               " AND LIMS.LENDITEM_CD = @LENDITEM_CD2 " &
                                               "LEFT JOIN XTM_STAFF STF " &
                                               " ON  LI.SUMMARY_MAKER_CD = STF.STAFF_CD"

    Public Const sqlSelSummaryInfo_CH As String = " INNER JOIN LORRIRIA_CH CH " &
                                                  " ON  LI.PATIENT_NO = CH.PATIENT_NO " &
                                                  " AND LI.HSP_HISTORY_NO = CH.HSP_HISTORY_NO " &
                                                  " AND LI.CH_NO = CH.CH_NO " &
                                                  " AND CH.CH_NO > 0 " &
                                                  " AND CH.MAIN_DPM_FLG = @CHECKBOX_FLG_ON"

    ''' <summary>
    ''' Reads the stay rows of one admission in CH_NO order. Example: admission 3 with stays 1, 2
    ''' and 3 where only 2 and 3 pass the _CH join gives rows for stay 2 then 3; without that join,
    ''' all three.
    ''' </summary>
    Public Const sqlSelSummaryInfo_WHERE As String = " WHERE LI.PATIENT_NO = @PATIENT_NO " &
                                                     "  AND LI.HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                                                     "  AND LI.CH_NO > 0 " &
                                                     "ORDER BY LI.CH_NO"

End Class
