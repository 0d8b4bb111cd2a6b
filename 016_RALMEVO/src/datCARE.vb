''' <summary>
''' 看護分類件数抽出用データクラス
''' </summary>
Public NotInheritable Class datCARE
	''' <summary>
	''' This class holds only the serial number, with no patient, history or CH number.
	''' </summary>
	Public CARE_SERIAL_NO As Int32

End Class
