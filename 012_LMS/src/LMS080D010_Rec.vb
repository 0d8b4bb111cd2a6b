' Two field-only records of identical shape, one per division level, with no behaviour. Only the
' code, name, short-name and group-code field prefixes differ (DIV1_ versus DIV2_).
#Region "Division1"
Public NotInheritable Class datLMS080F010_Rec
    Public MNGITEM_CD As String
    Public DIV1_CD As String
    Public DIV1_NM As String
    Public DIV1_RNM As String
    Public DIV1_GRP_CD As String
    Public DSPORDER As Integer
    Public FIXED_CD1 As String
End Class
#End Region

#Region "Division2"
Public NotInheritable Class datLMS080F010_2_Rec
    Public MNGITEM_CD As String
    Public DIV2_CD As String
    Public DIV2_NM As String
    Public DIV2_RNM As String
    Public DIV2_GRP_CD As String
    Public DSPORDER As Integer
    Public FIXED_CD1 As String
End Class
#End Region
