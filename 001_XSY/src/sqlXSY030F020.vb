''' <summary>
''' SQLXSY030F020
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlXSY030F020

#Region "共通"

    ''' <summary>
    ''' Column name of the host in the result of sqlSelActivation. That query joins XTM_ACTIVATION
    ''' to itself and takes DISTINCT MAIN.HOST_NM, so a host holding one row per product number
    ''' comes out as a single row.
    ''' </summary>
    Public Const itmHOST_NM As String = "HOST_NM"                           ' ホスト名

#End Region

#Region "一覧データ取得"

    ''' <summary>
    ''' Format template for the flag column of product n. String.Format with 7 gives "PRD7_FLG", the
    ''' same text as the fixed constant below. Only 1 to 20 name columns that sqlSelActivation
    ''' returns, because its joins stop at PRD_NO=20.
    ''' </summary>
    Public Const itmPRDX_FLG As String = "PRD{0}_FLG"                       ' 各プロダクトフラグ
    ''' <summary>
    ''' Each fixed flag name matches an alias in sqlSelActivation. Its value is CST_TRUE_NAME when
    ''' the LEFT JOIN found a row for that host with the same PRD_NO, and the empty string
    ''' otherwise. For example, a host with rows for products 1 and 3 reads "○" in PRD1_FLG and
    ''' PRD3_FLG and "" in PRD2_FLG.
    ''' </summary>
    Public Const itmPRD1_FLG As String = "PRD1_FLG"
    Public Const itmPRD2_FLG As String = "PRD2_FLG"
    Public Const itmPRD3_FLG As String = "PRD3_FLG"
    Public Const itmPRD4_FLG As String = "PRD4_FLG"
    Public Const itmPRD5_FLG As String = "PRD5_FLG"
    Public Const itmPRD6_FLG As String = "PRD6_FLG"
    Public Const itmPRD7_FLG As String = "PRD7_FLG"
    Public Const itmPRD8_FLG As String = "PRD8_FLG"
    Public Const itmPRD9_FLG As String = "PRD9_FLG"
    Public Const itmPRD10_FLG As String = "PRD10_FLG"
    Public Const itmPRD11_FLG As String = "PRD11_FLG"
    Public Const itmPRD12_FLG As String = "PRD12_FLG"
    Public Const itmPRD13_FLG As String = "PRD13_FLG"
    Public Const itmPRD14_FLG As String = "PRD14_FLG"
    Public Const itmPRD15_FLG As String = "PRD15_FLG"
    Public Const itmPRD16_FLG As String = "PRD16_FLG"
    Public Const itmPRD17_FLG As String = "PRD17_FLG"
    Public Const itmPRD18_FLG As String = "PRD18_FLG"
    Public Const itmPRD19_FLG As String = "PRD19_FLG"
    Public Const itmPRD20_FLG As String = "PRD20_FLG"

    ''' <summary>
    ''' Format template for the hash column of product n, used like itmPRDX_FLG: formatting with 12
    ''' yields "PRD12_HASH".
    ''' </summary>
    Public Const itmPRDX_HASH As String = "PRD{0}_HASH"                     ' 各プロダクトのハッシュ値
    ''' <summary>
    ''' Each hash name matches an alias in sqlSelActivation that holds HASH_CD of the joined row.
    ''' When the host has no row for that product, the LEFT JOIN leaves it NULL, so readers get
    ''' DBNull rather than the empty string the flag column gives.
    ''' </summary>
    Public Const itmPRD1_HASH As String = "PRD1_HASH"
    Public Const itmPRD2_HASH As String = "PRD2_HASH"
    Public Const itmPRD3_HASH As String = "PRD3_HASH"
    Public Const itmPRD4_HASH As String = "PRD4_HASH"
    Public Const itmPRD5_HASH As String = "PRD5_HASH"
    Public Const itmPRD6_HASH As String = "PRD6_HASH"
    Public Const itmPRD7_HASH As String = "PRD7_HASH"
    Public Const itmPRD8_HASH As String = "PRD8_HASH"
    Public Const itmPRD9_HASH As String = "PRD9_HASH"
    Public Const itmPRD10_HASH As String = "PRD10_HASH"
    Public Const itmPRD11_HASH As String = "PRD11_HASH"
    Public Const itmPRD12_HASH As String = "PRD12_HASH"
    Public Const itmPRD13_HASH As String = "PRD13_HASH"
    Public Const itmPRD14_HASH As String = "PRD14_HASH"
    Public Const itmPRD15_HASH As String = "PRD15_HASH"
    Public Const itmPRD16_HASH As String = "PRD16_HASH"
    Public Const itmPRD17_HASH As String = "PRD17_HASH"
    Public Const itmPRD18_HASH As String = "PRD18_HASH"
    Public Const itmPRD19_HASH As String = "PRD19_HASH"
    Public Const itmPRD20_HASH As String = "PRD20_HASH"

    ''' <summary>
    ''' Spliced into sqlSelActivation between single quotes when the constant string is built, so
    ''' the query returns this exact text for a present product. It must contain no single quote, or
    ''' the SQL literal would end early and the statement would no longer parse.
    ''' </summary>
    Public Const CST_TRUE_NAME As String = "○"          ' フラグ項目の値（Ｔｒｕｅ）
    ''' <summary>
    ''' Equals the ELSE '' branch of each flag CASE in sqlSelActivation, so comparing a flag against
    ''' this value detects a missing product. The query text does not use this constant, so changing
    ''' it alone would not change what the query returns.
    ''' </summary>
    Public Const CST_FALSE_NAME As String = ""          ' フラグ項目の値（Ｆａｌｓｅ）

    ''' <summary>
    ''' Bound by sqlDelActivation, sqlInsActivation and sqlSelActivationPrdNo. In the delete it
    ''' removes every product row of that host at once, so running the delete before the inserts
    ''' lets a host's product set be rebuilt from scratch.
    ''' </summary>
    Public Const prmHOST_NM As String = "@HOST_NM"              ' ホスト名
    ''' <summary>
    ''' Written to HASH_CD by sqlInsActivation only. It is what sqlSelActivation later returns in
    ''' the matching PRDn_HASH column.
    ''' </summary>
    Public Const prmHASH_CD As String = "@HASH_CD"              ' ハッシュ値   
    Public Const prmPRD_NO As String = "@PRD_NO"                ' プロダクト No
    ''' <summary>
    ''' Written by sqlInsActivation only; sqlSelActivation does not return it.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"        ' 最終更新者
    ''' <summary>
    ''' Stored as LASTUPD_DT by sqlInsActivation only; none of the select statements here read it
    ''' back.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"        ' 最終更新日時

#End Region

#Region "SQL(SELECT XTM_ACTIVATION)"

    ''' <summary>アクティベーションテーブル取得</summary>
    Public Const sqlSelActivation As String _
            = " SELECT DISTINCT MAIN.HOST_NM" _
            & ", CASE WHEN PRD1.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD1_FLG" _
            & ", PRD1.HASH_CD AS PRD1_HASH" _
            & ", CASE WHEN PRD2.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD2_FLG" _
            & ", PRD2.HASH_CD AS PRD2_HASH" _
            & ", CASE WHEN PRD3.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD3_FLG" _
            & ", PRD3.HASH_CD AS PRD3_HASH" _
            & ", CASE WHEN PRD4.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD4_FLG" _
            & ", PRD4.HASH_CD AS PRD4_HASH" _
            & ", CASE WHEN PRD5.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD5_FLG" _
            & ", PRD5.HASH_CD AS PRD5_HASH" _
            & ", CASE WHEN PRD6.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD6_FLG" _
            & ", PRD6.HASH_CD AS PRD6_HASH" _
            & ", CASE WHEN PRD7.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD7_FLG" _
            & ", PRD7.HASH_CD AS PRD7_HASH" _
            & ", CASE WHEN PRD8.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD8_FLG" _
            & ", PRD8.HASH_CD AS PRD8_HASH" _
            & ", CASE WHEN PRD9.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD9_FLG" _
            & ", PRD9.HASH_CD AS PRD9_HASH" _
            & ", CASE WHEN PRD10.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD10_FLG" _
            & ", PRD10.HASH_CD AS PRD10_HASH" _
            & ", CASE WHEN PRD11.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD11_FLG" _
            & ", PRD11.HASH_CD AS PRD11_HASH" _
            & ", CASE WHEN PRD12.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD12_FLG" _
            & ", PRD12.HASH_CD AS PRD12_HASH" _
            & ", CASE WHEN PRD13.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD13_FLG" _
            & ", PRD13.HASH_CD AS PRD13_HASH" _
            & ", CASE WHEN PRD14.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD14_FLG" _
            & ", PRD14.HASH_CD AS PRD14_HASH" _
            & ", CASE WHEN PRD15.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD15_FLG" _
            & ", PRD15.HASH_CD AS PRD15_HASH" _
            & ", CASE WHEN PRD16.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD16_FLG" _
            & ", PRD16.HASH_CD AS PRD16_HASH" _
            & ", CASE WHEN PRD17.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD17_FLG" _
            & ", PRD17.HASH_CD AS PRD17_HASH" _
            & ", CASE WHEN PRD18.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD18_FLG" _
            & ", PRD18.HASH_CD AS PRD18_HASH" _
            & ", CASE WHEN PRD19.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD19_FLG" _
            & ", PRD19.HASH_CD AS PRD19_HASH" _
            & ", CASE WHEN PRD20.HOST_NM IS NOT NULL THEN '" & sqlXSY030F020.CST_TRUE_NAME & "' ELSE '' END PRD20_FLG" _
            & ", PRD20.HASH_CD AS PRD20_HASH" _
            & " FROM XTM_ACTIVATION AS MAIN" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD1 ON PRD1.PRD_NO=1 AND MAIN.HOST_NM=PRD1.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD2 ON PRD2.PRD_NO=2 AND MAIN.HOST_NM=PRD2.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD3 ON PRD3.PRD_NO=3 AND MAIN.HOST_NM=PRD3.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD4 ON PRD4.PRD_NO=4 AND MAIN.HOST_NM=PRD4.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD5 ON PRD5.PRD_NO=5 AND MAIN.HOST_NM=PRD5.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD6 ON PRD6.PRD_NO=6 AND MAIN.HOST_NM=PRD6.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD7 ON PRD7.PRD_NO=7 AND MAIN.HOST_NM=PRD7.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD8 ON PRD8.PRD_NO=8 AND MAIN.HOST_NM=PRD8.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD9 ON PRD9.PRD_NO=9 AND MAIN.HOST_NM=PRD9.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD10 ON PRD10.PRD_NO=10 AND MAIN.HOST_NM=PRD10.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD11 ON PRD11.PRD_NO=11 AND MAIN.HOST_NM=PRD11.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD12 ON PRD12.PRD_NO=12 AND MAIN.HOST_NM=PRD12.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD13 ON PRD13.PRD_NO=13 AND MAIN.HOST_NM=PRD13.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD14 ON PRD14.PRD_NO=14 AND MAIN.HOST_NM=PRD14.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD15 ON PRD15.PRD_NO=15 AND MAIN.HOST_NM=PRD15.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD16 ON PRD16.PRD_NO=16 AND MAIN.HOST_NM=PRD16.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD17 ON PRD17.PRD_NO=17 AND MAIN.HOST_NM=PRD17.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD18 ON PRD18.PRD_NO=18 AND MAIN.HOST_NM=PRD18.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD19 ON PRD19.PRD_NO=19 AND MAIN.HOST_NM=PRD19.HOST_NM" _
            & " LEFT JOIN XTM_ACTIVATION AS PRD20 ON PRD20.PRD_NO=20 AND MAIN.HOST_NM=PRD20.HOST_NM"

#End Region

#Region "SQL(DELETE XTM_ACTIVATION)"

    ''' <summary>アクティベーションテーブル削除</summary>
    Public Const sqlDelActivation As String _
            = "DELETE FROM XTM_ACTIVATION WHERE HOST_NM=@HOST_NM"

#End Region

#Region "SQL(INSERT XTM_ACTIVATION)"

    ''' <summary>アクティベーションテーブル登録</summary>
    Public Const sqlInsActivation As String _
            = "INSERT INTO XTM_ACTIVATION(" _
            & " PRD_NO" _
            & ", HOST_NM" _
            & ", HASH_CD" _
            & ", LASTUPDUSER_CD" _
            & ", LASTUPD_DT)" _
            & " VALUES(" _
            & "@PRD_NO" _
            & ",@HOST_NM" _
            & ",@HASH_CD" _
            & ",@LASTUPDUSER_CD" _
            & ",@LASTUPD_DT" _
            & ")"

#End Region

#Region "重複アクティベーション取得"
    ''' <summary>重複アクティベーション取得</summary>
    Public Const sqlSelActivationPrdNo As String _
            = "SELECT HOST_NM FROM XTM_ACTIVATION WHERE PRD_NO=@PRD_NO AND HOST_NM<>@HOST_NM"

#End Region


End Class
