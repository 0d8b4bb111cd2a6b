''' <summary>
''' メッセージ
''' </summary>
Public NotInheritable Class datMsg
    Public MSGKND As String = Nothing
    Public MSGNO As String = Nothing
    Public MSG As String = Nothing
End Class
''' <summary>
''' メッセージＤＢクラス
''' </summary>
Public NotInheritable Class sqlMsg
    ''' <summary>
    ''' Reads every row of XTM_SYSMSG with no filter; the three columns match the datMsg fields.
    ''' </summary>
    Public Const sqlStr As String = "SELECT MSGKND,MSGNO,MSG FROM XTM_SYSMSG"
End Class
