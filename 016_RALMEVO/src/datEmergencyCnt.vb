''' <summary>
''' データクラス（緊急入院数）
''' </summary>
Public NotInheritable Class datEmergencyCnt

	''' <summary>
	''' The count reads 0 until set, so unset and zero look alike.
	''' </summary>
	Public EMERGENCYCOUNT As Int32          '緊急入院数


End Class
