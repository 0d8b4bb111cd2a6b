' Holds the names a caller needs to write one row into the MTW_URGEDBACK_BACK table: placeholder
' names (prm), bare column names (itm) and a parameterized INSERT statement that joins the two.
' The class has no methods and no instance state, so everything is read as a shared constant
' through the class name. Each prm value is "@" followed by the matching itm value. The prm
' constants, the itm constants, the INSERT column list and its VALUES list all run in the same
' order: 70 entries, split into blocks of 48, 10, 10 and 2.
Option Explicit On


Imports System.Data.OleDb


''' <summary>
''' NotInheritable stops any subclass from adding or hiding columns. Because the statement imports
''' System.Data.OleDb, note that an OleDbCommand binds parameters by the order they are added, not
''' by their names. Values therefore have to be added in the order of the VALUES list, which is also
''' the order of the prm constants below. Adding them in another order would store values in the
''' wrong columns without raising an error.
''' </summary>
Public NotInheritable Class sqlZALVANO020R080
       'Parameter定義
       Public Const prmHOST_NM As String = "@HOST_NM"
       Public Const prmPRT_ID As String = "@PRT_ID"
       Public Const prmSORTKEY1 As String = "@SORTKEY1"
       ''' <summary>
       ''' GROUP1 has only a code, while GROUP2 and GROUP3 each place a display-order column just
       ''' before their code. This declaration order copies that column order exactly.
       ''' </summary>
       Public Const prmGROUP1_CD As String = "@GROUP1_CD"
       Public Const prmGROUP2_DSPORDER As String = "@GROUP2_DSPORDER"
       Public Const prmGROUP2_CD As String = "@GROUP2_CD"
       Public Const prmGROUP3_DSPORDER As String = "@GROUP3_DSPORDER"
       Public Const prmGROUP3_CD As String = "@GROUP3_CD"
       Public Const prmDESTINATION1 As String = "@DESTINATION1"
       Public Const prmDESTINATION2 As String = "@DESTINATION2"
       ''' <summary>
       ''' The patient and stay block runs from PATIENT_NO to HSP_DAYS, 17 entries, and holds mostly
       ''' display names. The codes for several of these names (doctor, ward, the two CNL items,
       ''' outcome, gender) are declared much later, so a name and its code are never next to each
       ''' other in the binding order.
       ''' </summary>
       Public Const prmPATIENT_NO As String = "@PATIENT_NO"
       Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
       Public Const prmCH_NO As String = "@CH_NO"
       Public Const prmPATIENT_NM As String = "@PATIENT_NM"
       Public Const prmPATIENT_KNM As String = "@PATIENT_KNM"
       Public Const prmGENDER_NM As String = "@GENDER_NM"
       Public Const prmBIRTH_DT As String = "@BIRTH_DT"
       Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
       ''' <summary>
       ''' The department appears three times in the row: DEPT_RNM here, DEPT_CD at the end of this
       ''' block and DEPT_DSPORDER in the next block. Each one has to be bound at its own position.
       ''' </summary>
       Public Const prmDEPT_RNM As String = "@DEPT_RNM"
       Public Const prmWARD_RNM As String = "@WARD_RNM"
       Public Const prmDOCTOR_NM As String = "@DOCTOR_NM"
       Public Const prmHSP_START_CNL_RNM As String = "@HSP_START_CNL_RNM"
       ''' <summary>
       ''' START_DT and END_DT are 23rd and 24th in this statement. The same names hold different
       ''' positions in sqlZALVANO020R090, so positions from one class cannot be reused for the
       ''' other.
       ''' </summary>
       Public Const prmSTART_DT As String = "@START_DT"
       Public Const prmEND_DT As String = "@END_DT"
       Public Const prmOUT_HSP_END_CNL_RNM As String = "@OUT_HSP_END_CNL_RNM"
       Public Const prmOUT_HSP_END_OUTCOME_RNM As String = "@OUT_HSP_END_OUTCOME_RNM"
       Public Const prmHSP_DAYS As String = "@HSP_DAYS"
       Public Const prmLENDITEM_RNM As String = "@LENDITEM_RNM"
       Public Const prmSLIP_CD As String = "@SLIP_CD"
       Public Const prmLENDAIM_RNM As String = "@LENDAIM_RNM"
       Public Const prmLCT_RNM As String = "@LCT_RNM"
       ''' <summary>
       ''' The four lending dates follow one another in this order: ISSUE_DT, EXPECTBACK_DT,
       ''' URGEDBACK_DT and BACK_DT.
       ''' </summary>
       Public Const prmISSUE_DT As String = "@ISSUE_DT"
       Public Const prmEXPECTBACK_DT As String = "@EXPECTBACK_DT"
       Public Const prmURGEDBACK_DT As String = "@URGEDBACK_DT"
       Public Const prmBACK_DT As String = "@BACK_DT"
       ''' <summary>
       ''' The borrower side is stored twice, as display names here and as BORROWER_DIV/BORROWER_CD
       ''' codes further down. BORROWER_NM_DIV in the next block is a third, separate name column. A
       ''' caller must fill all of them, because the statement does not derive one from another.
       ''' </summary>
       Public Const prmBORROWERDIV_RNM As String = "@BORROWERDIV_RNM"
       Public Const prmBORROWER_NM As String = "@BORROWER_NM"
       Public Const prmTAKER_DIV_RNM As String = "@TAKER_DIV_RNM"
       Public Const prmTAKER_NM As String = "@TAKER_NM"
       Public Const prmLENDCLERK_NM As String = "@LENDCLERK_NM"
       Public Const prmREMARKS As String = "@REMARKS"
       ''' <summary>
       ''' LENDITEM_CD starts a run of code columns (LENDITEM_CD to DEPT_CD). Its display name
       ''' LENDITEM_RNM sits 14 positions earlier.
       ''' </summary>
       Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
       Public Const prmBORROWER_DIV As String = "@BORROWER_DIV"
       Public Const prmBORROWER_CD As String = "@BORROWER_CD"
       Public Const prmERR_FLG As String = "@ERR_FLG"
       Public Const prmBORROWERDIV_GRP As String = "@BORROWERDIV_GRP"
       Public Const prmLCT_CD As String = "@LCT_CD"
       ''' <summary>
       ''' DEPT_CD closes the first block. Counting HOST_NM as 1, this is position 48, and the
       ''' INSERT lists the same 48 columns first in both of its halves.
       ''' </summary>
       Public Const prmDEPT_CD As String = "@DEPT_CD"

       ''' <summary>
       ''' The second block has ten positions, 49 to 58. It holds the management status, the
       ''' elapsed-day count and the display-order columns. The INSERT only copies the bound value
       ''' into PASSEDDAYS and does not compute it, so the stored count is whatever the caller
       ''' worked out before running the statement.
       ''' </summary>
       Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"			 '管理指標CD
       Public Const prmPASSEDDAYS As String = "@PASSEDDAYS"						 '貸出日数（現在-貸出日付）
       Public Const prmBORROWER_NM_DIV As String = "@BORROWER_NM_DIV"							 '借用責任者の組織・職員区分に応じた名称（共通）
       Public Const prmDEPT_DSPORDER As String = "@DEPT_DSPORDER"
       Public Const prmBORROWERDIV_DSPORDER As String = "@BORROWERDIV_DSPORDER"				 'ソート順用（貸出責任者(組織)区分順番）
       Public Const prmBORROWER_DSPORDER As String = "@BORROWER_DSPORDER"
       Public Const prmLCT_DSPORDER As String = "@LCT_DSPORDER"							 'ソート順用（所在地順番）
       Public Const prmMNGSTATUS_DSPORDER As String = "@MNGSTATUS_DSPORDER"		             'ソート順用（管理状態順番）
       ''' <summary>
       ''' TARGET_ORDER sits between the MNGSTATUS and LENDAIM display orders, at position 56.
       ''' Moving it here without moving it in both INSERT lists would shift every later value by
       ''' one column.
       ''' </summary>
       Public Const prmTARGET_ORDER As String = "@TARGET_ORDER"
       Public Const prmLENDAIM_DSPORDER As String = "@LENDAIM_DSPORDER"

       ''' <summary>
       ''' The third block has ten positions, 59 to 68. It holds the codes whose display names
       ''' appear earlier, for example LENDAIM_CD for LENDAIM_RNM and GENDER_CD for GENDER_NM.
       ''' </summary>
       Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"
       Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"
       Public Const prmWARD_CD As String = "@WARD_CD"
       Public Const prmHSP_START_CNL_CD As String = "@HSP_START_CNL_CD"
       Public Const prmOUT_HSP_END_CNL_CD As String = "@OUT_HSP_END_CNL_CD"
       Public Const prmOUT_HSP_END_OUTCOME_CD As String = "@OUT_HSP_END_OUTCOME_CD"
       Public Const prmGENDER_CD As String = "@GENDER_CD"
       Public Const prmTAKER_DIV As String = "@TAKER_DIV"
       Public Const prmTAKER_CD As String = "@TAKER_CD"
       Public Const prmLENDCLERK_CD As String = "@LENDCLERK_CD"
               
       ''' <summary>
       ''' The audit columns come last, at positions 69 and 70. The INSERT takes them as ordinary
       ''' placeholders, so the statement does not fill in the user or the timestamp itself, and the
       ''' caller has to bind both.
       ''' </summary>
       Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
       Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

       'Item定義
       Public Const itmHOST_NM As String = "HOST_NM"
       ''' <summary>
       ''' The itm constants repeat the prm list in the same order without the "@", 70 entries in
       ''' total. itmPRT_ID "PRT_ID", for example, is prmPRT_ID with its first character removed.
       ''' </summary>
       Public Const itmPRT_ID As String = "PRT_ID"
       Public Const itmSORTKEY1 As String = "SORTKEY1"
       Public Const itmGROUP1_CD As String = "GROUP1_CD"
       Public Const itmGROUP2_DSPORDER As String = "GROUP2_DSPORDER"
       Public Const itmGROUP2_CD As String = "GROUP2_CD"
       Public Const itmGROUP3_DSPORDER As String = "GROUP3_DSPORDER"
       Public Const itmGROUP3_CD As String = "GROUP3_CD"
       Public Const itmDESTINATION1 As String = "DESTINATION1"
       Public Const itmDESTINATION2 As String = "DESTINATION2"
       Public Const itmPATIENT_NO As String = "PATIENT_NO"
       Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
       Public Const itmCH_NO As String = "CH_NO"
       Public Const itmPATIENT_NM As String = "PATIENT_NM"
       Public Const itmPATIENT_KNM As String = "PATIENT_KNM"
       Public Const itmGENDER_NM As String = "GENDER_NM"
       Public Const itmBIRTH_DT As String = "BIRTH_DT"
       Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
       Public Const itmDEPT_RNM As String = "DEPT_RNM"
       Public Const itmWARD_RNM As String = "WARD_RNM"
       Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
       Public Const itmHSP_START_CNL_RNM As String = "HSP_START_CNL_RNM"
       ''' <summary>
       ''' These column names follow the same positions as the placeholders. A caller that walks
       ''' both lists together keeps each value with its column, as long as the two lists are
       ''' changed together.
       ''' </summary>
       Public Const itmSTART_DT As String = "START_DT"
       Public Const itmEND_DT As String = "END_DT"
       Public Const itmOUT_HSP_END_CNL_RNM As String = "OUT_HSP_END_CNL_RNM"
       Public Const itmOUT_HSP_END_OUTCOME_RNM As String = "OUT_HSP_END_OUTCOME_RNM"
       Public Const itmHSP_DAYS As String = "HSP_DAYS"
       Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
       Public Const itmSLIP_CD As String = "SLIP_CD"
       Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"
       Public Const itmLCT_RNM As String = "LCT_RNM"
       Public Const itmISSUE_DT As String = "ISSUE_DT"
       Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
       Public Const itmURGEDBACK_DT As String = "URGEDBACK_DT"
       Public Const itmBACK_DT As String = "BACK_DT"
       Public Const itmBORROWERDIV_RNM As String = "BORROWERDIV_RNM"
       Public Const itmBORROWER_NM As String = "BORROWER_NM"
       Public Const itmTAKER_DIV_RNM As String = "TAKER_DIV_RNM"
       Public Const itmTAKER_NM As String = "TAKER_NM"
       Public Const itmLENDCLERK_NM As String = "LENDCLERK_NM"
       Public Const itmREMARKS As String = "REMARKS"
       Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
       Public Const itmBORROWER_DIV As String = "BORROWER_DIV"
       Public Const itmBORROWER_CD As String = "BORROWER_CD"
       Public Const itmERR_FLG As String = "ERR_FLG"
       Public Const itmBORROWERDIV_GRP As String = "BORROWERDIV_GRP"
       Public Const itmLCT_CD As String = "LCT_CD"
       Public Const itmDEPT_CD As String = "DEPT_CD"

       ''' <summary>
       ''' The blank-line breaks in the itm constants mirror the prm grouping (48, 10, 10, 2), so a
       ''' position in one list can be found at the same offset in the other.
       ''' </summary>
       Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"			 '管理指標CD
       Public Const itmPASSEDDAYS As String = "PASSEDDAYS"						 '貸出日数（現在-貸出日付）
       Public Const itmBORROWER_NM_DIV As String = "BORROWER_NM_DIV"							 '借用責任者の組織・職員区分に応じた名称（共通）
       Public Const itmDEPT_DSPORDER As String = "DEPT_DSPORDER"
       Public Const itmBORROWERDIV_DSPORDER As String = "BORROWERDIV_DSPORDER"				 'ソート順用（貸出責任者(組織)区分順番）
       Public Const itmBORROWER_DSPORDER As String = "BORROWER_DSPORDER"
       Public Const itmLCT_DSPORDER As String = "LCT_DSPORDER"							 'ソート順用（所在地順番）
       Public Const itmMNGSTATUS_DSPORDER As String = "MNGSTATUS_DSPORDER"		             'ソート順用（管理状態順番）
       Public Const itmTARGET_ORDER As String = "TARGET_ORDER"
       Public Const itmLENDAIM_DSPORDER As String = "LENDAIM_DSPORDER"


       ''' <summary>
       ''' This third itm group lines up one-for-one with the third prm group and the third run of
       ''' INSERT columns.
       ''' </summary>
       Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
       Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
       Public Const itmWARD_CD As String = "WARD_CD"
       Public Const itmHSP_START_CNL_CD As String = "HSP_START_CNL_CD"
       Public Const itmOUT_HSP_END_CNL_CD As String = "OUT_HSP_END_CNL_CD"
       Public Const itmOUT_HSP_END_OUTCOME_CD As String = "OUT_HSP_END_OUTCOME_CD"
       Public Const itmGENDER_CD As String = "GENDER_CD"
       Public Const itmTAKER_DIV As String = "TAKER_DIV"
       Public Const itmTAKER_CD As String = "TAKER_CD"
       Public Const itmLENDCLERK_CD As String = "LENDCLERK_CD"
       Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
       Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

       'SQL定義
       Public Const sqlIns_MTW_URGEDBACK_BACK As String = _
                   "INSERT INTO MTW_URGEDBACK_BACK(" & _
                   "HOST_NM ," & _
                   "PRT_ID ," & _
                   "SORTKEY1 ," & _
                   "GROUP1_CD ," & _
                   "GROUP2_DSPORDER ," & _
                   "GROUP2_CD ," & _
                   "GROUP3_DSPORDER ," & _
                   "GROUP3_CD ," & _
                   "DESTINATION1 ," & _
                   "DESTINATION2 ," & _
                   "PATIENT_NO ," & _
                   "HSP_HISTORY_NO ," & _
                   "CH_NO ," & _
                   "PATIENT_NM ," & _
                   "PATIENT_KNM ," & _
                   "GENDER_NM ," & _
                   "BIRTH_DT ," & _
                   "BYOREKI_NO ," & _
                   "DEPT_RNM ," & _
                   "WARD_RNM ," & _
                   "DOCTOR_NM ," & _
                   "HSP_START_CNL_RNM ," & _
                   "START_DT ," & _
                   "END_DT ," & _
                   "OUT_HSP_END_CNL_RNM ," & _
                   "OUT_HSP_END_OUTCOME_RNM ," & _
                   "HSP_DAYS ," & _
                   "LENDITEM_RNM ," & _
                   "SLIP_CD ," & _
                   "LENDAIM_RNM ," & _
                   "LCT_RNM ," & _
                   "ISSUE_DT ," & _
                   "EXPECTBACK_DT ," & _
                   "URGEDBACK_DT ," & _
                   "BACK_DT ," & _
                   "BORROWERDIV_RNM ," & _
                   "BORROWER_NM ," & _
                   "TAKER_DIV_RNM ," & _
                   "TAKER_NM ," & _
                   "LENDCLERK_NM ," & _
                   "REMARKS ," & _
                   "LENDITEM_CD ," & _
                   "BORROWER_DIV ," & _
                   "BORROWER_CD ," & _
                   "ERR_FLG ," & _
                   "BORROWERDIV_GRP ," & _
                   "LCT_CD ," & _
                   "DEPT_CD ," & _
                   "MNGSTATUS_CD ," & _
                   "PASSEDDAYS ," & _
                   "BORROWER_NM_DIV ," & _
                   "DEPT_DSPORDER ," & _
                   "BORROWERDIV_DSPORDER ," & _
                   "BORROWER_DSPORDER ," & _
                   "LCT_DSPORDER ," & _
                   "MNGSTATUS_DSPORDER ," & _
                   "TARGET_ORDER ," & _
                   "LENDAIM_DSPORDER ," & _
                   "LENDAIM_CD ," & _
                   "DOCTOR_CD ," & _
                   "WARD_CD ," & _
                   "HSP_START_CNL_CD ," & _
                   "OUT_HSP_END_CNL_CD ," & _
                   "OUT_HSP_END_OUTCOME_CD ," & _
                   "GENDER_CD ," & _
                   "TAKER_DIV ," & _
                   "TAKER_CD ," & _
                   "LENDCLERK_CD ," & _
                   "LASTUPDUSER_CD ," & _
                   "LASTUPD_DT " & _
                   " )VALUES(" & _
                   "@HOST_NM," & _
                   "@PRT_ID," & _
                   "@SORTKEY1," & _
                   "@GROUP1_CD," & _
                   "@GROUP2_DSPORDER," & _
                   "@GROUP2_CD," & _
                   "@GROUP3_DSPORDER," & _
                   "@GROUP3_CD," & _
                   "@DESTINATION1," & _
                   "@DESTINATION2," & _
                   "@PATIENT_NO," & _
                   "@HSP_HISTORY_NO," & _
                   "@CH_NO," & _
                   "@PATIENT_NM," & _
                   "@PATIENT_KNM," & _
                   "@GENDER_NM," & _
                   "@BIRTH_DT," & _
                   "@BYOREKI_NO," & _
                   "@DEPT_RNM," & _
                   "@WARD_RNM," & _
                   "@DOCTOR_NM," & _
                   "@HSP_START_CNL_RNM," & _
                   "@START_DT," & _
                   "@END_DT," & _
                   "@OUT_HSP_END_CNL_RNM," & _
                   "@OUT_HSP_END_OUTCOME_RNM," & _
                   "@HSP_DAYS," & _
                   "@LENDITEM_RNM," & _
                   "@SLIP_CD," & _
                   "@LENDAIM_RNM," & _
                   "@LCT_RNM," & _
                   "@ISSUE_DT," & _
                   "@EXPECTBACK_DT," & _
                   "@URGEDBACK_DT," & _
                   "@BACK_DT," & _
                   "@BORROWERDIV_RNM," & _
                   "@BORROWER_NM," & _
                   "@TAKER_DIV_RNM," & _
                   "@TAKER_NM," & _
                   "@LENDCLERK_NM," & _
                   "@REMARKS," & _
                   "@LENDITEM_CD," & _
                   "@BORROWER_DIV," & _
                   "@BORROWER_CD," & _
                   "@ERR_FLG," & _
                   "@BORROWERDIV_GRP," & _
                   "@LCT_CD," & _
                   "@DEPT_CD," & _
                   "@MNGSTATUS_CD," & _
                   "@PASSEDDAYS," & _
                   "@BORROWER_NM_DIV," & _
                   "@DEPT_DSPORDER," & _
                   "@BORROWERDIV_DSPORDER," & _
                   "@BORROWER_DSPORDER," & _
                   "@LCT_DSPORDER," & _
                   "@MNGSTATUS_DSPORDER," & _
                   "@TARGET_ORDER," & _
                   "@LENDAIM_DSPORDER," & _
                   "@LENDAIM_CD," & _
                   "@DOCTOR_CD," & _
                   "@WARD_CD," & _
                   "@HSP_START_CNL_CD," & _
                   "@OUT_HSP_END_CNL_CD," & _
                   "@OUT_HSP_END_OUTCOME_CD," & _
                   "@GENDER_CD," & _
                   "@TAKER_DIV," & _
                   "@TAKER_CD," & _
                   "@LENDCLERK_CD," & _
                   "@LASTUPDUSER_CD," & _
                   "@LASTUPD_DT)"

   End Class
