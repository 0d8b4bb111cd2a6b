''' <summary>
''' Holds the column names, parameter names and fixed SQL text for the XTM_PRODUCT table, for other
''' code to run queries and read result columns by name. prmPRD_NO binds the product number in
''' selSqlPrdName and selSqlPrdReqAct, and prmHOST_NM binds the host in selProduct. selProduct joins
''' XTM_ACTIVATION only for products flagged for activation and the given host, then drops flagged
''' products with no activation row for that host. So it returns unflagged products plus flagged
''' ones activated on that host.
''' </summary>
Public NotInheritable Class sqlXTM_PRODUCT

    '    /************************************************************************************/
    '    /**/                     項目定数定義
    '    /************************************************************************************/

    Public Const itmPRD_NO As String = "PRD_NO"

    Public Const itmPRD_NM As String = "PRD_NM"

    ''' <summary>
    ''' selProduct treats only the value 1 as requiring activation.
    ''' </summary>
    Public Const itmREQ_ACTIVATION As String = "REQ_ACTIVATION"

    Public Const itmLIC_NUM As String = "LIC_NUM"

    ''' <summary>
    ''' Names the product-side hash in selProduct; the joined activation hash comes back under the
    ''' alias ACT_HASH_CD, so the two never clash.
    ''' </summary>
    Public Const itmHASH_CD As String = "HASH_CD"

    Public Const itmPRD_START_DT As String = "PRD_START_DT"

    Public Const itmPRD_END_DT As String = "PRD_END_DT"

    Public Const itmHSP_NM As String = "HSP_NM"

    Public Const itmDSPORDER As String = "DSPORDER"

    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"

    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"


    '    /* 検索パラメタ
    '    */

    Public Const prmPRD_NO As String = "@PRD_NO"

    '    /* 更新パラメタ
    '    */

    Public Const prmHOST_NM As String = "@HOST_NM"

    '    /************************************************************************************/
    '    /**/                     検索SQL
    '    '/************************************************************************************/

    '/*
    ' * ハッシュコードNot Null検索    product.vb
    ' */

    Public Const selSqlPrdNotHashNull As String = " SELECT " & _
       "PRD_NO" & _
       ",PRD_NM" & _
       ", REQ_ACTIVATION" & _
       ",LIC_NUM" & _
       ",HASH_CD" & _
       ", PRD_START_DT" & _
       ",PRD_END_DT" & _
       ",HSP_NM" & _
       ", DSPORDER" & _
       ",LASTUPDUSER_CD" & _
       ",LASTUPD_DT" & _
       " FROM XTM_PRODUCT" & _
       " WHERE HASH_CD IS NOT NULL"


    ''' <summary>
    ''' Needs a value bound to prmPRD_NO; an unknown product number yields no rows.
    ''' </summary>
    Public Const selSqlPrdName As String = " SELECT " & _
       "PRD_NO, PRD_NM" & _
       " FROM XTM_PRODUCT" & _
       " WHERE PRD_NO=@PRD_NO"


    '/*
    ' * XTM_PRODUCT 製品識別情報　取得　SQL    clsActivation.vb
    ' */

    Public Const selSqlPrdReqAct As String = " SELECT " & _
       "REQ_ACTIVATION" & _
       " FROM XTM_PRODUCT" & _
       " WHERE PRD_NO=@PRD_NO"


    '製品情報取得SQL              clsActivaiton.vb
    Public Const selProduct As String = "SELECT P.PRD_NO, P.REQ_ACTIVATION, P.LIC_NUM, P.HASH_CD, P.PRD_START_DT, P.PRD_END_DT, A.HASH_CD" & _
        " AS ACT_HASH_CD FROM XTM_PRODUCT P LEFT JOIN XTM_ACTIVATION A ON P.PRD_NO=A.PRD_NO AND P.REQ_ACTIVATION=1" & _
        " AND A.HOST_NM=@HOST_NM WHERE NOT(P.REQ_ACTIVATION=1 AND A.HOST_NM IS NULL)"


End Class
