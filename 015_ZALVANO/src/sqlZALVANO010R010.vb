Option Strict On
Option Explicit On

Imports BRIVIVEL.Common.StringTable

''' <summary>
''' Holds the names needed to write one row into the receipt-list work table MTW_RECEIPT_LIST: itm
''' constants that name fields, prm constants that name placeholders, and the
''' sqlIns_MTW_RECEIPT_LIST statement itself. The INSERT pairs its column list and VALUES list by
''' position, so the Nth column receives the Nth placeholder's value. A new column must go in at the
''' same position in both lists and needs a prm constant spelled exactly like its placeholder. Not
''' every itm name matches its column: itmHSP_DT reads START_DT and itmOUT_HSP_DT reads END_DT, but
''' their values are written to HSP_DT and OUT_HSP_DT. Every member is a Const, so there is no state
''' to share and no call order to keep.
''' </summary>
Public NotInheritable Class sqlZALVANO010R010
#Region "一時ワークへの登録"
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
   ''' Unlike itmHSP_DT, this value is the same as its column name. The insert writes CH_NO sixth,
   ''' straight after HSP_HISTORY_NO and before the LENDITEM group.
   ''' </summary>
   Public Const itmCH_NO As String = "CH_NO"
   ''' <summary>
   ''' Also the same as its column name. In the insert it comes tenth, after LENDITEM_RNM rather
   ''' than next to CH_NO. The order of the declarations here is not the column order, so edit the
   ''' column list by reading the SQL, not by following this list.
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
   ''' <summary>貸出日</summary>
   Public Const itmISSUE_DT As String = "ISSUE_DT"
   ''' <summary>返却予定日</summary>
   Public Const itmEXPECTBACK_DT As String = "EXPECTBACK_DT"
   ''' <summary>貸出物品コード</summary>
   Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
   ''' <summary>貸出物品名称</summary>
   Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
   ''' <summary>貸出物品略称</summary>
   Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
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
   ''' <summary>エラーフラグ</summary>
   Public Const itmERR_FLG As String = "UPDATED"
   ''' <summary>表示順</summary>
   Public Const itmDSPORDER As String = "DSPORDER"
   ''' <summary>今回追番</summary>
   Public Const itmSEARCH_NO As String = "SEARCH_NO"
   ''' <summary>選択</summary>
   Public Const itmSELECTED As String = "SELECTED"
   ''' <summary>
   ''' First of the receipt-only fields: RECEIPT_DT and the ARG_STATUS, RECIPIENT and MAKER groups
   ''' with their display orders. None of them appears in sqlZALVANO010R020. In the insert they follow
   ''' SELECTED. The three display orders ARG_STATUS_DSPORDER, RECIPIENT_DSPORDER and MAKER_DSPORDER
   ''' come before the DEPT_DSPORDER group, not after it as they are declared here.
   ''' </summary>
   Public Const itmRECEIPT_DT As String = "RECEIPT_DT"
   ''' <summary>受領状態コード</summary>
   Public Const itmARG_STATUS_CD As String = "ARG_STATUS_CD"
   ''' <summary>受領状態名称</summary>
   Public Const itmARG_STATUS_NM As String = "ARG_STATUS_NM"
   ''' <summary>受領状態略称</summary>
   Public Const itmARG_STATUS_RNM As String = "ARG_STATUS_RNM"
   ''' <summary>受領者コード</summary>
   Public Const itmRECIPIENT_CD As String = "RECIPIENT_CD"
   ''' <summary>受領者名称</summary>
   Public Const itmRECIPIENT_NM As String = "RECIPIENT_NM"
   ''' <summary>説明者コード</summary>
   Public Const itmMAKER_CD As String = "MAKER_CD"
   ''' <summary>説明者名称</summary>
   Public Const itmMAKER_NM As String = "MAKER_NM"
   ''' <summary>診療科表示順</summary>
   Public Const itmDEPT_DSPORDER As String = "DEPT_DSPORDER"
   ''' <summary>病棟表示順</summary>
   Public Const itmWARD_DSPORDER As String = "WARD_DSPORDER"
   ''' <summary>主治医表示順</summary>
   Public Const itmDOCTOR_DSPORDER As String = "DOCTOR_DSPORDER"
   ''' <summary>扱い区分表示順</summary>
   Public Const itmMNGSTATUS_DSPORDER As String = "MNGSTATUS_DSPORDER"
   ''' <summary>保管場所表示順</summary>
   Public Const itmKEEPLCT_DSPORDER As String = "KEEPLCT_DSPORDER"
   ''' <summary>入院経路表示順</summary>
   Public Const itmHSP_CNL_DSPORDER As String = "HSP_CNL_DSPORDER"
   ''' <summary>退院経路表示順</summary>
   Public Const itmOUT_HSP_CNL_DSPORDER As String = "OUT_HSP_CNL_DSPORDER"
   ''' <summary>治療経過表示順</summary>
   Public Const itmOUT_HSP_OUTCOME_DSPORDER As String = "OUT_HSP_OUTCOME_DSPORDER"

   ''' <summary>受領状態表示順</summary>
   Public Const itmARG_STATUS_DSPORDER As String = "ARG_STATUS_DSPORDER"
   ''' <summary>受領者表示順</summary>
   Public Const itmRECIPIENT_DSPORDER As String = "RECIPIENT_DSPORDER"
   ''' <summary>説明者表示順</summary>
   Public Const itmMAKER_DSPORDER As String = "MAKER_DSPORDER"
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
   ''' Binds the BYOREKI_NO column, which is the tenth placeholder in VALUES. The same exact-match
   ''' rule applies.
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
   ''' <summary>貸出日</summary>
   Public Const prmISSUE_DT As String = "@ISSUE_DT"
   ''' <summary>返却予定日</summary>
   Public Const prmEXPECTBACK_DT As String = "@EXPECTBACK_DT"
   ''' <summary>貸出物品コード</summary>
   Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"
   ''' <summary>貸出物品名称</summary>
   Public Const prmLENDITEM_NM As String = "@LENDITEM_NM"
   ''' <summary>貸出物品略称</summary>
   Public Const prmLENDITEM_RNM As String = "@LENDITEM_RNM"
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
   ''' <summary>エラーフラグ</summary>
   Public Const prmERR_FLG As String = "@ERR_FLG"
   ''' <summary>表示順</summary>
   Public Const prmDSPORDER As String = "@DSPORDER"
   ''' <summary>選択</summary>
   Public Const prmSELECTED As String = "@SELECTED"
   ''' <summary>
   ''' Binds RECEIPT_DT. No prm constant exists for itmSEARCH_NO because the insert never writes it.
   ''' prmERR_FLG binds the ERR_FLG column even though itmERR_FLG names UPDATED.
   ''' </summary>
   Public Const prmRECEIPT_DT As String = "@RECEIPT_DT"
   ''' <summary>受領状態コード</summary>
   Public Const prmARG_STATUS_CD As String = "@ARG_STATUS_CD"
   ''' <summary>受領状態名称</summary>
   Public Const prmARG_STATUS_NM As String = "@ARG_STATUS_NM"
   ''' <summary>受領状態略称</summary>
   Public Const prmARG_STATUS_RNM As String = "@ARG_STATUS_RNM"
   ''' <summary>受領者コード</summary>
   Public Const prmRECIPIENT_CD As String = "@RECIPIENT_CD"
   ''' <summary>受領者名称</summary>
   Public Const prmRECIPIENT_NM As String = "@RECIPIENT_NM"
   ''' <summary>説明者コード</summary>
   Public Const prmMAKER_CD As String = "@MAKER_CD"
   ''' <summary>説明者名称</summary>
   Public Const prmMAKER_NM As String = "@MAKER_NM"
   ''' <summary>受領状態表示順</summary>
   Public Const prmARG_STATUS_DSPORDER As String = "@ARG_STATUS_DSPORDER"
   ''' <summary>受領者表示順</summary>
   Public Const prmRECIPIENT_DSPORDER As String = "@RECIPIENT_DSPORDER"
   ''' <summary>説明者表示順</summary>
   Public Const prmMAKER_DSPORDER As String = "@MAKER_DSPORDER"
   ''' <summary>診療科表示順</summary>
   Public Const prmDEPT_DSPORDER As String = "@DEPT_DSPORDER"
   ''' <summary>病棟表示順</summary>
   Public Const prmWARD_DSPORDER As String = "@WARD_DSPORDER"
   ''' <summary>主治医表示順</summary>
   Public Const prmDOCTOR_DSPORDER As String = "@DOCTOR_DSPORDER"
   ''' <summary>扱い区分表示順</summary>
   Public Const prmMNGSTATUS_DSPORDER As String = "@MNGSTATUS_DSPORDER"
   ''' <summary>保管場所表示順</summary>
   Public Const prmKEEPLCT_DSPORDER As String = "@KEEPLCT_DSPORDER"
   ''' <summary>入院経路表示順</summary>
   Public Const prmHSP_CNL_DSPORDER As String = "@HSP_CNL_DSPORDER"
   ''' <summary>退院経路表示順</summary>
   Public Const prmOUT_HSP_CNL_DSPORDER As String = "@OUT_HSP_CNL_DSPORDER"
   ''' <summary>治療経過表示順</summary>
   Public Const prmOUT_HSP_OUTCOME_DSPORDER As String = "@OUT_HSP_OUTCOME_DSPORDER"
   ''' <summary>最終更新者</summary>
   Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
   ''' <summary>最終更新日時</summary>
   Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region
#Region "SQL"
   ''' <summary>一時ワーク(MTW_RECEIPT_LIST)への登録SQL</summary>
   Public Const sqlIns_MTW_RECEIPT_LIST As String = _
                          "INSERT INTO MTW_RECEIPT_LIST " & _
                           "(" & _
                           "  HOST_NM," & _
                           "  PRT_ID," & _
                           "  SORT_ORDER," & _
                           "  PATIENT_NO," & _
                           "  HSP_HISTORY_NO," & _
                           "  CH_NO," & _
                           "  LENDITEM_CD," & _
                           "  LENDITEM_NM," & _
                           "  LENDITEM_RNM," & _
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
                           "  ISSUE_DT," & _
                           "  EXPECTBACK_DT," & _
                           "  ERR_FLG," & _
                           "  DSPORDER," & _
                           "  MNGSTATUS_CD," & _
                           "  MNGSTATUS_NM," & _
                           "  MNGSTATUS1_RNM," & _
                           "  KEEPLCT_CD," & _
                           "  KEEPLCT_NM," & _
                           "  KEEPLCT_RNM," & _
                           "  CNT," & _
                           "  SELECTED," & _
                           "  RECEIPT_DT," & _
                            "  ARG_STATUS_CD," & _
                            "  ARG_STATUS_NM," & _
                            "  ARG_STATUS_RNM," & _
                            "  RECIPIENT_CD," & _
                            "  RECIPIENT_NM," & _
                            "  MAKER_CD," & _
                            "  MAKER_NM," & _
                            "  ARG_STATUS_DSPORDER," & _
                            "  RECIPIENT_DSPORDER," & _
                            "  MAKER_DSPORDER," & _
                            "  DEPT_DSPORDER," & _
                            "  WARD_DSPORDER," & _
                            "  DOCTOR_DSPORDER," & _
                            "  MNGSTATUS_DSPORDER," & _
                            "  KEEPLCT_DSPORDER," & _
                            "  HSP_CNL_DSPORDER," & _
                            "  OUT_HSP_CNL_DSPORDER," & _
                            "  OUT_HSP_OUTCOME_DSPORDER," & _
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
                           "  @LENDITEM_RNM," & _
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
                           "  @ISSUE_DT," & _
                           "  @EXPECTBACK_DT," & _
                           "  @ERR_FLG," & _
                           "  @DSPORDER," & _
                           "  @MNGSTATUS_CD," & _
                           "  @MNGSTATUS_NM," & _
                           "  @MNGSTATUS1_RNM," & _
                           "  @KEEPLCT_CD," & _
                           "  @KEEPLCT_NM," & _
                           "  @KEEPLCT_RNM," & _
                           "  @CNT," & _
                           "  @SELECTED," & _
                           "  @RECEIPT_DT," & _
                            "  @ARG_STATUS_CD," & _
                            "  @ARG_STATUS_NM," & _
                            "  @ARG_STATUS_RNM," & _
                            "  @RECIPIENT_CD," & _
                            "  @RECIPIENT_NM," & _
                            "  @MAKER_CD," & _
                            "  @MAKER_NM," & _
                            "  @ARG_STATUS_DSPORDER," & _
                            "  @RECIPIENT_DSPORDER," & _
                            "  @MAKER_DSPORDER," & _
                            "  @DEPT_DSPORDER," & _
                            "  @WARD_DSPORDER," & _
                            "  @DOCTOR_DSPORDER," & _
                            "  @MNGSTATUS_DSPORDER," & _
                            "  @KEEPLCT_DSPORDER," & _
                            "  @HSP_CNL_DSPORDER," & _
                            "  @OUT_HSP_CNL_DSPORDER," & _
                            "  @OUT_HSP_OUTCOME_DSPORDER," & _
                           "  @LASTUPDUSER_CD," & _
                           "  @LASTUPD_DT" & _
                           " )"
#End Region '"SQL"
#End Region
End Class
