Partial Class MTM_PATH_GRPDataSet
End Class
