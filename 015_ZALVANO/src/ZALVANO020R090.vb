' Builds a header record and a set of rows for the return reminder preparation report, stores them
' in work tables, then prints or previews the report. exeReport drives the run:
' clsZALVANO020F010.GetPrintDataPrepare supplies a DataTable and a condition record, getHeaderData
' builds the header, and the print settings are looked up by the form name and print ID. It then
' clears the work table, inserts the header, and inserts each row inside a transaction, using
' setParm and the strParm mapping. exeReport sets strCndInfo before setParm reads it and clears it
' again in its Finally block, so setParm only works during an exeReport call.
Option Strict On
Option Explicit On

''' <summary>
''' Builds and prints the return reminder preparation list for one ZALVANO020F010 form. The rows
''' come from clsZALVANO020F010, pass through the MTW_URGEDBACK_PREPARE work table, and are then
''' sent to the report.
''' </summary>
Public Class ZALVANO020R090
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' The form given to the constructor. It is used for logging, its control Name is the key for
    ''' the print settings and premises lookups, and its _userID is written to the header and to
    ''' each row. The constructor does not check it, so a Nothing form makes the first pFrm.log call
    ''' in exeReport throw.
    ''' </summary>
    Private pFrm As ZALVANO020F010 = Nothing

    Private strCndInfo As clsZALVANO020F010.ConditionInfo_Prepare

    '# レポート出力パラメータ定義
    Private strParm As clsZALVANO020F010.RptPrmInfo() = {
        New clsZALVANO020F010.RptPrmInfo("@HOST_NM", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@PRT_ID", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@SORTKEY1", "SORTKEY1", TELREMEX.clsDB.Enum_dbType.dbInt),
        New clsZALVANO020F010.RptPrmInfo("@PATIENT_NO", "PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@HSP_HISTORY_NO", "HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt),
        New clsZALVANO020F010.RptPrmInfo("@CH_NO", "CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt),
        New clsZALVANO020F010.RptPrmInfo("@BYOREKI_NO", "BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@DEPT_CD", "DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LENDITEM_CD", "LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LENDITEM_NM", "LENDITEM_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LENDAIM_CD", "LENDAIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LENDAIM_NM", "LENDAIM_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@ISSUE_DT", "ISSUE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
        New clsZALVANO020F010.RptPrmInfo("@BORROWER_DIV", "BORROWER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@BORROWERDIV_NM", "BORROWERDIV_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@BORROWER_CD", "BORROWER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@BORROWER_NM", "BORROWER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@EXPECTBACK_DT", "EXPECTBACK_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
        New clsZALVANO020F010.RptPrmInfo("@LASTLEFTHSP_DT", "LASTLEFTHSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
        New clsZALVANO020F010.RptPrmInfo("@ERR_FLG", "ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LENDSERIAL_NO", "LENDSERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt),
        New clsZALVANO020F010.RptPrmInfo("@SLIP_CD", "SLIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LENDITEM_RNM", "LENDITEM_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@DEPT_RNM", "DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LENDAIM_RNM", "LENDAIM_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@BORROWERDIV_RNM", "BORROWERDIV_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@DEPT_DSPORDER", "DEPT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
        New clsZALVANO020F010.RptPrmInfo("@BORROWERDIV_DSPORDER", "BORROWERDIV_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
        New clsZALVANO020F010.RptPrmInfo("@LENDAIM_DSPORDER", "LENDAIM_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt),
        New clsZALVANO020F010.RptPrmInfo("@START_DT", "START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
        New clsZALVANO020F010.RptPrmInfo("@END_DT", "END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime),
        New clsZALVANO020F010.RptPrmInfo("@LCT_RNM", "LCT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@PATIENT_NM", "PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LASTUPDUSER_CD", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO020F010.RptPrmInfo("@LASTUPD_DT", Nothing, TELREMEX.clsDB.Enum_dbType.dbDateTime)
    }

    '# 台帳名　
    Private Const LEDGERSHEET_TITLE As String = "返却督促準備一覧"

    '# IDisposable Support
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Only drops the references to the form and the condition record; it releases nothing
        ' else.
        If disposing Then
            pFrm = Nothing
            strCndInfo = Nothing
        End If
    End Sub

    ' IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        MyBase.Finalize()
        ' Tells the garbage collector not to run this object's finalizer later.
        System.GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As ZALVANO020F010)

        '# インスタンス化
        Me.pFrm = pForm
    End Sub

    ''' <summary>
    ''' レポート処理
    ''' </summary>
    ''' <param name="pValuePrint">印刷プレビューフラグ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function exeReport(ByVal pValuePrint As Boolean) As Boolean
        ' Every local starts as Nothing so the Finally block can clear them no matter which step
        ' failed.
        Dim strFileNm As String = Nothing
        Dim accessSett As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim dBaxSett As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim headerData As BRIVIVEL.datHeader = Nothing
        Dim com As BRIVIVEL.clsCom = Nothing
        Dim clsLogic As clsZALVANO020F010 = Nothing
        Dim ArCls As ArrayList = Nothing
        Dim dt As DataTable = Nothing

        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "exeReport", "印刷・プレビュー処理（返却督促準備一覧） Start")

        Try
            accessSett = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS        '# 外だしテーブル用クラス生成
            com = New BRIVIVEL.clsCom
            clsLogic = New clsZALVANO020F010

            ' The condition is constant, so the block always runs.
            If True Then
                '# データテーブル取得
                ArCls = clsLogic.GetPrintDataPrepare(pFrm)
                ' This relies on element order: index 0 must be the DataTable and index 1 the
                ' condition record, or DirectCast throws InvalidCastException.
                dt = DirectCast(ArCls(0), DataTable)
                Me.strCndInfo = DirectCast(ArCls(1), clsZALVANO020F010.ConditionInfo_Prepare)

                ' The header is built before the settings lookup because its PRT_ID is part of the
                ' lookup key.
                headerData = Me.getHeaderData(Me.strCndInfo)                 'ヘッダーデータセット

                dBaxSett = accessSett.getAccessSettingOneRec(DirectCast(Me.pFrm, System.Windows.Forms.Control).Name,
                                                 headerData.PRT_ID)
                '# DBアクセス情報が取得できない場合、処理終了
                If dBaxSett Is Nothing Then
                    ' Returns before the work table is touched and before anything is printed; the
                    ' Finally block still runs.
                    Return False
                End If

                '# 帳票パス設定
                strFileNm = com.setReportPath(dBaxSett.FILE_NM)

                ' The connection and the report object are disposed when their Using blocks end,
                ' including when an exception is rethrown from inside them.
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    ' pValuePrint is passed through to the report object as the print/preview
                    ' flag.
                    Using rpt As New BRIVIVEL.clsReportFunc(Me.pFrm, strFileNm, dBaxSett.REPORT_NM, pValuePrint)

                        ' The work table delete and the header insert run before ctlTran(Begin),
                        ' so they are not part of the transaction opened below.
                        With db
                            '# ワークテーブルデータ削除
                            clsLogic.DelWorkTbl(Me.pFrm)

                            '## ヘッダーデータを登録
                            rpt.exeHeaderIns(db, headerData, True)

                            '**********************************
                            '# ワークテーブルへデータを登録
                            '**********************************
                            Try
                                ' Only the row inserts are inside this transaction, so all rows
                                ' are stored or none are.
                                .ctlTran(clsDB.Enum_TranMode.Begin, False)


                                '## 一覧データをセット
                                For Each row As System.Data.DataRow In dt.Rows
                                    '## ワークテーブルに１件登録
                                    .setSQL("INSERT INTO MTW_URGEDBACK_PREPARE(HOST_NM ,PRT_ID ,SORTKEY1 ,PATIENT_NO ,HSP_HISTORY_NO ,CH_NO ,BYOREKI_NO ,DEPT_CD ,LENDITEM_CD ,LENDITEM_NM ,LENDAIM_CD ,LENDAIM_NM ,ISSUE_DT ,BORROWER_DIV ,BORROWERDIV_NM ,BORROWER_CD ,BORROWER_NM ,EXPECTBACK_DT ,LASTLEFTHSP_DT ,ERR_FLG ,LENDSERIAL_NO ,SLIP_CD ,LENDITEM_RNM ,DEPT_RNM ,LENDAIM_RNM ,BORROWERDIV_RNM ,DEPT_DSPORDER ,BORROWERDIV_DSPORDER ,LENDAIM_DSPORDER ,START_DT ,END_DT ,LCT_RNM ,PATIENT_NM ,LASTUPDUSER_CD ,LASTUPD_DT  )VALUES(@HOST_NM,@PRT_ID,@SORTKEY1,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@BYOREKI_NO,@DEPT_CD,@LENDITEM_CD,@LENDITEM_NM,@LENDAIM_CD,@LENDAIM_NM,@ISSUE_DT,@BORROWER_DIV,@BORROWERDIV_NM,@BORROWER_CD,@BORROWER_NM,@EXPECTBACK_DT,@LASTLEFTHSP_DT,@ERR_FLG,@LENDSERIAL_NO,@SLIP_CD,@LENDITEM_RNM,@DEPT_RNM,@LENDAIM_RNM,@BORROWERDIV_RNM,@DEPT_DSPORDER,@BORROWERDIV_DSPORDER,@LENDAIM_DSPORDER,@START_DT,@END_DT,@LCT_RNM,@PATIENT_NM,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                                    '# パラメータセット
                                    Me.setParm(db, row, Me.strParm)
                                    '## SQL実行
                                    .execNonQuery(False)
                                Next

                                ' If dt has no rows, the commit stores nothing and the report is
                                ' still printed with only the header data.
                                .ctlTran(clsDB.Enum_TranMode.Commit, False)
                                '******************************
                                '# ワークテーブルへのデータ登録処理
                                '******************************

                            Catch ex As Exception
                                ' Rolls back only while a transaction is open, so a failure in
                                ' ctlTran(Begin) itself does not attempt a rollback.
                                If db.statTran() Then
                                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                                End If
                                ' Rethrows the original exception with its stack trace after the
                                ' rollback, so the report is not printed.
                                Throw
                            End Try
                        End With
                        '# 印刷・プレビュー実行
                        If rpt.AcPrint(dBaxSett.NUMBERPRINTED) = False Then Return False

                    End Using
                End Using
            End If

        Catch ex As Exception
            ' Rethrows unchanged; the only effect of this Try is the cleanup in Finally.
            Throw
        Finally
            strFileNm = Nothing
            accessSett = Nothing
            dBaxSett = Nothing
            headerData = Nothing
            com = Nothing
            clsLogic = Nothing
            ' dt belongs to this method once it is taken from the list, so it is disposed here
            ' after printing.
            If dt IsNot Nothing Then dt.Dispose()
            dt = Nothing
            ArCls = Nothing
            ' Clears the condition record so a later call cannot reuse stale values.
            Me.strCndInfo = Nothing

        End Try
        ' Reached only when the settings were found, the inserts committed, and AcPrint did not
        ' return False.
        Return True

    End Function

    ''' <summary>
    ''' ヘッダーデータ取得処理
    ''' </summary>
    ''' <param name="strCondInfo">condInfo構造体</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getHeaderData(ByVal strCondInfo As clsZALVANO020F010.ConditionInfo_Prepare) As BRIVIVEL.datHeader
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "getHeaderData", "ヘッダーデータ取得 Start")

        Dim department As BRIVIVEL.clsXTM_PREMISES
        Dim tmPremises As BRIVIVEL.datPremises_OneRec = Nothing
        Dim tmHeader As BRIVIVEL.datHeader

        Try
            tmHeader = New BRIVIVEL.datHeader
            department = New BRIVIVEL.clsXTM_PREMISES
            ' The premises record is looked up with the form's control name as the key.
            tmPremises = department.getPremises_OneRec_DataClass(DirectCast(pFrm, System.Windows.Forms.Control).Name, 3)

            With tmHeader
                .HOST_NM = TELREMEX.clsConst.CST_HOST_NM
                .PRT_ID = strCondInfo.PrtId_Report
                .TITLE_NM = LEDGERSHEET_TITLE

                ' With no premises record, only COMMENT_TOP is set. The other comment fields keep
                ' their default values.
                If tmPremises IsNot Nothing Then
                    ' An empty or Nothing COMMENT_TOP falls back to the ledger title, so the
                    ' report always has a top caption.
                    If String.IsNullOrEmpty(tmPremises.COMMENT_TOP) Then
                        .COMMENT_TOP = LEDGERSHEET_TITLE
                    Else
                        .COMMENT_TOP = tmPremises.COMMENT_TOP
                    End If
                    .COMMENT_LEFT = tmPremises.COMMENT_LEFT
                    .COMMENT_RIGHT = tmPremises.COMMENT_RIGHT
                    .COMMENT1 = tmPremises.COMMENT1
                    .COMMENT2 = tmPremises.COMMENT2

                Else
                    .COMMENT_TOP = LEDGERSHEET_TITLE
                End If

                .DPM_NM = strCondInfo.Dpm_Nm                              '診療科
                .STR1 = strCondInfo.ByorekiNoTitle                        '病歴番号タイトル
                .LASTUPDUSER_CD = Me.pFrm._userID
                ' The header timestamp is stored as a string in the current culture's format.
                ' setParm binds a DateTime taken separately for each row, so the header and row
                ' times can differ slightly.
                .LASTUPD_DT = CStr(Now)
            End With
            Return tmHeader
        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local after Return does not affect the caller, because the return value
            ' was already captured.
            tmHeader = Nothing
            department = Nothing
            tmPremises = Nothing
        End Try

    End Function

    ''' <summary>
    ''' MDB登録パラメータセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setParm(ByVal db As TELREMEX.clsDB, ByVal pRow As DataRow, ByVal pRptParm() As clsZALVANO020F010.RptPrmInfo)

        ' This runs once per row, so the log gets one line for each inserted row.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "setParm", "MDB登録パラメータセット Start")

        ' This local hides the class field of the same name. It stays Nothing and is bound to
        ' integer parameters whose source cell is empty.
        Dim strParm As String = Nothing
        Dim rptParam As clsZALVANO020F010.RptPrmInfo = Nothing

        Try

            ' Entries are processed in array order. Each parameter is created here for the SQL
            ' text that exeReport set just before this call.
            For Each rptParam In pRptParm

                With db
                    ' Entries with a column name copy a value from the row. Entries without one
                    ' are filled from fixed sources in the Select below.
                    If Not String.IsNullOrEmpty(rptParam.ColNm_From) Then
                        '# パラメータ作成
                        .setParam(rptParam.PrmNm_To, CInt(rptParam.DbType))
                        If rptParam.DbType = TELREMEX.clsDB.Enum_dbType.dbInt Then
                            ' DBNull.ToString returns an empty string, so a NULL cell and an empty
                            ' cell both take the Nothing branch. Text that is not numeric makes
                            ' CInt throw InvalidCastException, which aborts the transaction.
                            If String.IsNullOrEmpty(pRow(rptParam.ColNm_From).ToString) Then
                                .setVal(rptParam.PrmNm_To, strParm)
                            Else
                                .setVal(rptParam.PrmNm_To, CInt(pRow(rptParam.ColNm_From).ToString), False)
                            End If
                        Else
                            ' Every non-integer type, dbDateTime included, is bound as the cell's
                            ' string form. A NULL cell becomes an empty string.
                            .setVal(rptParam.PrmNm_To, pRow(rptParam.ColNm_From).ToString)
                        End If
                    Else
                        ' The four names here are the strParm entries that have no source column.
                        ' Any other entry without a column falls to Case Else and gets no
                        ' parameter at all.
                        Select Case rptParam.PrmNm_To
                            Case "@HOST_NM"
                                .setParam(rptParam.PrmNm_To, CInt(rptParam.DbType))
                                .setVal(rptParam.PrmNm_To, TELREMEX.clsConst.CST_HOST_NM)    'ホスト名
                            Case "@PRT_ID"
                                .setParam(rptParam.PrmNm_To, CInt(rptParam.DbType))
                                ' Rows get the same HOST_NM and PRT_ID values as the header that
                                ' exeReport inserted, which links them to it in the work tables.
                                .setVal(rptParam.PrmNm_To, Me.strCndInfo.PrtId_Report) '帳票作成UserID
                            Case "@LASTUPDUSER_CD"
                                .setParam(rptParam.PrmNm_To, CInt(rptParam.DbType))
                                .setVal(rptParam.PrmNm_To, Me.pFrm._userID)
                            Case "@LASTUPD_DT"
                                .setParam(rptParam.PrmNm_To, CInt(rptParam.DbType))
                                ' Now is evaluated for each row, so LASTUPD_DT can differ between
                                ' rows inserted in the same run.
                                .setVal(rptParam.PrmNm_To, Now)
                            Case Else
                                '処理なし
                        End Select
                    End If

                End With
            Next

        Catch ex As Exception
            ' Rethrown to exeReport, whose Catch rolls back the open transaction.
            Throw
        End Try
    End Sub


End Class
