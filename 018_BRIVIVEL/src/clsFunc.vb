''' <summary>
''' 機能構造体
'''                 HSPで利用される構造
''' </summary>
Public Class clsFunc

  '' 実行したい処理名
  Public FuncName As String
  '' 次の処理
  Public NextFunc As List(Of clsNextFunc)

  '' コンストラクタ
  Public Sub New(ByVal pFuncName As String, ByVal pNextFunc As List(Of clsNextFunc))
    ' The list is kept by reference, so later changes made by the caller also show here. Each
    ' entry links one selection value to its next step.
    Me.FuncName = pFuncName
    Me.NextFunc = pNextFunc
  End Sub
End Class

''' <summary>
''' 選択値ごとに遷移先を指定する
''' </summary>
Public Class clsNextFunc
  ''' 選択値
  Public SelValue As Integer
  ''' 次の処理
  Public NextFunc As clsFunc
  ''' 選択項目の名称
  Public ItemName As String

  '' コンストラクタ
  '' SelValueは選択肢の値に振り当てられている値
  '' NextFuncはSelValueがタップされた場合の次処理
  '' ItemNameはSelValueの値が入った項目名称
  Public Sub New(ByVal pSelValue As Integer, ByVal pNextFunc As clsFunc, ByVal pItemName As String)
    Me.SelValue = pSelValue
    Me.NextFunc = pNextFunc
    Me.ItemName = pItemName
  End Sub

End Class
