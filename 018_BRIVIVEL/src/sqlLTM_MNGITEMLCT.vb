''' --------------------------------------------------------------
''' <summary>
''' LTM_MNGITEMLCT操作
''' </summary>
''' --------------------------------------------------------------
Public Class sqlLTM_MNGITEMLCT
	'** フィールド
	Public Const itmLCT_CD As String = "LCT_CD"
	Public Const itmLCT_NM As String = "LCT_NM"
	Public Const itmLCT_RNM As String = "LCT_RNM"
	Public Const itmDSPORDER As String = "DSPORDER"

	'** SQLステートメント
	Public Const sqlSelList As String = "SELECT LCT_CD, LCT_NM, LCT_RNM" _
															& " FROM LTM_MNGITEMLCT" _
															& " ORDER BY DSPORDER, LCT_CD"

	''' <summary>
	''' Adds DSPORDER to the columns but has no ORDER BY, so the rows come in database order, unlike
	''' sqlSelList, which sorts by DSPORDER then LCT_CD.
	''' </summary>
	Public Const sqlAll_MngLct As String = "SELECT LCT_CD, LCT_NM, LCT_RNM, DSPORDER" _
															& " FROM LTM_MNGITEMLCT"


End Class
