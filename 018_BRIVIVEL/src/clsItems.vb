' Holds one selectable item's settings: its display and HSP-side names, the default item and flag
' names, the management text fields, and which clsFunc runs next when the default item or a
' general item is picked.
Imports System.Data.OleDb
''' <summary>
''' OPパラメータ格納クラス
''' </summary>
Public Class clsItems
  '' BIND項目
  ''メモ
	''DEFITEM
	''MANAGEITEM
	''LOADINGLIST
	''LISTITEM1の項目情報は選択した際に取得する。
  ''どれも汎用クラスであるため、項目名とその値は必要だが、テーブル名は不要。
  Public JItemName As String
  '' HSP上での項目名
  Public ItemName As String

  '' 基本項目(非該当項目が存在する場合は非該当項目を定義する)
  Public DefItemName As String
  '' 基本項目が存在する場合のフラグ情報
  Public DefFlagName As String
  '' 管理文言区分情報
  Public MngItemTextFlagName As String
  '' 管理文言区分表示用情報
  Public MngItemDivTitleName As String
  '' 基本項目を選択した場合の次機能
  Public DefNextFunc As clsFunc
  '' 一般項目を選択した場合の次機能
  Public NextFunc As clsFunc

  '' HSPとの連携データ項目(主にK0001でFIJIDの項目を指す)
  Public HspChItemName As String

  '' コンストラクタ
  Public Sub New(ByVal pJItemName As String, ByVal pItemName As String, ByVal pDefItemName As String, _
                 ByVal pDefFlagName As String, ByVal pMngItemTextFlagName As String, ByVal pMngItemDivTitleName As String,
                 ByVal pDefNextFunc As clsFunc, ByVal pNextFunc As clsFunc, ByVal pHspChItemName As String)

    ' Each argument is stored as given, with no checks, so Nothing stays Nothing; the two clsFunc
    ' arguments are references, so later changes to those objects show through here.
    Me.JItemName = pJItemName
    Me.ItemName = pItemName
    Me.DefItemName = pDefItemName
    Me.DefFlagName = pDefFlagName
    Me.MngItemTextFlagName = pMngItemTextFlagName
    Me.MngItemDivTitleName = pMngItemDivTitleName
    Me.DefNextFunc = pDefNextFunc
    Me.NextFunc = pNextFunc
    Me.HspChItemName = pHspChItemName
  End Sub

End Class
