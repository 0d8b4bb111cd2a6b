Partial Class MTM_HSP_AIMDataSet
    Partial Class MTM_HSP_AIMDataTable

    End Class

End Class
