Partial Public Class MSR010C070
    Inherits MSR000C030

#Region "Controls"
#End Region

End Class
