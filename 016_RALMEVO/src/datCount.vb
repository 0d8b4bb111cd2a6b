''' <summary>
''' データクラス
''' </summary>
Public NotInheritable Class datCount

	''' <summary>
	''' CNT reads 0 until set, so unset and zero look alike.
	''' </summary>
	Public CNT As Int32
End Class
