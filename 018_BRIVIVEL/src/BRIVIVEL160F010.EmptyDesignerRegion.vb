Partial Class BRIVIVEL160F010
    Inherits BRIVIVEL000F010
#Region "Windows Form Designer generated code "
#End Region
End Class
