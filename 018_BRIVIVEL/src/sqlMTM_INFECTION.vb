''' <summary>
''' Holds names for the infection code table and one query: sqlSelInfection returns INFECTION_CD and
''' INFECTION_NM for every row, ordered by code. It has no WHERE, so it binds no parameters, and its
''' two result columns match itmINFECTION_CD and itmINFECTION_NM for reading by name.
''' </summary>
Public Class sqlMTM_INFECTION
'********************************************************************************
'定型構文クラス
'機能：感染種コードマスタテーブルのアクセス文字列とパラメータを保持する
'作成日：2011.08.08
'更新日：
'********************************************************************************

	Public Const prmINFECTION_CD As String = "@INFECTION_CD"

	Public Const prmINFECTION_NM As String = "@INFECTION_NM"

	Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"

	Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

	Public Const itmINFECTION_CD As String = "INFECTION_CD"

	Public Const itmINFECTION_NM As String = "INFECTION_NM"

	Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"

	Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

	Public Const sqlSelInfection As String _
			= "SELECT" _
			& " INFECTION_CD" _
			& ", INFECTION_NM" _
			& " FROM MTM_INFECTION" _
			& " ORDER BY INFECTION_CD"

End Class
