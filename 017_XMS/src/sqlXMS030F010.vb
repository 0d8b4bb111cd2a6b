' Holds the SQL text, parameter names and result column names for maintaining user accounts and
' their per-function enablement flags. Callers bind values under the prm names and read rows by
' the itm names. They pick statements to lock a user row, to remove a user's rows from XTM_USER
' and many related tables, to update or insert XTM_USER, to insert XTM_USER_DETAIL rows, and to
' list users, detail rows, functions and products. The names containing {0} are format patterns:
' String.Format(prmENABLED_FLG, 1) gives "@ENABLED_FLG1" and String.Format(itmENABLED_FLG, 1)
' gives "ENABLED_FLG1". This is why sqlSel_All aliases u.ENABLED_FLG as ENABLED_FLG1, so all
' twenty flag columns follow one pattern.
Imports System.Data.SqlClient
Public Class sqlXMS030F010
#Region " パラメータ定数 "
    ''' <summary>USER_CD(@USER_CD)</summary>
    Public Const prmUSER_CD As String = "@USER_CD"
    ''' <summary>PASSWORD(@PASSWORD)</summary>
    Public Const prmPASSWORD As String = "@PASSWORD"
    ''' <summary>ENABLED_FLG(@ENABLED_FLG{0})</summary>
    Public Const prmENABLED_FLG As String = "@ENABLED_FLG{0}"
    ''' <summary>ENABLED_FLG(@ENABLED_FLG)</summary>
    Public Const prmENABLED_FLG00 As String = "@ENABLED_FLG"
    ''' <summary>ENABLED_FLG1(@ENABLED_FLG1)</summary>
    Private Const prmENABLED_FLG01 As String = "@ENABLED_FLG1"
    ''' <summary>ENABLED_FLG2(@ENABLED_FLG2)</summary>
    Private Const prmENABLED_FLG02 As String = "@ENABLED_FLG2"
    ''' <summary>ENABLED_FLG3(@ENABLED_FLG3)</summary>
    Private Const prmENABLED_FLG03 As String = "@ENABLED_FLG3"
    ''' <summary>ENABLED_FLG4(@ENABLED_FLG4)</summary>
    Private Const prmENABLED_FLG04 As String = "@ENABLED_FLG4"
    ''' <summary>ENABLED_FLG5(@ENABLED_FLG5)</summary>
    Private Const prmENABLED_FLG05 As String = "@ENABLED_FLG5"
    ''' <summary>ENABLED_FLG6(@ENABLED_FLG6)</summary>
    Private Const prmENABLED_FLG06 As String = "@ENABLED_FLG6"
    ''' <summary>ENABLED_FLG7(@ENABLED_FLG7)</summary>
    Private Const prmENABLED_FLG07 As String = "@ENABLED_FLG7"
    ''' <summary>ENABLED_FLG8(@ENABLED_FLG8)</summary>
    Private Const prmENABLED_FLG08 As String = "@ENABLED_FLG8"
    ''' <summary>ENABLED_FLG9(@ENABLED_FLG9)</summary>
    Private Const prmENABLED_FLG09 As String = "@ENABLED_FLG9"
    ''' <summary>ENABLED_FLG10(@ENABLED_FLG10)</summary>
    Private Const prmENABLED_FLG10 As String = "@ENABLED_FLG10"
    ''' <summary>ENABLED_FLG11(@ENABLED_FLG11)</summary>
    Private Const prmENABLED_FLG11 As String = "@ENABLED_FLG11"
    ''' <summary>ENABLED_FLG12(@ENABLED_FLG12)</summary>
    Private Const prmENABLED_FLG12 As String = "@ENABLED_FLG12"
    ''' <summary>ENABLED_FLG13(@ENABLED_FLG13)</summary>
    Private Const prmENABLED_FLG13 As String = "@ENABLED_FLG13"
    ''' <summary>ENABLED_FLG14(@ENABLED_FLG14)</summary>
    Private Const prmENABLED_FLG14 As String = "@ENABLED_FLG14"
    ''' <summary>ENABLED_FLG15(@ENABLED_FLG15)</summary>
    Private Const prmENABLED_FLG15 As String = "@ENABLED_FLG15"
    ''' <summary>ENABLED_FLG16(@ENABLED_FLG16)</summary>
    Private Const prmENABLED_FLG16 As String = "@ENABLED_FLG16"
    ''' <summary>ENABLED_FLG17(@ENABLED_FLG17)</summary>
    Private Const prmENABLED_FLG17 As String = "@ENABLED_FLG17"
    ''' <summary>ENABLED_FLG18(@ENABLED_FLG18)</summary>
    Private Const prmENABLED_FLG18 As String = "@ENABLED_FLG18"
    ''' <summary>ENABLED_FLG19(@ENABLED_FLG19)</summary>
    Private Const prmENABLED_FLG19 As String = "@ENABLED_FLG19"
    ''' <summary>ENABLED_FLG20(@ENABLED_FLG20)</summary>
    Private Const prmENABLED_FLG20 As String = "@ENABLED_FLG20"
    ''' <summary>DETAIL_FLG(@DETAIL_FLG)</summary>
    Public Const prmDETAIL_FLG As String = "@DETAIL_FLG"
    ''' <summary>LASTUPDUSER_CD(@LASTUPDUSER_CD)</summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>LASTUPD_DT(@LASTUPD_DT)</summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    ''' <summary>PRD_NO(@PRD_NO)</summary>
    Public Const prmPRD_NO As String = "@PRD_NO"
    ''' <summary>FNC_NO(@FNC_NO)</summary>
    Public Const prmFNC_NO As String = "@FNC_NO"
#End Region
#Region " 項目定数 "
    ''' <summary>USER_CD(データセットアイテム項目)</summary>
    Public Const itmUSER_CD As String = "USER_CD"
    ''' <summary>PASSWORD(データセットアイテム項目)</summary>
    Public Const itmPASSWORD As String = "PASSWORD"
    ''' <summary>ENABLED_FLG(データセットアイテム項目)</summary>
    Public Const itmENABLED_FLG As String = "ENABLED_FLG{0}"
    ''' <summary>ENABLED_FLG(データセットアイテム項目)</summary>
    Public Const itmENABLEDMEISAI_FLG As String = "ENABLED_FLG"
    ''' <summary>DETAIL_FLG(データセットアイテム項目)</summary>
    Public Const itmDETAIL_FLG As String = "DETAIL_FLG"
    ''' <summary>PRD_NO(データセットアイテム項目)</summary>
    Public Const itmPRD_NO As String = "PRD_NO"
    ''' <summary>PRD_NM(データセットアイテム項目)</summary>
    Public Const itmPRD_NM As String = "PRD_NM"
    ''' <summary>FNC_NO(データセットアイテム項目)</summary>
    Public Const itmFNC_NO As String = "FNC_NO"
    ''' <summary>FNC_NM(データセットアイテム項目)</summary>
    Public Const itmFNC_NM As String = "FNC_NM"
    ''' <summary>STAFF_CD(データセットアイテム項目)</summary>
    Public Const itmSTAFF_CD As String = "STAFF_CD"
    ''' <summary>STAFF_NM(データセットアイテム項目)</summary>
    Public Const itmSTAFF_NM As String = "STAFF_NM"
#End Region
#Region " 更新 "
    '編集画面表示SQL
    ''' <summary>レコードロック</summary>
    Public Const sqlSel4Upd_PKey As String _
        = "SELECT USER_CD" _
        & " FROM XTM_USER " _
        & " WITH(UPDLOCK,ROWLOCK,NOWAIT) " _
        & " WHERE USER_CD=" & prmUSER_CD

    '削除SQL
    ''' <summary>DELETE文</summary>
    Public Const sqlDel As String _
        = "DELETE FROM XTM_USER" _
        & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_XTM_USER As String _
        = "DELETE FROM XTM_USER" _
        & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_XTM_PREMISES As String _
        = "DELETE FROM XTM_PREMISES" _
        & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_XTM_SELECTLIST As String _
        = "DELETE FROM XTM_SELECTLIST" _
        & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_QUAVOTEC_LASTVALUE As String _
        = "DELETE FROM QUAVOTEC_LASTVALUE" _
        & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_LTI_MNGITEM_RETVALUE As String _
    = "DELETE FROM LTI_MNGITEM_RETVALUE" _
    & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_LTT_RESULT_DSP As String _
    = "DELETE FROM LTT_RESULT_DSP" _
    & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_LTT_RESULT_DSP2 As String _
    = "DELETE FROM LTT_RESULT_DSP2" _
    & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_LTT_RESULT_INFO As String _
       = "DELETE FROM LTT_RESULT_INFO" _
       & " WHERE USER_CD=" & prmUSER_CD
    ''' <summary>DELETE文</summary>
    Public Const sqlDel_LTW_SEARCH_WORK As String _
   = "DELETE FROM LTW_SEARCH_WORK" _
   & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_LTT_SEARCH_CNT_INFO As String _
    = "DELETE FROM LTT_SEARCH_CNT_INFO" _
    & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_MTT_SEARCH_INFO As String _
    = "DELETE FROM MTT_SEARCH_INFO" _
    & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_MTT_SEARCH_RESULT As String _
    = "DELETE FROM MTT_SEARCH_RESULT" _
    & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_MTT_SEARCH_CTRL As String _
    = "DELETE FROM MTT_SEARCH_CTRL" _
    & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_MTT_SEARCH_CND As String _
    = "DELETE FROM MTT_SEARCH_CND" _
    & " WHERE USER_CD=" & prmUSER_CD

    ''' <summary>DELETE文</summary>
    Public Const sqlDel_XTM_USER_DETAIL As String _
    = "DELETE FROM XTM_USER_DETAIL" _
    & " WHERE USER_CD=" & prmUSER_CD

    '更新SQL　パスワード再設定仕様変更対応（PasswordCheck001）
    ''' <summary>UPDATE文</summary>
    Public Const sqlUpdPassUpd As String _
    = "UPDATE XTM_USER" _
    & " SET " _
    & "ENABLED_FLG" _
    & "       = CASE" _
    & " WHEN " & prmENABLED_FLG01 & " IS NULL" _
    & " THEN ENABLED_FLG" _
    & "   ELSE " & prmENABLED_FLG01 _
    & " END," _
    & "ENABLED_FLG2" _
    & "      = CASE" _
    & " WHEN " & prmENABLED_FLG02 & " IS NULL" _
    & " THEN ENABLED_FLG2" _
    & "  ELSE " & prmENABLED_FLG02 _
    & " END," _
    & "ENABLED_FLG3" _
    & "      = CASE" _
    & " WHEN " & prmENABLED_FLG03 & " IS NULL" _
    & " THEN ENABLED_FLG3" _
    & "  ELSE " & prmENABLED_FLG03 _
    & " END," _
    & "ENABLED_FLG4" _
    & "      = CASE" _
    & " WHEN " & prmENABLED_FLG04 & " IS NULL" _
    & " THEN ENABLED_FLG4" _
    & "  ELSE " & prmENABLED_FLG04 _
    & " END," _
    & "ENABLED_FLG5" _
    & "      = CASE" _
    & " WHEN " & prmENABLED_FLG05 & " IS NULL" _
    & " THEN ENABLED_FLG5" _
    & "  ELSE " & prmENABLED_FLG05 _
    & " END," _
    & "ENABLED_FLG6" _
    & "      = CASE" _
    & " WHEN " & prmENABLED_FLG06 & " IS NULL" _
    & " THEN ENABLED_FLG6" _
    & "  ELSE " & prmENABLED_FLG06 _
    & " END," _
    & "ENABLED_FLG7" _
    & "      = CASE" _
    & " WHEN " & prmENABLED_FLG07 & " IS NULL" _
    & " THEN ENABLED_FLG7" _
    & "  ELSE " & prmENABLED_FLG07 _
    & " END," _
    & "ENABLED_FLG8" _
    & "      = CASE" _
    & " WHEN " & prmENABLED_FLG08 & " IS NULL" _
    & " THEN ENABLED_FLG8" _
    & "  ELSE " & prmENABLED_FLG08 _
    & " END," _
    & "ENABLED_FLG9" _
    & "      = CASE" _
    & " WHEN " & prmENABLED_FLG09 & " IS NULL" _
    & " THEN ENABLED_FLG9" _
    & "  ELSE " & prmENABLED_FLG09 _
    & " END," _
    & "ENABLED_FLG10" _
    & "     = CASE" _
    & " WHEN " & prmENABLED_FLG10 & " IS NULL" _
    & " THEN ENABLED_FLG10" _
    & " ELSE " & prmENABLED_FLG10 _
    & " END," _
    & "ENABLED_FLG11" _
    & "     = CASE" _
    & " WHEN " & prmENABLED_FLG11 & " IS NULL" _
    & " THEN ENABLED_FLG11" _
    & " ELSE " & prmENABLED_FLG11 _
    & " END," _
    & "ENABLED_FLG12" _
    & "     = CASE" _
    & " WHEN " & prmENABLED_FLG12 & " IS NULL" _
    & " THEN ENABLED_FLG12" _
    & " ELSE " & prmENABLED_FLG12 _
    & " END," _
    & "ENABLED_FLG13" _
    & "     = CASE" _
    & " WHEN " & prmENABLED_FLG13 & " IS NULL" _
    & " THEN ENABLED_FLG13" _
    & " ELSE " & prmENABLED_FLG13 _
    & " END," _
    & "ENABLED_FLG14" _
     & "     = CASE" _
     & " WHEN " & prmENABLED_FLG14 & " IS NULL" _
     & " THEN ENABLED_FLG14" _
     & " ELSE " & prmENABLED_FLG14 _
     & " END," _
     & "ENABLED_FLG15" _
     & "     = CASE" _
     & " WHEN " & prmENABLED_FLG15 & " IS NULL" _
     & " THEN ENABLED_FLG15" _
     & " ELSE " & prmENABLED_FLG15 _
     & " END," _
     & "ENABLED_FLG16" _
     & "     = CASE" _
     & " WHEN " & prmENABLED_FLG16 & " IS NULL" _
     & " THEN ENABLED_FLG16" _
     & " ELSE " & prmENABLED_FLG16 _
     & " END," _
     & "ENABLED_FLG17" _
     & "     = CASE" _
     & " WHEN " & prmENABLED_FLG17 & " IS NULL" _
     & " THEN ENABLED_FLG17" _
     & " ELSE " & prmENABLED_FLG17 _
     & " END," _
     & "ENABLED_FLG18" _
     & "     = CASE" _
     & " WHEN " & prmENABLED_FLG18 & " IS NULL" _
     & " THEN ENABLED_FLG18" _
     & " ELSE " & prmENABLED_FLG18 _
     & " END," _
       & "ENABLED_FLG19" _
     & vbTab & vbTab & "= CASE" _
     & " WHEN " & prmENABLED_FLG19 & " IS NULL" _
     & " THEN ENABLED_FLG19" _
     & " ELSE " & prmENABLED_FLG19 _
     & " END," _
       & "ENABLED_FLG20" _
     & vbTab & vbTab & "= CASE" _
     & " WHEN " & prmENABLED_FLG20 & " IS NULL" _
     & " THEN ENABLED_FLG20" _
     & " ELSE " & prmENABLED_FLG20 _
     & " END," _
     & "DETAIL_FLG" _
     & vbTab & vbTab & "= CASE" _
     & " WHEN " & prmDETAIL_FLG & vbTab & " IS NULL" _
     & " THEN DETAIL_FLG" _
     & vbTab & "ELSE " & prmDETAIL_FLG _
     & " END," _
    & "PASSWORD" _
    & vbTab & vbTab & vbTab & "= CASE" _
    & " WHEN " & prmPASSWORD & " IS NULL" _
    & " THEN PASSWORD" _
    & vbTab & vbTab & "  ELSE " & prmPASSWORD _
    & " END," _
    & "LASTPASSWDUPD_DT" _
    & vbTab & "= CASE" _
    & " WHEN " & prmPASSWORD & " IS NULL" _
    & " THEN LASTPASSWDUPD_DT" _
    & " ELSE " & prmLASTUPD_DT _
    & " END," _
   & "LASTUPDUSER_CD" _
   & vbTab & "= " & prmLASTUPDUSER_CD & "," _
   & "LASTUPD_DT" _
   & vbTab & vbTab & "= " & prmLASTUPD_DT _
    & " WHERE USER_CD" _
    & vbTab & vbTab & vbTab & "= " & prmUSER_CD
#End Region

#Region " 追加 "
    ''' <summary>INSERT文</summary>
    Public Const sqlIns As String _
        = "INSERT INTO XTM_USER" _
        & " ( USER_CD" _
        & ",PASSWORD" _
        & ",ENABLED_FLG" _
        & ",  ENABLED_FLG2" _
        & ", ENABLED_FLG3" _
        & ", ENABLED_FLG4" _
        & ", ENABLED_FLG5" _
        & ",ENABLED_FLG6" _
        & ", ENABLED_FLG7" _
        & ", ENABLED_FLG8" _
        & ", ENABLED_FLG9" _
        & ", ENABLED_FLG10" _
        & ",ENABLED_FLG11" _
        & ",ENABLED_FLG12" _
        & ",ENABLED_FLG13" _
        & ",ENABLED_FLG14" _
        & ",ENABLED_FLG15" _
        & ",ENABLED_FLG16" _
        & ",ENABLED_FLG17" _
        & ",ENABLED_FLG18" _
        & ",ENABLED_FLG19" _
        & ",ENABLED_FLG20" _
        & ",DETAIL_FLG" _
        & ",LASTPASSWDUPD_DT" _
        & ",LASTUPDUSER_CD" _
        & ",LASTUPD_DT)" _
        & " VALUES ( " _
        & prmUSER_CD _
        & "," & prmPASSWORD _
        & "," & prmENABLED_FLG01 _
        & "," & prmENABLED_FLG02 _
        & "," & prmENABLED_FLG03 _
        & "," & prmENABLED_FLG04 _
        & "," & prmENABLED_FLG05 _
        & "," & prmENABLED_FLG06 _
        & "," & prmENABLED_FLG07 _
        & "," & prmENABLED_FLG08 _
        & "," & prmENABLED_FLG09 _
        & "," & prmENABLED_FLG10 _
        & "," & prmENABLED_FLG11 _
        & "," & prmENABLED_FLG12 _
        & "," & prmENABLED_FLG13 _
        & "," & prmENABLED_FLG14 _
        & "," & prmENABLED_FLG15 _
        & "," & prmENABLED_FLG16 _
        & "," & prmENABLED_FLG17 _
        & "," & prmENABLED_FLG18 _
        & "," & prmENABLED_FLG19 _
        & "," & prmENABLED_FLG20 _
        & "," & prmDETAIL_FLG _
        & "," & prmLASTUPD_DT _
        & "," & prmLASTUPDUSER_CD _
        & "," & prmLASTUPD_DT & ")"

    ''' <summary>INSERT文</summary>
    Public Const sqlIns_Detail As String _
    = "INSERT INTO XTM_USER_DETAIL" _
    & " ( USER_CD" _
    & ",FNC_NO" _
    & ",ENABLED_FLG" _
    & ",LASTUPDUSER_CD" _
    & ",LASTUPD_DT)" _
    & " VALUES ( " _
    & prmUSER_CD _
    & "," & prmFNC_NO _
    & "," & prmENABLED_FLG00 _
    & "," & prmLASTUPDUSER_CD _
    & "," & prmLASTUPD_DT & ")"
#End Region

#Region " 参照 "
    ''' <summary>SELECT文</summary>
    Public Const sqlSel_All As String _
      = "SELECT " _
      & " u.USER_CD" _
      & ",s.STAFF_NM" _
      & ",u.ENABLED_FLG AS ENABLED_FLG1" _
      & " ,u.ENABLED_FLG2" _
      & ", u.ENABLED_FLG3" _
      & ", u.ENABLED_FLG4" _
      & ", u.ENABLED_FLG5" _
      & ",u.ENABLED_FLG6" _
      & ", u.ENABLED_FLG7" _
      & ", u.ENABLED_FLG8" _
      & ", u.ENABLED_FLG9" _
      & ", u.ENABLED_FLG10" _
      & ",u.ENABLED_FLG11" _
      & ",u.ENABLED_FLG12" _
      & ",u.ENABLED_FLG13" _
      & ",u.ENABLED_FLG14" _
      & ",u.ENABLED_FLG15" _
      & ",u.ENABLED_FLG16" _
      & ",u.ENABLED_FLG17" _
      & ",u.ENABLED_FLG18" _
      & ",u.ENABLED_FLG19" _
      & ",u.ENABLED_FLG20" _
      & ",u.DETAIL_FLG" _
      & ",u.LASTLOGIN_DT" _
      & ",u.LASTPASSWDUPD_DT" _
      & " FROM XTM_USER AS u " _
      & " LEFT JOIN XTM_STAFF AS s" _
      & " ON u.USER_CD = s.STAFF_CD" _
      & " ORDER BY" _
      & " u.USER_CD "

    ''' <summary>SELECT文</summary>
    Public Const sqlSel_AllMeisai As String _
    = " SELECT " _
    & " USER_CD" _
    & ", FNC_NO" _
    & ", ENABLED_FLG " _
    & " FROM XTM_USER_DETAIL " _
    & " WHERE " _
    & " USER_CD = @USER_CD"
    ''' <summary>SELECT文</summary>
    Public Const sqlSel_Function As String _
      = "SELECT" _
      & " FNC_NO" _
      & ",FNC_NM" _
      & ",PRD_NO " _
      & " FROM XTM_FUNCTION" _
      & " WHERE PRD_NO = @PRD_NO" _
      & " ORDER BY DSPORDER, FNC_NO"

    ''' <summary>SELECT文</summary>
    Public Const sqlSel_Product As String _
     = "SELECT" _
     & " PRD_NO" _
     & ",PRD_NM" _
     & " FROM XTM_PRODUCT" _
     & " ORDER BY DSPORDER, PRD_NO"
#End Region

End Class
