''' <summary>
''' Holds only constant SQL text and parameter names for LORRIRIA_LENDITM. The table has one row per
''' patient, admission history and CH number, and each row has five column groups: RECORD,
''' SUMMARY, OTHER1, OTHER2 and OTHER3. Several read statements split that row into up to five
''' rows, one per group, with UNION ALL. Every branch must keep the same twelve columns in the
''' same order. The first branch fixes the result column names, so the outer join in
''' sqlSelFromPatient_No refers to RECORD_ARG_STATUS_CD even though later branches alias that
''' column ARG_STATUS_CD. Dates come back as text from CONVERT style 111, yyyy/mm/dd, and a NULL
''' date is returned as an empty string rather than NULL. Each prm constant must match the @
''' name in the SQL exactly, or the command fails with an undeclared parameter.
''' </summary>
Public NotInheritable Class sqlLORRIRIA_LENDITM

#Region "パラメタ"
    '/*==================================================================================*/
    'INSERT・UPDATE時使用パラメタ
    '/*==================================================================================*/
    '患者番号
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    '入院番号
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    'CHNo
    Public Const prmCH_NO As String = "@CH_NO"
    '診療記録部数
    Public Const prmRECORD_COUNT As String = "@RECORD_COUNT"
    '診療記録受領日
    Public Const prmRECORD_RECEIPT_DT As String = "@RECORD_RECEIPT_DT"
    '診療記録交付先職員情報
    '職員コード
    Public Const prmRECORD_RECIPIENT_CD As String = "@RECORD_RECIPIENT_CD"
    '診療記録保管場所コード
    Public Const prmRECORD_KEEPLCT_CD As String = "@RECORD_KEEPLCT_CD"
    '診療記録申請状態コード
    Public Const prmRECORD_ARG_STATUS_CD As String = "@RECORD_ARG_STATUS_CD"
    '診療記録ステータスコード
    Public Const prmRECORD_MNGSTATUS_CD As String = "@RECORD_MNGSTATUS_CD"
    '12.11.07 診療記録透視用バーコード 追加
    Public Const prmRECORD_BARCODE As String = "@RECORD_BARCODE"
    '要約部数
    Public Const prmSUMMARY_COUNT As String = "@SUMMARY_COUNT"
    '要約受領日
    Public Const prmSUMMARY_RECEIPT_DT As String = "@SUMMARY_RECEIPT_DT"
    '要約保管場所コード
    Public Const prmSUMMARY_KEEPLCT_CD As String = "@SUMMARY_KEEPLCT_CD"
    '要約作成者職員コード
    Public Const prmSUMMARY_MAKER_CD As String = "@SUMMARY_MAKER_CD"
    '要約ステータスコード
    Public Const prmSUMMARY_MNGSTATUS_CD As String = "@SUMMARY_MNGSTATUS_CD"
    '12.11.07 要約透視用バーコード 追加
    Public Const prmSUMMARY_BARCODE As String = "@SUMMARY_BARCODE"
    '貸出項目1部数
    Public Const prmOTHER1_COUNT As String = "@OTHER1_COUNT"
    '貸出項目1受領日
    Public Const prmOTHER1_RECEIPT_DT As String = "@OTHER1_RECEIPT_DT"
    '貸出項目1保管場所コード
    Public Const prmOTHER1_KEEPLCT_CD As String = "@OTHER1_KEEPLCT_CD"
    '貸出項目1ステータスコード
    Public Const prmOTHER1_MNGSTATUS_CD As String = "@OTHER1_MNGSTATUS_CD"
    '12.11.07 貸出項目1透視用バーコード 追加
    Public Const prmOTHER1_BARCODE As String = "@OTHER1_BARCODE"
    '貸出項目2部数
    Public Const prmOTHER2_COUNT As String = "@OTHER2_COUNT"
    '貸出項目2受領日
    Public Const prmOTHER2_RECEIPT_DT As String = "@OTHER2_RECEIPT_DT"
    '貸出項目2保管場所コード
    Public Const prmOTHER2_KEEPLCT_CD As String = "@OTHER2_KEEPLCT_CD"
    '貸出項目2ステータスコード
    Public Const prmOTHER2_MNGSTATUS_CD As String = "@OTHER2_MNGSTATUS_CD"
    '12.11.07 貸出項目2透視用バーコード 追加
    Public Const prmOTHER2_BARCODE As String = "@OTHER2_BARCODE"
    '貸出項目3部数
    Public Const prmOTHER3_COUNT As String = "@OTHER3_COUNT"
    '貸出項目3受領日
    Public Const prmOTHER3_RECEIPT_DT As String = "@OTHER3_RECEIPT_DT"
    '貸出項目3保管場所コード
    Public Const prmOTHER3_KEEPLCT_CD As String = "@OTHER3_KEEPLCT_CD"
    '貸出項目3ステータスコード
    Public Const prmOTHER3_MNGSTATUS_CD As String = "@OTHER3_MNGSTATUS_CD"
    '12.11.07 貸出項目3透視用バーコード 追加
    Public Const prmOTHER3_BARCODE As String = "@OTHER3_BARCODE"
    '要約作成日
    Public Const prmSUMMARY_APPROVAL_DT As String = "@SUMMARY_APPROVAL_DT"
    '最終更新者コード
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    '最終更新日
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '10.11.12 RefCur1対応 パラメタ追加（SelMngStatus用）
    Public Const prmLENDITEM_CD1 As String = "@LENDITEM_CD1"
    ''' <summary>
    ''' The five numbered triplets feed the five UNION ALL branches of sqlSelFromPatient_No and
    ''' sqlSelLORRIRIA_LENDITM, one per column group in the order chart, summary, OTHER1, OTHER2,
    ''' OTHER3. sqlSelMngStatus does not reference them. Each branch filters on its own history
    ''' and CH number, so all fifteen values must be bound even when they repeat the same
    ''' admission and CH.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO1 As String = "@HSP_HISTORY_NO1"
    ''' <summary>
    ''' Paired with prmHSP_HISTORY_NO1 in the chart branch. In sqlSelFromPatient_No no branch
    ''' filters on patient: the patient condition is applied only after the union. In
    ''' sqlSelLORRIRIA_LENDITM each branch filters on prmPATIENT_NO as well, since history and CH
    ''' numbers repeat across patients.
    ''' </summary>
    Public Const prmCH_NO1 As String = "@CH_NO1"

    Public Const prmLENDITEM_CD2 As String = "@LENDITEM_CD2"
    ''' <summary>
    ''' Filters the summary branch only. Each branch has its own history number, and nothing in the
    ''' SQL forces the five values to agree. For example, binding 3 here and 2 in the other branches
    ''' returns the summary columns of admission 3 next to the other groups of admission 2.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO2 As String = "@HSP_HISTORY_NO2"
    Public Const prmCH_NO2 As String = "@CH_NO2"

    ''' <summary>
    ''' Code reported for the OTHER1 group, the third branch. That row carries empty strings for
    ''' argument status, recipient, summary maker and approval date. In sqlSelFromPatient_No the
    ''' LEFT JOINs on those columns therefore find nothing, unless a master row has an empty code,
    ''' and RECIPIENT_NM, SUMMARY_MAKER_NM and ARG_STATUS_NM come back NULL for it.
    ''' </summary>
    Public Const prmLENDITEM_CD3 As String = "@LENDITEM_CD3"
    Public Const prmHSP_HISTORY_NO3 As String = "@HSP_HISTORY_NO3"
    Public Const prmCH_NO3 As String = "@CH_NO3"

    ''' <summary>
    ''' Code for the OTHER2 group, the fourth branch. The LEFT JOIN to MTM_LENDITEM_MNGSTATUS
    ''' matches on both this code and OTHER2_MNGSTATUS_CD. The same status code can therefore
    ''' resolve to a different MNGSTATUS_NM, FIXED_CD1 and FIXED_CD2 depending on which code is
    ''' bound here.
    ''' </summary>
    Public Const prmLENDITEM_CD4 As String = "@LENDITEM_CD4"
    ''' <summary>
    ''' Filters the OTHER2 branch. As with the other branches, sqlSelFromPatient_No compares only
    ''' HSP_HISTORY_NO and CH_NO here, with no patient test.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO4 As String = "@HSP_HISTORY_NO4"
    Public Const prmCH_NO4 As String = "@CH_NO4"

    ''' <summary>
    ''' Code for the OTHER3 group, the fifth and last branch. Its location join pairs this code with
    ''' OTHER3_KEEPLCT_CD against MTM_LENDITEM_KEEPLCT, so KEEPLCT_NM is NULL when that pair is
    ''' missing from the master. The same applies to every group's location name.
    ''' </summary>
    Public Const prmLENDITEM_CD5 As String = "@LENDITEM_CD5"
    ''' <summary>
    ''' Filters the OTHER3 branch. A further group added to either union would need its own numbered
    ''' triplet and a twelve-column list in the same order as the first branch.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO5 As String = "@HSP_HISTORY_NO5"
    Public Const prmCH_NO5 As String = "@CH_NO5"
    'ｽﾃｰﾀｽコード
    Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"
#End Region


#Region "SQL 11.01.28 StsCD"
    '2011/01/14 項目追加、カラム追加(両方参照するSQLだから)
    ' 貸出項目マスタから、貸出項目ステータスコード・名称を取る！
    ' 貸出項目データから、各項目のステータスコードを取得
    ' 上2つのテーブルを、「貸出項目コード」と「貸出項目ステータスコード」で結び付く！
    '11.01.19 StsCDは、ここだけ！（ステータスマスタより連結して引っ張ってくる）
    '11.01.28 RecodeとState区別 
    '10.11.12 RefCur1対応 貸出項目状態のみ取得
    '10.10.29 引数1＝LORRIRIA_Lenditemより引き当て用　→　必要カラムを取得
    Public Const sqlSelFromPatient_No As String = "" & _
    "SELECT " & _
    " LI.PATIENT_NO, " & _
    " LI.HSP_HISTORY_NO, " & _
    " LI.CH_NO, " & _
    " LI.LENDITEM_CD, " & _
    " LIM.LENDITEM_NM, " & _
    " LIM.LENDITEM_RNM, " & _
    " LIM.UNIT_CD, " & _
    " LI.RECEIPT_DT,  " & _
    " LI.CNT, " & _
    " LI.MNGSTATUS_CD, " & _
    " LIMS.MNGSTATUS_NM, " & _
    " LIMS.FIXED_CD1, " & _
    " LIMS.FIXED_CD2, " & _
    " LIKL.KEEPLCT_NM, " & _
    " LIAS.ARG_STATUS_NM, " & _
    " SF1.STAFF_NM AS RECIPIENT_NM, " & _
    " LI.SUMMARY_MAKER_CD, " & _
    " SF2.STAFF_NM AS SUMMARY_MAKER_NM, " & _
    " LI.SUMMARY_APPROVAL_DT " & _
    "FROM " & _
    " ( " & _
    " SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD1 AS LENDITEM_CD, " & _
    " CASE WHEN RECORD_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " RECORD_COUNT AS CNT, " & _
    " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " RECORD_ARG_STATUS_CD, " & _
    " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO1 " & _
    " AND CH_NO = @CH_NO1 " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD2 AS LENDITEM_CD, " & _
    " CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " SUMMARY_COUNT AS CNT, " & _
    " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " SUMMARY_MAKER_CD, " & _
    " CASE WHEN SUMMARY_APPROVAL_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & _
    " END AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO2 " & _
    " AND CH_NO = @CH_NO2 " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD3 AS LENDITEM_CD, " & _
    " CASE WHEN OTHER1_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER1_COUNT AS CNT, " & _
    " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO3 " & _
    " AND CH_NO = @CH_NO3 " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD4 AS LENDITEM_CD, " & _
    " CASE WHEN OTHER2_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER2_COUNT AS CNT, " & _
    " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO4 " & _
    " AND CH_NO = @CH_NO4 " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD5 AS LENDITEM_CD, " & _
    " CASE WHEN OTHER3_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER3_COUNT AS CNT, " & _
    " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO5 " & _
    " AND CH_NO = @CH_NO5 " & _
    ") LI " & _
    "INNER JOIN MTM_LENDITEM LIM " & _
    " ON LI.LENDITEM_CD = LIM.LENDITEM_CD " & _
    "LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " & _
    " ON LI.LENDITEM_CD = LIMS.LENDITEM_CD " & _
    " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD " & _
    "LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " & _
    " ON LI.LENDITEM_CD = LIKL.LENDITEM_CD " & _
    " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD " & _
    "LEFT JOIN MTM_LENDITEM_ARG_STATUS LIAS " & _
    " ON LI.LENDITEM_CD = LIAS.LENDITEM_CD " & _
    " AND LI.RECORD_ARG_STATUS_CD = LIAS.ARG_STATUS_CD " & _
    "LEFT JOIN XTM_STAFF SF1 " & _
    " ON LI.RECIPIENT_CD = SF1.STAFF_CD " & _
    "LEFT JOIN XTM_STAFF SF2 " & _
    " ON LI.SUMMARY_MAKER_CD = SF2.STAFF_CD " & _
    "WHERE LI.PATIENT_NO = @PATIENT_NO  " & _
    " AND LIM.LENDITEM_NM IS NOT NULL"

    ' 入院開始日、入院終了日
    Public Const sqlSelHsp_StartEnd_Dt As String = "" & _
    "SELECT " & _
    " CASE WHEN HSP_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, HSP_DT, 111) " & _
    " END AS START_DT, " & _
    " CASE WHEN OUT_HSP_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OUT_HSP_DT, 111) " & _
    " END AS END_DT " & _
    "FROM LORRIRIA_HSP " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ' CH開始日、CH終了日
    Public Const sqlSelCh_StartEnd_Dt As String = "" & _
    "SELECT " & _
    " CASE WHEN START_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, START_DT, 111) " & _
    " END AS START_DT, " & _
    " CASE WHEN END_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, END_DT, 111) " & _
    " END AS END_DT " & _
    "FROM LORRIRIA_CH " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"
#End Region


#Region "SQL　StatusClass"

    'LendItem - カルテの貸出項目状態を取得(COUNT != 0)
    Public Const sqlSelMngStatus As String = "" & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    " RECORD_MNGSTATUS_CD, " & _
    " CASE WHEN RECORD_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & _
    " END AS RECORD_RECEIPT_DT, " & _
    " SUMMARY_MNGSTATUS_CD, " & _
    " CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
    " END AS SUMMARY_RECEIPT_DT, " & _
    " OTHER1_MNGSTATUS_CD, " & _
    " CASE WHEN OTHER1_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & _
    " END AS OTHER1_RECEIPT_DT, " & _
    " OTHER2_MNGSTATUS_CD, " & _
    " CASE WHEN OTHER2_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & _
    " END AS OTHER2_RECEIPT_DT, " & _
    " OTHER3_MNGSTATUS_CD, " & _
    " CASE WHEN OTHER3_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & _
    " END AS OTHER3_RECEIPT_DT " & _
    "FROM LORRIRIA_LENDITM WITH(UPDLOCK,ROWLOCK,NOWAIT)  " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    'LendItem - カルテの貸出項目データを取得(COUNT != 0)
    'Ver2：ステータスコード明細(=調査結果)を返却する →　カルテ情報と貸出項目情報(日付のみ)
    Public Const sqlSelLORRIRIA_LENDITM As String = "" & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD1 AS LENDITEM_CD, " & _
    " CASE WHEN RECORD_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " RECORD_COUNT AS CNT, " & _
    " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " RECORD_ARG_STATUS_CD, " & _
    " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO1 " & _
    " AND CH_NO = @CH_NO1 " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD2 AS LENDITEM_CD, " & _
    " CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " SUMMARY_COUNT AS CNT, " & _
    " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " SUMMARY_MAKER_CD, " & _
    " CASE WHEN SUMMARY_APPROVAL_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & _
    " END AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO2 " & _
    " AND CH_NO = @CH_NO2 " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD3 AS LENDITEM_CD, " & _
    " CASE WHEN OTHER1_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER1_COUNT AS CNT, " & _
    " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO3 " & _
    " AND CH_NO = @CH_NO3 " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD4 AS LENDITEM_CD, " & _
    " CASE WHEN OTHER2_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER2_COUNT AS CNT, " & _
    " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO4 " & _
    " AND CH_NO = @CH_NO4 " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    "@LENDITEM_CD5 AS LENDITEM_CD, " & _
    " CASE WHEN OTHER3_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER3_COUNT AS CNT, " & _
    " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO5 " & _
    " AND CH_NO = @CH_NO5"

    'LendItem - カルテの貸出項目データをUpdate:Insert時はCOUNT
    '10.11.12 RefCur1対応 Update時必要カラムのみSet　→　分割（copy元変更）
    Public Const sqlUpdLendItm1 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " RECORD_COUNT = @RECORD_COUNT, " & _
    " RECORD_RECEIPT_DT = @RECORD_RECEIPT_DT, " & _
    " RECORD_RECIPIENT_CD = @RECORD_RECIPIENT_CD, " & _
    " RECORD_KEEPLCT_CD = @RECORD_KEEPLCT_CD, " & _
    " RECORD_ARG_STATUS_CD = @RECORD_ARG_STATUS_CD, " & _
    " RECORD_MNGSTATUS_CD = @RECORD_MNGSTATUS_CD, " & _
    " RECORD_BARCODE = @RECORD_BARCODE, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Rewrites every summary column in one statement, so a caller changing one field must still
    ''' bind the current values of the rest, or they are overwritten. It differs from sqlUpdLendItm1
    ''' by setting SUMMARY_MAKER_CD and SUMMARY_APPROVAL_DT in place of recipient and argument
    ''' status. Binding DBNull stores NULL, which the reads above turn into an empty string.
    ''' </summary>
    Public Const sqlUpdLendItm2 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " SUMMARY_COUNT = @SUMMARY_COUNT, " & _
    " SUMMARY_RECEIPT_DT = @SUMMARY_RECEIPT_DT, " & _
    " SUMMARY_MAKER_CD = @SUMMARY_MAKER_CD, " & _
    " SUMMARY_KEEPLCT_CD = @SUMMARY_KEEPLCT_CD, " & _
    " SUMMARY_APPROVAL_DT = @SUMMARY_APPROVAL_DT, " & _
    " SUMMARY_MNGSTATUS_CD = @SUMMARY_MNGSTATUS_CD, " & _
    " SUMMARY_BARCODE = @SUMMARY_BARCODE, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Same shape for OTHER1: count, receipt date, location, status and barcode. If no row has this
    ''' patient, history and CH, the UPDATE affects zero rows and raises no error. Creating the row
    ''' is done only by sqlInsLendItem_OneRec.
    ''' </summary>
    Public Const sqlUpdLendItm3 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " OTHER1_COUNT = @OTHER1_COUNT, " & _
    " OTHER1_RECEIPT_DT = @OTHER1_RECEIPT_DT, " & _
    " OTHER1_KEEPLCT_CD = @OTHER1_KEEPLCT_CD, " & _
    " OTHER1_MNGSTATUS_CD = @OTHER1_MNGSTATUS_CD, " & _
    " OTHER1_BARCODE = @OTHER1_BARCODE, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    Public Const sqlUpdLendItm4 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " OTHER2_COUNT = @OTHER2_COUNT, " & _
    " OTHER2_RECEIPT_DT = @OTHER2_RECEIPT_DT, " & _
    " OTHER2_KEEPLCT_CD = @OTHER2_KEEPLCT_CD, " & _
    " OTHER2_MNGSTATUS_CD = @OTHER2_MNGSTATUS_CD, " & _
    " OTHER2_BARCODE = @OTHER2_BARCODE, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' OTHER3 version. All five fixed updates share the same WHERE clause and audit parameters, so
    ''' only the group-specific parameter names change between them.
    ''' </summary>
    Public Const sqlUpdLendItm5 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " OTHER3_COUNT = @OTHER3_COUNT, " & _
    " OTHER3_RECEIPT_DT = @OTHER3_RECEIPT_DT, " & _
    " OTHER3_KEEPLCT_CD = @OTHER3_KEEPLCT_CD, " & _
    " OTHER3_MNGSTATUS_CD = @OTHER3_MNGSTATUS_CD, " & _
    " OTHER3_BARCODE = @OTHER3_BARCODE, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    '10.11.12 RefCur1対応 Update時必要カラムのみSet
    Public Const sqlUpdVarLendItm1 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET"
    Public Const sqlUpdVarLendItm1_COUNT As String = " " & _
    " RECORD_COUNT = @RECORD_COUNT,"
    ''' <summary>
    ''' Only columns whose fragment is appended are written, and the rest keep their stored values,
    ''' unlike sqlUpdLendItm1. A fragment appended twice names its column twice, which SQL Server
    ''' rejects.
    ''' </summary>
    Public Const sqlUpdVarLendItm1_RECEIPT_DT As String = " " & _
    " RECORD_RECEIPT_DT = @RECORD_RECEIPT_DT,"
    ''' <summary>
    ''' Recipient staff code for the chart group, which sqlSelFromPatient_No resolves to
    ''' RECIPIENT_NM through XTM_STAFF. The column exists only in the chart group, so no other group
    ''' has a matching fragment.
    ''' </summary>
    Public Const sqlUpdVarLendItm1_RECIPIENT_CD As String = " " & _
    " RECORD_RECIPIENT_CD = @RECORD_RECIPIENT_CD,"
    ''' <summary>
    ''' Sqlselfrompatient_No looks up this location code together with the chart's lend-item code,
    ''' so a code that has a name under one item may have none under another.
    ''' </summary>
    Public Const sqlUpdVarLendItm1_KEEPLCT_CD As String = " " & _
    " RECORD_KEEPLCT_CD = @RECORD_KEEPLCT_CD,"
    ''' <summary>
    ''' Argument status exists only in the chart group. sqlSelFromPatient_No joins it to
    ''' MTM_LENDITEM_ARG_STATUS under the chart's lend-item code.
    ''' </summary>
    Public Const sqlUpdVarLendItm1_ARG_STATUS_CD As String = " " & _
    " RECORD_ARG_STATUS_CD = @RECORD_ARG_STATUS_CD,"
    Public Const sqlUpdVarLendItm1_MNGSTATUS_CD As String = " " & _
    " RECORD_MNGSTATUS_CD = @RECORD_MNGSTATUS_CD,"
    Public Const sqlUpdVarLendItm1_OLD_BARCODE As String = " " & _
    " RECORD_BARCODE = @RECORD_BARCODE,"
    ''' <summary>
    ''' Must be appended last. It holds the final two assignments, with no trailing comma, and the
    ''' WHERE on patient, history and CH. Without it the text ends in a comma and lacks a WHERE, so
    ''' it fails to parse. The head followed only by this fragment changes just the audit columns.
    ''' </summary>
    Public Const sqlUpdVarLendItm1_COM As String = " " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Head for the summary group's assembled update. It follows the same rule as the chart group:
    ''' head first, then any fragments, then sqlUpdVarLendItm2_COM.
    ''' </summary>
    Public Const sqlUpdVarLendItm2 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET"
    Public Const sqlUpdVarLendItm2_COUNT As String = " " & _
    " SUMMARY_COUNT = @SUMMARY_COUNT,"
    ''' <summary>
    ''' Summary receipt date. Binding NULL here makes the selects' CASE return an empty string for
    ''' it.
    ''' </summary>
    Public Const sqlUpdVarLendItm2_RECEIPT_DT As String = " " & _
    " SUMMARY_RECEIPT_DT = @SUMMARY_RECEIPT_DT,"
    ''' <summary>
    ''' Summary maker staff code, found only in this group. sqlSelFromPatient_No resolves it to
    ''' SUMMARY_MAKER_NM through the second XTM_STAFF join.
    ''' </summary>
    Public Const sqlUpdVarLendItm2_MAKER_CD As String = " " & _
    " SUMMARY_MAKER_CD = @SUMMARY_MAKER_CD,"
    ''' <summary>
    ''' Summary location code. Its name is looked up paired with the summary lend-item code, as in
    ''' the other groups.
    ''' </summary>
    Public Const sqlUpdVarLendItm2_KEEPLCT_CD As String = " " & _
    " SUMMARY_KEEPLCT_CD = @SUMMARY_KEEPLCT_CD,"
    ''' <summary>
    ''' The approval date exists only in the summary group. It is the one date besides the receipt
    ''' date that the union reads convert to yyyy/mm/dd text.
    ''' </summary>
    Public Const sqlUpdVarLendItm2_APPROVAL_DT As String = " " & _
    " SUMMARY_APPROVAL_DT = @SUMMARY_APPROVAL_DT,"
    Public Const sqlUpdVarLendItm2_MNGSTATUS_CD As String = " " & _
    " SUMMARY_MNGSTATUS_CD = @SUMMARY_MNGSTATUS_CD,"
    Public Const sqlUpdVarLendItm2_OLD_BARCODE As String = " " & _
    " SUMMARY_BARCODE = @SUMMARY_BARCODE,"
    ''' <summary>
    ''' Closing fragment for the summary group, with the same text as sqlUpdVarLendItm1_COM. It must
    ''' follow every other summary fragment.
    ''' </summary>
    Public Const sqlUpdVarLendItm2_COM As String = " " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' OTHER1 head. Each OTHER group has five optional fragments and no recipient, maker, argument
    ''' status or approval date.
    ''' </summary>
    Public Const sqlUpdVarLendItm3 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET"
    Public Const sqlUpdVarLendItm3_COUNT As String = " " & _
    " OTHER1_COUNT = @OTHER1_COUNT,"
    ''' <summary>
    ''' OTHER1 receipt date. sqlSelMngStatus returns it as OTHER1_RECEIPT_DT text.
    ''' </summary>
    Public Const sqlUpdVarLendItm3_RECEIPT_DT As String = " " & _
    " OTHER1_RECEIPT_DT = @OTHER1_RECEIPT_DT,"
    ''' <summary>
    ''' OTHER1 location code, named through MTM_LENDITEM_KEEPLCT under the OTHER1 lend-item code.
    ''' </summary>
    Public Const sqlUpdVarLendItm3_KEEPLCT_CD As String = " " & _
    " OTHER1_KEEPLCT_CD = @OTHER1_KEEPLCT_CD,"
    Public Const sqlUpdVarLendItm3_MNGSTATUS_CD As String = " " & _
    " OTHER1_MNGSTATUS_CD = @OTHER1_MNGSTATUS_CD,"
    ''' <summary>
    ''' OTHER1 barcode, one of the five columns that sqlSelLendItem_Barcode tests with OR, so a
    ''' match on any one of them returns the whole row.
    ''' </summary>
    Public Const sqlUpdVarLendItm3_OLD_BARCODE As String = " " & _
    " OTHER1_BARCODE = @OTHER1_BARCODE,"
    ''' <summary>
    ''' Closing fragment for OTHER1. Its WHERE on the full key limits the update to that one row.
    ''' </summary>
    Public Const sqlUpdVarLendItm3_COM As String = " " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' OTHER2 head, assembled the same way as the other groups and ending with
    ''' sqlUpdVarLendItm4_COM.
    ''' </summary>
    Public Const sqlUpdVarLendItm4 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET"
    Public Const sqlUpdVarLendItm4_COUNT As String = " " & _
    " OTHER2_COUNT = @OTHER2_COUNT,"
    ''' <summary>
    ''' OTHER2 receipt date. A NULL reads back as an empty string.
    ''' </summary>
    Public Const sqlUpdVarLendItm4_RECEIPT_DT As String = " " & _
    " OTHER2_RECEIPT_DT = @OTHER2_RECEIPT_DT,"
    ''' <summary>
    ''' OTHER2 location code.
    ''' </summary>
    Public Const sqlUpdVarLendItm4_KEEPLCT_CD As String = " " & _
    " OTHER2_KEEPLCT_CD = @OTHER2_KEEPLCT_CD,"
    Public Const sqlUpdVarLendItm4_MNGSTATUS_CD As String = " " & _
    " OTHER2_MNGSTATUS_CD = @OTHER2_MNGSTATUS_CD,"
    ''' <summary>
    ''' OTHER2 barcode, searched by sqlSelLendItem_Barcode.
    ''' </summary>
    Public Const sqlUpdVarLendItm4_OLD_BARCODE As String = " " & _
    " OTHER2_BARCODE = @OTHER2_BARCODE,"
    ''' <summary>
    ''' Closing fragment for OTHER2, which must come after its other fragments.
    ''' </summary>
    Public Const sqlUpdVarLendItm4_COM As String = " " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' OTHER3 head. It is the last group and is assembled like the others.
    ''' </summary>
    Public Const sqlUpdVarLendItm5 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET"
    Public Const sqlUpdVarLendItm5_COUNT As String = " " & _
    " OTHER3_COUNT = @OTHER3_COUNT,"
    ''' <summary>
    ''' OTHER3 receipt date.
    ''' </summary>
    Public Const sqlUpdVarLendItm5_RECEIPT_DT As String = " " & _
    " OTHER3_RECEIPT_DT = @OTHER3_RECEIPT_DT,"
    ''' <summary>
    ''' OTHER3 location code.
    ''' </summary>
    Public Const sqlUpdVarLendItm5_KEEPLCT_CD As String = " " & _
    " OTHER3_KEEPLCT_CD = @OTHER3_KEEPLCT_CD,"
    Public Const sqlUpdVarLendItm5_MNGSTATUS_CD As String = " " & _
    " OTHER3_MNGSTATUS_CD = @OTHER3_MNGSTATUS_CD,"
    ''' <summary>
    ''' OTHER3 barcode, searched by sqlSelLendItem_Barcode.
    ''' </summary>
    Public Const sqlUpdVarLendItm5_OLD_BARCODE As String = " " & _
    " OTHER3_BARCODE = @OTHER3_BARCODE,"
    ''' <summary>
    ''' Closing fragment for OTHER3. It supplies the audit columns and the key WHERE.
    ''' </summary>
    Public Const sqlUpdVarLendItm5_COM As String = " " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    'LendItem - カルテの貸出項目データのステータスUpdate：Insert時は不必要
    '10.11.01 分割（copy元変更）
    Public Const sqlUpdLendItmMngStatus1 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " RECORD_MNGSTATUS_CD = @MNGSTATUS_CD, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    Public Const sqlUpdLendItmMngStatus2 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " SUMMARY_MNGSTATUS_CD = @MNGSTATUS_CD, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Changes only the OTHER1 status and the audit pair. All other columns in the row keep their
    ''' values.
    ''' </summary>
    Public Const sqlUpdLendItmMngStatus3 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " OTHER1_MNGSTATUS_CD = @MNGSTATUS_CD, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Changes only the OTHER2 status and the audit pair.
    ''' </summary>
    Public Const sqlUpdLendItmMngStatus4 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " OTHER2_MNGSTATUS_CD = @MNGSTATUS_CD, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' Changes only the OTHER3 status. Like the other status updates, it affects zero rows when the
    ''' key is absent.
    ''' </summary>
    Public Const sqlUpdLendItmMngStatus5 As String = "" & _
    "UPDATE LORRIRIA_LENDITM " & _
    "SET " & _
    " OTHER3_MNGSTATUS_CD = @MNGSTATUS_CD, " & _
    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
    " LASTUPD_DT = @LASTUPD_DT " & _
    "WHERE PATIENT_NO = @PATIENT_NO  " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & _
    " AND CH_NO = @CH_NO"

    'LendItem - 対象者の指定された貸出項目データを取得
    'Ver2：ステータスコード明細(=調査結果)を返却する →　貸出項目情報(日付のみ)
    Public Const sqlSelLendItmByLendItmCd As String = "" & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    " '1' AS LENDITEM_CD, " & _
    " CASE WHEN RECORD_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " RECORD_COUNT AS CNT, " & _
    " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, " & _
    " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
    " AND CH_NO = @CH_NO " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    " '2' AS LENDITEM_CD, " & _
    " CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " SUMMARY_COUNT AS CNT, " & _
    " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " SUMMARY_MAKER_CD, " & _
    " CASE WHEN SUMMARY_APPROVAL_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & _
    " END AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
    " AND CH_NO = @CH_NO " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    " '3' AS LENDITEM_CD, " & _
    " CASE WHEN OTHER1_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER1_COUNT AS CNT, " & _
    " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
    " AND CH_NO = @CH_NO " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    " '4' AS LENDITEM_CD, " & _
    " CASE WHEN OTHER2_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER2_COUNT AS CNT, " & _
    " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
    " AND CH_NO = @CH_NO " & _
    "UNION ALL " & _
    "SELECT " & _
    " PATIENT_NO, " & _
    " HSP_HISTORY_NO, " & _
    " CH_NO, " & _
    " '5' AS LENDITEM_CD, " & _
    " CASE WHEN OTHER3_RECEIPT_DT IS NULL  " & _
    " THEN ''  " & _
    " ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & _
    " END AS RECEIPT_DT, " & _
    " OTHER3_COUNT AS CNT, " & _
    " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & _
    " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " & _
    " '' AS ARG_STATUS_CD, " & _
    " '' AS RECIPIENT_CD, " & _
    " '' AS SUMMARY_MAKER_CD, " & _
    " '' AS SUMMARY_APPROVAL_DT " & _
    "FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO " & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
    " AND CH_NO = @CH_NO"
#End Region


#Region "SQL 貸出項目データ 取得・削除・登録"
    '貸出項目データ 全カラム取得
    Private Const sqlSelect_LendItem As String = "" & _
    "SELECT " & _
    "PATIENT_NO, " & _
    "HSP_HISTORY_NO, " & _
    "CH_NO, " & _
    "RECORD_COUNT, " & _
    "RECORD_RECEIPT_DT, " & _
    "RECORD_RECIPIENT_CD, " & _
    "RECORD_KEEPLCT_CD, " & _
    "RECORD_ARG_STATUS_CD, " & _
    "RECORD_MNGSTATUS_CD, " & _
    "RECORD_BARCODE, " & _
    "SUMMARY_COUNT, " & _
    "SUMMARY_RECEIPT_DT, " & _
    "SUMMARY_KEEPLCT_CD, " & _
    "SUMMARY_MAKER_CD, " & _
    "SUMMARY_MNGSTATUS_CD, " & _
    "SUMMARY_BARCODE, " & _
    "OTHER1_COUNT, " & _
    "OTHER1_RECEIPT_DT, " & _
    "OTHER1_KEEPLCT_CD, " & _
    "OTHER1_MNGSTATUS_CD, " & _
    "OTHER1_BARCODE, " & _
    "OTHER2_COUNT, " & _
    "OTHER2_RECEIPT_DT, " & _
    "OTHER2_KEEPLCT_CD, " & _
    "OTHER2_MNGSTATUS_CD, " & _
    "OTHER2_BARCODE, " & _
    "OTHER3_COUNT, " & _
    "OTHER3_RECEIPT_DT, " & _
    "OTHER3_KEEPLCT_CD, " & _
    "OTHER3_MNGSTATUS_CD, " & _
    "OTHER3_BARCODE, " & _
    "SUMMARY_APPROVAL_DT, " & _
    "LASTUPDUSER_CD, " & _
    "LASTUPD_DT " & _
    "FROM LORRIRIA_LENDITM"

    '患者番号指定
    Public Const sqlSelLendItem_Patient As String = sqlSelect_LendItem & _
    " WHERE PATIENT_NO = @PATIENT_NO" & _
    " ORDER BY HSP_HISTORY_NO, CH_NO"

    '患者番号・入院番号指定
    Public Const sqlSelLendItem_Hsp As String = sqlSelect_LendItem & _
    " WHERE PATIENT_NO = @PATIENT_NO" & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
    " ORDER BY CH_NO"

    '1レコード指定
    Public Const sqlSelLendItem_OneRec As String = sqlSelect_LendItem & _
    " WHERE PATIENT_NO = @PATIENT_NO" & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
    " AND CH_NO = @CH_NO"

    'バーコード指定
    Public Const sqlSelLendItem_Barcode As String = sqlSelect_LendItem & _
    " WHERE RECORD_BARCODE = @RECORD_BARCODE" & _
    " OR SUMMARY_BARCODE = @SUMMARY_BARCODE" & _
    " OR OTHER1_BARCODE = @OTHER1_BARCODE" & _
    " OR OTHER2_BARCODE = @OTHER2_BARCODE" & _
    " OR OTHER3_BARCODE = @OTHER3_BARCODE"

    '削除 患者番号指定
    Public Const sqlDelLendItem_Patient As String = "" & _
    "DELETE FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO"

    '削除 患者番号・入院番号指定
    Public Const sqlDelLendItem_Hsp As String = "" & _
    "DELETE FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO" & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    '削除 1レコード指定
    Public Const sqlDelLendItem_OneRec As String = "" & _
    "DELETE FROM LORRIRIA_LENDITM " & _
    "WHERE PATIENT_NO = @PATIENT_NO" & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
    " AND CH_NO = @CH_NO"

    '登録 1レコード
    Public Const sqlInsLendItem_OneRec As String = "" & _
    "INSERT INTO LORRIRIA_LENDITM ( " & _
    "PATIENT_NO, " & _
    "HSP_HISTORY_NO, " & _
    "CH_NO, " & _
    "RECORD_COUNT, " & _
    "RECORD_RECEIPT_DT, " & _
    "RECORD_RECIPIENT_CD, " & _
    "RECORD_KEEPLCT_CD, " & _
    "RECORD_ARG_STATUS_CD, " & _
    "RECORD_MNGSTATUS_CD, " & _
    "RECORD_BARCODE, " & _
    "SUMMARY_COUNT, " & _
    "SUMMARY_RECEIPT_DT, " & _
    "SUMMARY_KEEPLCT_CD, " & _
    "SUMMARY_MAKER_CD, " & _
    "SUMMARY_MNGSTATUS_CD, " & _
    "SUMMARY_BARCODE, " & _
    "OTHER1_COUNT, " & _
    "OTHER1_RECEIPT_DT, " & _
    "OTHER1_KEEPLCT_CD, " & _
    "OTHER1_MNGSTATUS_CD, " & _
    "OTHER1_BARCODE, " & _
    "OTHER2_COUNT, " & _
    "OTHER2_RECEIPT_DT, " & _
    "OTHER2_KEEPLCT_CD, " & _
    "OTHER2_MNGSTATUS_CD, " & _
    "OTHER2_BARCODE, " & _
    "OTHER3_COUNT, " & _
    "OTHER3_RECEIPT_DT, " & _
    "OTHER3_KEEPLCT_CD, " & _
    "OTHER3_MNGSTATUS_CD, " & _
    "OTHER3_BARCODE, " & _
    "SUMMARY_APPROVAL_DT, " & _
    "LASTUPDUSER_CD, " & _
    "LASTUPD_DT" & _
    ") VALUES (" & _
    "@PATIENT_NO," & _
    "@HSP_HISTORY_NO," & _
    "@CH_NO," & _
    "@RECORD_COUNT," & _
    "@RECORD_RECEIPT_DT," & _
    "@RECORD_RECIPIENT_CD," & _
    "@RECORD_KEEPLCT_CD," & _
    "@RECORD_ARG_STATUS_CD," & _
    "@RECORD_MNGSTATUS_CD," & _
    "@RECORD_BARCODE," & _
    "@SUMMARY_COUNT," & _
    "@SUMMARY_RECEIPT_DT," & _
    "@SUMMARY_KEEPLCT_CD," & _
    "@SUMMARY_MAKER_CD," & _
    "@SUMMARY_MNGSTATUS_CD," & _
    "@SUMMARY_BARCODE," & _
    "@OTHER1_COUNT," & _
    "@OTHER1_RECEIPT_DT," & _
    "@OTHER1_KEEPLCT_CD," & _
    "@OTHER1_MNGSTATUS_CD," & _
    "@OTHER1_BARCODE," & _
    "@OTHER2_COUNT," & _
    "@OTHER2_RECEIPT_DT," & _
    "@OTHER2_KEEPLCT_CD," & _
    "@OTHER2_MNGSTATUS_CD," & _
    "@OTHER2_BARCODE," & _
    "@OTHER3_COUNT," & _
    "@OTHER3_RECEIPT_DT," & _
    "@OTHER3_KEEPLCT_CD," & _
    "@OTHER3_MNGSTATUS_CD," & _
    "@OTHER3_BARCODE," & _
    "@SUMMARY_APPROVAL_DT," & _
    "@LASTUPDUSER_CD," & _
    "@LASTUPD_DT)"
#End Region

End Class
