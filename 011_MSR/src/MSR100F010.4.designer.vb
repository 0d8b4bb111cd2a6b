Partial Class MSR100F010
    Inherits MSR.MSR000F020

End Class
