''' --------------------------------------------------------------
''' <summary>
''' LTM_MNGITEM_GRP操作
''' </summary>
''' --------------------------------------------------------------
Public Class sqlLTM_MNGITEM_GRP

	'** フィールド
	Public Const itmMNGITEM_GRP_CD As String = "MNGITEM_GRP_CD" 'リストグループコード
	Public Const itmMNGITEM_GRP_NM As String = "MNGITEM_GRP_NM" 'リストグループ名称
	Public Const itmMNGITEM_GRP_RNM As String = "MNGITEM_GRP_RNM" 'リストグループ略名
	''' <summary>
	''' DSPORDER is the first sort key of both statements, with MNGITEM_GRP_CD breaking ties.
	''' </summary>
	Public Const itmDSPORDER As String = "DSPORDER" '表示順

	'** SQLステートメント
	Public Const sqlSelListAll As String = " SELECT" _
																  & " MNGITEM_GRP_CD," _
																  & " MNGITEM_GRP_NM," _
																  & " MNGITEM_GRP_RNM," _
																  & " DSPORDER" _
																  & " FROM LTM_MNGITEM_GRP" _
																  & " ORDER BY DSPORDER, MNGITEM_GRP_CD"


	''' <summary>
	''' Returns only code and name, in the same order as sqlSelListAll. ASC is the default
	''' direction, so writing it changes nothing.
	''' </summary>
	Public Const sqlSel_All4Cmb As String = "SELECT MNGITEM_GRP_CD,MNGITEM_GRP_NM FROM LTM_MNGITEM_GRP " _
															 & "ORDER BY DSPORDER,MNGITEM_GRP_CD ASC"

End Class
