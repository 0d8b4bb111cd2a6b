Imports TELREMEX

''' <summary>
''' 印刷処理クラス
''' [機能] 
''' 	帳票設定一覧画面のデータを元にAC印刷処理を行う
''' </summary>
Public Class MRP030R020
	Inherits MRP030R000

	''' <summary>
	''' コンストラクタ
	''' </summary>
	''' <param name="pForm">呼出画面</param>
	Public Sub New( _
					 ByVal pForm As frmBase _
					, ByVal pPrint As Boolean _
					, ByVal pDgv As DataGridView _
					, ByVal pTitle As String _
					, ByVal pPrivacy As Boolean _
					, ByVal pMakeWork As Boolean _
					)
		' No behavior of its own. Its class name keys the print setting and header, giving it
		' a separate settings row.
		MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
	End Sub
End Class
