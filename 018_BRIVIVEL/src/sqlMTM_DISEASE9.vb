''' <summary>
''' Holds the one parameter name and the one query that reads MTM_DISEASE9 rows by DISEASE_CD; its
''' seven columns match datMTM_DISEASE9_OneRec in order, and a code with no match returns no rows.
''' </summary>
Public NotInheritable Class sqlMTM_DISEASE9
'********************************************************************************
'定型構文クラス
'機能：疾病マスタ2012テーブルのアクセス文字列とパラメータを保持する
'作成：2012.03.05
'更新：
'********************************************************************************

	''引数

	Public Const prmDISEASE_CD As String = "@DISEASE_CD"

	''SQL文字列
	''１件取得用

	Public Const sqlMTM_DISEASE9_OneRec As String _
			= "SELECT" _
			& " DISEASE_CD" _
			& ", DISEASE_KNM" _
			& ", DISEASE_NM" _
			& ", DISEASE_RNM" _
			& ", GRP_CD1" _
			& ", GRP_CD2" _
			& ", GRP_CD3 " _
			& " FROM MTM_DISEASE9 " _
			& " WHERE DISEASE_CD =@DISEASE_CD"

End Class
