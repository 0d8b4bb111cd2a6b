' Prints or previews the receipt and update list for the form ZALVANO010F010 by copying its print
' rows into the MTW_RECEIPT_LIST work table and passing that table to the report engine. exeReport
' drives the sequence. It loads master, header and row data through clsZALVANO010F010 and builds
' the shared header with setHeader. It then looks up the print setting, clears the work table,
' writes the header, and inserts every row in one transaction using setParm and the strParm
' mapping. The form given to the constructor is held in pFrm, and all three methods read it for
' logging, its Name and the user ID, so the instance must do its work before Dispose clears it.
Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL


''' <summary>
''' Holds no database state between calls. Each exeReport call creates its own business-layer,
''' access, connection and report objects, so one instance can print more than once while pFrm is
''' still set.
''' </summary>
Public Class ZALVANO010R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' The form that owns this report. Only the constructor sets it and Dispose clears it, so any
    ''' method called after Dispose fails on the Nothing reference before doing any work.
    ''' </summary>
    Private pFrm As ZALVANO010F010 = Nothing

    'パラメータインスタンス
    Private strParm() As clsZALVANO010F010.RptPrmInfo = _
    {New clsZALVANO010F010.RptPrmInfo("@HOST_NM", Nothing, clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@PRT_ID", Nothing, clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@SORT_ORDER", Nothing, clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@PATIENT_NO", "PATIENT_NO", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@HSP_HISTORY_NO", "HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@CH_NO", "CH_NO", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@LENDITEM_CD", "LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@LENDITEM_NM", "LENDITEM_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@LENDITEM_RNM", "LENDITEM_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@BYOREKI_NO", "BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@PATIENT_NM", "PATIENT_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@PATIENT_KNM", "PATIENT_KNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@GENDER_CD", "GENDER_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@GENDER_NM", "GENDER_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@DEPT_CD", "DEPT_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@DEPT_NM", "DEPT_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@DEPT_RNM", "DEPT_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@WARD_CD", "WARD_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@WARD_NM", "WARD_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@WARD_RNM", "WARD_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@HSP_DT", "START_DT", clsDB.Enum_dbType.dbDateTime),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_DT", "END_DT", clsDB.Enum_dbType.dbDateTime),
     New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_CD", "HSP_CNL_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_NM", "HSP_CNL_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_RNM", "HSP_CNL_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_CD", "OUT_HSP_CNL_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_NM", "OUT_HSP_CNL_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_RNM", "OUT_HSP_CNL_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_CD", "OUT_HSP_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_NM", "OUT_HSP_OUTCOME_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_RNM", "OUT_HSP_OUTCOME_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@HSP_DAYS", "HSP_DAYS", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@DOCTOR_CD", "DOCTOR_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@DOCTOR_NM", "DOCTOR_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@ISSUE_DT", "ISSUE_DT", clsDB.Enum_dbType.dbDateTime),
     New clsZALVANO010F010.RptPrmInfo("@EXPECTBACK_DT", "EXPECTBACK_DT", clsDB.Enum_dbType.dbDateTime),
     New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_CD", "MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_NM", "MNGSTATUS_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS1_RNM", "MNGSTATUS1_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_CD", "KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_NM", "KEEPLCT_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_RNM", "KEEPLCT_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@CNT", "CNT", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@SELECTED", "SELECTED", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@ERR_FLG", "UPDATED", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@DSPORDER", "SEARCH_NO", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@RECEIPT_DT", "RECEIPT_DT", clsDB.Enum_dbType.dbDateTime),
     New clsZALVANO010F010.RptPrmInfo("@ARG_STATUS_CD", "ARG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@ARG_STATUS_NM", "ARG_STATUS_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@ARG_STATUS_RNM", "ARG_STATUS_RNM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@RECIPIENT_CD", "RECIPIENT_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@RECIPIENT_NM", "RECIPIENT_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@MAKER_CD", "MAKER_CD", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@MAKER_NM", "MAKER_NM", clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@ARG_STATUS_DSPORDER", "ARG_STATUS_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@RECIPIENT_DSPORDER", "RECIPIENT_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@MAKER_DSPORDER", "MAKER_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@DEPT_DSPORDER", "DEPT_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@WARD_DSPORDER", "WARD_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@DOCTOR_DSPORDER", "DOCTOR_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_DSPORDER", "MNGSTATUS_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_DSPORDER", "KEEPLCT_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_DSPORDER", "HSP_CNL_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_DSPORDER", "OUT_HSP_CNL_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_DSPORDER", "OUT_HSP_OUTCOME_DSPORDER", clsDB.Enum_dbType.dbInt),
     New clsZALVANO010F010.RptPrmInfo("@LASTUPDUSER_CD", Nothing, clsDB.Enum_dbType.dbNVarChar),
     New clsZALVANO010F010.RptPrmInfo("@LASTUPD_DT", Nothing, clsDB.Enum_dbType.dbDateTime)
    }

    '#### 2012/04/26 ADD BEGIN
    Private Const C_RECEIPT_TITLE As String = "受領一覧"    '受領一覧のタイトル
    Private Const C_UPDATE_TITLE As String = "受領更新一覧"  '受領更新一覧のタイトル
    '#### 2012/04/26 ADD END

#Region " IDisposable Support "
    ''' <summary>
    ''' Only drops the reference to the form. The database and report objects are created and
    ''' disposed inside exeReport, so there is nothing else for this class to release.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pFrm = Nothing
        End If
    End Sub

    ' 上の Disposeが正しく実装されていることを確認します。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' 上の Dispose(bDisposing As Boolean)を呼び出します。
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' The form must not be Nothing, because every method logs through it as its first step.
    ''' </summary>
    Public Sub New(ByVal pForm As ZALVANO010F010)
        Me.pFrm = pForm
    End Sub

    ''' <summary>
    ''' 実際に印刷処理を行うメンバー関数。
    ''' </summary>
    ''' <returns>True：印刷処理成功; False：印刷処理失敗</returns>
    Public Function exeReport(ByVal pValuePrint As Boolean, ByVal bDisplayName As Boolean) As Boolean

        pFrm.log(clsSysMst.logLevel.DBG, "exeReport", "印刷・プレビュー処理（受領・更新一覧） Start")

        Dim strForm As String = Nothing                     '呼び出し元フォーム名
        Dim cAxs_Prt As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS = Nothing    'アクセスクラスインスタンス
        Dim dat As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing  'アクセスデータクラス
        Dim datEx As datReceiptHeader = Nothing             '引数
        Dim datHead As BRIVIVEL.datHeader = Nothing              '共通ヘッダークラス
        Dim clsCom As BRIVIVEL.clsCom = Nothing                  '帳票共通処理クラス
        Dim clsfrmBll As clsZALVANO010F010 = Nothing            'ビジネスロジック層クラス
        Dim AL As ArrayList = Nothing                       '帳票出力データ
        Dim pDt As DataTable = Nothing                      '帳票出力データ

        ' Only three cases return False: the master data fails to load, no print setting is found,
        ' or AcPrint reports failure. Any exception is rethrown after the Finally block clears the
        ' locals and disposes pDt.
        Try
            cAxs_Prt = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
            clsCom = New BRIVIVEL.clsCom
            clsfrmBll = New clsZALVANO010F010

            'マスタ類のデータを取得
            If Not clsfrmBll.GetPrintMasterData(pFrm) Then
                ' Failing here stops before the work table is touched, so nothing is deleted or
                ' inserted.
                Return False
            End If

            ' Both the header data and the row data are read from the form's current state.
            ' bDisplayName is passed only to the row fetch, and the third argument of that fetch
            ' is fixed at False.
            datEx = clsfrmBll.GetPrintReceiptHeaderDataReturn(pFrm)
            pDt = clsfrmBll.GetPrintDataReturn(pFrm, bDisplayName, False)

            '対象件数の設定
            datEx.DATA_COUNT = pDt.Rows.Count

            'ヘッダーデータ設定
            datHead = setHeader(datEx)

            ' The setting is keyed by form name and by "ZALVANO010R010". That ID must match PRT_ID in
            ' setHeader and setParm.
            dat = cAxs_Prt.getAccessSettingOneRec(pFrm.Name, "ZALVANO010R010")
            If dat Is Nothing Then
                ' Without a print setting there is no report file or report name to open. The
                ' method therefore returns False before any connection is created.
                Return False
            End If

            '帳票パスを設定
            strForm = clsCom.setReportPath(dat.FILE_NM)

            ' Both Using blocks dispose the connection and the report object on every exit,
            ' including the early Return False after AcPrint and any rethrown exception.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                '引数を渡して印刷処理へ
                Using rf As New clsReportFunc(pFrm, strForm, dat.REPORT_NM, pValuePrint)
                    ' The work-table delete and the header insert run before ctlTran Begin. They
                    ' are therefore outside the transaction that the rollback below undoes, and
                    ' only the detail rows from the loop are covered by it.
                    With db
                        'ワークテーブル削除処理
                        clsfrmBll.DelWorkTbl(pFrm)
                        'ワークテーブル作成
                        rf.exeHeaderIns(db, datHead, True)
                        '******************** MOD START 2013/06/13 ************************
                        Try
                            ' i numbers the rows 1, 2, 3 and so on in pDt order and is written to
                            ' SORT_ORDER through setParm, so the printed order follows the order
                            ' GetPrintDataReturn produced. An empty pDt inserts nothing, but the
                            ' transaction still commits and the report still prints.
                            Dim i As Integer = 0
                            ' All row inserts share one transaction, so on failure none of the
                            ' rows from this loop remain in MTW_RECEIPT_LIST.
                            .ctlTran(clsDB.Enum_TranMode.Begin, False)

                            '印刷データをワークテーブルへ挿入
                            For Each dr As DataRow In pDt.Rows
                                '連番を設定
                                i = i + 1
                                ' The SQL text is set again for each row before setParm adds that
                                ' row's parameters. Every @ placeholder here needs a strParm entry
                                ' with the same PrmNm_To, because setParm only supplies parameters
                                ' listed there.
                                .setSQL("INSERT INTO MTW_RECEIPT_LIST (  HOST_NM,  PRT_ID,  SORT_ORDER,  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDITEM_NM,  LENDITEM_RNM,  BYOREKI_NO,  PATIENT_NM,  PATIENT_KNM,  GENDER_CD,  GENDER_NM,  DEPT_CD,  DEPT_NM,  DEPT_RNM,  WARD_CD,  WARD_NM,  WARD_RNM,  HSP_DT,  OUT_HSP_DT,  HSP_CNL_CD,  HSP_CNL_NM,  HSP_CNL_RNM,  OUT_HSP_CNL_CD,  OUT_HSP_CNL_NM,  OUT_HSP_CNL_RNM,  OUT_HSP_OUTCOME_CD,  OUT_HSP_OUTCOME_NM,  OUT_HSP_OUTCOME_RNM,  HSP_DAYS,  DOCTOR_CD,  DOCTOR_NM,  ISSUE_DT,  EXPECTBACK_DT,  ERR_FLG,  DSPORDER,  MNGSTATUS_CD,  MNGSTATUS_NM,  MNGSTATUS1_RNM,  KEEPLCT_CD,  KEEPLCT_NM,  KEEPLCT_RNM,  CNT,  SELECTED,  RECEIPT_DT,  ARG_STATUS_CD,  ARG_STATUS_NM,  ARG_STATUS_RNM,  RECIPIENT_CD,  RECIPIENT_NM,  MAKER_CD,  MAKER_NM,  ARG_STATUS_DSPORDER,  RECIPIENT_DSPORDER,  MAKER_DSPORDER,  DEPT_DSPORDER,  WARD_DSPORDER,  DOCTOR_DSPORDER,  MNGSTATUS_DSPORDER,  KEEPLCT_DSPORDER,  HSP_CNL_DSPORDER,  OUT_HSP_CNL_DSPORDER,  OUT_HSP_OUTCOME_DSPORDER,  LASTUPDUSER_CD,  LASTUPD_DT ) VALUES (  @HOST_NM,  @PRT_ID,  @SORT_ORDER,  @PATIENT_NO,  @HSP_HISTORY_NO,  @CH_NO,  @LENDITEM_CD,  @LENDITEM_NM,  @LENDITEM_RNM,  @BYOREKI_NO,  @PATIENT_NM,  @PATIENT_KNM,  @GENDER_CD,  @GENDER_NM,  @DEPT_CD,  @DEPT_NM,  @DEPT_RNM,  @WARD_CD,  @WARD_NM,  @WARD_RNM,  @HSP_DT,  @OUT_HSP_DT,  @HSP_CNL_CD,  @HSP_CNL_NM,  @HSP_CNL_RNM,  @OUT_HSP_CNL_CD,  @OUT_HSP_CNL_NM,  @OUT_HSP_CNL_RNM,  @OUT_HSP_OUTCOME_CD,  @OUT_HSP_OUTCOME_NM,  @OUT_HSP_OUTCOME_RNM,  @HSP_DAYS,  @DOCTOR_CD,  @DOCTOR_NM,  @ISSUE_DT,  @EXPECTBACK_DT,  @ERR_FLG,  @DSPORDER,  @MNGSTATUS_CD,  @MNGSTATUS_NM,  @MNGSTATUS1_RNM,  @KEEPLCT_CD,  @KEEPLCT_NM,  @KEEPLCT_RNM,  @CNT,  @SELECTED,  @RECEIPT_DT,  @ARG_STATUS_CD,  @ARG_STATUS_NM,  @ARG_STATUS_RNM,  @RECIPIENT_CD,  @RECIPIENT_NM,  @MAKER_CD,  @MAKER_NM,  @ARG_STATUS_DSPORDER,  @RECIPIENT_DSPORDER,  @MAKER_DSPORDER,  @DEPT_DSPORDER,  @WARD_DSPORDER,  @DOCTOR_DSPORDER,  @MNGSTATUS_DSPORDER,  @KEEPLCT_DSPORDER,  @HSP_CNL_DSPORDER,  @OUT_HSP_CNL_DSPORDER,  @OUT_HSP_OUTCOME_DSPORDER,  @LASTUPDUSER_CD,  @LASTUPD_DT )", False)
                                ' strParm pairs each parameter with its source column, and a few
                                ' names differ. For example, @HSP_DT reads START_DT, @OUT_HSP_DT
                                ' reads END_DT, @ERR_FLG reads UPDATED and @DSPORDER reads
                                ' SEARCH_NO. A row whose START_DT holds a date therefore fills the
                                ' HSP_DT column.
                                setParm(db, dr, i, strParm)
                                .execNonQuery(False)
                            Next

                            .ctlTran(clsDB.Enum_TranMode.Commit, False)
                        Catch ex As Exception
                            ' Rolls back only when a transaction is open, such as when the failure
                            ' happened after ctlTran Begin.
                            If db.statTran Then
                                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            ' A bare Throw keeps the original exception and stack. The outer Catch
                            ' rethrows it again, so a database error never turns into a False
                            ' return.
                            Throw
                        End Try
                    End With


                    '帳票処理を実行
                    If Not rf.AcPrint(dat.NUMBERPRINTED) Then
                        ' The copy count passed to AcPrint is NUMBERPRINTED from the print
                        ' setting. If it returns False, the committed work rows stay in the table,
                        ' and the next call clears them through DelWorkTbl.
                        Return False
                    End If
                End Using
            End Using

        Catch ex As Exception
            Throw
        Finally
            strForm = Nothing
            cAxs_Prt = Nothing
            dat = Nothing
            datHead = Nothing
            clsCom = Nothing
            clsfrmBll = Nothing
            ' pDt is still Nothing when a failure happens before GetPrintDataReturn returns, which
            ' is why it is checked before Dispose.
            If Not pDt Is Nothing Then
                pDt.Dispose()
            End If
            pDt = Nothing
            AL = Nothing
        End Try
        ' Reached only when every step succeeded, since each failure path has already returned
        ' False or thrown.
        Return True
        '****************************** MOD  E N D  2013/06/13 ************************
    End Function

#Region "クエリー関連"
    ''' <summary>
    ''' パラメータセット
    ''' </summary>
    ''' <param name="db" type="TELREMEX.clsDB">
    '''     <para>XCMデータベースアクセスクラス</para>
    ''' </param>
    ''' <param name="pRow" type="System.Data.DataRow">
    '''     <para>実行データ行</para>
    ''' </param>
    ''' <param name="iSeq" type="Integer">
    '''     <para>連番</para>
    ''' </param>
    ''' <param name="pRptParm" type="RptPrmInfo[]">
    '''     <para>パラメータデータインスタンス</para>
    ''' </param>
    Private Sub setParm(ByVal db As TELREMEX.clsDB, ByVal pRow As System.Data.DataRow, ByVal iSeq As Integer, ByVal pRptParm() As clsZALVANO010F010.RptPrmInfo)

        pFrm.log(clsSysMst.logLevel.DBG, "setParm", "MDB登録パラメータセット Start")

        Dim strEmp As String = Nothing

        Try
            ' Walks every mapping entry in array order. An entry with a source column copies that
            ' column from pRow, and the rest are filled from context by the Select Case below.
            For Each pel As clsZALVANO010F010.RptPrmInfo In pRptParm

                ' A parameter is declared with setParam just before its value is set, in both
                ' branches, so each entry that is handled produces exactly one declared parameter
                ' per row.
                With db

                    '読込データがある場合
                    If Not String.IsNullOrEmpty(pel.ColNm_From) Then

                        'パラメータセット
                        .setParam(pel.PrmNm_To, pel.DbType)
                        ' Integer parameters need their own handling because the row value is read
                        ' as text. An empty string, including DBNull whose ToString is empty,
                        ' passes strEmp, which is Nothing. Other text goes through CInt: "12"
                        ' becomes 12, "2.5" rounds to 2 under CInt's banker's rounding, and "abc"
                        ' throws InvalidCastException. That exception is rethrown and rolls back
                        ' the caller's insert transaction.
                        If pel.DbType = clsDB.Enum_dbType.dbInt Then
                            '数値のみ対応
                            'データが空の場合
                            If String.IsNullOrEmpty(pRow(pel.ColNm_From).ToString) Then
                                .setVal(pel.PrmNm_To, strEmp)
                            Else
                                .setVal(pel.PrmNm_To, CInt(pRow(pel.ColNm_From).ToString), False)
                            End If
                        Else
                            ' Text and date parameters receive the column's ToString. A DBNull
                            ' therefore becomes an empty string, and a DateTime value arrives as a
                            ' string formatted by the current culture.
                            .setVal(pel.PrmNm_To, pRow(pel.ColNm_From).ToString)
                        End If
                    Else
                        ' The five entries without a source column are filled here: @HOST_NM,
                        ' @PRT_ID, @SORT_ORDER, @LASTUPDUSER_CD and @LASTUPD_DT. An entry with
                        ' neither a column nor a matching case gets no parameter at all.
                        Select Case pel.PrmNm_To
                            Case "@HOST_NM"
                                .setParam(pel.PrmNm_To, pel.DbType)
                                .setVal(pel.PrmNm_To, clsConst.CST_HOST_NM)
                            Case "@PRT_ID"
                                .setParam(pel.PrmNm_To, pel.DbType)
                                .setVal(pel.PrmNm_To, "ZALVANO010R010")
                            Case "@SORT_ORDER"
                                .setParam(pel.PrmNm_To, pel.DbType)
                                ' iSeq comes from the caller's 1-based counter, so the first
                                ' inserted row gets SORT_ORDER 1.
                                .setVal(pel.PrmNm_To, iSeq)
                            Case "@LASTUPDUSER_CD"
                                .setParam(pel.PrmNm_To, pel.DbType)
                                ' The user ID is read from the form on every row, so all rows of
                                ' one print carry the same user.
                                .setVal(pel.PrmNm_To, pFrm._userID)
                            Case "@LASTUPD_DT"
                                .setParam(pel.PrmNm_To, pel.DbType)
                                ' Now is read separately for each row, so the rows of one print
                                ' can carry slightly different update times.
                                .setVal(pel.PrmNm_To, Now)
                            Case Else
                        End Select
                    End If

                End With
            Next

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region


#Region "帳票関連"

    ''' <summary>
    ''' 共通ヘッダークラスに値を設定
    ''' </summary>
    Private Function setHeader(ByVal dat As datReceiptHeader) As BRIVIVEL.datHeader

        pFrm.log(clsSysMst.logLevel.DBG, "setHeader", "共通ヘッダークラスに値を設定")

        Dim cAxs_Site As BRIVIVEL.clsXTM_PREMISES = Nothing
        Dim datSite As BRIVIVEL.datPremises_OneRec = Nothing
        Dim datHead As BRIVIVEL.datHeader = Nothing

        Try
            '共通ヘッダクラスインスタンス生成
            datHead = New BRIVIVEL.datHeader

            cAxs_Site = New BRIVIVEL.clsXTM_PREMISES
            ' The premises record is looked up by form name and the header's PREMISES value. A
            ' Nothing result is handled below by falling back to the title.
            datSite = cAxs_Site.getPremises_OneRec_DataClass(pFrm.Name, dat.PREMISES)

            With datHead
                .HOST_NM = TELREMEX.clsConst.CST_HOST_NM
                .PRT_ID = "ZALVANO010R010"

                '#### 2012/04/26 MOD BEGIN
                .TITLE_NM = dat.TITLE
                ' With premises found and an empty COMMENT_TOP, the title becomes the top comment,
                ' and the left, right, first and second comments come from the premises. Without
                ' premises, only TITLE_NM and COMMENT_TOP are set, and the other comments keep
                ' whatever a new datHeader holds.
                If Not datSite Is Nothing Then  '施設情報が取得できたとき
                    If String.IsNullOrEmpty(datSite.COMMENT_TOP) Then
                        '取得したコメントが空の場合、タイトルを設定
                        .COMMENT_TOP = dat.TITLE
                    Else
                        .COMMENT_TOP = datSite.COMMENT_TOP
                    End If

                    .COMMENT_LEFT = datSite.COMMENT_LEFT
                    .COMMENT_RIGHT = datSite.COMMENT_RIGHT
                    .COMMENT1 = datSite.COMMENT1
                    .COMMENT2 = datSite.COMMENT2
                Else
                    '施設情報が取得できない場合、タイトルを設定
                    .COMMENT_TOP = dat.TITLE
                End If
                '#### 2012/04/26 MOD END

                .DPM_NM = dat.DPM_NM
                ' STR1 to STR30 are filled in a fixed order. The position of each line is the only
                ' link between a header field and its STRn slot, so reordering these lines moves
                ' values between slots.
                .STR1 = dat.BYOREKI_NO_TITLE
                .STR2 = dat.LENDITEM_NM1
                .STR3 = dat.RECORD_RECEIPT_DT
                .STR4 = dat.RECORD_COUNT
                .STR5 = dat.RECORD_MNGSTATUS_RNM
                .STR6 = dat.RECORD_KEEPLCT_RNM
                .STR7 = dat.RECORD_ARG_STATUS_RNM
                .STR8 = dat.RECORD_RECIPIENT_NM
                .STR9 = dat.LENDITEM_NM2
                .STR10 = dat.SUMMARY_RECEIPT_DT
                .STR11 = dat.SUMMARY_COUNT
                .STR12 = dat.SUMMARY_MNGSTATUS_RNM
                .STR13 = dat.SUMMARY_KEEPLCT_RNM
                .STR14 = dat.SUMMARY_MAKER_NM
                .STR15 = dat.SUMMARY_APPROVAL_DT
                .STR16 = dat.LENDITEM_NM3
                .STR17 = dat.OTHER1_RECEIPT_DT
                .STR18 = dat.OTHER1_COUNT
                .STR19 = dat.OTHER1_MNGSTATUS_RNM
                .STR20 = dat.OTHER1_KEEPLCT_RNM
                .STR21 = dat.LENDITEM_NM4
                .STR22 = dat.OTHER2_RECEIPT_DT
                .STR23 = dat.OTHER2_COUNT
                .STR24 = dat.OTHER2_MNGSTATUS_RNM
                .STR25 = dat.OTHER2_KEEPLCT_RNM
                .STR26 = dat.LENDITEM_NM5
                .STR27 = dat.OTHER3_RECEIPT_DT
                .STR28 = dat.OTHER3_COUNT
                .STR29 = dat.OTHER3_MNGSTATUS_RNM
                .STR30 = dat.OTHER3_KEEPLCT_RNM

            End With
            ' The return value is taken before Finally runs, so assigning Nothing to the local
            ' datHead there does not affect the object handed back to exeReport.
            Return datHead
        Catch ex As Exception
            Throw
        Finally
            datHead = Nothing
            cAxs_Site = Nothing
            datSite = Nothing
        End Try
    End Function

#End Region

End Class
