Partial Class MTM_REG_STATUSDataSet
End Class
