''' <summary>
''' データクラス(sumMedCost)
''' </summary>
Public NotInheritable Class datSumCost
	''' <summary>
	''' This Int32 sum cannot hold a total over 2,147,483,647.
	''' </summary>
	Public sumCost As Int32
End Class
