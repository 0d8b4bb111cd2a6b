''' <summary>
''' Holds column names and one query returning every row of MTM_INSPECT as eight columns, each with
''' a matching itm name for reading by name. Rows are sorted by DSPORDER and, where display orders
''' are equal, by INSPECT_CD, so rows that share an order value still come back in the same sequence
''' each time.
''' </summary>
Public NotInheritable Class sqlMTM_INSPECT
'********************************************************************************
'定型構文クラス
'機能：コードマスタテーブルのアクセス文字列とパラメータを保持する
'作成日：2010.06.25
'更新日：
'********************************************************************************
	''項目

	Public Const itmINSPECT_CD As String = "INSPECT_CD"

	Public Const itmGRP_NM As String = "GRP_NM"

	Public Const itmITEM_NM As String = "ITEM_NM"

	Public Const itmITEM_RNM As String = "ITEM_RNM"

	Public Const itmDOCTOR_NM As String = "DOCTOR_NM"

	Public Const itmNEED_FLG As String = "NEED_FLG"

	Public Const itmCHKCOUNT As String = "CHKCOUNT"

	Public Const itmDSPORDER As String = "DSPORDER"

	''SQL文字列
	''全件取得用

	Public Const sqlSelAll As String _
			= "SELECT " _
			& " INSPECT_CD, " _
			& " GRP_NM, " _
			& " ITEM_NM, " _
			& " ITEM_RNM, " _
			& " DOCTOR_NM, " _
			& " NEED_FLG, " _
			& " CHKCOUNT, " _
			& " DSPORDER" _
			& " FROM MTM_INSPECT" _
			& " ORDER BY DSPORDER, INSPECT_CD"

End Class
