''' <summary>
''' Holds one row of the six columns read by sqlMTM_LENDAIM.sqlSelAll; String fields start null, and
''' the Integer LENDDAYS and DSPORDER start at 0.
''' </summary>
Public NotInheritable Class datMTM_LENDAIM
'*******************************************************************************
'定型 データセット定義
'機能：１レコード分のデータセットを型定義する
'作成日：2010.09.06
'更新日：
'*******************************************************************************

	Public LENDAIM_CD As String = Nothing

	Public LENDAIM_NM As String = Nothing

	Public LENDAIM_RNM As String = Nothing

	Public LENDDAYS As Integer = Nothing

	Public FIXED_CD As String = Nothing

	Public DSPORDER As Integer = Nothing

End Class
