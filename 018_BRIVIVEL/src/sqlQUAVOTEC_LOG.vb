Public NotInheritable Class sqlQUAVOTEC_LOG

    Public Const prmFrom_LOG_DT As String = "@FROM_LOG_DT"
    Public Const prmTo_LOG_DT As String = "@TO_LOG_DT"

    ''' <summary>
    ''' On an empty log this still returns one row, with MIN_DATE NULL.
    ''' </summary>
    Public Const sqlSel_MinimumDate As String =
      "SELECT MIN(LASTUPD_DT) AS MIN_DATE " _
      & "FROM QUAVOTEC_LOG "
    ''' <summary>
    ''' BETWEEN includes both ends, so rows stamped exactly at either bound are selected.
    ''' </summary>
    Public Const sqlSel_Between As String =
      "SELECT HOST_NM,LOG_DT,SERIAL_NO,LOGIN_DT,PUTGRP_NO,USER_CD,LOG_MODE,DLL_CD,FNC_CD,FNC_POS,PRD_NM,FNC_NM,ACTION_NM,LASTUPD_DT " _
      & "FROM QUAVOTEC_LOG " _
      & "WHERE LASTUPD_DT BETWEEN @FROM_LOG_DT AND @TO_LOG_DT"
    Public Const sqlDel As String =
      "DELETE QUAVOTEC_LOG " _
      & "WHERE LASTUPD_DT BETWEEN @FROM_LOG_DT AND @TO_LOG_DT"
    Public Const sqlDeldate As String =
      "DELETE QUAVOTEC_LOG " _
      & "WHERE LASTUPD_DT >= @FROM_LOG_DT"


End Class
