Partial Class LORRIRIA_OPEDataSet
End Class
