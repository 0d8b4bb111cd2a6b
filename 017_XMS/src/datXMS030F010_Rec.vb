' Record type carrying only a user code as a public field.
Imports System.Data.SqlClient

#Region "ユーザ管理マスタ操作関連-Specific 型定義"
Public NotInheritable Class datXMS030F010_Rec
	Public USER_CD As String	       ' ユーザコード
End Class
#End Region
