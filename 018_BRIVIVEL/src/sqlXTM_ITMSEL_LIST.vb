''' <summary>
''' Holds the SQL texts and parameter names for per-user item choices on a screen's grid.
''' XTM_ITEMLIST lists the items a screen and grid offer. XTM_SELECTLIST keeps one user's CHKSTATE
''' and DSPORDER for each KEY_NO. Because the delete clears a user's whole set for a screen and
''' grid, deleting and then inserting one row per KEY_NO replaces the saved set instead of adding
''' duplicates.
''' </summary>
Public Class sqlXTM_ITMSEL_LIST

    Public Const prmSCREEN_CD As String = "@SCREE_CD"
    Public Const prmUSER_CD As String = "@USER_CD"
    Public Const prmGRID_CD As String = "@GRID_CD"
    Public Const prmKEY_NO As String = "@KEY_NO"
    Public Const prmCHKSTATE As String = "@CHKSTATE"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"


    ''' <summary>
    ''' Reads the items offered for a screen and grid with their display names, regardless of user.
    ''' </summary>
    Public Const sqlSelXTM_ITEMLIST As String =
      "SELECT SCREEN_CD, GRID_CD, KEY_NO, DSP_NM, CHKSTATE, DSPORDER" _
      & " FROM XTM_ITEMLIST" _
      & " WHERE SCREEN_CD=@SCREE_CD AND GRID_CD=@GRID_CD" _
      & " ORDER BY DSPORDER"
    ''' <summary>
    ''' Reads one user's saved choices for a screen and grid. If the user has saved nothing, the
    ''' result is empty.
    ''' </summary>
    Public Const sqlSelXTM_SELECTLIST As String =
      "SELECT USER_CD, SCREEN_CD, GRID_CD, KEY_NO, CHKSTATE, DSPORDER" _
      & " FROM XTM_SELECTLIST" _
      & " WHERE USER_CD=@USER_CD AND SCREEN_CD=@SCREE_CD AND GRID_CD=@GRID_CD" _
      & " ORDER BY DSPORDER"
    ''' <summary>
    ''' Removes all of one user's rows for a grid, not a single KEY_NO.
    ''' </summary>
    Public Const sqlDelXTM_SELECTLIST As String =
      "DELETE FROM XTM_SELECTLIST" _
      & " WHERE USER_CD=@USER_CD AND SCREEN_CD=@SCREE_CD AND GRID_CD=@GRID_CD"

    ''' <summary>
    ''' Every parameter must be bound. LASTUPDUSER_CD and LASTUPD_DT come from the caller's values.
    ''' </summary>
    Public Const sqlInsXTM_SELECTLIST As String =
       "INSERT INTO XTM_SELECTLIST (" _
     & "USER_CD" _
     & " ,SCREEN_CD" _
     & " ,GRID_CD" _
     & " ,KEY_NO" _
     & " ,CHKSTATE" _
     & " ,DSPORDER" _
     & " ,LASTUPDUSER_CD" _
     & " ,LASTUPD_DT" _
     & ")" _
     & " VALUES (" _
     & "@USER_CD" _
     & " ,@SCREE_CD" _
     & " ,@GRID_CD" _
     & " ,@KEY_NO" _
     & " ,@CHKSTATE" _
     & " ,@DSPORDER" _
     & " ,@LASTUPDUSER_CD" _
     & " ,@LASTUPD_DT" _
     & ")"

End Class
