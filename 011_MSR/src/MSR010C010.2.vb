Partial Public Class MSR010C010
    Inherits MSR000C020

End Class
