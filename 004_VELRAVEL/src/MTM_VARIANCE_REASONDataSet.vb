Partial Class MTM_VARIANCE_REASONDataSet
    Partial Public Class MTM_VARIANCE_REASONDataTable

    End Class
End Class
