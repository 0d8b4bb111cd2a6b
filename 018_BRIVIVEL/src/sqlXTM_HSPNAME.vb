''' <summary>
''' Column names and the query for the XTM_HSPNAME record. TOP 1 with ORDER BY ID returns only the
''' row with the smallest ID, even if the table holds several rows. An empty table returns no row.
''' </summary>
Public Class sqlXTM_HSPNAME
    Public Const itmID As String = "ID"
    Public Const itmHSP_CD As String = "HSP_CD"
    Public Const itmHSP_NM As String = "HSP_NM"
    Public Const itmZIP_CD As String = "ZIP_CD"
    Public Const itmADDRESS_NM As String = "ADDRESS_NM"
    Public Const itmDPM_NM As String = "DPM_NM"
    Public Const itmTELNUMBER As String = "TELNUMBER"
    Public Const itmFAXNUMBER As String = "FAXNUMBER"
    Public Const itmBEDCOUNT As String = "BEDCOUNT"

    Public Const sqlSelHspName_OneRec As String =
      " SELECT TOP 1 ID,HSP_CD,HSP_NM,ZIP_CD,ADDRESS_NM,DPM_NM," _
      & " TELNUMBER,FAXNUMBER,BEDCOUNT,LASTUPDUSER_CD,LASTUPD_DT" _
      & " FROM XTM_HSPNAME" _
      & " ORDER BY ID"
End Class
