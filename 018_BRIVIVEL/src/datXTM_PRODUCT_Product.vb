''' <summary>
''' Holds one product record. The Integer fields start at 0, the String fields start at Nothing, and
''' the dates start at their default value.
''' </summary>
Public NotInheritable Class datXTM_PRODUCT_Product

    Public PRD_NO As Integer = Nothing

    Public REQ_ACTIVATION As Integer = Nothing

    Public LIC_NUM As Integer = Nothing

    Public HASH_CD As String = Nothing

    Public PRD_START_DT As Date

    Public PRD_END_DT As Date

    Public ACT_HASH_CD As String = Nothing

End Class
