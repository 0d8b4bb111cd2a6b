Option Strict On
Option Explicit On

Imports BRIVIVEL.Common.StringTable

''' <summary>
''' Holds the names needed to write one row into the lend-list work table MTW_LEND_LIST: itm
''' constants that name fields, prm constants that name placeholders, and the sqlIns_MTW_LEND_LIST
''' statement. As in sqlZALVANO010R010, columns and placeholders pair off by position, and each
''' placeholder has a prm constant with the same spelling. The patient, admission, doctor, MNGSTATUS
''' and KEEPLCT groups are shared with that class, but the receipt groups are absent. In their place
''' come the BORROWER, LENDAIM, LCT, TAKER and LENDCLERK groups, SLIP_CD and NOTLENDBARIANCE, along
''' with their display orders. The same itm mismatches recur here: itmHSP_DT is START_DT,
''' itmOUT_HSP_DT is END_DT and itmERR_FLG is UPDATED.
''' </summary>
Public NotInheritable Class sqlZALVANO010R020
#Region "貸出一覧の一時ワークへの登録"
#Region "Prm CD"
   ''' <summary>端末名</summary>
   Public Const itmHOST_NM As String = "HOST_NM"
   ''' <summary>印刷№</summary>
   Public Const itmPRT_ID As String = "PRT_ID"
   ''' <summary>表示順</summary>
   Public Const itmSORT_ORDER As String = "SORT_ORDER"
   ''' <summary>№</summary>
   Public Const itmPATIENT_NO As String = "PATIENT_NO"
   ''' <summary>退院№</summary>
   Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
   ''' <summary>
   ''' Same as its column name. Here CH_NO is written sixth, straight after HSP_HISTORY_NO, as in
   ''' the receipt table.
   ''' </summary>
   Public Const itmCH_NO As String = "CH_NO"
   ''' <summary>
   ''' LENDITEM_CD and LENDITEM_NM come right after CH_NO in this insert. LENDITEM_RNM does not join
   ''' them: it comes much later, after EXPECTBACK_DT. The receipt table keeps all three together,
   ''' so a column list copied from sqlZALVANO010R010 would put values in the wrong places.
   ''' </summary>
   Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
   ''' <summary>
   ''' Written eighth. Its short name, itmLENDITEM_RNM, is declared further down and filled at a
   ''' different position, so edit the two separately.
   ''' </summary>
   Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
   ''' <summary>
   ''' Written ninth, after LENDITEM_NM. In the receipt table it comes tenth because LENDITEM_RNM
   ''' sits before it there. Positions taken from one table do not carry over to the other.
   ''' </summary>
   Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
   ''' <summary>氏名</summary>
   Public Const itmPATIENT_NM As String = "PATIENT_NM"
   ''' <summary>カナ氏名</summary>
   Public Const itmPATIENT_KNM As String = "PATIENT_KNM"
   ''' <summary>性別コード</summary>
   Public Const itmGENDER_CD As String = "GENDER_CD"
   ''' <summary>性別名称</summary>
   Public Const itmGENDER_NM As String = "GENDER_NM"
   ''' <summary>診療科コード</summary>
   Public Const itmDEPT_CD As String = "DEPT_CD"
   ''' <summary>診療科名称</summary>
   Public Const itmDEPT_NM As String = "DEPT_NM"
   ''' <summary>診療科略名</summary>
   Public Const itmDEPT_RNM As String = "DEPT_RNM"
   ''' <summary>病棟コード</summary>
   Public Const itmWARD_CD As String = "WARD_CD"
   ''' <summary>病棟名称</summary>
   Public Const itmWARD_NM As String = "WARD_NM"
   ''' <summary>病棟略称</summary>
   Public Const itmWARD_RNM As String = "WARD_RNM"
   ''' <summary>入院日</summary>
   Public Const itmHSP_DT As String = "START_DT"
   ''' <summary>退院日</summary>
   Public Const itmOUT_HSP_DT As String = "END_DT"
   ''' <summary>入院経路コード</summary>
   Public Const itmHSP_CNL_CD As String = "HSP_CNL_CD"
   ''' <summary>入院経路名称</summary>
   Public Const itmHSP_CNL_NM As String = "HSP_CNL_NM"
   ''' <summary>入院経路略称</summary>
   Public Const itmHSP_CNL_RNM As String = "HSP_CNL_RNM"
   ''' <summary>退院経路コード</summary>
   Public Const itmOUT_HSP_CNL_CD As String = "OUT_HSP_CNL_CD"
   ''' <summary>退院経路名称</summary>
   Public Const itmOUT_HSP_CNL_NM As String = "OUT_HSP_CNL_NM"
   ''' <summary>退院経路略称</summary>
   Public Const itmOUT_HSP_CNL_RNM As String = "OUT_HSP_CNL_RNM"
   ''' <summary>治療経過コード</summary>
   Public Const itmOUT_HSP_OUTCOME_CD As String = "OUT_HSP_OUTCOME_CD"
   ''' <summary>治療経過名称</summary>
   Public Const itmOUT_HSP_OUTCOME_NM As String = "OUT_HSP_OUTCOME_NM"
   ''' <summary>治療経過略称</summary>
   Public Const itmOUT_HSP_OUTCOME_RNM As String = "OUT_HSP_OUTCOME_RNM"
   ''' <summary>在院日数</summary>
   Public Const itmHSP_DAYS As String = "HSP_DAYS"
   ''' <summary>主治医コード</summary>
   Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
   ''' <summary>主治医名称</summary>
   Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
   ''' <summary>エラーフラグ</summary>
   Public Const itmERR_FLG As String = "UPDATED"
   ''' <summary>表示順</summary>
   Public Const itmDSPORDER As String = "DSPORDER"
   ''' <summary>今回追番</summary>
   Public Const itmSEARCH_NO As String = "SEARCH_NO"
   ''' <summary>扱い区分コード</summary>
   Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
   ''' <summary>扱い区分名称</summary>
   Public Const itmMNGSTATUS_NM As String = "MNGSTATUS_NM"
   ''' <summary>扱い区分名称１</summary>
   Public Const itmMNGSTATUS1_RNM As String = "MNGSTATUS1_RNM"
   ''' <summary>保管場所コード</summary>
   Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
   ''' <summary>保管場所名称</summary>
   Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
   ''' <summary>保管場所略称</summary>
   Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
   ''' <summary>回数</summary>
   Public Const itmCNT As String = "CNT"
   ''' <summary>貸出日</summary>
   Public Const itmISSUE_DT As String = "ISSUE_DT"
   ''' <summary>返却予定日</summary>
   Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
   ''' <summary>貸出物品略称</summary>
   Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
   ''' <summary>選択</summary>
   Public Const itmSELECTED As String = "SELECTED"
   ''' <summary>借用者区分</summary>
   Public Const itmBORROWER_DIV As String = "BORROWER_DIV"
   ''' <summary>借用者コード</summary>
   Public Const itmBORROWER_CD As String = "BORROWER_CD"
   ''' <summary>借用者名称</summary>
   Public Const itmBORROWER_NM As String = "BORROWER_NM"
   ''' <summary>貸出目的コード</summary>
   Public Const itmLENDAIM_CD As String = "LENDAIM_CD"
   ''' <summary>貸出目的名称</summary>
   Public Const itmLENDAIM_NM As String = "LENDAIM_NM"
   ''' <summary>貸出目的略称</summary>
   Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"
   ''' <summary>返却場所コード</summary>
   Public Const itmLCT_CD As String = "LCT_CD"
   ''' <summary>返却場所名称</summary>
   Public Const itmLCT_NM As String = "LCT_NM"
   ''' <summary>返却場所略称</summary>
   Public Const itmLCT_RNM As String = "LCT_RNM"
   ''' <summary>借用者備考</summary>
   Public Const itmREMARKS As String = "REMARKS"
   ''' <summary>受取人区分</summary>
   Public Const itmTAKER_DIV As String = "TAKER_DIV"
   ''' <summary>受取人コード</summary>
   Public Const itmTAKER_CD As String = "TAKER_CD"
   ''' <summary>受取人名称</summary>
   Public Const itmTAKER_NM As String = "TAKER_NM"
   ''' <summary>貸出担当者コード</summary>
   Public Const itmLENDCLERK_CD As String = "LENDCLERK_CD"
   ''' <summary>貸出担当者名称</summary>
   Public Const itmLENDCLERK_NM As String = "LENDCLERK_NM"
   ''' <summary>借用者区分名称</summary>
   Public Const itmBORROWERDIV_NM As String = "BORROWERDIV_NM"
   ''' <summary>受取人区分名称</summary>
   Public Const itmTAKER_DIV_NM As String = "TAKERDIV_NM"
   ''' <summary>帳票ID</summary>
   Public Const itmSLIP_CD As String = "SLIP_CD"
   ''' <summary>貸出目的表示順</summary>
   Public Const itmLENDAIM_DSPORDER As String = "LENDAIM_DSPORDER"
   ''' <summary>借用者区分表示順</summary>
   Public Const itmBORROWERDIV_DSPORDER As String = "BORROWERDIV_DSPORDER"
   ''' <summary>借用者表示順</summary>
   Public Const itmBORROWER_DSPORDER As String = "BORROWER_DSPORDER"
   ''' <summary>返却場所表示順</summary>
   Public Const itmLCT_DSPORDER As String = "LCT_DSPORDER"
   ''' <summary>貸出担当者コード表示順</summary>
   Public Const itmLENDCLERK_DSPORDER As String = "LENDCLERK_DSPORDER"
   ''' <summary>診療科表示順</summary>
   Public Const itmDEPT_DSPORDER As String = "DEPT_DSPORDER"
   ''' <summary>病棟表示順</summary>
   Public Const itmWARD_DSPORDER As String = "WARD_DSPORDER"
   ''' <summary>主治医表示順</summary>
   Public Const itmDOCTOR_DSPORDER As String = "DOCTOR_DSPORDER"

   ''' <summary>入院経路表示順</summary>
   Public Const itmHSP_CNL_DSPORDER As String = "HSP_CNL_DSPORDER"
   ''' <summary>退院経路表示順</summary>
   Public Const itmOUT_HSP_CNL_DSPORDER As String = "OUT_HSP_CNL_DSPORDER"
   ''' <summary>治療経過表示順</summary>
   Public Const itmOUT_HSP_OUTCOME_DSPORDER As String = "OUT_HSP_OUTCOME_DSPORDER"

   ''' <summary>扱い区分表示順</summary>
   Public Const itmMNGSTATUS_DSPORDER As String = "MNGSTATUS_DSPORDER"
   ''' <summary>保管場所表示順</summary>
   Public Const itmKEEPLCT_DSPORDER As String = "KEEPLCT_DSPORDER"
   ''' <summary>未貸出残があるのか？</summary>
   Public Const itmNOTLENDBARIANCE As String = "NOTLENDBARIANCE"
   ''' <summary>最終更新者</summary>
   Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
   ''' <summary>最終更新日時</summary>
   Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
#End Region

#Region "Prm"
   ''' <summary>端末名</summary>
   Public Const prmHOST_NM As String = "@HOST_NM"
   ''' <summary>印刷№</summary>
   Public Const prmPRT_ID As String = "@PRT_ID"
   ''' <summary>表示順</summary>
   Public Const prmSORT_ORDER As String = "@SORT_ORDER"
   ''' <summary>№</summary>
   Public Const prmPATIENT_NO As String = "@PATIENT_NO"
   ''' <summary>退院№</summary>
   Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
   Public Const prmCH_NO As String = "@CH_NO"
   ''' <summary>
   ''' Binds LENDITEM_CD, the seventh placeholder.
   ''' </summary>
   Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
   ''' <summary>
   ''' Binds LENDITEM_NM, the eighth placeholder. prmLENDITEM_RNM, declared below, binds a
   ''' placeholder that sits much later in VALUES.
   ''' </summary>
   Public Const prmLENDITEM_NM As String = "@LENDITEM_NM"
   ''' <summary>
   ''' Binds BYOREKI_NO, the ninth placeholder. Unlike itmTAKER_DIV_NM, prmTAKER_DIV_NM below does
   ''' match its column, so this parameter list, not the itm list, is the one that follows the SQL.
   ''' </summary>
   Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"
   ''' <summary>氏名</summary>
   Public Const prmPATIENT_NM As String = "@PATIENT_NM"
   ''' <summary>カナ氏名</summary>
   Public Const prmPATIENT_KNM As String = "@PATIENT_KNM"
   ''' <summary>性別コード</summary>
   Public Const prmGENDER_CD As String = "@GENDER_CD"
   ''' <summary>性別名称</summary>
   Public Const prmGENDER_NM As String = "@GENDER_NM"
   ''' <summary>診療科コード</summary>
   Public Const prmDEPT_CD As String = "@DEPT_CD"
   ''' <summary>診療科名称</summary>
   Public Const prmDEPT_NM As String = "@DEPT_NM"
   ''' <summary>診療科略名</summary>
   Public Const prmDEPT_RNM As String = "@DEPT_RNM"
   ''' <summary>病棟コード</summary>
   Public Const prmWARD_CD As String = "@WARD_CD"
   ''' <summary>病棟名称</summary>
   Public Const prmWARD_NM As String = "@WARD_NM"
   ''' <summary>病棟略称</summary>
   Public Const prmWARD_RNM As String = "@WARD_RNM"
   ''' <summary>入院日</summary>
   Public Const prmHSP_DT As String = "@HSP_DT"
   ''' <summary>退院日</summary>
   Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT"
   ''' <summary>入院経路コード</summary>
   Public Const prmHSP_CNL_CD As String = "@HSP_CNL_CD"
   ''' <summary>入院経路名称</summary>
   Public Const prmHSP_CNL_NM As String = "@HSP_CNL_NM"
   ''' <summary>入院経路略称</summary>
   Public Const prmHSP_CNL_RNM As String = "@HSP_CNL_RNM"
   ''' <summary>退院経路コード</summary>
   Public Const prmOUT_HSP_CNL_CD As String = "@OUT_HSP_CNL_CD"
   ''' <summary>退院経路名称</summary>
   Public Const prmOUT_HSP_CNL_NM As String = "@OUT_HSP_CNL_NM"
   ''' <summary>退院経路略称</summary>
   Public Const prmOUT_HSP_CNL_RNM As String = "@OUT_HSP_CNL_RNM"
   ''' <summary>治療経過コード</summary>
   Public Const prmOUT_HSP_OUTCOME_CD As String = "@OUT_HSP_OUTCOME_CD"
   ''' <summary>治療経過名称</summary>
   Public Const prmOUT_HSP_OUTCOME_NM As String = "@OUT_HSP_OUTCOME_NM"
   ''' <summary>治療経過略称</summary>
   Public Const prmOUT_HSP_OUTCOME_RNM As String = "@OUT_HSP_OUTCOME_RNM"
   ''' <summary>在院日数</summary>
   Public Const prmHSP_DAYS As String = "@HSP_DAYS"
   ''' <summary>主治医コード</summary>
   Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"
   ''' <summary>主治医名称</summary>
   Public Const prmDOCTOR_NM As String = "@DOCTOR_NM"
   ''' <summary>エラーフラグ</summary>
   Public Const prmERR_FLG As String = "@ERR_FLG"
   ''' <summary>表示順</summary>
   Public Const prmDSPORDER As String = "@DSPORDER"
   ''' <summary>扱い区分コード</summary>
   Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"
   ''' <summary>扱い区分名称</summary>
   Public Const prmMNGSTATUS_NM As String = "@MNGSTATUS_NM"
   ''' <summary>扱い区分名称１</summary>
   Public Const prmMNGSTATUS1_RNM As String = "@MNGSTATUS1_RNM"
   ''' <summary>保管場所コード</summary>
   Public Const prmKEEPLCT_CD As String = "@KEEPLCT_CD"
   ''' <summary>保管場所名称</summary>
   Public Const prmKEEPLCT_NM As String = "@KEEPLCT_NM"
   ''' <summary>保管場所略称</summary>
   Public Const prmKEEPLCT_RNM As String = "@KEEPLCT_RNM"
   ''' <summary>回数</summary>
   Public Const prmCNT As String = "@CNT"
   ''' <summary>貸出日</summary>
   Public Const prmISSUE_DT As String = "@ISSUE_DT"
   ''' <summary>返却予定日</summary>
   Public Const prmEXPECTBACK_DT As String = "@EXPECTBACK_DT"
   ''' <summary>貸出物品略称</summary>
   Public Const prmLENDITEM_RNM As String = "@LENDITEM_RNM"
   ''' <summary>選択</summary>
   Public Const prmSELECTED As String = "@SELECTED"
   ''' <summary>借用者区分</summary>
   Public Const prmBORROWER_DIV As String = "@BORROWER_DIV"
   ''' <summary>借用者コード</summary>
   Public Const prmBORROWER_CD As String = "@BORROWER_CD"
   ''' <summary>借用者名称</summary>
   Public Const prmBORROWER_NM As String = "@BORROWER_NM"
   ''' <summary>貸出目的コード</summary>
   Public Const prmLENDAIM_CD As String = "@LENDAIM_CD"
   ''' <summary>貸出目的名称</summary>
   Public Const prmLENDAIM_NM As String = "@LENDAIM_NM"
   ''' <summary>貸出目的略称</summary>
   Public Const prmLENDAIM_RNM As String = "@LENDAIM_RNM"
   ''' <summary>返却場所コード</summary>
   Public Const prmLCT_CD As String = "@LCT_CD"
   ''' <summary>返却場所名称</summary>
   Public Const prmLCT_NM As String = "@LCT_NM"
   ''' <summary>返却場所略称</summary>
   Public Const prmLCT_RNM As String = "@LCT_RNM"
   ''' <summary>借用者備考</summary>
   Public Const prmREMARKS As String = "@REMARKS"
   ''' <summary>受取人区分</summary>
   Public Const prmTAKER_DIV As String = "@TAKER_DIV"
   ''' <summary>受取人コード</summary>
   Public Const prmTAKER_CD As String = "@TAKER_CD"
   ''' <summary>受取人名称</summary>
   Public Const prmTAKER_NM As String = "@TAKER_NM"
   ''' <summary>貸出担当者コード</summary>
   Public Const prmLENDCLERK_CD As String = "@LENDCLERK_CD"
   ''' <summary>貸出担当者名称</summary>
   Public Const prmLENDCLERK_NM As String = "@LENDCLERK_NM"
   ''' <summary>借用者区分名称</summary>
   Public Const prmBORROWERDIV_NM As String = "@BORROWERDIV_NM"
   ''' <summary>受取人区分名称</summary>
   Public Const prmTAKER_DIV_NM As String = "@TAKER_DIV_NM"
   ''' <summary>帳票ID</summary>
   Public Const prmSLIP_CD As String = "@SLIP_CD"
   ''' <summary>貸出目的表示順</summary>
   Public Const prmLENDAIM_DSPORDER As String = "@LENDAIM_DSPORDER"
   ''' <summary>借用者区分表示順</summary>
   Public Const prmBORROWERDIV_DSPORDER As String = "@BORROWERDIV_DSPORDER"
   ''' <summary>借用者表示順</summary>
   Public Const prmBORROWER_DSPORDER As String = "@BORROWER_DSPORDER"
   ''' <summary>返却場所表示順</summary>
   Public Const prmLCT_DSPORDER As String = "@LCT_DSPORDER"
   ''' <summary>貸出担当者コード表示順</summary>
   Public Const prmLENDCLERK_DSPORDER As String = "@LENDCLERK_DSPORDER"
   ''' <summary>診療科表示順</summary>
   Public Const prmDEPT_DSPORDER As String = "@DEPT_DSPORDER"
   ''' <summary>病棟表示順</summary>
   Public Const prmWARD_DSPORDER As String = "@WARD_DSPORDER"
   ''' <summary>主治医表示順</summary>
   Public Const prmDOCTOR_DSPORDER As String = "@DOCTOR_DSPORDER"
   
   ''' <summary>入院経路表示順</summary>
   Public Const prmHSP_CNL_DSPORDER As String = "@HSP_CNL_DSPORDER"
   ''' <summary>退院経路表示順</summary>
   Public Const prmOUT_HSP_CNL_DSPORDER As String = "@OUT_HSP_CNL_DSPORDER"
   ''' <summary>治療経過表示順</summary>
   Public Const prmOUT_HSP_OUTCOME_DSPORDER As String = "@OUT_HSP_OUTCOME_DSPORDER"
   
   ''' <summary>扱い区分表示順</summary>
   Public Const prmMNGSTATUS_DSPORDER As String = "@MNGSTATUS_DSPORDER"
   ''' <summary>保管場所表示順</summary>
   Public Const prmKEEPLCT_DSPORDER As String = "@KEEPLCT_DSPORDER"
   ''' <summary>未貸出残があるのか？</summary>
   Public Const prmNOTLENDBARIANCE As String = "@NOTLENDBARIANCE"
   ''' <summary>最終更新者</summary>
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
   ''' <summary>最終更新日時</summary>
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region
#Region "SQL"
   ''' <summary>一時ワーク(MTW_LEND_LIST)への登録SQL</summary>
   Public Const sqlIns_MTW_LEND_LIST As String = _
                          "INSERT INTO MTW_LEND_LIST " & _
                           "(" & _
                           "  HOST_NM," & _
                           "  PRT_ID," & _
                           "  SORT_ORDER," & _
                           "  PATIENT_NO," & _
                           "  HSP_HISTORY_NO," & _
                           "  CH_NO," & _
                           "  LENDITEM_CD," & _
                           "  LENDITEM_NM," & _
                           "  BYOREKI_NO," & _
                           "  PATIENT_NM," & _
                           "  PATIENT_KNM," & _
                           "  GENDER_CD," & _
                           "  GENDER_NM," & _
                           "  DEPT_CD," & _
                           "  DEPT_NM," & _
                           "  DEPT_RNM," & _
                           "  WARD_CD," & _
                           "  WARD_NM," & _
                           "  WARD_RNM," & _
                           "  HSP_DT," & _
                           "  OUT_HSP_DT," & _
                           "  HSP_CNL_CD," & _
                           "  HSP_CNL_NM," & _
                           "  HSP_CNL_RNM," & _
                           "  OUT_HSP_CNL_CD," & _
                           "  OUT_HSP_CNL_NM," & _
                           "  OUT_HSP_CNL_RNM," & _
                           "  OUT_HSP_OUTCOME_CD," & _
                           "  OUT_HSP_OUTCOME_NM," & _
                           "  OUT_HSP_OUTCOME_RNM," & _
                           "  HSP_DAYS," & _
                           "  DOCTOR_CD," & _
                           "  DOCTOR_NM," & _
                           "  ERR_FLG," & _
                           "  DSPORDER," & _
                           "  MNGSTATUS_CD," & _
                           "  MNGSTATUS_NM," & _
                           "  MNGSTATUS1_RNM," & _
                           "  KEEPLCT_CD," & _
                           "  KEEPLCT_NM," & _
                           "  KEEPLCT_RNM," & _
                           "  CNT," & _
                           "  ISSUE_DT," & _
                           "  EXPECTBACK_DT," & _
                           "  LENDITEM_RNM," & _
                           "  SELECTED," & _
                           "  BORROWER_DIV," & _
                           "  BORROWER_CD," & _
                           "  BORROWER_NM," & _
                           "  LENDAIM_CD," & _
                           "  LENDAIM_NM," & _
                           "  LENDAIM_RNM," & _
                           "  LCT_CD," & _
                           "  LCT_NM," & _
                           "  LCT_RNM," & _
                           "  REMARKS," & _
                           "  TAKER_DIV," & _
                           "  TAKER_CD," & _
                           "  TAKER_NM," & _
                           "  LENDCLERK_CD," & _
                           "  LENDCLERK_NM," & _
                           "  BORROWERDIV_NM," & _
                           "  TAKER_DIV_NM," & _
                           "  SLIP_CD," & _
                           "  LENDAIM_DSPORDER," & _
                           "  BORROWERDIV_DSPORDER," & _
                           "  BORROWER_DSPORDER," & _
                           "  LCT_DSPORDER," & _
                           "  LENDCLERK_DSPORDER," & _
                            "  DEPT_DSPORDER," & _
                            "  WARD_DSPORDER," & _
                            "  DOCTOR_DSPORDER," & _
                            "  HSP_CNL_DSPORDER," & _
                            "  OUT_HSP_CNL_DSPORDER," & _
                            "  OUT_HSP_OUTCOME_DSPORDER," & _
                           "  MNGSTATUS_DSPORDER," & _
                           "  KEEPLCT_DSPORDER," & _
                           "  NOTLENDBARIANCE," & _
                           "  LASTUPDUSER_CD," & _
                           "  LASTUPD_DT" & _
                           " )" & _
                          " VALUES (" & _
                          "  @HOST_NM," & _
                           "  @PRT_ID," & _
                           "  @SORT_ORDER," & _
                           "  @PATIENT_NO," & _
                           "  @HSP_HISTORY_NO," & _
                           "  @CH_NO," & _
                           "  @LENDITEM_CD," & _
                           "  @LENDITEM_NM," & _
                           "  @BYOREKI_NO," & _
                           "  @PATIENT_NM," & _
                           "  @PATIENT_KNM," & _
                           "  @GENDER_CD," & _
                           "  @GENDER_NM," & _
                            "  @DEPT_CD," & _
                            "  @DEPT_NM," & _
                            "  @DEPT_RNM," & _
                            "  @WARD_CD," & _
                            "  @WARD_NM," & _
                            "  @WARD_RNM," & _
                           "  @HSP_DT," & _
                           "  @OUT_HSP_DT," & _
                           "  @HSP_CNL_CD," & _
                           "  @HSP_CNL_NM," & _
                           "  @HSP_CNL_RNM," & _
                           "  @OUT_HSP_CNL_CD," & _
                           "  @OUT_HSP_CNL_NM," & _
                           "  @OUT_HSP_CNL_RNM," & _
                           "  @OUT_HSP_OUTCOME_CD," & _
                           "  @OUT_HSP_OUTCOME_NM," & _
                           "  @OUT_HSP_OUTCOME_RNM," & _
                           "  @HSP_DAYS," & _
                           "  @DOCTOR_CD," & _
                            "  @DOCTOR_NM," & _
                           "  @ERR_FLG," & _
                           "  @DSPORDER," & _
                           "  @MNGSTATUS_CD," & _
                           "  @MNGSTATUS_NM," & _
                           "  @MNGSTATUS1_RNM," & _
                           "  @KEEPLCT_CD," & _
                           "  @KEEPLCT_NM," & _
                           "  @KEEPLCT_RNM," & _
                           "  @CNT," & _
                           "  @ISSUE_DT," & _
                           "  @EXPECTBACK_DT," & _
                           "  @LENDITEM_RNM," & _
                           "  @SELECTED," & _
                           "  @BORROWER_DIV," & _
                           "  @BORROWER_CD," & _
                           "  @BORROWER_NM," & _
                           "  @LENDAIM_CD," & _
                           "  @LENDAIM_NM," & _
                           "  @LENDAIM_RNM," & _
                           "  @LCT_CD," & _
                           "  @LCT_NM," & _
                           "  @LCT_RNM," & _
                           "  @REMARKS," & _
                           "  @TAKER_DIV," & _
                           "  @TAKER_CD," & _
                           "  @TAKER_NM," & _
                           "  @LENDCLERK_CD," & _
                           "  @LENDCLERK_NM," & _
                           "  @BORROWERDIV_NM," & _
                           "  @TAKER_DIV_NM," & _
                           "  @SLIP_CD," & _
                           "  @LENDAIM_DSPORDER," & _
                           "  @BORROWERDIV_DSPORDER," & _
                           "  @BORROWER_DSPORDER," & _
                           "  @LCT_DSPORDER," & _
                           "  @LENDCLERK_DSPORDER," & _
                            "  @DEPT_DSPORDER," & _
                            "  @WARD_DSPORDER," & _
                            "  @DOCTOR_DSPORDER," & _
                            "  @HSP_CNL_DSPORDER," & _
                            "  @OUT_HSP_CNL_DSPORDER," & _
                            "  @OUT_HSP_OUTCOME_DSPORDER," & _
                           "  @MNGSTATUS_DSPORDER," & _
                           "  @KEEPLCT_DSPORDER," & _
                           "  @NOTLENDBARIANCE," & _
                           "  @LASTUPDUSER_CD," & _
                           "  @LASTUPD_DT" & _
                           " )"
#End Region '"SQL"
#End Region
End Class
