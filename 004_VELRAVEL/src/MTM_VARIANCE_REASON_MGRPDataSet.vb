Partial Class MTM_VARIANCE_REASON_MGRPDataSet

    Partial Class MTM_VARIANCE_REASON_MGRPDataTable


    End Class

End Class
