' Holds the parameter names and the single-row query that reads the Excel print setting (file
' name, sheet name and number of copies) for one screen code and ledger-sheet code.
Option Strict Off
Option Explicit On

Public Class sqlXTM_PRINTSETTING_EXCEL
	
       '/************************************************************************************/
       '/**/                     パラメータ
       '/************************************************************************************/
	Public Const prmSCREEN_CD As String = "@SCREEN_CD"
	
       Public Const prmLEDGERSHEET_CD As String = "@LEDGERSHEET_CD"
	
       '/************************************************************************************/
       '/**/                     ＳＱＬ
       '/************************************************************************************/
	Public Const sqlOneRec As String = " SELECT" & " SCREEN_CD, LEDGERSHEET_CD, FILE_NM, SHEET_NM, NUMBERPRINTED" & " FROM XTM_PRINTSETTING_EXCEL" & " WHERE SCREEN_CD=@SCREEN_CD AND LEDGERSHEET_CD=@LEDGERSHEET_CD"
	
End Class
