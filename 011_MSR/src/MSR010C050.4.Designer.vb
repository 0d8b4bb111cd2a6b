Partial Class MSR010C050
	Inherits MSR000C030

End Class
