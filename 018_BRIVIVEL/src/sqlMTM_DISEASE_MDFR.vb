''' <summary>
''' Holds the key parameter names and the query reading MTM_DISEASE_MDFR rows for one MNG_DIV and
''' MNG_NO pair. Its fifteen columns are exactly the fields of datMTM_DISEASE_MDFR_OneRec but in
''' another order, so a reader that maps by position would put values in the wrong fields.
''' </summary>
Public NotInheritable Class sqlMTM_DISEASE_MDFR
'********************************************************************************
'定型構文クラス
'機能：疾病マスタ本体修飾語テーブルのアクセス文字列とパラメータを保持する
'作成：2011.11.18
'更新：
'********************************************************************************

	''引数

	Public Const prmMNG_DIV As String = "@MNG_DIV"

	''' <summary>
	''' The query has no ORDER BY, so when several modifier rows share a key, their order is not
	''' guaranteed.
	''' </summary>
	Public Const prmMNG_NO As String = "@MNG_NO"

	''SQL文字列
	''１件取得用

	Public Const sqlMTM_DISEASE_MDFR_OneRec As String _
			= "SELECT" _
			& " MDFR_CD" _
			& ", MDFR_NM" _
			& ", MDFR_KNM" _
			& ", MNG_DIV" _
			& ", MNG_NO" _
			& ", CONNECT_POSITION_DIV" _
			& ", MDFR_DIV" _
			& ",  EXCLUSIVE_GRP_CD" _
			& ", RECEIPT_MDFR_CD" _
			& ", NONDSP_FLG" _
			& ",DSP_GRP1_FLG" _
			& ", DSP_GRP2_FLG" _
			& ", DSP_GRP3_FLG" _
			& ", LASTUPDUSER_CD" _
			& ", LASTUPD_DT " _
			& " FROM MTM_DISEASE_MDFR " _
			& " WHERE MNG_DIV =@MNG_DIV" _
			& " AND MNG_NO =@MNG_NO"

End Class
