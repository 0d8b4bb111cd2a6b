' Supplies SQL text and name constants for LTM_DIV2 rows, each belonging to a management item and
' keyed there by DIV2_CD. sqlSelList reads one item's entries sorted by DSPORDER and then code,
' while sqlSelListAll reads every item's entries grouped by MNGITEM_CD. The two remaining queries
' check FIXED_CD1 duplicates and code length within one item.
Option Strict Off
Option Explicit On

Public Class sqlLTM_DIV2

    '返信用PARAM項目
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
    Public Const itmMAX_LENGTH As String = "MAX_LENGTH"
    Public Const itmDIV2_CD As String = "DIV2_CD"                 '概念区分2コード
    Public Const itmDIV2_NM As String = "DIV2_NM"                 '概念区分2名称
    Public Const itmDIV2_RNM As String = "DIV2_RNM"                 '概念区分2略名
    '参照用パラメータ
    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"        '管理項目コード
    Public Const prmDIV2_CD As String = "@DIV2_CD"        '概念区分2コード
    Public Const prmFIXED_CD1 As String = "@FIXED_CD1"        '固定値1
    ' 概念区分2一覧抽出SQL文
    '一覧用に最低限の項目追加
    Public Const sqlSelList As String = _
        "SELECT DIV2_CD, DIV2_NM, FIXED_CD1 " & _
              "FROM LTM_DIV2 " & _
              "WHERE MNGITEM_CD = @MNGITEM_CD  " & _
        "ORDER BY DSPORDER, DIV2_CD"

    '要素捜査_LTM_DIV2_ALL用
    '重複確認用に項目追加としてMNGITEM_CD

    Public Const sqlSelListAll As String = _
        "SELECT DIV2_CD, DIV2_NM, FIXED_CD1, MNGITEM_CD, DIV2_RNM " & _
              "FROM LTM_DIV2 ORDER BY MNGITEM_CD, DSPORDER, DIV2_CD"

    'SQL文(LTM_DIV2)
    'A10_05_プロパティ情報取得_管理項目概念区分重複チェック
    Public Const strLTM_DIV2_FIXED_CD1 As String = " SELECT MNGITEM_CD" & _
                                                   " FROM LTM_DIV2" & _
                                                   " WHERE MNGITEM_CD=@MNGITEM_CD" & _
                                                   " AND DIV2_CD<>@DIV2_CD" & _
                                                   " AND FIXED_CD1=@FIXED_CD1"


    'A10_05_プロパティ情報取得_概念区分2コード の桁数を取得するSQL
    Public Const sqlDiv2_Cd_MaxLength As String = _
 "SELECT ISNULL(MAX(LEN(DIV2_CD)), 0) AS MAX_LENGTH" _
& " FROM LTM_DIV2" _
& " WHERE MNGITEM_CD = @MNGITEM_CD "


End Class
