Public Class sqlXTM_PRINTSETTING_ACCESS

    Public Const prmSCREEN_CD As String = "@SCREEN_CD"
    Public Const prmLEDGERSHEET_CD As String = "@LEDGERSHEET_CD"

    ''' <summary>
    ''' Reads one layout by screen and ledger sheet code. No match returns no row.
    ''' </summary>
    Public Const sqlOneRec As String =
      " SELECT SCREEN_CD, LEDGERSHEET_CD, FILE_NM, REPORT_NM, NUMBERPRINTED FROM XTM_PRINTSETTING_ACCESS" _
      & " WHERE SCREEN_CD=@SCREEN_CD AND LEDGERSHEET_CD=@LEDGERSHEET_CD"

End Class
