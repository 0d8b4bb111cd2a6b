Partial Class MTM_HSP_CNLDataSet

End Class
