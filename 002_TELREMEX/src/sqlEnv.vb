''' <summary>
''' 環境情報DBクラス
''' </summary>
Public NotInheritable Class sqlEnv
    Public Const itmOPERATING_SET_CD As String = "OPERATING_SET_CD"
    Public Const itmSET_VAL As String = "SET_VAL"
    Public Const prmOPERATING_SET_CD As String = "@OPERATING_SET_CD"
    ''' <summary>
    ''' Returns every setting as a code and value pair; the itm constants name these two columns.
    ''' </summary>
    Public Const sqlSel As String = "SELECT OPERATING_SET_CD, SET_VAL FROM XTM_ENV"
End Class
