''' <summary>
''' 検査件数抽出用データクラス
''' </summary>
Public NotInheritable Class datTEST
    ''' <summary>
    ''' This class holds only the serial number, with no patient, history or CH number.
    ''' </summary>
    Public TEST_SERIAL_NO As Int32

End Class
