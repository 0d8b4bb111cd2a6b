' Supplies SQL text and name constants for LTM_DIV1 rows, each belonging to a management item and
' keyed there by DIV1_CD. sqlSelList reads one item's entries sorted by DSPORDER and then code,
' while sqlSelListAll reads every item's entries grouped by MNGITEM_CD. The two remaining queries
' check FIXED_CD1 duplicates and code length within one item.
Option Strict Off
Option Explicit On


Public Class sqlLTM_DIV1

    '返信用PARAM項目
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
    Public Const itmMAX_LENGTH As String = "MAX_LENGTH"
    Public Const itmDIV1_CD As String = "DIV1_CD"                 '概念区分1コード
    Public Const itmDIV1_NM As String = "DIV1_NM"                 '概念区分1名称
    Public Const itmDIV1_RNM As String = "DIV1_RNM"                 '概念区分1略名
    '参照用パラメータ
    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"        '管理項目コード
    Public Const prmDIV1_CD As String = "@DIV1_CD"        '概念区分1コード
    Public Const prmFIXED_CD1 As String = "@FIXED_CD1"        '固定値1
    ' 概念区分1一覧抽出SQL文

    '一覧用に最低限の項目追加 
    Public Const sqlSelList As String = _
"SELECT DIV1_CD, DIV1_NM, FIXED_CD1 " & _
    "FROM LTM_DIV1 " & _
    "WHERE MNGITEM_CD = @MNGITEM_CD  " & _
"ORDER BY DSPORDER, DIV1_CD"
    '要素捜査_LTM_DIV1_ALL用
    '重複確認用に項目追加としてMNGITEM_CD
    Public Const sqlSelListAll As String = _
        "SELECT DIV1_CD, DIV1_NM, FIXED_CD1, MNGITEM_CD, DIV1_RNM " & _
              "FROM LTM_DIV1 ORDER BY MNGITEM_CD, DSPORDER, DIV1_CD"

    'SQL文(LTM_DIV1)
    'A10_05_プロパティ情報取得_管理項目概念区分重複チェック
    Public Const strLTM_DIV1_FIXED_CD1 As String = " SELECT MNGITEM_CD" & _
                                                " FROM LTM_DIV1" & _
                                                " WHERE MNGITEM_CD=@MNGITEM_CD" & _
                                                " AND DIV1_CD<>@DIV1_CD" & _
                                                " AND FIXED_CD1=@FIXED_CD1"

    'A10_05_プロパティ情報取得_概念区分1コード の桁数を取得するSQL
    Public Const sqlDiv1_Cd_MaxLength As String = _
     "SELECT ISNULL(MAX(LEN(DIV1_CD)), 0) AS MAX_LENGTH" _
   & " FROM LTM_DIV1" _
   & " WHERE MNGITEM_CD = @MNGITEM_CD "


End Class
