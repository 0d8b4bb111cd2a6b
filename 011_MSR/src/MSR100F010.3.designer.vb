Partial Class MSR100F010
    Inherits MSR000F020

End Class
