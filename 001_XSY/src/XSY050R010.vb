' Builds and prints or previews a report of operating environment settings. exePrint drives the
' whole path. It gets the header from getHedderData and looks up the print setting record for the
' calling form and this class. It then reads the setting rows through setGrid and refills the work
' table XTW_ENV_WORK for this host and print id, before the report helper prints or previews. The
' calling form and the list of setting codes to hide are given once to the constructor and kept in
' fields that exePrint and setGrid read.
Option Explicit On

Imports TELREMEX
Imports BRIVIVEL
Imports System.Data
Imports System.Data.SqlClient
Imports System.Reflection
''' <summary>
''' Sealed report class that is built with the caller form before exePrint is called, because the
''' form's name keys the print setting lookup and the form is handed to the report helper.
''' </summary>
Public NotInheritable Class XSY050R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable
    ''' <summary>
    ''' Caller form; its Name selects the print setting record and the form itself is passed to
    ''' clsReportFunc.
    ''' </summary>
    Private pValueFrm As TELREMEX.frmBase = Nothing          '呼出し元Form
    Private pValueArNonDspCd As ArrayList = Nothing  '非表示対象サービス
    '----------------------------------------------------------------------------------------------------


    '(2)解放処理------------------------------------------------------------------------
    ''' <summary>
    '''   Disposeインターフェースの実装
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks>
    ''' </remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        '内部で保持するフィールド値の解放
        If disposing Then


            ' Only the form reference is released here; the hidden-code list is left as it is.
            pValueFrm = Nothing

        End If
    End Sub
    ''' <summary>
    '''   解放処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        ' Finalization is suppressed after the fields are cleared, so the object is not queued for
        ' finalization.
        System.GC.SuppressFinalize(Me)
    End Sub
    '----------------------------------------------------------------------------------------------------
    '(3)初期処理------------------------------------------------------------------------
    ''' <summary>
    '''   フィールド設定のためのコンストラクタ
    ''' </summary>
    ''' <remarks>
    '''   クラスが生成される時点で各フィールドを設定する
    ''' </remarks>
    Public Sub New(ByVal frm As TELREMEX.frmBase, ByVal arnondspcd As ArrayList)

        '戻り値なし
        '
        'PARAM:frm         [IN]親フォームコントロール
        '

        '親フォーム
        pValueFrm = frm
        ' The list is kept by reference, so changes the caller makes before exePrint are seen by
        ' setGrid.
        pValueArNonDspCd = arnondspcd

    End Sub

    ''' <summary>
    ''' Returns True only when the rows were written and AcPrint succeeded. It returns False when no
    ''' print setting exists, when no setting rows are found (after showing message E0003), or when
    ''' AcPrint fails. pValuePrint is passed to clsReportFunc, and pTab supplies the group names.
    ''' </summary>
    Public Function exePrint(ByVal da() As DataGridView, ByVal pValuePrint As Boolean, ByVal pTab As TabControl) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, _
                        Me.GetType().Name, _
                        System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", _
                        "動作環境レポートクラス", _
                        "印刷・プレビュー処理（動作環境設定一覧） START")


        ' Sort key written to SORTKEY1; it starts at 1 and rises by one per inserted row, so the
        ' work rows keep the DSPORDER order that setGrid returns.
        Dim pSort As Integer = 1
        Dim cs As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim pAccessData As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing  'アクセスデータを格納
        Dim pHdrData As datHeader = Nothing                'ヘッダーデータ
        Dim pReport As String = Nothing                    'レポート定義ファイルのパス
        Dim csCom As clsCom = Nothing                      '汎用クラス
        Dim dtGrid As DataTable = Nothing                  'データグリッド
        Try
            ' Steps run in a fixed order: header and print setting first, and the grid query only
            ' when a setting record exists, so a missing setting returns False before any work
            ' table change.
            csCom = New clsCom
            '印刷項目(ACCESS）クラスを作成
            cs = New clsXTM_PRINTSETTING_ACCESS

            'ヘッダー情報を取得
            pHdrData = getHedderData()
            'アクセスデータを取得する
            pAccessData = cs.getAccessSettingOneRec(pValueFrm.Name, Me.GetType.Name)
            'アクセスデータが存在しない場合、処理終了
            If pAccessData Is Nothing Then Return False
            'データグリッドを設定
            dtGrid = setGrid()
            '抽出データがnullの場合
            If dtGrid Is Nothing OrElse dtGrid.Rows.Count = 0 Then
                'メッセージ表示
                Call clsSysMst.showMsgEx("E0003", New String() {"出力情報がないため", "出力", Nothing})
                ' A null table and an empty one both stop here before the report helper is
                ' created, so the work table is left unchanged.
                Return False
            End If
            'レポート定義ファイルパスを取得
            pReport = csCom.setReportPath(pAccessData.FILE_NM)

            ' The report helper and the database object are both disposed by Using, even when
            ' AcPrint returns False or an exception is rethrown.
            Using cr As New clsReportFunc(pValueFrm, pReport, pAccessData.REPORT_NM, pValuePrint)

                '----------------------------------------------------------------------------------------------------
                'ワークデータ作成処理

                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    'ワークデータ削除SQL実行
                    '、ヘッダー情報を作成
                    '、データ作成SQL作成・実行
                    cr.exeWorkDel(db, Me.GetType.Name, "DELETE FROM XTW_ENV_WORK WHERE HOST_NM=@HOST_NM AND PRT_ID=@PRT_ID", "@PRT_ID", "@HOST_NM")

                    ' Old work rows for this host and print id are deleted just before, so
                    ' repeated prints do not pile up rows; the header row goes in before the
                    ' detail rows.
                    cr.exeHeaderIns(db, pHdrData, True)
                    With db
                        ' The insert and its fourteen parameters are prepared once, outside the
                        ' loop; only the values change, and execNonQuery runs once for each grid
                        ' row.
                        .setSQL("INSERT INTO XTW_ENV_WORK(" & _
                                "HOST_NM,PRT_ID,SORTKEY1 ,GRP_CD,GRP_NM," & _
                                "PRD_NO,PRD_NM,GRP2_NM ,OPERATING_SET_CD,SET_NM," & _
                                "EXPLANATION,SET_VAL ," & _
                                "LASTUPDUSER_CD,LASTUPD_DT) VALUES(" & _
                                "@HOST_NM,@PRT_ID,@SORTKEY1,@GRP_CD,@GRP_NM," & _
                                "@PRD_NO,@PRD_NM,@GRP2_NM,@OPERATING_SET_CD,@SET_NM," & _
                                "@EXPLANATION,@SET_VAL," & _
                                "@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                        .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@PRT_ID", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SORTKEY1", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@GRP_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@PRD_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@PRD_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@GRP2_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@OPERATING_SET_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SET_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@EXPLANATION", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SET_VAL", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbNVarChar)
                        For Each dr As DataRow In dtGrid.Rows
                            .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                            .setVal("@PRT_ID", Me.GetType.Name)
                            .setVal("@SORTKEY1", pSort)
                            .setVal("@GRP_CD", dr("GRP_CD").ToString)
                            ' GRP_CD must hold a whole number from 1 to the tab count; for example
                            ' GRP_CD "3" takes the text of TabPages(2). A value outside that range
                            ' makes the indexer throw, and the exception is rethrown to the
                            ' caller.
                            .setVal("@GRP_NM", pTab.TabPages(CInt(dr("GRP_CD").ToString) - 1).Text)
                            ' Settings with no matching product come back with a null PRD_NO from
                            ' the left join; ToString gives "" and "0" is stored instead.
                            .setVal("@PRD_NO", IIf(String.IsNullOrEmpty(dr("PRD_NO").ToString) = True, "0", dr("PRD_NO").ToString))
                            .setVal("@PRD_NM", dr("PRD_NM").ToString)
                            .setVal("@GRP2_NM", dr("GRP2_NM").ToString)
                            ' The work column OPERATING_SET_CD receives DSP_CD, the display code,
                            ' not the grid's OPERATING_SET_CD column.
                            .setVal("@OPERATING_SET_CD", dr("DSP_CD").ToString)
                            .setVal("@SET_NM", dr("SET_NM").ToString)
                            .setVal("@EXPLANATION", dr("EXPLANATION").ToString)
                            .setVal("@SET_VAL", dr("SET_VAL").ToString)
                            ' Login id and current time are read anew for each row.
                            .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                            .setVal("@LASTUPD_DT", Now)
                            .execNonQuery(True)
                            pSort += 1
                        Next
                    End With
                    '印刷もしくはプレビュー実行
                    If cr.AcPrint(pAccessData.NUMBERPRINTED) = False Then Return False
                End Using
            End Using
            ' Reached only after all rows were inserted and AcPrint returned True.
            Return True

        Catch ex As Exception

            ' Rethrows with the original stack; the Using blocks and the Finally still run.
            Throw

        Finally
            ' These locals are cleared after the return value is fixed, so the caller's result
            ' does not change.
            pSort = Nothing
            pReport = Nothing
            cs = Nothing
            pAccessData = Nothing
            pHdrData = Nothing
            csCom = Nothing
        End Try

    End Function

    ''' <summary>
    '''   データグリッドへデータの設定
    ''' </summary>
    ''' <remarks>
    '''   コントロールへデータを設定する
    ''' </remarks>
    Private Function setGrid() As DataTable

        ' Runs one query over XTM_ENV left-joined to XTM_PRODUCT, limited to product code 0 plus
        ' each licensed product number, excluding the hidden setting codes, ordered by DSPORDER.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, _
                        Me.GetType().Name, _
                        System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", _
                        "動作環境レポートクラス", _
                        "グリッド情報設定 START")

        'PARAM:なし 

        Dim dtGrid As DataTable = Nothing                  'データグリッド
        Dim alLicense As ArrayList = Nothing
        Dim csPrd As New BRIVIVEL.clsXTM_PRODUCT                'プロダクト
        Dim pSQL As String = String.Empty
        Dim pJoken As String = String.Empty
        Try

            'DBクラスの設定
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                alLicense = csPrd.getLicense()
                With db
                    ' The product list always starts with @PRD_NO0, so code 0 is always included
                    ' and each licensed number is preceded by a comma; with licenses 2 and 5 the
                    ' list becomes "@PRD_NO0,@PRD_NO2,@PRD_NO5".
                    pSQL += "@PRD_NO0"
                    ' Each license value is converted to Integer; the same list is walked again
                    ' below to bind values, so placeholder names and bound parameters match.
                    For Each pItem As Integer In alLicense
                        If Not String.IsNullOrEmpty(pSQL) Then pSQL += ","
                        pSQL += "@PRD_NO" + CStr(pItem)
                    Next

                    ' With two hidden codes the exclusion list becomes
                    ' "@OPERATING_SET_CD0,@OPERATING_SET_CD1".
                    For i As Integer = 0 To Me.pValueArNonDspCd.Count - 1
                        If String.IsNullOrEmpty(pJoken) = False Then pJoken += ","
                        pJoken += "@OPERATING_SET_CD" & i
                    Next

                    ' Only generated placeholder names replace #JOUKEN# and #JOUKEN2#; the product
                    ' numbers and hidden codes themselves are bound as parameters. ISNULL gives
                    ' rows with no product match the fixed label bound to @PRD_NM.
                    .setSQLDa("SELECT A.OPERATING_SET_CD,A.DSP_CD, A.GRP_CD, ISNULL(B.PRD_NM, @PRD_NM) AS PRD_NM, A.GRP2_NM,A.SET_NM,A.EXPLANATION,A.SET_VAL,A.INPUT_DIV, B.HASH_CD,B.LIC_NUM,B.PRD_END_DT,B.PRD_NO,B.PRD_START_DT,B.REQ_ACTIVATION FROM XTM_ENV AS A LEFT JOIN XTM_PRODUCT AS B ON A.PRD_CD=B.PRD_NO WHERE A.PRD_CD IN (#JOUKEN#) AND A.OPERATING_SET_CD NOT IN(#JOUKEN2#) ORDER BY A.DSPORDER".Replace("#JOUKEN#", pSQL).Replace("#JOUKEN2#", pJoken), False)
                    .setParamDa("@PRD_NM", clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PRD_NM", "共通")
                    .setParamDa("@PRD_NO0", clsDB.Enum_dbType.dbNVarChar)
                    ' Code 0 is bound here, outside the loop, to match the leading placeholder.
                    .setValDa("@PRD_NO0", 0, False)
                    For Each pItem As Integer In alLicense
                        .setParamDa("@PRD_NO" + CStr(pItem), clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@PRD_NO" + CStr(pItem), pItem, False)
                    Next
                    For i As Integer = 0 To Me.pValueArNonDspCd.Count - 1
                        .setParamDa("@OPERATING_SET_CD" & i, clsDB.Enum_dbType.dbNVarChar)
                        ' Each hidden code goes to the placeholder carrying its index, matching
                        ' the names built above.
                        .setValDa("@OPERATING_SET_CD" & i, Me.pValueArNonDspCd.Item(i))
                    Next
                    ' A fresh table is filled and returned even with no rows; exePrint handles
                    ' that empty case.
                    dtGrid = New DataTable

                    .execQueryDa(dtGrid)
                End With

            End Using

            Return dtGrid
        Catch ex As Exception

            Throw

        Finally
            csPrd = Nothing
            alLicense = Nothing
        End Try

    End Function

    ''' <summary>
    '''   ヘッダー情報取得
    ''' </summary>
    ''' <remarks>
    '''   ヘッダー情報取得
    ''' </remarks>
    Private Function getHedderData() As datHeader
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, _
                        Me.GetType().Name, _
                        System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", _
                        "動作環境レポートクラス", _
                        "ヘッダーデータ取得 START")


        ' Only PRT_ID is set, to the class name, the same print id used by the work rows and their
        ' delete.
        Dim rtnHdrData As New datHeader

        Try
            'データ設定
            With rtnHdrData
                .PRT_ID = Me.GetType.Name
            End With
            Return rtnHdrData
        Catch ex As Exception

            Throw

        Finally
            ' The Return expression was already evaluated, so setting the local to Nothing does
            ' not affect the object handed back.
            rtnHdrData = Nothing
        End Try

    End Function

End Class
