'*************************************************************
''' <summary>LOCK用パラメータクラス</summary>
''' <remarks></remarks>
''' <history>
''' </history>
'*************************************************************
Public NotInheritable Class datLORRIRIA_LEND_LOCK
    ''' <summary>
    ''' The only field; the lock parameter carries the patient number alone.
    ''' </summary>
    Public PATIENT_NO As String = Nothing        '患者番号
End Class
