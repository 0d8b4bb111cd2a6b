''' <summary>
''' Holds one row as read by sqlMTM_DISEASE9.sqlMTM_DISEASE9_OneRec, with its seven fields in the
''' same order as that query's column list and each one null until filled.
''' </summary>
Public NotInheritable Class datMTM_DISEASE9_OneRec
'*******************************************************************************
'定型 データセット定義
'機能：１レコード分のデータセットを型定義する
'作成日：2012.03.05
'更新日：
'*******************************************************************************

	Public DISEASE_CD As String = Nothing

	Public DISEASE_KNM As String = Nothing

	Public DISEASE_NM As String = Nothing

	Public DISEASE_RNM As String = Nothing

	Public GRP_CD1 As String = Nothing

	Public GRP_CD2 As String = Nothing

	Public GRP_CD3 As String = Nothing

End Class
