'**********************************************************************
' System Name      : 汎用ライブラリ
' Class Name       : clsError
' Class Caption    : エラークラス
'**********************************************************************
''' <summary>
''' Properties start as Nothing. Call clear so ERR_FLG reads "0" and the texts are empty.
''' </summary>
Public Class clsError

  ''' <summary>
  ''' エラーフラグプロパティ
  ''' </summary>
  Public Property ERR_FLG As String

  ''' <summary>
  ''' エラーコードプロパティ
  ''' </summary>
  Public Property ERR_CD As String

  ''' <summary>
  ''' エラーメッセージプロパティ
  ''' </summary>
  Public Property MESSAGE As String

  ''' <summary>
  ''' クリア
  ''' </summary>
  Public Overridable Sub clear()

    ERR_FLG = "0"
    ERR_CD = String.Empty
    MESSAGE = String.Empty

  End Sub

End Class
