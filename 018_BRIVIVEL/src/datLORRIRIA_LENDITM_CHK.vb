Option Explicit On

''' <summary>
''' One LORRIRIA_LENDITM row as read by sqlBRIVIVEL080F020.sqlSelExist. Each receipt time is yyyy/mm/dd text
''' or '' rather than a date. HSP_HISTORY_NO and CH_NO start at 0 because Nothing is 0 for Integer,
''' and 0 is the level value the lending list queries test for.
''' </summary>
Public NotInheritable Class datLORRIRIA_LENDITM_CHK

	''' <summary>
	''' カルテID：患者番号
	''' </summary>
	Public PATIENT_NO As String = Nothing

	''' <summary>
	''' カルテID：入院歴番号
	''' </summary>
	Public HSP_HISTORY_NO As Integer = Nothing

	''' <summary>
	''' カルテID：カルテ番号
	''' </summary>
	Public CH_NO As Integer = Nothing

	''' <summary>
	''' 診療記録_配付者時間
	''' </summary>
	Public RECORD_RECEIPT_DT As String = Nothing

	''' <summary>
	''' 診療記録_管理状況コード
	''' </summary>
	Public RECORD_MNGSTATUS_CD As String = Nothing

	''' <summary>
	''' 診療要約_配付者時間
	''' </summary>
	Public SUMMARY_RECEIPT_DT As String = Nothing

	''' <summary>
	''' 診療要約_管理状況コード
	''' </summary>
	Public SUMMARY_MNGSTATUS_CD As String = Nothing

	''' <summary>
	''' その他_配付者時間1
	''' </summary>
	Public OTHER1_RECEIPT_DT As String = Nothing

	''' <summary>
	''' その他_管理状況コード1
	''' </summary>
	Public OTHER1_MNGSTATUS_CD As String = Nothing

	''' <summary>
	''' その他_配付者時間2
	''' </summary>
	Public OTHER2_RECEIPT_DT As String = Nothing

	''' <summary>
	''' その他_管理状況コード2
	''' </summary>
	Public OTHER2_MNGSTATUS_CD As String = Nothing

	''' <summary>
	''' その他_配付者時間3
	''' </summary>
	Public OTHER3_RECEIPT_DT As String = Nothing

	''' <summary>
	''' その他_管理状況コード3
	''' </summary>
	Public OTHER3_MNGSTATUS_CD As String = Nothing

End Class
