Partial Class MSR110F010
    Inherits MSR.MSR000F020

End Class
