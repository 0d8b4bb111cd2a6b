''' <summary>
''' SQL for the per-screen titles in XTM_LEDGERSHEET_TITLE, keyed by SCREEN_CD and TITLESERIAL_NO.
''' sqlSelTitle lists a screen's titles in number order. For edits, sqlSelLockTitle locks one row,
''' sqlSelTitleMaxNo gives the highest number in use, and the insert, update and delete statements
''' write by the same two-part key.
''' </summary>
Public Class sqlXTM_LEDGERSHEET_TITLE
    Public Const itmSCREEN_CD As String = "SCREEN_CD"
    Public Const itmTITLESERIAL_NO As String = "TITLESERIAL_NO"
    Public Const itmTITLE As String = "TITLE"

    Public Const prmSCREEN_CD As String = "@SCREEN_CD"
    Public Const prmTITLESERIAL_NO As String = "@TITLESERIAL_NO"
    Public Const prmTITLE As String = "@TITLE"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    Public Const sqlSelTitle As String =
      "SELECT TITLESERIAL_NO, TITLE" _
      & " FROM XTM_LEDGERSHEET_TITLE" _
      & " WHERE SCREEN_CD=@SCREEN_CD" _
      & " ORDER BY TITLESERIAL_NO ASC"

    ''' <summary>
    ''' UPDLOCK holds the row until the transaction ends, and NOWAIT makes the read fail at once
    ''' rather than wait if another session already holds it.
    ''' </summary>
    Public Const sqlSelLockTitle As String =
      "SELECT SCREEN_CD, TITLESERIAL_NO, TITLE, LASTUPDUSER_CD, LASTUPD_DT" _
      & " FROM XTM_LEDGERSHEET_TITLE " _
      & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
      & " WHERE SCREEN_CD=@SCREEN_CD AND TITLESERIAL_NO=@TITLESERIAL_NO"

    ''' <summary>
    ''' MAX over no rows yields NULL, so a screen with no titles gives a null TITLESERIAL_NO. With
    ''' titles 1, 2 and 5, the result is 5.
    ''' </summary>
    Public Const sqlSelTitleMaxNo As String =
      "SELECT MAX(TITLESERIAL_NO) AS TITLESERIAL_NO FROM XTM_LEDGERSHEET_TITLE" _
      & " WHERE SCREEN_CD=@SCREEN_CD"

    Public Const sqlInsTitle As String =
      "INSERT INTO XTM_LEDGERSHEET_TITLE(" _
      & " SCREEN_CD," _
      & " TITLESERIAL_NO," _
      & " TITLE," _
      & " LASTUPDUSER_CD," _
      & " LASTUPD_DT) VALUES (" _
      & "@SCREEN_CD," _
      & "@TITLESERIAL_NO," _
      & "@TITLE," _
      & "@LASTUPDUSER_CD," _
      & "@LASTUPD_DT)"

    Public Const sqlUpdTitle As String =
      "UPDATE XTM_LEDGERSHEET_TITLE" _
      & " SET TITLE=@TITLE" _
      & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
      & " ,LASTUPD_DT=@LASTUPD_DT" _
      & " WHERE SCREEN_CD=@SCREEN_CD AND TITLESERIAL_NO=@TITLESERIAL_NO"

    Public Const sqlDelTitle As String =
      "DELETE FROM XTM_LEDGERSHEET_TITLE" _
      & " WHERE SCREEN_CD=@SCREEN_CD AND TITLESERIAL_NO=@TITLESERIAL_NO"
End Class
