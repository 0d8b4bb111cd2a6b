' Prints or previews the surgery master list shown in a grid. The public print method builds a
' header record and looks up the print setting for the calling form and this class. Then, inside
' one database connection, it clears the previous header and this host's work rows, writes the new
' header, and copies each live grid row into the work table through setParm. Finally it hands the
' report to the print helper. The form passed to the constructor is kept for logging and report
' output until Dispose clears it.
Imports TELREMEX
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsReportFunc
Imports TELREMEX.clsConst
Imports XCM.ExceptionBox
Imports BRIVIVEL.SharedClass



Public Class BRIVIVEL140R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements System.IDisposable

#Region "       変数宣言"
    '画面項目           指定画面名：BRIVIVEL140A
    Private pFrm As frmBase = Nothing
    ''' <summary>
    ''' Column names with an empty first entry, so entry n+1 here lines up with entry n of strParm.
    ''' </summary>
    Private strItem() As String = {"", _
                                        "MNG_DIV", _
                                        "MNG_NO", _
                                        "OPE_KANJI", _
                                        "OPE_KNM", _
                                        "ICD9CM1_CD", _
                                        "L_GRP_CD", _
                                        "M_GRP_CD", _
                                        "SOCIETY_ENGLISH_NM", _
                                        "RECEIPT_CD", _
                                        "K_CD", _
                                        "DSP_GRP1_FLG", _
                                        "DSP_GRP2_FLG", _
                                        "DSP_GRP3_FLG", _
                                        "DSP_GRP4_FLG", _
                                        "DSP_GRP5_FLG", _
                                        "NONDSP_FLG", _
                                        "DIGS3_GRP_CD", _
                                        "LASTUPDUSER_CD", _
                                        "LASTUPD_DT"}

    ''' <summary>
    ''' Parameter names in the same order as the INSERT columns that follow HOST_NM and SERIAL_NO.
    ''' setParm reads row column i for strParm(i), so the grid's data table must list its columns in
    ''' exactly this order.
    ''' </summary>
    Private strParm() As String = {"@MNG_DIV", _
                                        "@MNG_NO", _
                                        "@OPE_KANJI", _
                                        "@OPE_KNM", _
                                        "@ICD9CM1_CD", _
                                        "@L_GRP_CD", _
                                        "@M_GRP_CD", _
                                        "@SOCIETY_ENGLISH_NM", _
                                        "@RECEIPT_CD", _
                                        "@K_CD", _
                                        "@DSP_GRP1_FLG", _
                                        "@DSP_GRP2_FLG", _
                                        "@DSP_GRP3_FLG", _
                                        "@DSP_GRP4_FLG", _
                                        "@DSP_GRP5_FLG", _
                                        "@NONDSP_FLG", _
                                        "@DIGS3_GRP_CD", _
                                        "@LASTUPDUSER_CD", _
                                        "@LASTUPD_DT"}

#End Region
#Region "       定数定義"
    Private Const LEDGERSHEET_TITLE As String = "手術マスタ" 'レポートタイトル
#End Region

    ''' <summary>
    ''' Only drops the form reference; the name arrays stay as they are.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pFrm = Nothing
        End If
    End Sub

    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub

    Public Sub New(ByVal pForm As Form)
        pFrm = pForm
    End Sub

#Region "手術一覧表"
    ''' <summary>
    ''' Returns False when no print setting exists for this form and class, or when AcPrint reports
    ''' failure, and True after printing. Database or conversion errors are rethrown to the caller,
    ''' and pValuePrint is passed unchanged to the report helper.
    ''' </summary>
    Public Function Prn_OPE_NM_search(da As DataGridView, pValuePrint As Boolean) As Boolean
        pFrm.log(clsSysMst.logLevel.DBG, "Prn_OPE_NM_search", "印刷・プレビュー処理（手術名等検索） START")

        Dim clsXTM_PRINTSETTING_ACCESS As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim pTargetDataRowRec As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim prtHeaderData As datHeader = Nothing
        Dim clsCom As clsCom = Nothing
        Dim row_Gyoumu As DataRow = Nothing
        Dim sFileName As String = Nothing
        Dim i As Integer = 0
        Try
            clsXTM_PRINTSETTING_ACCESS = New clsXTM_PRINTSETTING_ACCESS
            clsCom = New clsCom

            prtHeaderData = getHeaderData()

            '印刷設定マスタ・アクセスインスタンス生成
            pTargetDataRowRec = clsXTM_PRINTSETTING_ACCESS.getAccessSettingOneRec( _
                                pFrm.Name, _
                                MyClass.GetType().Name() _
                                                                                 )

            ' With no setting row there is no report file or report name, so the method stops
            ' before touching the database.
            If pTargetDataRowRec Is Nothing Then
                Return False
            End If

            sFileName = clsCom.setReportPath(pTargetDataRowRec.FILE_NM)

            ' Both objects are scoped by Using, so an exception or an early Return still disposes
            ' them.
            Using clsDB As New clsDB(ctlConfigData, False)
                Using clsReportFunc As New clsReportFunc(pFrm, sFileName, pTargetDataRowRec.REPORT_NM, pValuePrint)

                    'ヘッダーデータ抹消処理
                    clsReportFunc.exeHeaderDel(clsDB, pTargetDataRowRec.REPORT_NM, True)

                    'ワークデータ抹消処理
                    clsReportFunc.exeWorkDel(clsDB, "DELETE FROM MTW_OPE_NM_SEARCH WHERE HOST_NM=@HOST_NM", "@HOST_NM", True)

                    'ヘッダーデータ出力処理
                    clsReportFunc.exeHeaderIns(clsDB, prtHeaderData, True)

                    'レポート出力テーブル（Workテーブル）登録処理
                    With clsDB
                        'DB登録実行
                        For Each dgv_Row As DataGridViewRow In da.Rows
                            ' Each grid row must be bound to a DataRowView; a row without one
                            ' fails here and the exception ends the whole print.
                            row_Gyoumu = CType(dgv_Row.DataBoundItem, DataRowView).Row
                            ' Rows marked deleted in the source table are skipped and do not use
                            ' up a serial number.
                            If row_Gyoumu.RowState = DataRowState.Deleted Then Continue For

                            ' SERIAL_NO counts only written rows, starting at 1. For example, grid
                            ' rows live, deleted, live become serials 1 and 2.
                            i = i + 1
                            'SQL設定
                            .setSQL("INSERT INTO MTW_OPE_NM_SEARCH(HOST_NM,SERIAL_NO,MNG_DIV,MNG_NO,OPE_KANJI,OPE_KNM,ICD9CM1_CD,L_GRP_CD,M_GRP_CD,SOCIETY_ENGLISH_NM,RECEIPT_CD,K_CD,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG,NONDSP_FLG,DIGS3_GRP_CD,LASTUPDUSER_CD,LASTUPD_DT )VALUES(@HOST_NM,@SERIAL_NO,@MNG_DIV,@MNG_NO,@OPE_KANJI,@OPE_KNM,@ICD9CM1_CD,@L_GRP_CD,@M_GRP_CD,@SOCIETY_ENGLISH_NM,@RECEIPT_CD,@K_CD,@DSP_GRP1_FLG,@DSP_GRP2_FLG,@DSP_GRP3_FLG,@DSP_GRP4_FLG,@DSP_GRP5_FLG,@NONDSP_FLG,@DIGS3_GRP_CD,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

                            'パラメータ設定
                            .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            ' HOST_NM and SERIAL_NO are declared here for every row, and setParm
                            ' then adds the other nineteen parameters named in the INSERT.
                            .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                            '値設定
                            .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                            .setVal("@SERIAL_NO", i, False)

                            'DB登録用パラメータセット
                            setParm(clsDB, row_Gyoumu)

                            'DB登録用SQLの発行
                            .execNonQuery()
                        Next

                    End With

                    ' AcPrint receives the copy count from the setting row. On False, the Using
                    ' blocks still close before the method returns.
                    If clsReportFunc.AcPrint(pTargetDataRowRec.NUMBERPRINTED) = False Then
                        Return False
                    End If
                End Using
            End Using

            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Clearing these locals only drops references; the function's return value is already
            ' fixed at this point.
            sFileName = Nothing
            clsXTM_PRINTSETTING_ACCESS = Nothing
            pTargetDataRowRec = Nothing
            prtHeaderData = Nothing
            clsCom = Nothing
        End Try
    End Function
    ''' <summary>
    ''' ヘッダーデータ取得処理
    ''' </summary>
    Private Function getHeaderData() As datHeader
        ' Builds a header holding only the report id (this class's type name) and the fixed title;
        ' no database access happens here.
        logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType().Name, _
              "getHeaderData", "手術名等検索", _
              "手術マスタ（Report）", _
              "ヘッダーデータ取得 START")


        Dim headerData As New datHeader

        Try
            With headerData
                .PRT_ID = Me.GetType().Name
                .TITLE_NM = LEDGERSHEET_TITLE
            End With

            Return headerData
        Catch ex As Exception
            Throw
        Finally
            ' Setting the local to Nothing after Return does not affect the caller, because the
            ' returned reference was evaluated first.
            headerData = Nothing
        End Try

    End Function
    ''' <summary>
    ''' 手術一覧表パラメータセット処理
    ''' </summary>
    ''' <param name="db">clsDB型 データベース操作クラス</param>
    Private Sub setParm(db As clsDB, pRow As DataRow)
        ' Declares and fills one parameter per strParm entry for the current row. The type is
        ' chosen by name: management number and display flags as Int, the update time as DateTime,
        ' and all others as NVarChar.
        logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType().Name, _
        "setParm", LEDGERSHEET_TITLE, _
        "手術マスタ（Report）", _
        "MDB登録パラメータセット START")

        Dim pDate As DateTime = Now
        Dim i As Integer

        Try

            'ヘッダーのパラメータを設定
            For i = 0 To strParm.Length - 1
                With db
                    Select Case strParm(i)

                    Case "@MNG_NO" _
                        , "@DSP_GRP1_FLG" _
                        , "@DSP_GRP2_FLG" _
                        , "@DSP_GRP3_FLG" _
                        , "@DSP_GRP4_FLG" _
                        , "@DSP_GRP5_FLG" _
                        , "@NONDSP_FLG"

                        .setParam(strParm(i), TELREMEX.clsDB.Enum_dbType.dbInt)
                        ' CInt works on the cell's text, so an empty or non-numeric cell throws
                        ' and aborts the print.
                        .setVal(strParm(i), CInt(pRow(i).ToString), False)
                    Case "@LASTUPD_DT"
                        .setParam(strParm(i), TELREMEX.clsDB.Enum_dbType.dbDateTime)
                        ' Each row gets the time at the moment its parameters are set, so rows
                        ' written in one print can carry slightly different times.
                        pDate = Now
                        .setVal(strParm(i), pDate)
                    Case Else
                        .setParam(strParm(i), TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        Select Case strParm(i)
                            Case "@LASTUPDUSER_CD"
                                ' The updating user is the current login, not the row's stored
                                ' value; the row's own update time is likewise never read.
                                .setVal(strParm(i), clsSysMst.getLoginId)
                            Case Else
                                ' Column i of the row supplies the value here. For example,
                                ' strParm(2), @OPE_KANJI, reads pRow(2).
                                .setVal(strParm(i), pRow(i).ToString)
                        End Select
                    End Select
                End With
            Next

        Catch ex As Exception
            Throw
        Finally
            pDate = Nothing
        End Try
    End Sub
#End Region
End Class
