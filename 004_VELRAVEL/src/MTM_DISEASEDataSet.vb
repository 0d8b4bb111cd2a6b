Partial Class MTM_DISEASEDataSet
End Class
