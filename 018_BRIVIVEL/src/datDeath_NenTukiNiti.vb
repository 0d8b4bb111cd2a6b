''' <summary>
''' Pairs a patient number with a death date; an unset date reads as DateTime.MinValue.
''' </summary>
Public NotInheritable Class datDeath_NenTukiNiti
    Public PATIENT_NO As String = Nothing                           ' 患者番号
    Public DEATH_DT As DateTime = Nothing    '                      死亡年月日
End Class
