''' <summary>
''' Two record holders for disease modifier rows: the first has the same fifteen fields that
''' sqlMTM_DISEASE_MDFR reads, and the second keeps only the name, connect-position and sequence
''' fields. Fields set to Nothing start as null strings, Integer zeros or Date.MinValue.
''' </summary>
Public NotInheritable Class datMTM_DISEASE_MDFR_OneRec
'*******************************************************************************
'定型 データセット定義
'機能：１レコード分のデータセットを型定義する
'作成：2011.11.18
'更新：
'*******************************************************************************

	Public MNG_DIV As String = Nothing

	Public MNG_NO As Integer = Nothing

	Public MDFR_NM As String = Nothing

	Public MDFR_KNM As String = Nothing

	Public MDFR_CD As String = Nothing

	Public CONNECT_POSITION_DIV As String = Nothing

	Public MDFR_DIV As String = Nothing

	Public EXCLUSIVE_GRP_CD As String = Nothing

	Public RECEIPT_MDFR_CD As String = Nothing

	''' <summary>
	''' The Integer flags read 0 until filled, since Nothing on a value type gives its default.
	''' </summary>
	Public NONDSP_FLG As Integer = Nothing

	Public DSP_GRP1_FLG As Integer = Nothing

	Public DSP_GRP2_FLG As Integer = Nothing

	Public DSP_GRP3_FLG As Integer = Nothing

	Public LASTUPDUSER_CD As String = Nothing

	''' <summary>
	''' A Date cannot be null, so Nothing here stores Date.MinValue, and an unset date is found by
	''' comparing with that value.
	''' </summary>
	Public LASTUPD_DT As Date = Nothing

End Class
''' <summary>
''' This class has no MNG_DIV or MNG_NO, so its rows cannot be matched back to a disease key by
''' themselves.
''' </summary>
Public NotInheritable Class datMTM_DISEASE_MDFR_OneRecAdd
'*******************************************************************************
'定型 データセット定義
'機能：１レコード分のデータセットを型定義する
'作成日：2010.01.14
'更新日：
'*******************************************************************************

    Public MDFR_NM As String = Nothing

    Public CONNECT_POSITION_DIV As String = Nothing

    ''' <summary>
    ''' SEQ_NO is a String, so any sort on it compares text: "10" comes before "9".
    ''' </summary>
    Public SEQ_NO As String = Nothing

End Class
