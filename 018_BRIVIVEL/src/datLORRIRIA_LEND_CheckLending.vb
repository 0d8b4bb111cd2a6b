'*************************************************************
''' <summary>患者情報パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLORRIRIA_LEND_CheckLending
    ''' <summary>
    ''' The only field, so this parameter carries the patient number alone.
    ''' </summary>
    Public PATIENT_NO As String = Nothing        '患者番号
End Class
