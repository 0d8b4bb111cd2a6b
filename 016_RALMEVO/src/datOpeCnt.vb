''' <summary>
''' データクラス（手術件数数）
''' </summary>
Public NotInheritable Class datOpeCnt

	''' <summary>
	''' The count reads 0 until set, so unset and zero look alike.
	''' </summary>
	Public OPECOUNT As Int32          '手術件数数


End Class
