''' <summary>
''' Holds the key parameter names and the query reading MTM_DISEASE_FORM rows for one MNG_DIV and
''' MNG_NO pair; it returns the six fields of datMTM_DISEASE_FORM_OneRec in a different order, so
''' they are read by name.
''' </summary>
Public NotInheritable Class sqlMTM_DISEASE_FORM
'********************************************************************************
'定型構文クラス
'機能：疾病マスタ本体形態コードテーブルのアクセス文字列とパラメータを保持する
'作成日：2010.11.21
'更新日：
'********************************************************************************

	''引数

	Public Const prmMNG_DIV As String = "@MNG_DIV"

	''' <summary>
	''' Nothing in the query limits the result to one row.
	''' </summary>
	Public Const prmMNG_NO As String = "@MNG_NO"

	''SQL文字列
	''１件取得用

	Public Const sqlMTM_DISEASE_FORM_OneRec As String _
			= "SELECT" _
			& " FORM_CD" _
			& ", FORM_NM" _
			& ", FORM_ENGLISHNM" _
			& ", FORM_GRP_CD" _
			& ", MNG_DIV" _
			& ", MNG_NO  " _
			& " FROM MTM_DISEASE_FORM " _
			& " WHERE MNG_DIV =@MNG_DIV" _
			& " AND MNG_NO =@MNG_NO"

End Class
