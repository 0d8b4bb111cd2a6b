''' <summary>
''' ログファイル
''' </summary>
Public NotInheritable Class datLog
    ''' <summary>
    ''' The numbering follows the QUAVOTEC_LOG column order used by insSql and selSql.
    ''' </summary>
    Public HOST_NM As String = Nothing          '① HOST NAME
    Public LOG_DT As Date                       '② LOG DATE
    Public SERIAL_NO As Integer                 '③ LOG SERIAL NO
    Public LOGIN_DT As Date                     '④ LOGIN DATE
    Public PUTGRP_NO As Integer                 '⑤ PUTGROUP CODE
    Public USER_CD As String = Nothing          '⑥ USER CODE
    Public LOG_MODE As String = Nothing         '⑦ LOG MODE
    Public DLL_CD As String = Nothing           '⑧ DLL CODE
    Public FNC_CD As String = Nothing           '⑨ FUNCTION CODE
    Public FNC_POS As String = Nothing          '⑩ FUNCTION POSITION
    Public PRD_NM As String = Nothing           '⑪ PRODUCT NAME
    Public FNC_NM As String = Nothing           '⑫ FUNCTION NAME
    Public ACTION_NM As String = Nothing        '⑬ ACTION NAME
    Public LASTUPD_DT As Date                   '⑭ LASTUPD_DT
End Class
''' <summary>
''' ログＤＢクラス
''' </summary>
Public NotInheritable Class sqlLog
    ''' <summary>
    ''' Each name must match a placeholder in insSql or selSql when parameters are bound.
    ''' </summary>
    Public Const p01HOST_NM As String = "@HOST_NM"
    Public Const p02LOG_DT As String = "@LOG_DT"
    Public Const p03SERIAL_NO As String = "@SERIAL_NO"
    Public Const p04LOGIN_DT As String = "@LOGIN_DT"
    Public Const p05PUTGRP_NO As String = "@PUTGRP_NO"
    Public Const p06USER_CD As String = "@USER_CD"
    Public Const p07LOG_MODE As String = "@LOG_MODE"
    Public Const p08DLL_CD As String = "@DLL_CD"
    Public Const p09FNC_CD As String = "@FNC_CD"
    Public Const p10FNC_POS As String = "@FNC_POS"
    Public Const p11PRD_NM As String = "@PRD_NM"
    Public Const p12FNC_NM As String = "@FNC_NM"
    Public Const p13ACTION_NM As String = "@ACTION_NM"

    ''' <summary>
    ''' The column list and the VALUES list must keep the same count and order. LASTUPD_DT is not
    ''' written here, so its value comes from the table.
    ''' </summary>
    Public Const insSql As String = _
    "INSERT INTO QUAVOTEC_LOG " & _
    "(" & _
    "HOST_NM," & _
    "LOG_DT," & _
    "SERIAL_NO," & _
    "LOGIN_DT," & _
    "PUTGRP_NO," & _
    "USER_CD," & _
    "LOG_MODE," & _
    "DLL_CD," & _
    "FNC_CD," & _
    "FNC_POS," & _
    "PRD_NM," & _
    "FNC_NM," & _
    "ACTION_NM" & _
    ") VALUES (" & _
    p01HOST_NM & "," & _
    p02LOG_DT & "," & _
    p03SERIAL_NO & "," & _
    p04LOGIN_DT & "," & _
    p05PUTGRP_NO & "," & _
    p06USER_CD & "," & _
    p07LOG_MODE & "," & _
    p08DLL_CD & "," & _
    p09FNC_CD & "," & _
    p10FNC_POS & "," & _
    p11PRD_NM & "," & _
    p12FNC_NM & "," & _
    p13ACTION_NM & _
    ")"

    ''' <summary>
    ''' The boundary is inclusive, so a row whose LOG_DT equals the parameter is returned. Columns
    ''' follow datLog field order.
    ''' </summary>
    Public Const selSql As String = _
    "SELECT " & _
    "HOST_NM," & _
    "LOG_DT," & _
    "SERIAL_NO," & _
    "LOGIN_DT," & _
    "PUTGRP_NO," & _
    "USER_CD," & _
    "LOG_MODE," & _
    "DLL_CD," & _
    "FNC_CD," & _
    "FNC_POS," & _
    "PRD_NM," & _
    "FNC_NM," & _
    "ACTION_NM," & _
    "LASTUPD_DT " & _
    "FROM QUAVOTEC_LOG " & _
    "WHERE LOG_DT <= " & p02LOG_DT

    Public Const delSql As String = "DELETE QUAVOTEC_LOG " & _
                   "WHERE " & _
                   "LOG_DT <= @LOG_DT"
End Class
