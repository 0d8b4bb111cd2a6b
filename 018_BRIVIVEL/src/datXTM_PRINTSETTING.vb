''' <summary>
''' Two print-setting row holders that share SCREEN_CD, LEDGERSHEET_CD, FILE_NM and NUMBERPRINTED.
''' This one carries REPORT_NM and matches the columns of sqlXTM_PRINTSETTING_ACCESS.sqlOneRec.
''' </summary>
Public NotInheritable Class datXTM_PRINTSETTING_ACCESS_OneRec

    Public SCREEN_CD As String = Nothing
    Public LEDGERSHEET_CD As String = Nothing
    Public FILE_NM As String = Nothing
    Public REPORT_NM As String = Nothing
    Public NUMBERPRINTED As Integer

End Class

''' <summary>
''' Excel variant, with SHEET_NM in place of REPORT_NM.
''' </summary>
Public NotInheritable Class datXTM_PRINTSETTING_EXCEL_OneRec

    Public SCREEN_CD As String = Nothing
    Public LEDGERSHEET_CD As String = Nothing
    Public FILE_NM As String = Nothing
    Public SHEET_NM As String = Nothing
    Public NUMBERPRINTED As Integer

End Class
