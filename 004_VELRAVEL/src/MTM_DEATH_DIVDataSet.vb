Partial Class MTM_DEATH_DIVDataSet
End Class
