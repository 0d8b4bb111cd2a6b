''' <summary>
''' Supplies column names, placeholder names and SQL text for LTM_MNGITEMKEEPLCT rows, which are
''' keyed by MNGITEM_CD and KEEPLCT_CD; it runs nothing itself. The list queries sort by DSPORDER
''' then KEEPLCT_CD. The two FIXED_CD queries test whether another location of the same item already
''' holds a given fixed code.
''' </summary>
Public Class sqlLTM_MNGITEMKEEPLCT

	'** フィールド
	Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
	Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
	Public Const itmKEEPLCT_NM As String = "KEEPLCT_NM"
	Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
	Public Const itmFIXED_CD1 As String = "FIXED_CD1"
	Public Const itmFIXED_CD2 As String = "FIXED_CD2"
	Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"
	Public Const prmKEEPLCT_CD As String = "@KEEPLCT_CD"
	Public Const prmFIXED_CD1 As String = "@FIXED_CD1"
	Public Const prmFIXED_CD2 As String = "@FIXED_CD2"

	'** SQLステートメント

	Public Const sqlSelList As String = "SELECT" _
																& " KEEPLCT_CD," _
																& " KEEPLCT_NM," _
																& " KEEPLCT_RNM," _
																& " FIXED_CD1," _
																& " FIXED_CD2" _
																& " FROM LTM_MNGITEMKEEPLCT" _
																& " WHERE MNGITEM_CD = @MNGITEM_CD " _
																& " ORDER BY DSPORDER, KEEPLCT_CD"

	''' <summary>
	''' With no WHERE clause it returns every item's locations and needs no parameter. It adds
	''' MNGITEM_CD as the last column so the rows can be told apart.
	''' </summary>
	Public Const sqlSelListAll As String = "SELECT" _
																& " KEEPLCT_CD," _
																& " KEEPLCT_NM," _
																& " KEEPLCT_RNM," _
																& " FIXED_CD1," _
																& " FIXED_CD2," _
																& " MNGITEM_CD" _
																& " FROM LTM_MNGITEMKEEPLCT" _
																& " ORDER BY DSPORDER, KEEPLCT_CD"

	Public Const sqlSelListKbn2 As String = "SELECT" _
																& " KEEPLCT_CD," _
																& " KEEPLCT_NM," _
																& " KEEPLCT_RNM," _
																& " FIXED_CD1," _
																& " FIXED_CD2" _
																& " FROM LTM_MNGITEMKEEPLCT" _
																& " WHERE MNGITEM_CD = @MNGITEM_CD " _
																& " AND FIXED_CD2=@FIXED_CD2" _
																& " ORDER BY DSPORDER, KEEPLCT_CD"

	Public Const strLTM_MNGITEMKEEPLCT_FIXED_CD1 As String = " SELECT MNGITEM_CD" _
															& " FROM LTM_MNGITEMKEEPLCT" _
															& " WHERE MNGITEM_CD=@MNGITEM_CD" _
															& " AND KEEPLCT_CD<>@KEEPLCT_CD" _
															& " AND FIXED_CD1=@FIXED_CD1"

	Public Const strLTM_MNGITEMKEEPLCT_FIXED_CD2 As String = " SELECT MNGITEM_CD" _
															& " FROM LTM_MNGITEMKEEPLCT" _
															& " WHERE MNGITEM_CD=@MNGITEM_CD" _
															& " AND KEEPLCT_CD<>@KEEPLCT_CD" _
															& " AND FIXED_CD2=@FIXED_CD2"
End Class
