/*
 * Writes statistics rows into an Excel template through clsLST010F010, after checking the
 * template. ExePutExcel picks the template path: the default name through clsCom when none is
 * given, otherwise the name resolved by GetFileNmForStatistics. The file must exist and contain
 * sheets named パラメータ and データ, and ChkMaxRowColForExcel can veto the data while supplying its own
 * message code and parameters. Each failure shows a message and returns false. Only after all
 * checks pass are the rows handed over and PutExcel's result returned. The form given to the
 * constructor is used for logging and is passed by ref to the helper calls; Dispose releases the
 * helper objects.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Windows.Forms;
using TELREMEX;
using BRIVIVEL;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.ConstrainedExecution;


namespace LST
{
    /// <summary>
    /// 帳票出力処理
    /// </summary>
    public sealed class LST020E010 : CriticalFinalizerObject, IDisposable
    {
        #region ファイナライズ構文
        // Track whether Dispose has been called.
        protected bool disposed;

        // Protected implementation of Dispose pattern.
        protected void Dispose(bool disposing)
        {
            // Cleanup runs once, because a second call finds disposed already set and does
            // nothing. The helpers are released whatever the disposing flag says.
            if (!this.disposed)
            {
                if (cliLST010F010 != null) { this.cliLST010F010.Dispose(); }

                this.pFrm = null;
                this.cliCom = null;

                this.cliLST010F010 = null;
                this.cliExcelFunc = null;

            }

            disposed = true;
        }

        public void Dispose()
        {
            Dispose(true);

            GC.SuppressFinalize(this); 
        }
        #endregion

        #region  コンストラクタ 

        public LST020E010(Form pForm)
        {
            this.disposed = false;
            this.pFrm = null;

            this.cliLST010F010	= new clsLST010F010();
            this.cliCom 	    = new clsCom();
            this.cliExcelFunc   = new clsExcelFunc();

            // The cast throws if the form is not a frmBase, and ExePutExcel logs through this
            // field before anything else, so it must not be null.
            this.pFrm = (frmBase)pForm;
        }


        #endregion

        #region 変数 

        // 帳票雛型ファイル名入力値が未入力の場合に使用する既定値
        private const string CST_DEFAULT_TEMPLATE_FILENAME = "汎用.xls";

        private frmBase pFrm;
        private clsLST010F010 cliLST010F010;
        private clsCom cliCom;
        private clsExcelFunc cliExcelFunc;

        #endregion

        #region "帳票Excel出力処理(ExePutExcel)
        /// <summary>
        /// 帳票Excel出力処理
        /// </summary>
        /// <param name="pFileNm">Excelファイル名</param>
        /// <param name="pSheetNm">Excelシート名</param>
        /// <param name="cTate">縦Excel出力用クラス</param>
        /// <returns>True：正常　Else：エラー</returns>
        public bool ExePutExcel(LST.clsLST010F010.PrmShtData pParmSheetData, List<LST.clsLST010F010.clsTate> cTate, string pFileNm, string pSheetNm)
        {

            this.pFrm.log(clsSysMst.logLevel.DBG, "ExePutExcel", "帳票Excel出力処理 Start");

            bool bolRet = false;
            int intCount = 0;

            ArrayList cSheets;
          
            try {

                // A fresh helper per call carries this call's sheet parameters into the later
                // checks and into PutExcel.
                this.cliLST010F010 = new clsLST010F010();
                this.cliLST010F010.pPrmShtData = pParmSheetData;

                string strFileName;
                if (string.IsNullOrEmpty(pFileNm)) { 
                    strFileName = this.cliCom.setExcelTemplatePath(CST_DEFAULT_TEMPLATE_FILENAME);
                } else {
                    strFileName = this.cliLST010F010.GetFileNmForStatistics(ref this.pFrm, pFileNm, true);
                }

                //****EXCEL*****
                //ファイルの存在チェック
                if (File.Exists(strFileName) == false) {
                    clsSysMst.showMsgEx("E0003", new string[] { "雛型ファイルが存在しない", "出力", "必要ファイル：" + strFileName });
                    return bolRet;
                }

                // Sheet名存在確認。シート名「パラメータ」と「データ」があることを確認する。
                cSheets = this.cliExcelFunc.getSheetNames(strFileName);
                intCount = 0;
                int intCount1 = 0;
                // Names are compared case-sensitively (binary compare). Each sheet matching either
                // required name adds one, so with distinct sheet names the count reaches 2 only
                // when both are present.
                for (intCount1 = 0; intCount1 <= cSheets.Count - 1; intCount1++) {
                    if (Operators.CompareString(cSheets[intCount1].ToString(), "パラメータ", false) == 0 |
                        Operators.CompareString(cSheets[intCount1].ToString(), "データ", false) == 0)
                    {
                        intCount += 1;
                    }
                }

                if (intCount < 2) {
                    clsSysMst.showMsgEx("E0003", new string[] { "雛型シートが存在しない", "出力", null });
                    return bolRet;
                }

                // データ件数チェック
                string strMsgCode = string.Empty;
                string[] strMsgPrm = null;

                // On rejection the helper fills strMsgCode and strMsgPrm, and they are shown
                // exactly as returned.
                if (!this.cliLST010F010.ChkMaxRowColForExcel(ref this.pFrm, ref cTate, strFileName, true, ref strMsgCode, ref strMsgPrm)) {
                    clsSysMst.showMsgEx(strMsgCode, strMsgPrm);
                    return bolRet;
                }

                // The rows are set on the helper only after they pass the size check, just before
                // PutExcel.
                this.cliLST010F010.cPutTate = cTate;

                bolRet = this.cliLST010F010.PutExcel(ref this.pFrm, false, strFileName, pSheetNm, true);
                    //****EXCEL*****

            } catch (Exception ex) {
                throw;
            }

            return bolRet;

        } //---------------------------------------------------------------
        #endregion
    }  
}
