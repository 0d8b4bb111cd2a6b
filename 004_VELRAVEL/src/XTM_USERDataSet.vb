Partial Class XTM_USERDataSet
End Class
