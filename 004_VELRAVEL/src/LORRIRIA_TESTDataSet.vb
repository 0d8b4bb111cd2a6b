Partial Class LORRIRIA_TESTDataSet
End Class
