''' <summary>
''' 手術件数抽出用データクラス
''' </summary>
Public NotInheritable Class datOPE
    ''' <summary>
    ''' This class holds only the serial number, with no patient, history or CH number.
    ''' </summary>
    Public OPE_SERIAL_NO As Int32 '手術通番
End Class
