/*
 * Writes loan statistics into an Excel template. The caller sets pPrmShtData and cPutTate, may
 * call ChkMaxRowColForExcel to check limits, then calls PutExcel. PutExcel writes the conditions
 * to the parameter sheet and the rows to the data sheet in one block, then saves a timestamped
 * copy in the output folder. Dispose only clears the two references.
 */
using System;
using System.Collections.Generic;
using TELREMEX;
using BRIVIVEL;

namespace LST
{
    /// <summary>
    /// 貸出統計の Excel 出力：雛型を開き、シート「パラメータ」に出力条件を、データシートに縦の行（clsTate）を書いて
    /// Excel フォルダへ保存する。
    /// </summary>
    public sealed class clsLST010F010 : IDisposable
    {
        /// <summary>パラメータシートに書く出力条件</summary>
        public class PrmShtData
        {
            public string Title;          // 帳票タイトル
            public string MngItem;        // 管理物（コード 名称）
            public DateTime DateFrom;     // 期間 From
            public DateTime DateTo;       // 期間 To
        }

        /// <summary>データシートの１行（左の列から順の値）</summary>
        public class clsTate
        {
            public List<object> Values = new List<object>();
            /// <summary>
            /// Each argument becomes one cell, so new clsTate("合計") starts a row with one cell.
            /// </summary>
            public clsTate(params object[] pValues) { this.Values.AddRange(pValues); }
        }

        public PrmShtData pPrmShtData;
        public List<clsTate> cPutTate;
        /// <summary>最後に保存したファイル</summary>
        public string pPutFile;

        /// <summary>雛型ファイル（pTemplate）または出力ファイルのフルパス</summary>
        public string GetFileNmForStatistics(ref frmBase pFrm, string pFileNm, bool pTemplate)
        {
            clsCom cli = new clsCom();
            // pTemplate chooses between the template folder path and the output folder path for
            // the same file name.
            return pTemplate ? cli.setExcelTemplatePath(pFileNm) : cli.setExcelPutPath(pFileNm);
        }

        /// <summary>行数・列数が Excel（.xls：65536 行・256 列、.xlsx：1048576 行・16384 列）に収まるか。データなしも False</summary>
        public bool ChkMaxRowColForExcel(ref frmBase pFrm, ref List<clsTate> cTate, string pFileNm, bool pChk, ref string pMsgCd, ref string[] pMsgPrm)
        {
            // Null or empty rows fail with E0004 even when pChk is false.
            if (cTate == null || cTate.Count == 0) { pMsgCd = "E0004"; pMsgPrm = new string[] { }; return false; }
            if (!pChk) { return true; }
            // The extension check ignores case. Any name not ending in .xlsx gets the .xls limits.
            bool xlsx = pFileNm.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase);
            int maxRow = xlsx ? 1048576 : 65536;
            int maxCol = xlsx ? 16384 : 256;
            int cols = 0;
            // The widest row sets the column count that is checked.
            foreach (clsTate t in cTate) { cols = Math.Max(cols, t.Values.Count); }
            if (cTate.Count > maxRow || cols > maxCol)
            {
                pMsgCd = "E0017";
                pMsgPrm = new string[] { "出力件数がExcelの上限（" + maxRow + "行・" + maxCol + "列）を", "条件を見直してください。" };
                return false;
            }
            return true;
        }

        /// <summary>雛型に書いて保存する。pPrint でなければ Excel を表示する</summary>
        public bool PutExcel(ref frmBase pFrm, bool pPrint, string pTemplate, string pSheetNm, bool pMsg)
        {
            pFrm.log(clsSysMst.logLevel.DBG, "PutExcel", "Excel出力 START");
            // The output name is the title plus a yyyyMMddHHmmss timestamp, always with the .xls
            // extension.
            this.pPutFile = GetFileNmForStatistics(ref pFrm, this.pPrmShtData.Title + "_" + DateTime.Now.ToString("yyyyMMddHHmmss") + ".xls", false);
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(this.pPutFile));
            using (clsExcel xlApp = new clsExcel(false))
            using (clsExcelBooks xlBooks = new clsExcelBooks(xlApp, false))
            using (clsExcelBook xlBook = new clsExcelBook(xlBooks, pTemplate, false))
            using (clsExcelSheets xlSheets = new clsExcelSheets(xlBook))
            using (clsExcelSheet xlSheet = new clsExcelSheet())
            using (clsExcelRange xlRange = new clsExcelRange())
            {
                // The parameter sheet gets the title in A1 and label/value pairs in rows 2 to 4:
                // management item, period and output time.
                xlSheet.SetSheet(xlSheets, clsExcelFunc.CST_PARAM_SHEET);
                xlRange.SetRangeValue(xlSheet, "A1", this.pPrmShtData.Title);
                xlRange.SetRangeValue(xlSheet, "A2", "管理物");
                xlRange.SetRangeValue(xlSheet, "B2", this.pPrmShtData.MngItem);
                xlRange.SetRangeValue(xlSheet, "A3", "期間");
                xlRange.SetRangeValue(xlSheet, "B3", this.pPrmShtData.DateFrom.ToString("yyyy/MM/dd") + "～" + this.pPrmShtData.DateTo.ToString("yyyy/MM/dd"));
                xlRange.SetRangeValue(xlSheet, "A4", "出力日");
                xlRange.SetRangeValue(xlSheet, "B4", DateTime.Now.ToString("yyyy/MM/dd HH:mm"));

                // An empty sheet name falls back to the default data sheet.
                xlSheet.SetSheet(xlSheets, string.IsNullOrEmpty(pSheetNm) ? clsExcelFunc.CST_DATA_SHEET : pSheetNm);
                int cols = 0;
                foreach (clsTate t in this.cPutTate) { cols = Math.Max(cols, t.Values.Count); }
                // The array is as wide as the widest row, so the cells after a shorter row's last
                // value stay null.
                object[,] arr = new object[this.cPutTate.Count, cols];
                for (int r = 0; r < this.cPutTate.Count; r++)
                {
                    for (int c = 0; c < this.cPutTate[r].Values.Count; c++) { arr[r, c] = this.cPutTate[r].Values[c]; }
                }
                object ws = xlSheet.Worksheet;
                // The whole array is written in one call, starting at the first cell.
                xlRange.SetAreaValue(ref ws, 1, 1, cols, this.cPutTate.Count, arr);
                xlBook.SaveAs(this.pPutFile);
                // Excel is made visible only when not printing.
                if (!pPrint) { xlApp.setVisible(true, pFrm); }
            }
            if (pMsg) { pFrm.showMsg("I0011", "Excel出力"); }
            // Returns true whenever no exception was thrown.
            return true;
        }

        public void Dispose()
        {
            this.pPrmShtData = null;
            this.cPutTate = null;
        }
    }
}
