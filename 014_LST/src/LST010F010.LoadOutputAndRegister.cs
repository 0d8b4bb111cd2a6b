/*
 * Fills the loan-statistics screen on load: the management item list, a period running from the
 * first day of the current month to today, and a saved title, template file and sheet. On output
 * it reads counts for the chosen summary kind with getData and pivots them into header, data and
 * total rows. It labels them with getNames and getLabel, passes them with the conditions to
 * LST020E010 for Excel, and can write detail rows to CSV. Register saves the title, file and sheet
 * under the save definition code, updating the row if it exists and inserting one if it does not.
 */
using System;
using System.Collections.Generic;
using System.Data;
using TELREMEX;
using BRIVIVEL;

namespace LST
{
    /// <summary>
    /// 貸出統計：管理物（F1／検索で BRIVIVEL240F010）と期間を選び、集計を LST020E010 で Excel（汎用.xls）へ出力する。
    /// タイトル・雛型ファイル・シートは MTM_STATISTICS_DEFINITION（既定 10、登録 11）に持つ。
    /// </summary>
    public partial class LST010F010
    {
        public const string C_BRIVIVEL240F010_ID = "BRIVIVEL240F010";

        /// <summary>集計毎の SQL、行・列の項目、行見出し、CSV 明細の並び（業務集計は期間だけで抽出）</summary>
        private static readonly string[][] C_KIND = {
            new[] { sqlLST010F010.sqlSel_L_DivByPurpose, sqlLST010F010.itmSTAFFDIV_CD, sqlLST010F010.itmLENDAIM_CD, "職員部門", sqlLST010F010.sqlOrderL_DivByPurpose },
            new[] { sqlLST010F010.sqlSel_L_PurposeByMonth, sqlLST010F010.itmLENDAIM_CD, sqlLST010F010.itmISSUE_DT_YM, "貸出目的", sqlLST010F010.sqlOrderL_PurposeByMonth },
            new[] { sqlLST010F010.sqlSel_U_DivByMonth, sqlLST010F010.itmSTAFFDIV_CD, sqlLST010F010.itmISSUE_DT_YM, "職員部門", sqlLST010F010.sqlOrderU_DivByMonth },
            new[] { sqlLST010F010.sqlSel_U_BorrowerByMonth, sqlLST010F010.itmBORROWER_CD, sqlLST010F010.itmISSUE_DT_YM, "貸出者", sqlLST010F010.sqlOrderU_BorrowerByMonth },
            new[] { sqlLST010F010.sqlSel_Stat_OnBusiness_Add, sqlLST010F010.itmSTAFF_CD, sqlLST010F010.itmMNGITEM_CD, "受入者", null },
            new[] { sqlLST010F010.sqlSel_Stat_OnBusiness_Lend, sqlLST010F010.itmSTAFF_CD, sqlLST010F010.itmMNGITEM_CD, "貸出担当者", null },
            new[] { sqlLST010F010.sqlSel_Stat_OnBusiness_Return, sqlLST010F010.itmSTAFF_CD, sqlLST010F010.itmMNGITEM_CD, "返却担当者", null } };

        /// <summary>
        /// Replaced by a new search form on every search.
        /// </summary>
        private BRIVIVEL.BRIVIVEL240F010 frmBRIVIVEL240F010;

        public LST010F010()
        {
            InitializeComponent();
        }

        private void LST010F010_Load(object sender, EventArgs e)
        {
            this.log(clsSysMst.logLevel.NRM, "LST010F010_Load", "画面ロード START");
            try
            {
                this.cmb003LST010F010.DisplayMember = "MNGITEM_CD";
                this.cmb003LST010F010.DisplayMemberEx = "MNGITEM_NM";
                this.cmb003LST010F010.ValueMember = "MNGITEM_CD";
                this.cmb003LST010F010.DataSource = new clsLTM_MNGITEM().getAllMngItem();
                // Starts with nothing selected, so the user must pick a management item before
                // kinds 0 to 3 can be output.
                this.cmb003LST010F010.SelectedIndex = -1;
                this.dte005LST010F010.Value = new DateTime(DateTime.Today.Year, DateTime.Today.Month, 1);
                this.dte006LST010F010.Value = DateTime.Today;
                DataTable dt = new DataTable();
                using (clsDB db = new clsDB(clsSysMst.ctlConfigData, false))
                {
                    // Both the default and the save definition codes are bound, and only the first
                    // row returned is used.
                    db.setSQLDa(sqlLST010F010.sqlSel_Definition_ForLend, false);
                    db.setParamDa(sqlLST010F010.prmDEFINITION_CD_DEF, (int)clsDB.Enum_dbType.dbNVarChar);
                    db.setParamDa(sqlLST010F010.prmDEFINITION_CD_SAV, (int)clsDB.Enum_dbType.dbNVarChar);
                    db.setValDa(sqlLST010F010.prmDEFINITION_CD_DEF, sqlLST010F010.CST_ENDING_LEND_DEFAULT);
                    db.setValDa(sqlLST010F010.prmDEFINITION_CD_SAV, sqlLST010F010.CST_ENDING_LEND_SAVE);
                    db.execQueryDa(dt);
                }
                // With no definition row, the title falls back to "貸出統計" and the file and sheet
                // names are left empty.
                this.txt009LST010F010.Text = dt.Rows.Count > 0 ? dt.Rows[0][sqlLST010F010.itmLEDGERSHEET_TITLE].ToString() : "貸出統計";
                this.txt010LST010F010.Text = dt.Rows.Count > 0 ? dt.Rows[0][sqlLST010F010.itmFILE_NM].ToString() : "";
                this.txt011LST010F010.Text = dt.Rows.Count > 0 ? dt.Rows[0][sqlLST010F010.itmSHEET_NM].ToString() : "";
            }
            catch (Exception ex)
            {
                this.ErrorProc(ex, true);
            }
        }

        /// <summary>管理物グループ検索を開く（結果は rcvData）</summary>
        private void SearchMNGITEM_GRP()
        {
            this.log(clsSysMst.logLevel.NRM, "SearchMNGITEM_GRP", "管理物グループ検索 Start");
            this.frmBRIVIVEL240F010 = new BRIVIVEL.BRIVIVEL240F010(BRIVIVEL.BRIVIVEL240F010.Enum_BRIVIVEL240_SearchType.eNormal, false);
            this.nextForm(this.frmBRIVIVEL240F010);
        }

        private void btn012LST010F010_Click(object sender, EventArgs e)
        {
            try { this.exeOutput(); }
            catch (Exception ex) { this.ErrorProc(ex, true); }
        }

        /// <summary>出力：選んだ集計を縦横の表にして Excel へ、指定があれば明細を CSV へ出す</summary>
        public bool exeOutput()
        {
            this.log(clsSysMst.logLevel.NRM, "exeOutput", "出力 START");
            int kind = this.cmb007LST010F010.SelectedIndex;
            string mngItem = Convert.ToString(this.cmb003LST010F010.SelectedValue);
            // Kinds 0 to 3 filter by management item, so an empty selection stops output with
            // E0022. Kinds 4 to 6 filter by period only.
            if (kind < 4 && string.IsNullOrEmpty(mngItem))
            {
                this.showMsg("E0022", "管理物", null);
                return false;
            }
            DateTime dtFrom = this.dte005LST010F010.Value.Date;
            // The end date is pushed to 23:59:59 of the chosen day, so records from any time on
            // that day fall inside the range.
            DateTime dtTo = this.dte006LST010F010.Value.Date.AddDays(1).AddSeconds(-1);
            DataTable dt = this.getData(C_KIND[kind][0], mngItem, dtFrom, dtTo);

            // 行・列の見出し（コード 名称）と件数の表
            Dictionary<string, string> rowNm = this.getNames(C_KIND[kind][1]);
            Dictionary<string, string> colNm = this.getNames(C_KIND[kind][2]);
            List<string> rows = new List<string>();
            List<string> cols = new List<string>();
            foreach (DataRow r in dt.Rows)
            {
                // A DBNull key turns into an empty string here, and the filter below maps it back
                // to IS NULL.
                string rk = r[C_KIND[kind][1]].ToString(), ck = r[C_KIND[kind][2]].ToString();
                if (!rows.Contains(rk)) { rows.Add(rk); }
                if (!cols.Contains(ck)) { cols.Add(ck); }
            }
            // Ordinal sort keeps the row and column order independent of culture settings.
            rows.Sort(StringComparer.Ordinal);
            cols.Sort(StringComparer.Ordinal);
            List<clsLST010F010.clsTate> tate = new List<clsLST010F010.clsTate>();
            // The header row holds the kind's label in its first cell, then each column label,
            // then "合計".
            clsLST010F010.clsTate head = new clsLST010F010.clsTate(C_KIND[kind][3]);
            foreach (string c in cols) { head.Values.Add(this.getLabel(colNm, c)); }
            head.Values.Add("合計");
            tate.Add(head);
            // Has one slot per column plus a last slot for the grand total.
            long[] colSum = new long[cols.Count + 1];
            foreach (string rk in rows)
            {
                clsLST010F010.clsTate t = new clsLST010F010.clsTate(this.getLabel(rowNm, rk));
                long sum = 0;
                for (int i = 0; i < cols.Count; i++)
                {
                    long n = 0;
                    // Single quotes in a key are doubled so the DataTable filter expression stays
                    // valid, and all matching count rows are summed. For rows A and B and columns
                    // X and Y, with counts A/X=2, A/Y=3 and B/Y=1, the rows become A [2,3,5] and B
                    // [0,1,1], and the total row becomes [2,4,6].
                    foreach (DataRow r in dt.Select(C_KIND[kind][1] + (rk.Length == 0 ? " IS NULL" : "='" + rk.Replace("'", "''") + "'")
                                                   + " AND " + C_KIND[kind][2] + (cols[i].Length == 0 ? " IS NULL" : "='" + cols[i].Replace("'", "''") + "'")))
                    { n += Convert.ToInt64(r[sqlLST010F010.itmCOUNT]); }
                    t.Values.Add(n);
                    sum += n;
                    colSum[i] += n;
                }
                t.Values.Add(sum);
                colSum[cols.Count] += sum;
                tate.Add(t);
            }
            if (rows.Count > 0)
            {
                clsLST010F010.clsTate total = new clsLST010F010.clsTate("合計");
                foreach (long n in colSum) { total.Values.Add(n); }
                tate.Add(total);
            }
            else
            {
                // When there is no data, even the header row is dropped, so an empty list is
                // passed to the Excel output.
                tate.Clear();
            }

            clsLST010F010.PrmShtData prm = new clsLST010F010.PrmShtData();
            // An empty title box falls back to the selected summary name.
            prm.Title = string.IsNullOrEmpty(this.txt009LST010F010.Text) ? this.cmb007LST010F010.Text : this.txt009LST010F010.Text;
            // The management item is shown as "code name" for kinds 0 to 3, and as "全て" for the
            // period-only kinds.
            prm.MngItem = kind < 4 ? this.getLabel(this.getNames(sqlLST010F010.itmMNGITEM_CD), mngItem) : "全て";
            prm.DateFrom = dtFrom;
            prm.DateTo = dtTo;
            bool ret;
            using (LST020E010 cli = new LST020E010(this))
            {
                ret = cli.ExePutExcel(prm, tate, this.txt010LST010F010.Text, this.txt011LST010F010.Text);
            }
            // CSV detail is written only when the Excel output returned true, the kind filters by
            // management item, and the checkbox is ticked.
            if (ret && kind < 4 && this.chk008LST010F010.Checked)
            {
                // The CSV query's order placeholder is replaced with the kind's ORDER BY clause
                // from slot 4.
                DataTable csv = this.getData(sqlLST010F010.sqlSelCSV.Replace(sqlLST010F010.sqlReplaceOrder, C_KIND[kind][4]), mngItem, dtFrom, dtTo);
                using (clsCSV cli = new clsCSV(prm.Title + "_" + DateTime.Now.ToString("yyyyMMddHHmmss") + ".csv", clsCSV.getCSVPath()))
                {
                    // Creates the CSV folder before any line is written.
                    System.IO.Directory.CreateDirectory(clsCSV.getCSVPath());
                    string[] line = new string[csv.Columns.Count];
                    // The first line holds the column names. The same array is then refilled for
                    // each data row.
                    for (int i = 0; i < line.Length; i++) { line[i] = csv.Columns[i].ColumnName; }
                    cli.putCSV(line);
                    foreach (DataRow r in csv.Rows)
                    {
                        for (int i = 0; i < line.Length; i++) { line[i] = r[i].ToString(); }
                        cli.putCSV(line);
                    }
                }
            }
            return ret;
        }

        private DataTable getData(string sql, string mngItem, DateTime dtFrom, DateTime dtTo)
        {
            DataTable dt = new DataTable();
            using (clsDB db = new clsDB(clsSysMst.ctlConfigData, false))
            {
                db.setSQLDa(sql, false);
                foreach (string p in new[] { sqlLST010F010.prmISSUE_DT_From, sqlLST010F010.prmISSUE_DT_To, sqlLST010F010.prmBASE_DT_From, sqlLST010F010.prmBASE_DT_To })
                {
                    // A date parameter is bound only when the SQL text contains its name followed
                    // by a space, or ends with it. A name ending in upper-case "FROM" gets dtFrom,
                    // and any other name gets dtTo.
                    if (sql.Contains(p + " ") || sql.EndsWith(p)) { db.setParamDa(p, (int)clsDB.Enum_dbType.dbDateTime); db.setValDa(p, p.EndsWith("FROM") ? dtFrom : dtTo); }
                }
                // The management item is bound only when the SQL uses it.
                if (sql.Contains(sqlLST010F010.prmMNGITEM_CD))
                {
                    db.setParamDa(sqlLST010F010.prmMNGITEM_CD, (int)clsDB.Enum_dbType.dbNVarChar);
                    db.setValDa(sqlLST010F010.prmMNGITEM_CD, mngItem);
                }
                db.execQueryDa(dt);
            }
            return dt;
        }

        /// <summary>コードの名称（職員部門・貸出目的・職員・管理物）。年月は yyyy/MM</summary>
        private Dictionary<string, string> getNames(string itm)
        {
            Dictionary<string, string> ret = new Dictionary<string, string>();
            string sql = null;
            // Borrower and staff codes both read their names from XTM_STAFF. Year-month and any
            // other item match no branch and get an empty dictionary.
            if (itm == sqlLST010F010.itmSTAFFDIV_CD) { sql = "SELECT STAFFDIV_CD AS CD, STAFFDIV_NM AS NM FROM XTM_STAFFDIV"; }
            if (itm == sqlLST010F010.itmLENDAIM_CD) { sql = "SELECT LENDAIM_CD AS CD, LENDAIM_NM AS NM FROM LTM_LENDAIM"; }
            if (itm == sqlLST010F010.itmBORROWER_CD || itm == sqlLST010F010.itmSTAFF_CD) { sql = "SELECT STAFF_CD AS CD, STAFF_NM AS NM FROM XTM_STAFF"; }
            if (itm == sqlLST010F010.itmMNGITEM_CD) { sql = "SELECT MNGITEM_CD AS CD, MNGITEM_NM AS NM FROM LTM_MNGITEM"; }
            if (sql == null) { return ret; }
            DataTable dt = new DataTable();
            using (clsDB db = new clsDB(clsSysMst.ctlConfigData, false))
            {
                db.setSQLDa(sql, false);
                db.execQueryDa(dt);
            }
            foreach (DataRow r in dt.Rows) { ret[r["CD"].ToString()] = r["NM"].ToString(); }
            return ret;
        }

        private string getLabel(Dictionary<string, string> names, string cd)
        {
            // A six-character code with no name table is shown as year/month, so "ABCDEF" becomes
            // "ABCD/EF".
            if (cd.Length == 6 && names.Count == 0) { return cd.Substring(0, 4) + "/" + cd.Substring(4); }
            string nm;
            // A code found in the table shows as "code name", and an unknown code shows as the
            // code alone.
            return names.TryGetValue(cd, out nm) ? cd + " " + nm : cd;
        }

        /// <summary>登録：タイトル・雛型ファイル・シートを MTM_STATISTICS_DEFINITION（11）に保存する</summary>
        private void btn013LST010F010_Click(object sender, EventArgs e)
        {
            try
            {
                using (clsDB db = new clsDB(clsSysMst.ctlConfigData, false))
                {
                    // clsDB.execQueryDa does not join ctlTran's transaction yet: read first
                    DataTable dt = new DataTable();
                    db.setSQLDa(sqlLST010F010.sqlSel_Definition_Lock, false);
                    db.setParamDa(sqlLST010F010.prmDEFINITION_CD, (int)clsDB.Enum_dbType.dbNVarChar);
                    db.setValDa(sqlLST010F010.prmDEFINITION_CD, sqlLST010F010.CST_ENDING_LEND_SAVE);
                    db.execQueryDa(dt);
                    db.ctlTran((int)clsDB.Enum_TranMode.Begin);
                    try
                    {
                        // An existing row for the save code means update, and no row means insert.
                        Enum_Event ev = dt.Rows.Count > 0 ? Enum_Event.Update : Enum_Event.Save;
                        db.setSQL(ev == Enum_Event.Update ? sqlLST010F010.sqlUpd_Definition_ForLend : sqlLST010F010.sqlIns_Definition_ForLend, false);
                        foreach (string p in new[] { sqlLST010F010.prmDEFINITION_CD, sqlLST010F010.prmLEDGERSHEET_TITLE, sqlLST010F010.prmFILE_NM, sqlLST010F010.prmSHEET_NM,
                                                     sqlLST010F010.prmZEROLINE_DSP, sqlLST010F010.prmRNM_DSP, sqlLST010F010.prmLASTUPDUSER_CD })
                        {
                            db.setParam(p, (int)clsDB.Enum_dbType.dbNVarChar);
                        }
                        db.setParam(sqlLST010F010.prmDSPORDER, (int)clsDB.Enum_dbType.dbInt);
                        db.setParam(sqlLST010F010.prmLASTUPD_DT, (int)clsDB.Enum_dbType.dbDateTime);
                        db.setVal(sqlLST010F010.prmDEFINITION_CD, sqlLST010F010.CST_ENDING_LEND_SAVE);
                        db.setVal(sqlLST010F010.prmLEDGERSHEET_TITLE, this.txt009LST010F010.Text);
                        db.setVal(sqlLST010F010.prmFILE_NM, this.txt010LST010F010.Text);
                        db.setVal(sqlLST010F010.prmSHEET_NM, this.txt011LST010F010.Text);
                        // The zero-line and row-name display settings are stored as null, with
                        // display order 0.
                        db.setVal(sqlLST010F010.prmZEROLINE_DSP, (string)null);
                        db.setVal(sqlLST010F010.prmRNM_DSP, (string)null);
                        db.setVal(sqlLST010F010.prmLASTUPDUSER_CD, this._userID);
                        db.setVal(sqlLST010F010.prmDSPORDER, 0);
                        db.setVal(sqlLST010F010.prmLASTUPD_DT, DateTime.Now);
                        db.execNonQuery();
                        db.ctlTran((int)clsDB.Enum_TranMode.Commit);
                    }
                    catch
                    {
                        // Rolls back and rethrows, so the outer catch reports the error and I0004
                        // is not shown.
                        db.ctlTran((int)clsDB.Enum_TranMode.RollBack);
                        throw;
                    }
                }
                this.showMsg("I0004");
            }
            catch (Exception ex)
            {
                this.ErrorProc(ex, true);
            }
        }
    }
}
