Partial Class QUAVOTEC_BASICINFODataSet
    Partial Class QUAVOTEC_BASICINFODataTable

    End Class

End Class
