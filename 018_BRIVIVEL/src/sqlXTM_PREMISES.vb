''' <summary>
''' Column names, parameter names and the single-row query for XTM_PREMISES. The query needs all
''' four parameters bound, and its columns line up field for field with datPremises_OneRec. The itm
''' constants cover every selected column except LASTUPDUSER_CD and LASTUPD_DT.
''' </summary>
Public Class sqlXTM_PREMISES

    Public Const itmSCREEN_CD As String = "SCREEN_CD"
    Public Const itmSCREEN_DISCRIMI_NO As String = "SCREEN_DISCRIMI_NO"
    Public Const itmUSER_CD As String = "USER_CD"
    Public Const itmTITLE_NO As String = "TITLE_NO"
    Public Const itmTITLE_NM As String = "TITLE_NM"
    Public Const itmCOMMENT_TOP As String = "COMMENT_TOP"
    Public Const itmCOMMENT_LEFT As String = "COMMENT_LEFT"
    Public Const itmCOMMENT_RIGHT As String = "COMMENT_RIGHT"
    Public Const itmCOMMENT1 As String = "COMMENT1"
    Public Const itmCOMMENT2 As String = "COMMENT2"
    Public Const itmSELECT_FLG As String = "SELECT_FLG"

    Public Const prmSCREEN_CD As String = "@SCREEN_CD"
    Public Const prmSCREEN_DISCRIMI_NO As String = "@SCREEN_DISCRIMI_NO"
    Public Const prmUSER_CD As String = "@USER_CD"
    Public Const prmSELECT_FLG As String = "@SELECT_FLG"

    ''' <summary>
    ''' Uses equality on SCREEN_CD, SCREEN_DISCRIMI_NO, USER_CD and SELECT_FLG with no TOP, so every
    ''' matching row is returned. When nothing matches, the result has no rows.
    ''' </summary>
    Public Const sqlSelPremises_OneRec As String =
      " SELECT SCREEN_CD,SCREEN_DISCRIMI_NO,USER_CD,TITLE_NO,TITLE_NM," _
      & " COMMENT_TOP,COMMENT_LEFT,COMMENT_RIGHT,COMMENT1,COMMENT2,SELECT_FLG," _
      & " LASTUPDUSER_CD,LASTUPD_DT" _
      & " FROM XTM_PREMISES" _
      & " WHERE SCREEN_CD=@SCREEN_CD AND SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO" _
      & " AND USER_CD=@USER_CD AND SELECT_FLG=@SELECT_FLG"

End Class
