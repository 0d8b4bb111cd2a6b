' Reads the XTM_PRODUCT master and decides which products are licensed on this host. getLicense
' does the main work. Its query keeps products that need no activation, plus those that have an
' XTM_ACTIVATION row for clsConst.CST_HOST_NM. Each row's license hash, and where required its
' activation hash, is then verified with clsLicense.chkHash, and the surviving PRD_NO values are
' returned. chkLicense and chkDPCLicense call getLicense again on every call and search that list,
' while getPrdDataNotHashNull and getPrdName read product data directly.
Imports System
Imports System.Data
Imports System.Data.SqlTypes

Imports TELREMEX

Imports XCM.clsCommon
Public NotInheritable Class clsXTM_PRODUCT
    Implements IDisposable

    Public Const CST_ENABLED_FLG_MAXCOUNT As Integer = 20

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' 製品マスタよりデータテーブルを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getPrdDataNotHashNull() As Data.DataTable
        Dim dt As DataTable = Nothing
        Try
            dt = New DataTable
            'Using 文は　finallyでDispose
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                'clsDBのローカルデータをセット
                With cliDB
                    'SQL作成

                    Call .setSQLDa(" SELECT PRD_NO,PRD_NM," & _
                                        " REQ_ACTIVATION,LIC_NUM,HASH_CD," & _
                                        " PRD_START_DT,PRD_END_DT,HSP_NM," & _
                                        " DSPORDER,LASTUPDUSER_CD,LASTUPD_DT" & _
                                   " FROM XTM_PRODUCT" & _
                                   " WHERE HASH_CD IS NOT NULL", _
                                   False)

                    ' Products whose HASH_CD is null are left out. The table is returned from
                    ' inside Using, so the clsDB object is disposed after the rows are filled.
                    Call .execQueryDa(dt)

                    Return dt

                End With
            End Using


        Catch ex As Exception
            Throw
        End Try

    End Function


    Protected disposed As Boolean = False

    ''' <summary>
    ''' chkLicense converts these values to integers and searches for them among the PRD_NO values
    ''' from getLicense, so a value is found only if it matches a licensed PRD_NO.
    ''' </summary>
    Public Enum Enum_Product_No
        MEDICAL = 1
        CANCER = 2
        LEND = 3
        CASEFINDER = 4
        SYSTEM = 5
        BARCODE = 6
        DPCEXPORT = 7
        DPCIMPORT = 8
        DETAIL = 21
    End Enum

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    Protected Sub Dispose(ByVal disposing As Boolean)

        If Not Me.disposed Then
            Try
                If disposing Then
                End If
            Finally
            End Try
        End If
        disposed = True
    End Sub


    ''' <summary>
    ''' 製品マスタより有効なライセンスとそのPRD_NOを返す
    ''' </summary>
    ''' <returns>根療家系 = 600 など</returns>
    ''' <remarks></remarks>
    Public Function getLicense() As ArrayList
        Dim licenses As ArrayList = Nothing
        Dim li_ErrorLicens As ArrayList = Nothing
        Try
            licenses = New ArrayList
            li_ErrorLicens = New ArrayList

            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cliDB
                    ' The LEFT JOIN attaches an activation row only for products with
                    ' REQ_ACTIVATION = 1, and only for this host. The WHERE then drops
                    ' activation-required products that have no such row. Example: a product with
                    ' REQ_ACTIVATION = 0 is returned with a null ACT_HASH_CD, while one with
                    ' REQ_ACTIVATION = 1 registered only for another host is not returned.
                    .setSQL("SELECT P.PRD_NO, P.REQ_ACTIVATION, P.LIC_NUM, P.HASH_CD, P.PRD_START_DT, P.PRD_END_DT, A.HASH_CD AS ACT_HASH_CD" & _
                                    " FROM XTM_PRODUCT P" & _
                                    " LEFT JOIN XTM_ACTIVATION A ON P.PRD_NO=A.PRD_NO AND P.REQ_ACTIVATION=1 AND A.HOST_NM=@HOST_NM" & _
                                    " WHERE NOT(P.REQ_ACTIVATION=1 AND A.HOST_NM IS NULL)", False)
                    .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@PRD_NO", clsDB.Enum_dbType.dbInt)
                    .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                    .setVal("@PRD_NO", 0)

                    Call .execQuery(GetType(datXTM_PRODUCT_Product), licenses, True)
                    If licenses IsNot Nothing AndAlso licenses.Count > 0 Then
                        ' Each row must pass two gates. First, its HASH_CD must be non-empty and
                        ' accepted by chkHash for its product number, activation flag, license
                        ' count and dates. Second, REQ_ACTIVATION must be 0, or chkHash must
                        ' accept its activation hash for this host. Dates equal to Date.MinValue
                        ' are passed as Nothing instead of yyyy/MM/dd text.
                        For Each prd As datXTM_PRODUCT_Product In licenses

                            ' ライセンスのハッシュが存在しない、あるいは無効な場合は追加しない
                            If Not String.IsNullOrEmpty(prd.HASH_CD) AndAlso _
                                clsLicense.chkHash(prd.HASH_CD, prd.PRD_NO, prd.REQ_ACTIVATION, prd.LIC_NUM, IIf(prd.PRD_START_DT.Equals(Date.MinValue), Nothing, prd.PRD_START_DT.ToString("yyyy/MM/dd")), IIf(prd.PRD_END_DT.Equals(Date.MinValue), Nothing, prd.PRD_END_DT.ToString("yyyy/MM/dd"))) Then
                                '' アクティベーション証も無効な場合は追加しない
                                If prd.REQ_ACTIVATION = CDbl("0") OrElse clsLicense.chkHash(prd.ACT_HASH_CD, prd.PRD_NO, clsConst.CST_HOST_NM) Then
                                    ' li_ErrorLicens collects the PRD_NO of each product that
                                    ' passed both gates, and it is the list getLicense returns.
                                    li_ErrorLicens.Add(prd.PRD_NO)
                                End If
                            End If
                        Next
                    End If

                End With
            End Using

        Catch ex As Exception
          Throw
        Finally

            ' Only the raw query list is cleared; the returned list of product numbers is a
            ' separate ArrayList.
            If licenses IsNot Nothing Then
                Call licenses.Clear()
            End If
            licenses = Nothing

        End Try
        Return li_ErrorLicens
    End Function

    ''' <summary>
    ''' 指定された番号の名称を返す（根療家系 = 600 など）
    ''' </summary>
    ''' <param name="prdno"></param>
    ''' <returns>根療家系 = 600 など</returns>
    ''' <remarks></remarks>
    Public Function getPrdName(ByVal prdno As Integer) As String
        Dim dt As DataTable = Nothing
        Try
            dt = New DataTable
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cliDB
                    .setSQLDa(" SELECT PRD_NO, PRD_NM FROM XTM_PRODUCT" & _
                                   " WHERE PRD_NO=@PRD_NO", False)
                    .setParamDa("@PRD_NO", clsDB.Enum_dbType.dbInt)
                    .setValDa("@PRD_NO", prdno, False)
                    .execQueryDa(dt)
                    ' Returns the PRD_NM of the first matching row as text, or Nothing when no row
                    ' has that number.
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                        Return (dt.Rows(0)("PRD_NM").ToString)
                    End If

                End With

            End Using

            Return Nothing

        Catch ex As exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' DPCライセンスの有無を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkDPCLicense() As Boolean
        Dim licenses As ArrayList = Nothing
        Try
            licenses = getLicense()

            ' True when DPCEXPORT or DPCIMPORT is among the licensed product numbers. Each call
            ' reruns the query and the hash checks.
            If licenses.IndexOf(Integer.Parse(Enum_Product_No.DPCEXPORT)) > -1 OrElse licenses.IndexOf(Integer.Parse(Enum_Product_No.DPCIMPORT)) > -1 Then
                Return True
            Else
                Return False
            End If


        Catch ex As exception
            Throw
        Finally
            licenses = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 指定されたライセンスの有無を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkLicense(ByVal prdno As clsXTM_PRODUCT.Enum_Product_No) As Boolean
        Dim licenses As ArrayList = Nothing
        Try
            licenses = getLicense()

            ' The enum is turned into its numeric value before the search, for example 7 for
            ' DPCEXPORT.
            If licenses.IndexOf(Integer.Parse(prdno)) > -1 Then
                Return True
            Else
                Return False
            End If


        Catch ex As exception
            Throw
        Finally
            licenses = Nothing
        End Try
    End Function


End Class
