''' <summary>
''' [MRP110R010]患者別2項目検索データクラスクラス
''' </summary>
Public NotInheritable Class datMRP110R010
    Inherits Object

    ''' <summary>
    ''' [MRP110R010]アイテム名一覧定義エリア
    ''' </summary>
    Public ITM_RNM(3, 11) As String


    ''' <summary>
    ''' [MRP110R010]専用ビュー（フィールド名の一覧）定義エリア
    ''' </summary>
    Public SPT_FIELD_NM(3, 11) As String

    ''' <summary>
    ''' [MRP110R010]項目CDの一覧定義エリア
    ''' </summary>
    Public ITEM_CD(3, 11) As String


End Class
