'******************************************************************************
' LASTVALUEテーブルＳＱＬ組み立て用モジュール
'******************************************************************************
Public NotInheritable Class datQUAVOTEC_LASTVALUE

#Region "･･･ メンバー変数 ･･･"

    ''' <summary>
    ''' The three fields match the three columns that every select in sqlQUAVOTEC_LASTVALUE returns.
    ''' USER_CD, FNC_CD and PREFNC_CD have no field here, so they are bound separately when sqlIns
    ''' or sqlDel runs.
    ''' </summary>
    Public OBJECT_NM As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to an Integer gives 0, so an unset SERIAL_NO cannot be told apart from
    ''' serial number 0.
    ''' </summary>
    Public SERIAL_NO As Integer = Nothing
    ''' <summary>
    ''' Holds the saved value as text, read from the LASTVALUE column and written through
    ''' prmLASTVALUE by sqlIns.
    ''' </summary>
    Public LASTVALUE As String = Nothing

#End Region

End Class

''' <summary>
''' Both plain selects sort by OBJECT_NM and then SERIAL_NO, so several values saved under one
''' object come back grouped and in serial order. sqlIns only adds rows. sqlDel is the only
''' statement here that removes them, and it clears every object for that user, function and
''' previous function at once.
''' </summary>
Public NotInheritable Class sqlQUAVOTEC_LASTVALUE

#Region "･･･パラメータ･･･"

    '== プリペアドステートメント用 ==
    Public Const prmUSER_CD As String = "@USER_CD"
    ''' <summary>
    ''' USER_CD, FNC_CD and PREFNC_CD together scope every statement in this class. Each select
    ''' filters on all three, sqlDel deletes by all three and sqlIns writes all three, so all three
    ''' must be bound whichever statement runs.
    ''' </summary>
    Public Const prmFNC_CD As String = "@FNC_CD"
    Public Const prmPREFNC_CD As String = "@PREFNC_CD"
    ''' <summary>
    ''' OBJECT_NM is bound only for sqlIns. The selects narrow object names through the JKN
    ''' parameters or the JOUKEN text instead.
    ''' </summary>
    Public Const prmOBJECT_NM As String = "@OBJECT_NM"
    ''' <summary>
    ''' No statement filters on SERIAL_NO. The selects use it only to order rows within each
    ''' OBJECT_NM.
    ''' </summary>
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"
    Public Const prmLASTVALUE As String = "@LASTVALUE"
    ''' <summary>
    ''' LASTUPDUSER_CD and LASTUPD_DT are written by sqlIns and read by none of the selects here.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '== 可変検索条件 版 ==
    Public Const prmJKN1 As String = "@JKN1"
    ''' <summary>
    ''' sqlSel_Jkn has the slots JKN1 to JKN8 in its IN list, and sqlSel_Jkn2 has JKN1 to JKN16.
    ''' SqlClient needs a value for every slot in the text it runs. With 3 object names and
    ''' sqlSel_Jkn, JKN4 to JKN8 still need values. Repeating a name adds no rows, and a NULL never
    ''' matches inside IN. Nine or more names need sqlSel_Jkn2.
    ''' </summary>
    Public Const prmJKN2 As String = "@JKN2"
    Public Const prmJKN3 As String = "@JKN3"
    Public Const prmJKN4 As String = "@JKN4"
    Public Const prmJKN5 As String = "@JKN5"
    Public Const prmJKN6 As String = "@JKN6"
    Public Const prmJKN7 As String = "@JKN7"
    Public Const prmJKN8 As String = "@JKN8"
    ''' <summary>
    ''' JKN9 to JKN16 appear only in sqlSel_Jkn2, so sqlSel_Jkn runs without them. More than 16
    ''' names fit neither statement.
    ''' </summary>
    Public Const prmJKN9 As String = "@JKN9"
    Public Const prmJKN10 As String = "@JKN10"
    Public Const prmJKN11 As String = "@JKN11"
    Public Const prmJKN12 As String = "@JKN12"
    Public Const prmJKN13 As String = "@JKN13"
    Public Const prmJKN14 As String = "@JKN14"
    Public Const prmJKN15 As String = "@JKN15"
    Public Const prmJKN16 As String = "@JKN16"

#End Region

#Region "･･･定数･･･"

    '== SQL用 キー項目 ==
    Public Const JOUKEN As String = "#JOUKEN#"
    ''' <summary>
    ''' It starts with a space and AND, so it can follow the PREFNC_CD condition directly, which is
    ''' where #JOUKEN# sits in sqlSel_Jouken. It carries no operator or value, so the text appended
    ''' to it must supply both. The placeholder must be replaced before the query runs, because
    ''' #JOUKEN# itself is not valid SQL.
    ''' </summary>
    Public Const strWHERE_OBJ_NM As String = " AND OBJECT_NM"

#End Region

#Region "･･･ SQL... ･･･"

    '== 検索 ==
    Public Const sqlSel As String = _
                "SELECT " & _
                "OBJECT_NM, " & _
                "SERIAL_NO, " & _
                "LASTVALUE" & _
                " FROM QUAVOTEC_LASTVALUE" & _
                " WHERE " & _
                "USER_CD=" & prmUSER_CD & _
                " AND FNC_CD=" & prmFNC_CD & _
                " AND PREFNC_CD = " & prmPREFNC_CD & _
                " ORDER BY OBJECT_NM, SERIAL_NO"
    '== 検索 書換用 == 
    Public Const sqlSel_Jouken As String = _
                "SELECT " & _
                "OBJECT_NM, " & _
                "SERIAL_NO, " & _
                "LASTVALUE" & _
                " FROM QUAVOTEC_LASTVALUE" & _
                " WHERE " & _
                "USER_CD=" & prmUSER_CD & _
                " AND FNC_CD=" & prmFNC_CD & _
                " AND PREFNC_CD = " & prmPREFNC_CD & _
                JOUKEN & _
                " ORDER BY OBJECT_NM, SERIAL_NO"

    '== 削除(前画面ID別全選択) ==
    Public Const sqlDel As String =
                "DELETE FROM QUAVOTEC_LASTVALUE WHERE USER_CD = " & prmUSER_CD & _
                " AND FNC_CD = " & prmFNC_CD & _
                " AND PREFNC_CD = " & prmPREFNC_CD

    '== 挿入 ==
    Public Const sqlIns As String = _
                "INSERT INTO QUAVOTEC_LASTVALUE (" & _
                " USER_CD," & _
                " FNC_CD," & _
                " PREFNC_CD," & _
                " OBJECT_NM," & _
                " SERIAL_NO," & _
                " LASTVALUE," & _
                " LASTUPDUSER_CD," & _
                " LASTUPD_DT" & _
                " ) VALUES (" & _
                prmUSER_CD & "," & _
                prmFNC_CD & "," & _
                prmPREFNC_CD & "," & _
                prmOBJECT_NM & "," & _
                prmSERIAL_NO & "," & _
                prmLASTVALUE & "," & _
                prmLASTUPDUSER_CD & "," & _
                prmLASTUPD_DT & ")"

    '== 検索 汎用 ==
    ''' <summary>条件：オブジェクト名≦8</summary>
    ''' <remarks></remarks>
    Public Const sqlSel_Jkn As String =
                "SELECT " & _
                "OBJECT_NM, " & _
                "SERIAL_NO, " & _
                "LASTVALUE" & _
                " FROM QUAVOTEC_LASTVALUE" & _
                " WHERE " & _
                "USER_CD=" & prmUSER_CD & _
                " AND FNC_CD=" & prmFNC_CD & _
                " AND PREFNC_CD = " & prmPREFNC_CD & _
                " AND OBJECT_NM IN(" & prmJKN1 & "," & prmJKN2 & "," & prmJKN3 & "," & prmJKN4 & "," & prmJKN5 & "," & prmJKN6 & "," & prmJKN7 & "," & prmJKN8 & ")" & _
                " ORDER BY OBJECT_NM, SERIAL_NO"

    ''' <summary>条件：オブジェクト名≦16</summary>
    ''' <remarks>SQL 短いほど高速</remarks>
    Public Const sqlSel_Jkn2 As String =
                "SELECT " & _
                "OBJECT_NM, " & _
                "SERIAL_NO, " & _
                "LASTVALUE" & _
                " FROM QUAVOTEC_LASTVALUE" & _
                " WHERE " & _
                "USER_CD=" & prmUSER_CD & _
                " AND FNC_CD=" & prmFNC_CD & _
                " AND PREFNC_CD = " & prmPREFNC_CD & _
                " AND OBJECT_NM IN(" & prmJKN1 & "," & prmJKN2 & "," & prmJKN3 & "," & prmJKN4 & "," & prmJKN5 & "," & prmJKN6 & "," & prmJKN7 & "," & prmJKN8 & "," & prmJKN9 & "," & prmJKN10 & "," & prmJKN11 & "," & prmJKN12 & "," & prmJKN13 & "," & prmJKN14 & "," & prmJKN15 & "," & prmJKN16 & ")" & _
                " ORDER BY OBJECT_NM, SERIAL_NO"

#End Region

End Class
