''' <summary>
''' データクラス（看護分類数数）
''' </summary>
Public NotInheritable Class datCareCnt

	''' <summary>
	''' The count reads 0 until set, so unset and zero look alike.
	''' </summary>
	Public CARECOUNT As Int32          '看護分類数数


End Class
