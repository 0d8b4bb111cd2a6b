''' --------------------------------------------------------------
''' <summary>
''' 項目状態マスタ
''' </summary>
''' --------------------------------------------------------------
Public NotInheritable Class datLTM_MNGITEMMNGSTATUS_Kbn
	''' <summary>
	''' Each field holds one column of an LTM_MNGITEMMNGSTATUS row. Strings start as Nothing and
	''' integers as 0, so any field the reader never fills keeps that default. MNGITEM_CD and
	''' MNGSTATUS_CD together are the pair that sqlSelOneRecord filters on.
	''' </summary>
	Public MNGITEM_CD As String = Nothing
	Public MNGSTATUS_CD As String = Nothing
	Public MNGSTATUS_NM As String = Nothing
	Public MNGSTATUS_RNM As String = Nothing
	''' <summary>
	''' DSPORDER is the first sort key of sqlSelList and sqlSelAllList, while the sqlSelKbn queries
	''' sort by MNGSTATUS_CD alone.
	''' </summary>
	Public DSPORDER As Integer = 0
	''' <summary>
	''' FIXED_CD1, FIXED_CD2 and FIXED_CD3 are the filter columns of sqlSelKbn1, sqlSelKbn2 and
	''' sqlSelKbn3 in that order, matching the numbers of Enum_FixedType.
	''' </summary>
	Public FIXED_CD1 As String = Nothing
	Public FIXED_CD2 As String = Nothing
	Public FIXED_CD3 As String = Nothing
	''' <summary>
	''' The three color channels are read by sqlSelAllList, the sqlSelKbn queries and
	''' sqlSelOneRecord, but sqlSelList does not select them.
	''' </summary>
	Public COLOR_CD_R As Integer = 0
	Public COLOR_CD_G As Integer = 0
	Public COLOR_CD_B As Integer = 0

	''' <summary>
	''' Builds a new instance and assigns every field from this one. All fields are Integers or
	''' immutable Strings, so changing the copy never changes the original. A field added to the
	''' class must also be added here, or copies will carry its default.
	''' </summary>
	Public Function Copy() As datLTM_MNGITEMMNGSTATUS_Kbn
		Dim copyData As New datLTM_MNGITEMMNGSTATUS_Kbn
		With copyData
			.MNGITEM_CD = MNGITEM_CD
			.MNGSTATUS_CD = MNGSTATUS_CD
			.MNGSTATUS_NM = MNGSTATUS_NM
			.MNGSTATUS_RNM = MNGSTATUS_RNM
			.DSPORDER = DSPORDER
			.FIXED_CD1 = FIXED_CD1
			.FIXED_CD2 = FIXED_CD2
			.FIXED_CD3 = FIXED_CD3
			.COLOR_CD_R = COLOR_CD_R
			.COLOR_CD_G = COLOR_CD_G
			.COLOR_CD_B = COLOR_CD_B
		End With
		Return copyData
	End Function
End Class

''' <summary>
''' Holds column names, parameter names and SQL text for LTM_MNGITEMMNGSTATUS but runs nothing, so
''' the caller executes a statement and supplies a parameter for each placeholder it contains.
''' </summary>
Public Class sqlLTM_MNGITEMMNGSTATUS

	'** フィールド
	'LTM_MNGITEMMNGSTATUS(項目状態マスタ)
	Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
	''' <summary>
	''' The itm constants match the column names in the SELECT lists below, so they can index result
	''' columns by name.
	''' </summary>
	Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
	Public Const itmMNGSTATUS_NM As String = "MNGSTATUS_NM"
	Public Const itmMNGSTATUS_RNM As String = "MNGSTATUS_RNM"
	Public Const itmFIXED_CD1 As String = "FIXED_CD1"
	Public Const itmFIXED_CD2 As String = "FIXED_CD2"
	Public Const itmFIXED_CD3 As String = "FIXED_CD3"
	Public Const itmCOLOR_CD_R As String = "COLOR_CD_R"
	Public Const itmCOLOR_CD_G As String = "COLOR_CD_G"
	Public Const itmCOLOR_CD_B As String = "COLOR_CD_B"


	Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"
	Public Const prmMNGSTATUS_CD As String = "@MNGSTATUS_CD"
	Public Const prmFIXED_CD1 As String = "@FIXED_CD1"
	Public Const prmFIXED_CD2 As String = "@FIXED_CD2"
	Public Const prmFIXED_CD3 As String = "@FIXED_CD3"

	Public Enum Enum_FixedType
		eFixedCd1 = 1
		eFixedCd2 = 2
		eFixedCd3 = 3
	End Enum


	'** SQLステートメント
	Public Const sqlSelList As String = "SELECT" _
															& " MNGSTATUS_CD," _
															& " MNGSTATUS_NM," _
															& " MNGSTATUS_RNM, " _
															& " FIXED_CD1," _
															& " FIXED_CD2," _
															& " FIXED_CD3" _
															& " FROM LTM_MNGITEMMNGSTATUS" _
															& " WHERE MNGITEM_CD = @MNGITEM_CD " _
															& " ORDER BY DSPORDER, MNGSTATUS_CD"

	''' <summary>
	''' With no WHERE clause it returns the statuses of every item, so MNGITEM_CD is selected to
	''' tell them apart. Sorting by DSPORDER first interleaves items: item X status 01 at order 1
	''' comes before item Y status 01 at order 2, which comes before item X status 02 at order 3.
	''' </summary>
	Public Const sqlSelAllList As String = "SELECT" _
														 & " MNGSTATUS_CD," _
														 & " MNGSTATUS_NM," _
														 & " MNGSTATUS_RNM," _
														 & " DSPORDER," _
														 & " MNGITEM_CD, " _
														 & " FIXED_CD1," _
														 & " FIXED_CD2," _
														 & " FIXED_CD3," _
														 & " COLOR_CD_R," _
														 & " COLOR_CD_G," _
														 & " COLOR_CD_B" _
														 & " FROM LTM_MNGITEMMNGSTATUS" _
														 & " ORDER BY DSPORDER, MNGSTATUS_CD"

	Public Const sqlSelKbn1 As String = "SELECT" _
																	  & " MNGITEM_CD," _
																	  & " MNGSTATUS_CD," _
																	  & " MNGSTATUS_NM," _
																	  & " MNGSTATUS_RNM," _
																	  & " DSPORDER," _
																	  & " FIXED_CD1," _
																	  & " FIXED_CD2," _
																	  & " FIXED_CD3," _
																	  & " COLOR_CD_R," _
																	  & " COLOR_CD_G," _
																	  & " COLOR_CD_B" _
																	  & " FROM LTM_MNGITEMMNGSTATUS" _
																	  & " WHERE MNGITEM_CD=@MNGITEM_CD" _
																	  & " AND FIXED_CD1=@FIXED_CD1" _
																	  & " ORDER BY MNGSTATUS_CD"

	Public Const sqlSelKbn2 As String = "SELECT" _
																	& " MNGITEM_CD," _
																	& " MNGSTATUS_CD," _
																	& " MNGSTATUS_NM," _
																	& " MNGSTATUS_RNM," _
																	& " DSPORDER," _
																	& " FIXED_CD1," _
																	& " FIXED_CD2," _
																	& " FIXED_CD3," _
																	& " COLOR_CD_R," _
																	& " COLOR_CD_G," _
																	& " COLOR_CD_B" _
																	& " FROM LTM_MNGITEMMNGSTATUS" _
																	& " WHERE MNGITEM_CD=@MNGITEM_CD" _
																	& " AND FIXED_CD2=@FIXED_CD2" _
																	& " ORDER BY MNGSTATUS_CD"

	Public Const sqlSelKbn3 As String = "SELECT" _
																	& " MNGITEM_CD," _
																	& " MNGSTATUS_CD," _
																	& " MNGSTATUS_NM," _
																	& " MNGSTATUS_RNM," _
																	& " DSPORDER," _
																	& " FIXED_CD1," _
																	& " FIXED_CD2," _
																	& " FIXED_CD3," _
																	& " COLOR_CD_R," _
																	& " COLOR_CD_G," _
																	& " COLOR_CD_B" _
																	& " FROM LTM_MNGITEMMNGSTATUS" _
																	& " WHERE MNGITEM_CD=@MNGITEM_CD" _
																	& " AND FIXED_CD3=@FIXED_CD3" _
																	& " ORDER BY MNGSTATUS_CD"

	''' <summary>
	''' Filters on both MNGITEM_CD and MNGSTATUS_CD and has no ORDER BY.
	''' </summary>
	Public Const sqlSelOneRecord As String = "SELECT" _
																		& " MNGITEM_CD," _
																		& " MNGSTATUS_CD," _
																		& " MNGSTATUS_NM," _
																		& " MNGSTATUS_RNM," _
																		& " DSPORDER," _
																		& " FIXED_CD1," _
																		& " FIXED_CD2," _
																		& " FIXED_CD3," _
																		& " COLOR_CD_R," _
																		& " COLOR_CD_G," _
																		& " COLOR_CD_B" _
																		& " FROM LTM_MNGITEMMNGSTATUS" _
																		& " WHERE MNGITEM_CD=@MNGITEM_CD" _
																		& " AND MNGSTATUS_CD=@MNGSTATUS_CD"

	''' <summary>
	''' Returns a row when another status of the same item already holds the given FIXED_CD1,
	''' because &lt;&gt; excludes the status under test. For example, if status 01 holds 'A',
	''' checking status 02 with 'A' returns a row, while checking 01 with 'A' returns none. An empty
	''' result means the value is free.
	''' </summary>
	Public Const strLTM_MNGITEMSTAT_FIXED_CD1 As String = " SELECT MNGITEM_CD" _
															& " FROM LTM_MNGITEMMNGSTATUS" _
															& " WHERE MNGITEM_CD=@MNGITEM_CD" _
															& " AND MNGSTATUS_CD<>@MNGSTATUS_CD" _
															& " AND FIXED_CD1=@FIXED_CD1"

	Public Const strLTM_MNGITEMSTAT_FIXED_CD3 As String = " SELECT MNGITEM_CD" _
															& " FROM LTM_MNGITEMMNGSTATUS" _
															& " WHERE MNGITEM_CD=@MNGITEM_CD" _
															& " AND MNGSTATUS_CD<>@MNGSTATUS_CD" _
															& " AND FIXED_CD3=@FIXED_CD3"

	''' <summary>
	''' Uses = on MNGSTATUS_CD instead of &lt;&gt;, so it returns a row only when that very status
	''' already holds the given FIXED_CD1.
	''' </summary>
	Public Const strLTM_MNGITEM_EXIST_FIXED_CD1 As String = " SELECT MNGITEM_CD" _
															& " FROM LTM_MNGITEMMNGSTATUS" _
															& " WHERE MNGITEM_CD=@MNGITEM_CD" _
															 & " AND MNGSTATUS_CD=@MNGSTATUS_CD" _
															& " AND FIXED_CD1=@FIXED_CD1"

End Class
