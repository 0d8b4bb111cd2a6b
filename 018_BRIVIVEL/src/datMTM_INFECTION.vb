''' <summary>
''' Holds one code and name pair, the two columns returned by sqlMTM_INFECTION.sqlSelInfection, both
''' null until filled.
''' </summary>
Public NotInheritable Class datMTM_INFECTION
'*******************************************************************************
'定型 データセット定義
'機能：１レコード分のデータセットを型定義する
'作成：2011.08.08
'更新：
'*******************************************************************************

	Public INFECTION_CD As String = Nothing

	Public INFECTION_NM As String = Nothing

End Class
