/*
 * Holds the SQL text, parameter names and result column names for lending statistics and for the
 * report definition table, plus a plain record of one definition row. Four extraction queries
 * count unreturned loans (BACK_DT IS NULL) of one managed item code within an issue date range,
 * grouped by staff division, lending purpose, issue month or borrower. Three business queries
 * count registrations, lends and returns per item and clerk within a base date range. sqlSelCSV
 * ends with the sqlReplaceOrder text, and the sqlOrder* constants hold the clauses its comments
 * list for that spot. The definition queries read, lock, insert and update
 * MTM_STATISTICS_DEFINITION rows shaped like datLST010F010_STATISTICS_DEFINITION.
 */
namespace LST
{
    /// <summary>
    /// Constants only. Most itm* values name a result column or alias of these queries, and the
    /// prm* values name their @ parameters, so renaming one side means renaming the other.
    /// </summary>
    public sealed class sqlLST010F010
    {
        #region 貸出統計
        #region 出力項目カラム名
        /// <summary>
        /// These are grouping keys returned beside COUNT, which counts non-null PATIENT_NO per
        /// group. For example, three unreturned loans for one purpose by one division yield a
        /// single row with COUNT 3.
        /// </summary>
        public const string itmSTAFFDIV_CD = "STAFFDIV_CD";
        public const string itmLENDAIM_CD = "LENDAIM_CD";
        /// <summary>
        /// This is style 112 text (yyyymmdd) cut to six characters, giving yyyymm; ISSUE_DT_YM_NM
        /// cuts style 111 (yyyy/mm/dd) to seven, giving yyyy/mm. The '' branch for a null date
        /// never fires here, because the ISSUE_DT range test already drops null dates.
        /// </summary>
        public const string itmISSUE_DT_YM = "ISSUE_DT_YM";
        /// <summary>
        /// The borrower grouping uses the raw code, so loans whose borrower has no staff row still
        /// form their own group. The division groupings LEFT JOIN XTM_STAFF and collect such loans
        /// under a null STAFFDIV_CD.
        /// </summary>
        public const string itmBORROWER_CD = "BORROWER_CD";

        /// <summary>
        /// These are the keys of the business queries, where STAFF_CD is an alias for the
        /// recipient, lending clerk or return clerk column.
        /// </summary>
        public const string itmMNGITEM_CD = "MNGITEM_CD";
        public const string itmSTAFF_CD = "STAFF_CD";

        /// <summary>件数</summary>
        public const string itmCOUNT = "COUNT";
        /// <summary>通番</summary>
        public const string itmSEQ = "SEQ";
        /// <summary>当院ＩＤ</summary>
        public const string itmPATIENT_NO = "PATIENT_NO";
        /// <summary>管理項目名</summary>
        public const string itmMNGITEM_NM = "MNGITEM_NM";
        /// <summary>大分類コード</summary>
        public const string itmDIV1_CD = "DIV1_CD";
        /// <summary>大分類名</summary>
        public const string itmDIV1_NM = "DIV1_NM";
        /// <summary>中分類コード</summary>
        public const string itmDIV2_CD = "DIV2_CD";
        /// <summary>中分類名</summary>
        public const string itmDIV2_NM = "DIV2_NM";
        /// <summary>病歴番号</summary>
        public const string itmBYOREKI_NO = "BYOREKI_NO";
        /// <summary>伝票番号</summary>
        public const string itmSLIP_CD = "SLIP_CD";
        /// <summary>貸出日</summary>
        public const string itmISSUE_DT = "ISSUE_DT";
        /// <summary>返却予定日</summary>
        public const string itmEXPECTBACK_DT = "EXPECTBACK_DT";
        /// <summary>督促返却日</summary>
        public const string itmURGEDBACK_DT = "URGEDBACK_DT";
        /// <summary>返却日</summary>
        public const string itmBACK_DT = "BACK_DT";
        /// <summary>作成者職員ＩＤ</summary>
        public const string itmTAKER_CD = "TAKER_CD";
        /// <summary>貸出目的名</summary>
        public const string itmLENDAIM_NM = "LENDAIM_NM";
        /// <summary>貸出目的略名</summary>
        public const string itmLENDAIM_RNM = "LENDAIM_RNM";

        /// <summary>集計月</summary>
        public const string itmISSUE_DT_YM_NM = "ISSUE_DT_YM_NM";
        /// <summary>職種名</summary>
        public const string itmSTAFFDIV_NM = "STAFFDIV_NM";
        /// <summary>管理項目略名</summary>
        public const string itmMNGITEM_RNM = "MNGITEM_RNM";

        /// <summary>貸出者</summary>
        public const string itmSTAFF_NM = "STAFF_NM";
        /// <summary>
        /// BORROWER_NM comes straight from LTI_LENDINFO in sqlSelCSV. STAFF_NM, by contrast, is
        /// looked up from XTM_STAFF by borrower code and is null when no staff row matches.
        /// </summary>
        public const string itmBORROWER_NM = "BORROWER_NM";
        #endregion

        #region SELECT対象パラメータ
        /// <summary>
        /// This is bound in every extraction query and in sqlSelCSV; none of the business queries
        /// filter by item code.
        /// </summary>
        public const string prmMNGITEM_CD = "@MNGITEM_CD";
        /// <summary>
        /// Both ends of the range are inclusive, through &gt;= and &lt;=.
        /// </summary>
        public const string prmISSUE_DT_From = "@ISSUE_DT_FROM";
        public const string prmISSUE_DT_To = "@ISSUE_DT_TO";
        /// <summary>
        /// The BASE_DT pair bounds only the three business queries, applied to FIRSTRECEIVING_DT,
        /// ISSUE_DT or BACK_DT respectively.
        /// </summary>
        public const string prmBASE_DT_From = "@BASE_DT_FROM";
        public const string prmBASE_DT_To = "@BASE_DT_TO";

        #endregion

        #region 集計帳票作成区分
        /// <summary>表示順</summary>
        public const string itmDSPORDER = "DSPORDER";
        #endregion

        #region フィルタ句

        /// <summary>
        /// 未返却(返却日がnullのレコード)に対するフィルタ句
        /// </summary>
        public const string sqlBack_Dt_Null = " AND A.BACK_DT IS NULL";

        #endregion

        #region select文（抽出用）
        /// <summary>
        /// 貸出統計「貸出者所属情報毎の貸出目的による集計」
        /// </summary>
        public const string sqlSel_L_DivByPurpose =
            "SELECT " +
            " XTM.STAFFDIV_CD" +
            ",A.LENDAIM_CD" +
            ", COUNT(A.PATIENT_NO) AS COUNT" +
            " FROM LTI_LENDINFO A" +
            " LEFT JOIN XTM_STAFF XTM ON A.BORROWER_CD = XTM.STAFF_CD" +
            " WHERE A.MNGITEM_CD = @MNGITEM_CD" + // 管理項目コード
            " AND A.ISSUE_DT >= @ISSUE_DT_FROM" + // 貸出日 From
            " AND A.ISSUE_DT <= @ISSUE_DT_TO" + // 貸出日 To
            " AND A.BACK_DT IS NULL" +
            "  GROUP BY XTM.STAFFDIV_CD,A.LENDAIM_CD ";

        /// <summary>
        /// 貸出統計「貸出目的毎の貸出月による集計」
        /// </summary>
        public const string sqlSel_L_PurposeByMonth =
            "SELECT " +
            " LTI_SEL.LENDAIM_CD" +
            ",LTI_SEL.ISSUE_DT_YM" +
            ", COUNT(LTI_SEL.PATIENT_NO) AS COUNT" +
            " FROM " +
            "(SELECT " +
            " A.PATIENT_NO " +
            ",A.LENDAIM_CD " +
            ",CASE WHEN A.ISSUE_DT IS NULL THEN ''" +
            " ELSE LEFT(CONVERT(VARCHAR,A.ISSUE_DT,112),6) END AS ISSUE_DT_YM " +
            " FROM LTI_LENDINFO A " +
            " WHERE A.MNGITEM_CD = @MNGITEM_CD" + // 管理項目コード
            " AND A.ISSUE_DT >= @ISSUE_DT_FROM" + // 貸出日 From
            " AND A.ISSUE_DT <= @ISSUE_DT_TO" + // 貸出日 To
            " AND A.BACK_DT IS NULL" +
            " ) LTI_SEL " +
            " GROUP BY LTI_SEL.LENDAIM_CD,LTI_SEL.ISSUE_DT_YM";

        /// <summary>
        /// 貸出統計「貸出者所属集団毎の貸出月による集計」
        /// </summary>
        public const string sqlSel_U_DivByMonth =
            "SELECT " +
            " XTM.STAFFDIV_CD" +
            ",LTI_SEL.ISSUE_DT_YM" +
            ", COUNT(LTI_SEL.PATIENT_NO) AS COUNT" +
            " FROM " +
            "(SELECT " +
            " A.PATIENT_NO " +
            ",A.BORROWER_CD " +
            ",CASE WHEN A.ISSUE_DT IS NULL THEN ''" +
            " ELSE LEFT(CONVERT(VARCHAR,A.ISSUE_DT,112),6) END AS ISSUE_DT_YM" +
            " FROM LTI_LENDINFO A" +
            " WHERE A.MNGITEM_CD = @MNGITEM_CD" + // 管理項目コード
            " AND A.ISSUE_DT >= @ISSUE_DT_FROM" + // 貸出日 From
            " AND A.ISSUE_DT <= @ISSUE_DT_TO" + // 貸出日 To
            " AND A.BACK_DT IS NULL" +
            " ) LTI_SEL" +
            " LEFT JOIN XTM_STAFF XTM ON LTI_SEL.BORROWER_CD = XTM.STAFF_CD" +
            " GROUP BY XTM.STAFFDIV_CD,LTI_SEL.ISSUE_DT_YM";

        /// <summary>
        /// 貸出統計「貸出者毎の貸出月による集計」
        /// </summary>
        public const string sqlSel_U_BorrowerByMonth =
            "SELECT " +
            " LTI_SEL.BORROWER_CD" +
            ",LTI_SEL.ISSUE_DT_YM" +
            ", COUNT(LTI_SEL.PATIENT_NO) AS COUNT" +
            " FROM " +
            "(SELECT " +
            " A.PATIENT_NO " +
            ",A.BORROWER_CD " +
            ",CASE WHEN A.ISSUE_DT IS NULL THEN ''" +
            " ELSE LEFT(CONVERT(VARCHAR,A.ISSUE_DT,112),6) END AS ISSUE_DT_YM" +
            " FROM LTI_LENDINFO A" +
            " WHERE A.MNGITEM_CD = @MNGITEM_CD" + // 管理項目コード
            " AND A.ISSUE_DT >= @ISSUE_DT_FROM" + // 貸出日 From
            " AND A.ISSUE_DT <= @ISSUE_DT_TO" + // 貸出日 To
            " AND A.BACK_DT IS NULL" +
            " ) LTI_SEL" +
            " GROUP BY LTI_SEL.BORROWER_CD,LTI_SEL.ISSUE_DT_YM";
            #endregion

        #region 集計SQL
        /// <summary>
        /// 業務集計SQL (初回受入日による登録件数の集計)
        /// </summary>
        public const string sqlSel_Stat_OnBusiness_Add =
            "SELECT " +
            " A.MNGITEM_CD" +
            ",A.RECIPIENT_CD AS STAFF_CD" +
            " ,COUNT(MNGITEM_CD) AS COUNT" +
            " FROM LTI_MNGITEMINFO A " +
            " WHERE " +
            " A.FIRSTRECEIVING_DT >= @BASE_DT_FROM" +
            " AND A.FIRSTRECEIVING_DT <= @BASE_DT_TO" +
            " GROUP BY A.MNGITEM_CD,A.RECIPIENT_CD ";

        /// <summary>
        /// Counts LTI_LENDINFO rows per item code and lending clerk whose ISSUE_DT falls in the
        /// base range, returned or not, unlike the extraction queries that keep only rows with a
        /// null BACK_DT. COUNT(MNGITEM_CD) skips nulls, so a group with a null item code reports 0.
        /// </summary>
        public const string sqlSel_Stat_OnBusiness_Lend =
            "SELECT " +
            " A.MNGITEM_CD" +
            ",A.LENDCLERK_CD AS STAFF_CD" +
            " ,COUNT(MNGITEM_CD) AS COUNT" +
            " FROM LTI_LENDINFO A " +
            " WHERE " +
            " A.ISSUE_DT >= @BASE_DT_FROM" +
            " AND A.ISSUE_DT <= @BASE_DT_TO" +
            " GROUP BY A.MNGITEM_CD,A.LENDCLERK_CD";

        /// <summary>
        /// Same shape for returns, keyed on BACK_DT and the return clerk. A null BACK_DT never
        /// satisfies the range comparisons, so only returned loans are counted.
        /// </summary>
        public const string sqlSel_Stat_OnBusiness_Return =
            "SELECT " +
            " A.MNGITEM_CD" +
            ",A.BACKCLERK_CD AS STAFF_CD" +
            " ,COUNT(MNGITEM_CD) AS COUNT" +
            " FROM LTI_LENDINFO A " +
            " WHERE " +
            " A.BACK_DT >= @BASE_DT_FROM" +
            " AND A.BACK_DT <= @BASE_DT_TO" +
            " GROUP BY A.MNGITEM_CD,A.BACKCLERK_CD";

        #endregion

        #region ＣＳＶ出力用
        /// <summary>
        /// データ出力(CSV)
        /// </summary>
        /// <remarks>Seqをcs側で出力していたものをSQLで出力するように設計変更</remarks>
        public const string sqlSelCSV =
             "SELECT " +
             " ROW_NUMBER() OVER ( ORDER BY orderKey ) AS SEQ" +
             " ,B.PATIENT_NO" +
             " ,B.MNGITEM_CD" +
             " ,F.MNGITEM_NM" +
             " ,B.DIV1_CD" +
             " ,C.DIV1_NM" +
             " ,B.DIV2_CD" +
             " ,D.DIV2_NM" +
             " ,B.BYOREKI_NO" +
             " ,A.SLIP_CD" +
             " ,CASE WHEN A.ISSUE_DT IS NULL THEN '' " +
             " ELSE CONVERT(VARCHAR,A.ISSUE_DT,111) " +
             " END AS ISSUE_DT" +
             " ,CASE WHEN A.EXPECTBACK_DT IS NULL THEN '' " +
             " ELSE CONVERT(VARCHAR,A.EXPECTBACK_DT,111) " +
             " END AS EXPECTBACK_DT" +
             " ,CASE WHEN A.URGEDBACK_DT IS NULL THEN '' " +
             " ELSE CONVERT(VARCHAR,A.URGEDBACK_DT,111) " +
             " END AS URGEDBACK_DT" +
             " ,CASE WHEN A.BACK_DT IS NULL THEN '' " +
             " ELSE CONVERT(VARCHAR,A.BACK_DT,111) " +
             " END AS BACK_DT" +
             " ,A.BORROWER_CD" +
             " ,A.TAKER_CD" +
             " ,A.LENDAIM_CD" +
             " ,E.LENDAIM_NM" +
             " ,E.LENDAIM_RNM" +
             " ,CASE WHEN A.ISSUE_DT IS NULL THEN '' " +
             " ELSE LEFT(CONVERT(VARCHAR,A.ISSUE_DT,112),6) " +
             " END AS ISSUE_DT_YM" +
             " ,CASE WHEN A.ISSUE_DT IS NULL THEN '' " +
             " ELSE LEFT(CONVERT(VARCHAR,A.ISSUE_DT,111),7) " +
             " END AS ISSUE_DT_YM_NM" +
             " ,H.STAFFDIV_CD" +
             " ,H.STAFFDIV_NM" +
             " ,G.STAFF_NM" +
             " ,A.BORROWER_NM" +
             " FROM LTI_LENDINFO A" +
             " INNER JOIN LTI_MNGITEMINFO B" +
             " ON A.PATIENT_NO = B.PATIENT_NO AND A.MNGITEM_CD = B.MNGITEM_CD AND A.SERIAL_NO = B.SERIAL_NO" +
             " LEFT JOIN LTM_DIV1 C ON A.MNGITEM_CD = C.MNGITEM_CD AND B.DIV1_CD = C.DIV1_CD" +
             " LEFT JOIN LTM_DIV2 D ON A.MNGITEM_CD = D.MNGITEM_CD AND B.DIV2_CD = D.DIV2_CD" +
             " LEFT JOIN LTM_LENDAIM E ON A.LENDAIM_CD = E.LENDAIM_CD" +
             " LEFT JOIN LTM_MNGITEM F ON A.MNGITEM_CD = F.MNGITEM_CD" +
             " LEFT JOIN XTM_STAFF G ON A.BORROWER_CD = G.STAFF_CD" +
             " LEFT JOIN XTM_STAFFDIV H ON G.STAFFDIV_CD = H.STAFFDIV_CD" +
             " WHERE" +
             " A.MNGITEM_CD = @MNGITEM_CD" +
             " AND A.ISSUE_DT >= @ISSUE_DT_FROM" +
             " AND A.ISSUE_DT <= @ISSUE_DT_TO" +
             " AND A.BACK_DT IS NULL" +
             //Order by句により抽出順序を指定する。
             //－貸出者所属情報毎の貸出目的集計 → 職種順,貸出目的順,貸出日順
             //－貸出目的毎の貸出月集計   → 貸出目的順,貸出日順
             //－貸出者所属情報毎の貸出月集計→ 職種順,貸出日順
             //－貸出者所属毎の貸出月集計　→ 職種順,貸出者コード順・貸出日順

             //*****************************
             //Order By句は、パターン化している。
             // それぞれの帳票作成画面でパターンに応じて置換して使用する。
             // パターン
             // sqlReplaceOrder                    ：ORDER BY orderKey 
             //帳票(3)貸出者所属情報毎の貸出目的集計: Order By H.DSPORDER, H.STAFFDIV_CD, E.DSPORDER, A.LENDAIM_CD
             //帳票(4)貸出目的毎の貸出月集計      : Order By E.DSPORDER, A.LENDAIM_CD, A.ISSUE_DT
             //帳票(5)貸出者所属情報毎の貸出月集計 : Order By H.DSPORDER, H.STAFFDIV_CD, A.ISSUE_DT
             //帳票(6)貸出者所属毎の貸出月集計    : Order By G.DSPORDER, A.BORROWER_CD, A.ISSUE_DT
             // *****************************
             " " + sqlReplaceOrder; // ORDERの仮置換>固定
        #endregion

        // SQL DSPORDER
        public const string sqlOmitDSPORDER_STAFFDIV = "H.DSPORDER";
        /// <summary>
        /// H, E and G are the aliases sqlSelCSV gives XTM_STAFFDIV, LTM_LENDAIM and XTM_STAFF, so
        /// these column references, like the sqlOrder* clauses, resolve only inside that query.
        /// </summary>
        public const string sqlOmitDSPORDER_LENDAIM = "E.DSPORDER";
        public const string sqlOmitDSPORDER_STAFF = "G.DSPORDER";

        // LTM_MNGITEM.ORDERの仮置換＆管理テーブルOrderを元にしたKey
        public const string sqlReplaceOrder = "ORDER BY orderKey";

        // 集計パターンでの書き換え用文字
        public const string sqlOrderL_DivByPurpose = "ORDER BY H.DSPORDER, H.STAFFDIV_CD, E.DSPORDER, A.LENDAIM_CD";
        /// <summary>
        /// The sqlReplaceOrder text occurs twice in sqlSelCSV, inside OVER ( ... ) and at the end.
        /// Replacing every occurrence with one of these clauses therefore numbers SEQ in the same
        /// order the rows are returned, e.g. OVER ( ORDER BY E.DSPORDER, A.LENDAIM_CD, A.ISSUE_DT )
        /// for the purpose by month report.
        /// </summary>
        public const string sqlOrderL_PurposeByMonth = "ORDER BY E.DSPORDER, A.LENDAIM_CD, A.ISSUE_DT";
        /// <summary>
        /// Groups rows by staff division in display order, then by issue date within each division.
        /// </summary>
        public const string sqlOrderU_DivByMonth = "ORDER BY H.DSPORDER, H.STAFFDIV_CD, A.ISSUE_DT";
        /// <summary>
        /// Orders by the borrower's staff display order, then borrower code, then issue date.
        /// G.DSPORDER is null for borrowers with no XTM_STAFF row, and SQL Server sorts nulls first
        /// in ascending order.
        /// </summary>
        public const string sqlOrderU_BorrowerByMonth = "ORDER BY G.DSPORDER, A.BORROWER_CD, A.ISSUE_DT";

        #region 帳票情報設定画面用SQL

        /// <summary>
        /// These match the @ parameters of the definition queries below. The result column for
        /// DSPORDER uses itmDSPORDER from the earlier block, so it has no entry in the list that
        /// follows.
        /// </summary>
        public const string prmDEFINITION_CD = "@DEFINITION_CD";                        // 履歴番号         
        public const string prmLEDGERSHEET_TITLE = "@LEDGERSHEET_TITLE";                // 帳票出力シート名     
        public const string prmFILE_NM = "@FILE_NM";                                    // Excelファイル名    
        public const string prmSHEET_NM = "@SHEET_NM";                                  // Excelシート名
        public const string prmDSPORDER = "@DSPORDER";                                  // 出力順          
        public const string prmZEROLINE_DSP = "@ZEROLINE_DSP";                          // 0件行表示フラグ    
        public const string prmRNM_DSP = "@RNM_DSP";                                    // 略名列表示フラグ   
        public const string prmLASTUPDUSER_CD = "@LASTUPDUSER_CD";                      // 最終更新ユーザＩＤ 
        public const string prmLASTUPD_DT = "@LASTUPD_DT";                              // 最終更新日時     

        /// <summary>
        /// These columns come back from sqlSel_Definition_ForLend and sqlSel_Definition_Lock in the
        /// same order as the select list.
        /// </summary>
        public const string itmDEFINITION_CD = "DEFINITION_CD";                        // 履歴番号         
        public const string itmLEDGERSHEET_TITLE = "LEDGERSHEET_TITLE";                // 帳票出力シート名     
        public const string itmFILE_NM = "FILE_NM";                                    // Excelファイル名    
        public const string itmSHEET_NM = "SHEET_NM";                                  // Excelシート名
        public const string itmZEROLINE_DSP = "ZEROLINE_DSP";                          // 0件行表示フラグ    
        public const string itmRNM_DSP = "RNM_DSP";                                    // 略名列表示フラグ   
        public const string itmLASTUPDUSER_CD = "LASTUPDUSER_CD";                      // 最終更新ユーザＩＤ 
        public const string itmLASTUPD_DT = "LASTUPD_DT";                              // 最終更新日時     

        // 帳票情報テーブルの複合キー用
        public const string prmDEFINITION_CD_DEF = "@DEFINITION_CD_DEF";               // 履歴コード"MST"固定
        /// <summary>
        /// sqlSel_Definition_ForLend binds both keys with OR, so it returns zero, one or two rows.
        /// DEFINITION_CD DESC puts a USR row ahead of the MST row, since U sorts after M.
        /// </summary>
        public const string prmDEFINITION_CD_SAV = "@DEFINITION_CD_SAV";               // 履歴コード"USR"＋お気に入り番号

        /// <summary>
        /// 帳票情報設定画面にて[既定値]ボタン押下の場合に更新する補助キー
        /// </summary>
        public const string CST_ENDING_LEND_DEFAULT = "10";

        /// <summary>
        /// 帳票情報設定画面にて[登録]ボタン押下の場合に更新する補助キー
        /// </summary>
        public const string CST_ENDING_LEND_SAVE = "11";

        /// <summary>
        /// STR turns a numeric DSPORDER into text right-aligned in ten characters, and LTRIM/RTRIM
        /// strip the padding, so 5 becomes '5'. A null order comes back as '' rather than null.
        /// </summary>
        public const string sqlSel_Definition_ForLend =
            " SELECT DEFINITION_CD, LEDGERSHEET_TITLE, FILE_NM, SHEET_NM" +
            ", CASE WHEN DSPORDER IS NULL THEN '' ELSE RTRIM(LTRIM(STR(DSPORDER))) END AS DSPORDER" +
            ", ZEROLINE_DSP, RNM_DSP, LASTUPDUSER_CD, LASTUPD_DT " +
            " FROM MTM_STATISTICS_DEFINITION " +
            " WHERE DEFINITION_CD = @DEFINITION_CD_DEF " +
            " OR DEFINITION_CD = @DEFINITION_CD_SAV " +
            " ORDER BY DEFINITION_CD DESC";

        /// <summary>
        /// UPDLOCK with ROWLOCK holds an update lock on the matched row until the transaction ends.
        /// NOWAIT makes the select fail at once instead of waiting when another session holds a
        /// conflicting lock.
        /// </summary>
        public const string sqlSel_Definition_Lock =
            " SELECT DEFINITION_CD, LEDGERSHEET_TITLE, FILE_NM, SHEET_NM" +
            ", CASE WHEN DSPORDER IS NULL THEN '' ELSE RTRIM(LTRIM(STR(DSPORDER))) END AS DSPORDER" +
            ", ZEROLINE_DSP, RNM_DSP, LASTUPDUSER_CD, LASTUPD_DT " +
            " FROM MTM_STATISTICS_DEFINITION" +
            " WITH(UPDLOCK,ROWLOCK,NOWAIT) " +
            " WHERE DEFINITION_CD = @DEFINITION_CD ";

        /// <summary>
        /// Writes all nine columns of a definition, the key included. sqlUpd_Definition_ForLend, by
        /// contrast, changes every column but the key of an existing row.
        /// </summary>
        public const string sqlIns_Definition_ForLend =
            "INSERT INTO MTM_STATISTICS_DEFINITION" +
            "(DEFINITION_CD,LEDGERSHEET_TITLE,FILE_NM,SHEET_NM,DSPORDER,ZEROLINE_DSP,RNM_DSP,LASTUPDUSER_CD,LASTUPD_DT )" +
            " VALUES " +
            "(@DEFINITION_CD " +
            ",@LEDGERSHEET_TITLE " +
            ",@FILE_NM " +
            ",@SHEET_NM " +
            ",@DSPORDER " +
            ",@ZEROLINE_DSP " +
            ",@RNM_DSP " +
            ",@LASTUPDUSER_CD " +
            ",@LASTUPD_DT)";

        /// <summary>
        /// Changes only the row whose DEFINITION_CD matches. If no row has that key, nothing
        /// changes and zero rows are reported affected.
        /// </summary>
        public const string sqlUpd_Definition_ForLend =
            "UPDATE MTM_STATISTICS_DEFINITION " +
            " SET LEDGERSHEET_TITLE=@LEDGERSHEET_TITLE" +
            ",FILE_NM=@FILE_NM" +
            ",SHEET_NM=@SHEET_NM" +
            ",DSPORDER=@DSPORDER" +
            ",ZEROLINE_DSP=@ZEROLINE_DSP" +
            ",RNM_DSP=@RNM_DSP" +
            ",LASTUPDUSER_CD=@LASTUPDUSER_CD" +
            ",LASTUPD_DT=@LASTUPD_DT" +
            " WHERE DEFINITION_CD = @DEFINITION_CD ";
        #endregion
        #endregion
    }

    /// <summary>
    /// Plain holder for one MTM_STATISTICS_DEFINITION row, with fields in the order of the select
    /// list. DSPORDER is a string, matching the text the selects return for it.
    /// </summary>
    public sealed class datLST010F010_STATISTICS_DEFINITION
    {
        public string DEFINITION_CD;        // 履歴番号         
        public string LEDGERSHEET_TITLE;    // 帳票出力シート名     
        public string FILE_NM;              // Excelファイル名    
        public string SHEET_NM;             // Excelシート名
        /// <summary>
        /// This is the text form of the order number; rows read by the selects carry '' here for a
        /// null order.
        /// </summary>
        public string DSPORDER;             // 出力順          
        public string ZEROLINE_DSP;         // 0件行表示フラグ    
        public string RNM_DSP;              // 略名列表示フラグ   
        public string LASTUPDUSER_CD;       // 最終更新ユーザＩＤ 
        public System.DateTime LASTUPD_DT;  // 最終更新日時     

        public datLST010F010_STATISTICS_DEFINITION()
        {
            // A new record starts with the key and every text field null and the timestamp at
            // DateTime.MinValue.
            this.DEFINITION_CD = null;
            this.LEDGERSHEET_TITLE = null;
            this.FILE_NM = null;
            this.SHEET_NM = null;
            this.DSPORDER = null;
            this.ZEROLINE_DSP = null;
            this.RNM_DSP = null;
            this.LASTUPDUSER_CD = null;
            this.LASTUPD_DT = default(System.DateTime);
        }
    }
}
