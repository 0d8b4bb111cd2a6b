' Holds search queries over the cause group master MTM_CAUSE_GRP, plus two lookup lists. The code
' and name searches bind the same @SEARCH_CD as a LIKE pattern, so 'A%' gives a prefix match and a
' pattern with no wildcard gives an exact one. The full listing takes no parameter. All three
' cause group queries return the same five columns, including DEATH_GRP_CD, which has no itm
' constant here.
Option Strict On
Option Explicit On
'原因関係

Imports System.Data.SqlClient

Public NotInheritable Class sqlBRIVIVEL130F010
#Region "String定数定義"

    '項目名(データテーブル) CAUSE_GRP_CD 原因分類コード PK
    Public Const itmCAUSE_GRP_CD As String = "CAUSE_GRP_CD"

    '項目名(データテーブル) CAUSE_GRP_NM 原因分類名称 PK
    Public Const itmCAUSE_GRP_NM As String = "CAUSE_GRP_NM"

    '項目名(データテーブル) CAUSE_L_GRP_CD 原因大分類区分区分  
    Public Const itmCAUSE_L_GRP_CD As String = "CAUSE_L_GRP_CD"

    '項目名(データテーブル) CAUSE_4GRP_PTN	４グループパターン
    Public Const itmCAUSE_4GRP_PTN As String = "CAUSE_4GRP_PTN"

    'パラメタ(SQL) SEARCH_CD
    Public Const prmSEARCH_CD As String = "@SEARCH_CD"
#End Region

#Region "SQL定数定義"

    '原因分類マスタをコードの前方一致で検索するＳＱＬ文定数
    Public Const sqlMTM_CAUSE_GRP_CD = _
    "SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD " & _
    " FROM MTM_CAUSE_GRP " & _
    " WHERE ( CAUSE_GRP_CD LIKE @SEARCH_CD ) ORDER BY CAUSE_GRP_CD"

    '原因分類マスタを名称の前方一致で検索するＳＱＬ文定数
    Public Const sqlMTM_CAUSE_GRP_NM = _
    "SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD " & _
    " FROM MTM_CAUSE_GRP " & _
    " WHERE ( CAUSE_GRP_NM LIKE @SEARCH_CD ) ORDER BY CAUSE_GRP_NM"

    '原因分類マスタを全件で検索するＳＱＬ文定数
    Public Const sqlMTM_CAUSE_GRP_ALL = _
    "SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_L_GRP_CD, CAUSE_4GRP_PTN, DEATH_GRP_CD " & _
    " FROM MTM_CAUSE_GRP " & _
    " ORDER BY CAUSE_GRP_CD"

    ''' <summary>
    ''' Returns CAUSE_4GRP_PTN, the same column name the cause group queries carry.
    ''' </summary>
    Public Const sqlMTM_CAUSE_4GRP = _
    " SELECT CAUSE_4DIGS_CD, CAUSE_4GRP_NM, CAUSE_4GRP_PTN FROM MTM_CAUSE_4GRP " & _
    "ORDER BY CAUSE_4DIGS_CD "

    ''' <summary>
    ''' Lists the large-group codes and names for the CAUSE_L_GRP_CD values that the cause group
    ''' queries return.
    ''' </summary>
    Public Const sqlMTM_CAUSE_LGRP_DIV = _
    " SELECT CAUSE_L_GRP_CD, CAUSE_L_GRP_NM FROM MTM_CAUSE_LGRP " & _
    "ORDER BY CAUSE_L_GRP_CD "

#End Region
End Class
