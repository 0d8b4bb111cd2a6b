''' <summary>
''' 病名件数抽出用データクラス
''' </summary>
Public NotInheritable Class datDISEASE
    ''' <summary>
    ''' This class holds only the serial number, with no patient, history or CH number.
    ''' </summary>
    Public DISEASE_SERIAL_NO As Int32 '入院病名通番
End Class
