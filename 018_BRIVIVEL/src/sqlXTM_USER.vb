''' <summary>
''' Holds column names, parameter names and queries for the user table and its per-function detail
''' table. sqlGetAuthority reads the password, twenty enabled flags and DETAIL_FLG for one user.
''' sqlGetAuthorityMeisai reads one user's enabled flag for one function number. sqlSelUser fetches
''' the password and its last-change date. sqlSelUserUpd_PKey locks the row for an update.
''' </summary>
Public Class sqlXTM_USER

    '****************************************************************************

    ' 項目定数定義                                                              *

    '****************************************************************************

    Public Const itmUSER_CD As String = "USER_CD"

    Public Const itmPASSWORD As String = "PASSWORD"

    ''' <summary>
    ''' The flag names run from ENABLED_FLG to ENABLED_FLG20; the first one has no number suffix, so
    ''' a loop that builds these names has to treat it separately.
    ''' </summary>
    Public Const itmENABLED_FLG As String = "ENABLED_FLG"
    Public Const itmENABLED_FLG2 As String = "ENABLED_FLG2"
    Public Const itmENABLED_FLG3 As String = "ENABLED_FLG3"
    Public Const itmENABLED_FLG4 As String = "ENABLED_FLG4"
    Public Const itmENABLED_FLG5 As String = "ENABLED_FLG5"
    Public Const itmENABLED_FLG6 As String = "ENABLED_FLG6"
    Public Const itmENABLED_FLG7 As String = "ENABLED_FLG7"
    Public Const itmENABLED_FLG8 As String = "ENABLED_FLG8"
    Public Const itmENABLED_FLG9 As String = "ENABLED_FLG9"
    Public Const itmENABLED_FLG10 As String = "ENABLED_FLG10"

    Public Const itmENABLED_FLG11 As String = "ENABLED_FLG11"
    Public Const itmENABLED_FLG12 As String = "ENABLED_FLG12"
    Public Const itmENABLED_FLG13 As String = "ENABLED_FLG13"
    Public Const itmENABLED_FLG14 As String = "ENABLED_FLG14"
    Public Const itmENABLED_FLG15 As String = "ENABLED_FLG15"
    Public Const itmENABLED_FLG16 As String = "ENABLED_FLG16"
    Public Const itmENABLED_FLG17 As String = "ENABLED_FLG17"
    Public Const itmENABLED_FLG18 As String = "ENABLED_FLG18"
    Public Const itmENABLED_FLG19 As String = "ENABLED_FLG19"
    Public Const itmENABLED_FLG20 As String = "ENABLED_FLG20"


    ''' <summary>
    ''' DETAIL_FLG is read together with the twenty flags in sqlGetAuthority. The detail table
    ''' itself is queried only through sqlGetAuthorityMeisai.
    ''' </summary>
    Public Const itmDETAIL_FLG As String = "DETAIL_FLG"


    '****************************************************************************

    ' 更新パラメタ                                                              *

    '****************************************************************************

    Public Const prmUSER_CD As String = "@" & sqlXTM_USER.itmUSER_CD
    ''' <summary>
    ''' Unlike prmUSER_CD, this name is written out directly rather than built from an itm constant,
    ''' and it is used only by sqlGetAuthorityMeisai.
    ''' </summary>
    Public Const prmFNC_NO As String = "@FNC_NO"


    '****************************************************************************

    ' 検索SQL                                                                    *

    '****************************************************************************


    ''' <summary>
    ''' ユーザー権利情報取得SQL
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlGetAuthority As String = "SELECT USER_CD, PASSWORD, ENABLED_FLG,ENABLED_FLG2,ENABLED_FLG3,ENABLED_FLG4,ENABLED_FLG5 " & _
                                                                                                          ",ENABLED_FLG6,ENABLED_FLG7,ENABLED_FLG8,ENABLED_FLG9,ENABLED_FLG10 " & _
                                                                                                          ",ENABLED_FLG11,ENABLED_FLG12,ENABLED_FLG13,ENABLED_FLG14,ENABLED_FLG15 " & _
                                                                                                          ",ENABLED_FLG16,ENABLED_FLG17,ENABLED_FLG18,ENABLED_FLG19,ENABLED_FLG20 " & _
                                                                                                          ",DETAIL_FLG FROM XTM_USER WHERE USER_CD=" & sqlXTM_USER.prmUSER_CD

    ''' <summary>
    ''' ユーザー権利情報取得SQL
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlGetAuthorityMeisai As String = "SELECT USER_CD, FNC_NO, ENABLED_FLG FROM XTM_USER_DETAIL  WHERE USER_CD=" & sqlXTM_USER.prmUSER_CD & " AND FNC_NO=" & sqlXTM_USER.prmFNC_NO

    Public Const sqlSelUser As String = "SELECT" & _
                                                                                         " PASSWORD, LASTPASSWDUPD_DT" & _
                                                                                  " FROM XTM_USER" & _
                                                                                  " WHERE USER_CD=" & sqlXTM_USER.prmUSER_CD


    ''' <summary>
    ''' This query returns only the first five flags plus the last-change date, matching the fields
    ''' of datXTM_USER_REC. In SQL Server, UPDLOCK with ROWLOCK takes an update lock on just this
    ''' row and holds it until the transaction ends, so it must run inside the transaction that does
    ''' the update. NOWAIT makes the query fail at once if the row is already locked, instead of
    ''' waiting.
    ''' </summary>
    Public Const sqlSelUserUpd_PKey As String = "SELECT" & _
                                                                                         " USER_CD,PASSWORD,ENABLED_FLG,ENABLED_FLG2,ENABLED_FLG3,ENABLED_FLG4,ENABLED_FLG5" & _
                                                                                         ",LASTPASSWDUPD_DT" & _
                                                                                  " FROM XTM_USER" & _
                                                                                         "  WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                                                                                  " WHERE USER_CD=" & sqlXTM_USER.prmUSER_CD

End Class
