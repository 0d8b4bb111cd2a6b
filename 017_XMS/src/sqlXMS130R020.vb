' Counts the MTM_MED_AGENCY_GRP rows whose MED_AGENCY_GRP_CD is non-null, returning the count as
' single column CNT.
Imports System.Data.SqlClient
Public NotInheritable Class sqlXMS130R020

    ''' <summary>SELECT文</summary>
    Public Const sqlSel_MTM_MED_AGENCY_GRP_Cnt As String _
        = "SELECT" _
        & " COUNT(MED_AGENCY_GRP_CD) AS CNT" _
        & " FROM MTM_MED_AGENCY_GRP"

End Class
