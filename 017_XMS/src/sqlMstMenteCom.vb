' Collects shared SQL fragments for generic master maintenance. These cover the audit column and
' parameter names, a LIKE wildcard, and String.Format templates for SELECT, INSERT, UPDATE,
' DELETE, ORDER BY and WHERE clauses. Callers fill the numbered slots with table names, column
' lists and conditions. They can append the fixed audit pieces to column and value lists.
Option Strict On
''' <summary>
''' sqlSelectFixed and sqlSelectSearchFixed wrap an inner query as the derived table TBL. For
''' example, String.Format(sqlSelectFixed, inner, "ORDER BY X") gives "SELECT * FROM (inner) TBL
''' ORDER BY X". The AND fragments start with a space and belong after a sqlWhere or sqlWhereLike
''' clause.
''' </summary>
Public Class sqlMstMenteCom
    ' ====================================================================================================
    '   define const
    ' ====================================================================================================
    ' ----------------------------------------------------------------------------------------------------
    '   定型化項目
    ' ----------------------------------------------------------------------------------------------------
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>
    ''' Audit column names, reused below to build sqlFIXED_ITEM.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ' ----------------------------------------------------------------------------------------------------
    '   パラメータ項目
    ' ----------------------------------------------------------------------------------------------------
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' Parameter names for the audit columns, reused to build sqlFIXED_PARAM.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    Public Const prmItem As String = "@"
    ' ----------------------------------------------------------------------------------------------------
    '   検索文字列
    ' ----------------------------------------------------------------------------------------------------
    Public Const CST_LIKE As String = "%"
    ' ----------------------------------------------------------------------------------------------------
    '   処理用ＳＱＬ文字列定数
    ' ----------------------------------------------------------------------------------------------------
    ' 定型化項目文字列
    Public Const sqlFIXED_ITEM As String = _
            ", " & itmLASTUPDUSER_CD & _
            ", " & itmLASTUPD_DT
    Public Const sqlFIXED_PARAM As String = _
            prmLASTUPDUSER_CD & _
            ", " & prmLASTUPD_DT
    ' ＳＥＬＥＣＴ文字列定数
    Public Const sqlSelect As String = _
                "SELECT {0} FROM {1} {2}"
    ' ＳＥＬＥＣＴ文字列定数（検索条件有り）
    Public Const sqlSelectSearch As String = _
                "SELECT {0} FROM {1} {2} {3}"
    ' ＳＥＬＥＣＴ文字列定数（定型化項目有り）
    Public Const sqlSelectFixed As String = _
                "SELECT * FROM ({0}) TBL {1}"
    ' ＳＥＬＥＣＴ文字列定数（定型化項目、検索条件有り）
    Public Const sqlSelectSearchFixed As String = _
                "SELECT * FROM ({0}) TBL {1} {2}"
    ' ＩＮＳＥＲＴ文字列定数
    Public Const sqlInsert As String = _
                "INSERT INTO {0} ({1}) VALUES ({2})"
    ' ＵＰＤＡＴＥ文字列定数
    Public Const sqlUpdate As String = _
                "UPDATE {0} SET {1} {2}"
    ' DELETE文字列定数
    Public Const sqlDelete As String = _
                "DELETE FROM {0} {1}"
    ' DELETE文字列定数 (ALL)
    Public Const sqlDeleteAll As String = _
                "DELETE FROM {0}"
    ' ＯＲＤＥＲＢＹ文字列定数
    Public Const sqlOrder As String = _
                "ORDER BY {0}"
    ' ＷＨＥＲＥ文字列定数
    Public Const sqlWhere As String = _
                "WHERE {0} = {1}"
    ' LIKEＷＨＥＲＥ文字列定数
    Public Const sqlWhereLike As String = "WHERE {0} Like {1}"
    ' ＷＨＥＲＥ文字列定数　ＡＮＤ結合
    Public Const sqlWhereAnd As String = _
                " AND {0} = {1}"
    ' LIKEＷＨＥＲＥ文字列定数　ＡＮＤ結合
    Public Const sqlWhereAndLike As String = " AND {0} Like {1}"
    ' ＵＰＤＡＴＥＳＥＴ文字列定数
    Public Const sqlUpdateItem As String = _
                "{0} = {1}"
End Class
