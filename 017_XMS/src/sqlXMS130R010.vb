' Counts the MTM_MED_AGENCY rows whose MED_AGENCY_CD is non-null, returning the count as column
' CNT.
Imports System.Data.SqlClient
Public NotInheritable Class sqlXMS130R010

    ''' <summary>SELECT文</summary>
    Public Const sqlSel_MTM_MED_AGENCY_Cnt As String _
        = "SELECT" _
        & " COUNT(MED_AGENCY_CD) AS CNT" _
        & " FROM MTM_MED_AGENCY"

End Class
