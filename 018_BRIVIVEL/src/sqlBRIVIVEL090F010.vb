Option Strict On
Option Explicit On

'追加要件　辞書メンテナンス.docを見る事

''' <summary>
''' Address master searches. In sqlMTM_ADDRESS each filter is a pair: when the _CHK parameter is
''' NULL the filter is skipped, and otherwise the column must match the value parameter with
''' LIKE. Both parameters of every pair must always be added. The value goes into LIKE as given,
''' so the caller adds any % wildcards; an empty string matches only empty columns. The LEFT
''' JOIN keeps addresses with no MTM_AREA row, with AREA_NM returned as NULL. The prefecture
''' list takes only rows where MUNICIPALITY_CD and DISTRICT_CD are both '000'. The municipality
''' list takes only rows where DISTRICT_CD is '000'.
''' </summary>
Public NotInheritable Class sqlBRIVIVEL090F010
#Region "String定数定義"

    '項目名(データテーブル) PREFECTURE_CD	都道府県コード PK
    Public Const itmPREFECTURE_CD As String = "PREFECTURE_CD"
    '項目名(データテーブル) MUNICIPALITY_CD	市区町村コード PK
    Public Const itmMUNICIPALITY_CD As String = "MUNICIPALITY_CD"
    '項目名(データテーブル) DISTRICT_CD   	町域コード  PK
    Public Const itmDISTRICT_CD As String = "DISTRICT_CD"

    'パラメタ(SQL) ZIP_CD
    Public Const prmZIP_CD As String = "@ZIP_CD"
    'パラメタ(SQL) ZIP_CD_CHK
    Public Const prmZIP_CD_CHK As String = "@ZIP_CD_CHK"
    'パラメタ(SQL) AREA_CD
    Public Const prmAREA_CD As String = "@AREA_CD"
    'パラメタ(SQL) AREA_CD_CHK
    Public Const prmAREA_CD_CHK As String = "@AREA_CD_CHK"
    'パラメタ(SQL) PREFECTURE_CD
    Public Const prmPREFECTURE_CD As String = "@PREFECTURE_CD"
    'パラメタ(SQL) PREFECTURE_CD_CHK
    Public Const prmPREFECTURE_CD_CHK As String = "@PREFECTURE_CD_CHK"
    'パラメタ(SQL) MUNICIPALITY_CD
    Public Const prmMUNICIPALITY_CD As String = "@MUNICIPALITY_CD"
    'パラメタ(SQL) MUNICIPALITY_NM
    Public Const prmMUNICIPALITY_NM As String = "@MUNICIPALITY_NM"
    'パラメタ(SQL) MUNICIPALITY_NM_CHK
    Public Const prmMUNICIPALITY_NM_CHK As String = "@MUNICIPALITY_NM_CHK"
    'パラメタ(SQL) DISTRICT_CD
    Public Const prmDISTRICT_CD As String = "@DISTRICT_CD"
    'パラメタ(SQL) DISTRICT_NM
    Public Const prmDISTRICT_NM As String = "@DISTRICT_NM"
    'パラメタ(SQL) DISTRICT_NM_CHK
    Public Const prmDISTRICT_NM_CHK As String = "@DISTRICT_NM_CHK"
#End Region

#Region "SQL定数定義"

    ''' <summary>
    ''' 住所マスタを検索するＳＱＬ文定数
    ''' </summary>
    ''' <remarks>
    ''' ※ ADO.NETにてバインド変数の形式は @ で指定する事
    ''' </remarks>
    Public Const sqlMTM_ADDRESS = _
    "SELECT AD.PREFECTURE_CD, AD.MUNICIPALITY_CD, AD.DISTRICT_CD, " & _
    "AD.PREFECTURE_NM, " & _
    " AD.MUNICIPALITY_NM, AD.DISTRICT_NM, AD.ZIP_CD, AD.AREA_CD, AD.DSPORDER, AR.AREA_NM " & _
    " FROM (MTM_ADDRESS AD LEFT JOIN MTM_AREA AR ON AD.AREA_CD=AR.AREA_CD ) " & _
    "WHERE ( @ZIP_CD_CHK IS NULL OR ZIP_CD LIKE @ZIP_CD ) " & _
    "AND ( @AREA_CD_CHK IS NULL OR AD.AREA_CD LIKE @AREA_CD ) " & _
    "AND ( @PREFECTURE_CD_CHK IS NULL OR PREFECTURE_CD LIKE @PREFECTURE_CD ) " & _
    "AND ( @MUNICIPALITY_NM_CHK IS NULL OR MUNICIPALITY_NM LIKE @MUNICIPALITY_NM ) " & _
    "AND ( @DISTRICT_NM_CHK IS NULL OR DISTRICT_NM LIKE @DISTRICT_NM ) " & _
    "ORDER BY DSPORDER,PREFECTURE_CD,MUNICIPALITY_CD,DISTRICT_CD"

    ''' <summary>
    ''' 全ての住所を取得するSQL文
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlMTM_ADDRESS_ALL = _
    "SELECT AD.PREFECTURE_CD, AD.MUNICIPALITY_CD, AD.DISTRICT_CD, " & _
    "AD.PREFECTURE_NM, " & _
    " AD.MUNICIPALITY_NM, AD.DISTRICT_NM, AD.ZIP_CD, AD.AREA_CD, AD.DSPORDER, AR.AREA_NM " & _
    " FROM (MTM_ADDRESS AD LEFT JOIN MTM_AREA AR ON AD.AREA_CD=AR.AREA_CD ) " & _
    "ORDER BY DSPORDER,PREFECTURE_CD,MUNICIPALITY_CD,DISTRICT_CD"

    ''' <summary>
    ''' 都道府県のコードと名称一覧取得するSQL
    ''' </summary>
    ''' <remarks>
    ''' ※ ADO.NETにてバインド変数の形式は @ で指定する事
    ''' </remarks>
    Public Const sqlMTM_ADDRESS_PREFECTURE_CD = _
    "SELECT PREFECTURE_CD, PREFECTURE_NM " & _
    "FROM MTM_ADDRESS " & _
    "WHERE MUNICIPALITY_CD = '000'  " & _
    " AND DISTRICT_CD = '000' " & _
    "ORDER BY DSPORDER, PREFECTURE_CD"

    '変更履歴 2012.01.04 ここから
    Public Const sqlMTM_ADDRESS_MUNICIPALITY_CD = _
    " SELECT DSPORDER, PREFECTURE_CD, MUNICIPALITY_CD, PREFECTURE_NM, " & _
    "MUNICIPALITY_NM, MUNICIPALITY_CD, DISTRICT_CD FROM MTM_ADDRESS " & _
    "GROUP BY DSPORDER, PREFECTURE_CD, MUNICIPALITY_CD, PREFECTURE_NM, " & _
    "MUNICIPALITY_NM, MUNICIPALITY_CD, DISTRICT_CD HAVING (((DISTRICT_CD)='000')) " & _
    "ORDER BY DSPORDER, PREFECTURE_CD "
    '変更履歴 2012.01.04 ここまで


#End Region

End Class
