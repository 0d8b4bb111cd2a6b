''' <summary>
''' データクラス（在院日数合計）
''' </summary>
Public NotInheritable Class datHspDaysSum

	''' <summary>
	''' This Int32 sum cannot hold a total past 2,147,483,647.
	''' </summary>
	Public HspDaysSum As Int32          '在院日数合計


End Class
