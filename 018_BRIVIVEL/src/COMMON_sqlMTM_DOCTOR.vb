''' --------------------------------------------------------------
''' <summary>
''' 医師マスタ
''' </summary>
''' --------------------------------------------------------------
Public NotInheritable Class datDOCTOR
	Public DOCTOR_CD As String = Nothing

End Class

''' --------------------------------------------------------------
''' <summary>
''' 医師メイン診療科対応表
''' </summary>
''' --------------------------------------------------------------
Public NotInheritable Class datDOCTOR_MAIN_DPM_FLG
	''' <summary>
	''' MAIN_DPM_FLG starts at 0, and strSql_Sel_Ch also selects a MAIN_DPM_FLG column from
	''' LORRIRIA_CH.
	''' </summary>
	Public MAIN_DPM_FLG As Integer = 0
End Class

''' --------------------------------------------------------------
''' <summary>
''' 医師区分1マスタ
''' </summary>
''' --------------------------------------------------------------
Public NotInheritable Class datDOCTOR_DIV
	''' <summary>
	''' Like datDOCTOR, a one-field holder whose code stays Nothing until assigned.
	''' </summary>
	Public DOCTOR_DIV_CD As String = Nothing

End Class
