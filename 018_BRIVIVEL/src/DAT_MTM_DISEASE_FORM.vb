''' <summary>
''' Two record holders for one row of disease form data: the first holds the management key pair and
''' the four form fields, and the second repeats all of them and adds FORM6_CD. Both classes are
''' NotInheritable, so the second cannot extend the first and lists every field again. String fields
''' start as null until filled.
''' </summary>
Public NotInheritable Class datMTM_DISEASE_FORM_OneRec
'*******************************************************************************
'定型 データセット定義
'機能：１レコード分のデータセットを型定義する
'作成日：2011.04.04
'更新日：
'*******************************************************************************

	Public MNG_DIV As String = Nothing

	''' <summary>
	''' Assigning Nothing to an Integer stores 0, so an unset MNG_NO reads the same as a real key of
	''' 0.
	''' </summary>
	Public MNG_NO As Integer = Nothing

	Public FORM_CD As String = Nothing

	Public FORM_NM As String = Nothing

	Public FORM_ENGLISHNM As String = Nothing

	Public FORM_GRP_CD As String = Nothing

End Class
Public NotInheritable Class datMTM_DISEASE_FORM_OneRecAdd
'*******************************************************************************
'定型 データセット定義
'機能：１レコード分のデータセットを型定義する
'作成日：2010.01.14
'更新日：
'*******************************************************************************

	Public MNG_DIV As String = Nothing

	Public MNG_NO As Integer = Nothing

	Public FORM_CD As String = Nothing

	Public FORM_NM As String = Nothing

	Public FORM_ENGLISHNM As String = Nothing

	Public FORM_GRP_CD As String = Nothing

    Public FORM6_CD As String = Nothing
End Class
