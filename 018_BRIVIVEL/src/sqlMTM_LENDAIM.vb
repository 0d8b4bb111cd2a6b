''' <summary>
''' Holds column names and the query returning every MTM_LENDAIM row as the six fields of
''' datMTM_LENDAIM. Rows are sorted by DSPORDER, with LENDAIM_CD breaking ties; DSPORDER is selected
''' and sorted on but has no itm name here.
''' </summary>
Public Class sqlMTM_LENDAIM
'********************************************************************************
'定型構文クラス
'機能：コードマスタテーブルのアクセス文字列とパラメータを保持する
'作成日：2010.09.06
'更新日：
'********************************************************************************
	''項目

	Public Const itmLENDAIM_CD As String = "LENDAIM_CD"

	Public Const itmLENDAIM_NM As String = "LENDAIM_NM"

	Public Const itmLENDAIM_RNM As String = "LENDAIM_RNM"

	Public Const itmLENDDAYS As String = "LENDDAYS"

	Public Const itmFIXED_CD As String = "FIXED_CD"

	''SQL文字列
	''全件取得用

	Public Const sqlSelAll As String _
			= "SELECT " _
			& " LENDAIM_CD, " _
			& " LENDAIM_NM, " _
			& " LENDAIM_RNM, " _
			& " LENDDAYS, " _
			& " FIXED_CD, " _
			& " DSPORDER" _
			& " FROM MTM_LENDAIM" _
			& " ORDER BY DSPORDER, LENDAIM_CD"

End Class
