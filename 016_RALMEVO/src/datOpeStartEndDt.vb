''' <summary>
''' データクラス（手術開始終了日）
''' </summary>
Public NotInheritable Class datOpeStartEndDt

	Public PATIENT_NO As String            '患者番号
	Public HSP_HISTORY_NO As Int32         '入院履歴番号
	Public CH_NO As Int32                  'CH番号
	Public OPE_SERIAL_NO As Int32          '手術通番
	''' <summary>
	''' Both dates read Date.MinValue when unset, and nothing here checks END_DT against OPE_DT.
	''' </summary>
	Public OPE_DT As Date '手術日
	Public END_DT As Date '手術終了日

End Class
