Partial Class LORRIRIA_CHDataSet
    Partial Public Class LORRIRIA_CHDataTable
    End Class

End Class
