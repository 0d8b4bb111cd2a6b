/*
 * Handles two callbacks for a form derived from LST000F010: the reply from a child form and the F1
 * key. A child reply whose key equals C_BRIVIVEL240F010_ID and comes back OK writes its value into
 * cmb003LST010F010 and focuses it. F1 runs the base handler, then SearchMNGITEM_GRP when that
 * combo is the active control.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Convert = System.Convert;

namespace LST {
	public partial class LST010F010: LST000F010
	{
        private enum Enum_Event
        {
            Initialize,
            PrintModeSelect,
            Update,
            Save,
            Cancel
        }

        public override void rcvData(TELREMEX.frmBase.Enum_FormReturn ret, System.Collections.DictionaryEntry de)
        {

            this.log(TELREMEX.clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理");
            //戻り値は XCM.frmBase.Enum_FormReturn
            BRIVIVEL.clsCom cliCom = new BRIVIVEL.clsCom();

            try
            {

                switch (de.Key.ToString())
                {
                    case LST010F010.C_BRIVIVEL240F010_ID:
                        if (ret == TELREMEX.frmBase.Enum_FormReturn.OK)
                        {
                            TELREMEX.BT_MultiComboBox cmbTarget = this.cmb003LST010F010;
                            // setComboValue takes the combo by ref, so it goes through a local and
                            // is assigned back to the field before focusing.
                            cliCom.setComboValue(ref cmbTarget, Conversions.ToString(de.Value));
                            this.cmb003LST010F010 = cmbTarget;
                            this.cmb003LST010F010.Focus();
                        }
                        break;

                }

                // The base handler runs for every key, matched or not, after the combo update.
                base.rcvData(ret, de);

            }
            catch (Exception ex)
            {
                throw;

            }
            finally
            {
                cliCom = null;

            }
        }

        /// <summary>
		/// Ｆ１キー押下処理
		/// </summary>

		public override bool F1KeyProc()
		{
			this.log(TELREMEX.clsSysMst.logLevel.DBG, "F1KeyProc", "Ｆ１キー押下処理 Start");

			try {

				base.F1KeyProc();

				if (this.ActiveControl.Name == this.cmb003LST010F010.Name) { 
                    this.SearchMNGITEM_GRP() ; 
                }

			} catch (Exception ex) {
				throw;
			}

            // True is returned whatever the base call returned.
            return true;

		}
   }
}
