''' --------------------------------------------------------------
''' <summary>
''' 抽出結果表示一時テーブル
''' </summary>
''' <remarks></remarks>
''' --------------------------------------------------------------
Public NotInheritable Class datLTT_RESULT_DSP
	'** フィールド
	Public START_DT As DateTime = Nothing '診療開始日付
	''' <summary>
	''' Assigning Nothing to a DateTime gives DateTime.MinValue, not a null, so both dates start at
	''' that value.
	''' </summary>
	Public END_DT As DateTime = Nothing '診療終了日付
	Public PATIENT_NUM As Integer = 0
	Public MNGITEM_NUM As Integer = 0
	Public LEND_NUM As Integer = 0
	Public PATIENT_FLG As Integer = 0
	Public MNGITEM_FLG As Integer = 0
End Class

Public Class sqlLTT_RESULT_DSP
	'LTT_RESULT_DSP
	Public Const prmUSER_CD As String = "@USER_CD"
	Public Const prmSEARCH_NO As String = "@SEARCH_NO"

	Public Const strSqlSel_Result_Dsp As String = _
															"SELECT " _
															& " START_DT, " _
															& " END_DT, " _
															& " PATIENT_NUM, " _
															& " MNGITEM_NUM, " _
															& " LEND_NUM, " _
															& " PATIENT_FLG, " _
															& " MNGITEM_FLG " _
															& " FROM LTT_RESULT_DSP" _
															& " WHERE USER_CD = @USER_CD " _
															& "  AND SEARCH_NO = @SEARCH_NO"
End Class
