''' <summary>
''' データクラス(Patientテーブル)
''' </summary>
Public NotInheritable Class datPatient

	''' <summary>
	''' The number is a String, so any leading zeros stay as given.
	''' </summary>
	Public PATIENT_NO As String        '患者番号

End Class
