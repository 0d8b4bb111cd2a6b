''' <summary>
''' SQL定義クラス(XIG010C010:DB接続)
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlXIG010C010

    '#Region "DB関連定数"
    '====================================================================================
    ' DB関連定数
    '====================================================================================
    ' 項目
    Public Const itmGX_PID As String = "KJID"
    ''' <summary>
    ''' The query is built from these names, and getPatientInfo reads the row back by the same
    ''' names. A rename must keep both in step.
    ''' </summary>
    Public Const itmGX_PKNAME As String = "KJKNM"
    Public Const itmGX_PNAME As String = "KJNM"
    Public Const itmGX_SEX As String = "KJSEX"
    Public Const itmGX_P_BIRTH As String = "KJBIRTH"

    ' パラメータキー
    Public Const prmGX_PID As String = "@KJID"
    Public Const prmGX_PKNAME As String = "@KJKNM"
    Public Const prmGX_PNAME As String = "@KJNM"
    Public Const prmGX_SEX As String = "@KJSEX"
    Public Const prmGX_P_BIRTH As String = "@KJBIRTH"
    '#End Region

    '#Region "SQL定数"
    '====================================================================================
    ' SQL定数
    '====================================================================================
    ' 置き換え文字列
    Public Const repTable As String = "#TABLES#"

    '''<Summary>
    ''' <para>名称　：　患者基本情報取得SQL(レプリカDB)</para>
    ''' <para>機能　：　指定されたIDをキーに患者マスタより患者情報を取得</para>
    ''' <para>SQL ：　SELECT KJID, KJNM, KJKNM, KJSEX, KJBIRTH FROM #TABLES# WHERE KJID = ?</para>
    ''' <para>パラメータ ：　1.ユニークキー(ODBC.INT4)</para>
    ''' <para>戻り値　：　取得カラム</para>
    '''</Summary>
    '''<remarks></remarks>
    Public Const sqlSelKanjya As String = _
    "SELECT " & itmGX_PID & _
                ", " & itmGX_PNAME & _
                ", " & itmGX_PKNAME & _
                ", " & itmGX_SEX & _
                ", " & itmGX_P_BIRTH & _
      " FROM " & repTable & _
     " WHERE " & itmGX_PID & " = ?"
    '#End Region 'SQL定数 

End Class
