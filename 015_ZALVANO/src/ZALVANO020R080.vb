' Builds and prints the return-reminder list report. exeReport drives the whole run: it gets the
' rows and search conditions from clsZALVANO020F010, builds the header with getHeaderData, and
' looks up the print settings for this form. It then clears the work table, writes the header, and
' inserts every row into MTW_URGEDBACK_BACK inside one transaction, calling setParm for each row.
' Finally it prints through clsReportFunc. strCndInfo is filled in exeReport before getHeaderData
' and setParm read it, so that order of calls must be kept.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' The caller must call Dispose to drop the form and condition references this object holds.
''' </summary>
Public Class ZALVANO020R080
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region " 内部変数 "

    ''' <summary>
    ''' Calling form passed to the constructor. exeReport, getHeaderData and setParm all use it
    ''' without a null check, for logging, the form name, the user ID and the data-access calls.
    ''' </summary>
    Private pFrm As ZALVANO020F010 = Nothing                           ' 画面クラス
    ''' <summary>
    ''' Set from the second element returned by GetPrintDataBack at the start of exeReport, and
    ''' reset in its Finally block. setParm reads PrtId_Report from it for every row, so it must be
    ''' assigned before any row is inserted.
    ''' </summary>
    Private strCndInfo As clsZALVANO020F010.ConditionInfo_Back                ' 検索情報構造体

    ''' <summary>
    ''' tmp書き込みパラメータ情報
    ''' </summary>
    Private strParm As clsZALVANO020F010.RptPrmInfo() = {New clsZALVANO020F010.RptPrmInfo("@HOST_NM", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@PRT_ID", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@SORTKEY1", "SORTKEY1", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@GROUP1_CD", "GROUP1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@GROUP2_DSPORDER", "GROUP2_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@GROUP2_CD", "GROUP2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@GROUP3_DSPORDER", "GROUP3_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@GROUP3_CD", "GROUP3_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@DESTINATION1", "DESTINATION1", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@DESTINATION2", "DESTINATION2", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@PATIENT_NO", "PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@HSP_HISTORY_NO", "HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@CH_NO", "CH_NO", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@PATIENT_NM", "PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@PATIENT_KNM", "PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@GENDER_NM", "GENDER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BIRTH_DT", "BIRTH_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BYOREKI_NO", "BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@DEPT_RNM", "DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@WARD_RNM", "WARD_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@DOCTOR_NM", "DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@HSP_START_CNL_RNM", "HSP_START_CNL_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@START_DT", "START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime), _
                                                  New clsZALVANO020F010.RptPrmInfo("@END_DT", "END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime), _
                                                  New clsZALVANO020F010.RptPrmInfo("@OUT_HSP_END_CNL_RNM", "OUT_HSP_END_CNL_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@OUT_HSP_END_OUTCOME_RNM", "OUT_HSP_END_OUTCOME_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@HSP_DAYS", "HSP_DAYS", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LENDITEM_RNM", "LENDITEM_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@SLIP_CD", "SLIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LENDAIM_RNM", "LENDAIM_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LCT_RNM", "LCT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@ISSUE_DT", "ISSUE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime), _
                                                  New clsZALVANO020F010.RptPrmInfo("@EXPECTBACK_DT", "EXPECTBACK_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime), _
                                                  New clsZALVANO020F010.RptPrmInfo("@URGEDBACK_DT", "URGEDBACK_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BACK_DT", "BACK_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BORROWERDIV_RNM", "BORROWERDIV_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BORROWER_NM", "BORROWER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@TAKER_DIV_RNM", "TAKER_DIV_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@TAKER_NM", "TAKER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LENDCLERK_NM", "LENDCLERK_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@REMARKS", "REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LENDITEM_CD", "LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BORROWER_DIV", "BORROWER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BORROWER_CD", "BORROWER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@ERR_FLG", "ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BORROWERDIV_GRP", "BORROWERDIV_GRP", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LCT_CD", "LCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@DEPT_CD", "DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@MNGSTATUS_CD", "MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@PASSEDDAYS", "PASSEDDAYS", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BORROWER_NM_DIV", "BORROWER_NM_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@DEPT_DSPORDER", "DEPT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BORROWERDIV_DSPORDER", "BORROWERDIV_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@BORROWER_DSPORDER", "BORROWER_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LCT_DSPORDER", "LCT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@MNGSTATUS_DSPORDER", "MNGSTATUS_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@TARGET_ORDER", "TARGET_ORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LENDAIM_DSPORDER", "LENDAIM_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LENDAIM_CD", "LENDAIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@DOCTOR_CD", "DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@WARD_CD", "WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@HSP_START_CNL_CD", "HSP_START_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@OUT_HSP_END_CNL_CD", "OUT_HSP_END_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@OUT_HSP_END_OUTCOME_CD", "OUT_HSP_END_OUTCOME_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@GENDER_CD", "GENDER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@TAKER_DIV", "TAKER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@TAKER_CD", "TAKER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LENDCLERK_CD", "LENDCLERK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LASTUPDUSER_CD", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar), _
                                                  New clsZALVANO020F010.RptPrmInfo("@LASTUPD_DT", Nothing, TELREMEX.clsDB.Enum_dbType.dbDateTime)}

    ''' <summary>
    ''' 帳票タイトル
    ''' </summary>
    Private Const LEDGERSHEET_TITLE As String = "返却督促一覧"


#End Region

#Region " IDisposable Members "

    ''' <summary>
    ''' 終了処理 （Disposeの実装）
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Only the explicit Dispose path clears references; a call with False does nothing.
        If disposing Then
            ' Releases the reference to the calling form so this object no longer keeps it
            ' reachable.
            pFrm = Nothing
            strCndInfo = Nothing
        End If
    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Clears the managed references first, then runs the base class finalization and
        ' suppresses the runtime finalizer for this instance.
        Dispose(True)
        ' Runs the inherited finalizer code directly, so the base cleanup happens during Dispose
        ' rather than waiting for the finalizer thread.
        MyBase.Finalize()
        ' Stops the garbage collector from running the finalizer again after Dispose has already
        ' done the cleanup.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">処理呼び出し元フォーム</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As ZALVANO020F010)
        ' Only stores the form; no data is loaded until exeReport is called.
        MyBase.New()
        ' Every later call in this class goes through this reference, so passing Nothing makes
        ' exeReport fail at its first log call.
        pFrm = pForm
    End Sub

#End Region

#Region " メイン処理 "

    '******************************************************************************
    '*  System     : シーライン
    '*  Module     : 印刷
    '*  Function   : 印刷対象データ取得
    '*  Process    : 帳票作成処理
    '*  Arguments  : pValuePrint
    '*  Return     : 処理結果
    '******************************************************************************
    Public Function exeReport(ByVal pValuePrint As Boolean) As Boolean

        ' Returns True only after the rows are committed and the print succeeds. It returns False
        ' when no print-setting record exists for this form and header print ID, or when AcPrint
        ' reports failure. Any exception is rethrown to the caller after the local objects are
        ' cleaned up.
        pFrm.log(clsSysMst.logLevel.NRM, "exeReport", "印刷・プレビュー処理（返却督促一覧） Start")

        ' Full path of the report file, built by clsCom from the FILE_NM of the print-setting
        ' record.
        Dim sPath As String = Nothing               ' 帳票保存パス
        ' Data-access object used once, to read the print-setting record for this form and print
        ' ID.
        Dim acs As clsXTM_PRINTSETTING_ACCESS = Nothing
        ' The print-setting record. It supplies the file name, the report name and the number of
        ' copies passed to AcPrint.
        Dim pra As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        ' Header data built by getHeaderData. Its PRT_ID also selects the print-setting record.
        Dim hed As datHeader = Nothing
        Dim cs As clsCom = Nothing
        ' Business class that fetches the print data and clears the work table before the insert.
        Dim cliZALVANO020F010 As clsZALVANO020F010 = Nothing
        ' Result of GetPrintDataBack. Index 0 must hold the DataTable and index 1 the condition
        ' info, or the DirectCast calls below throw InvalidCastException.
        Dim al As ArrayList = Nothing
        ' Rows that are copied one by one into the work table. The table is disposed in the
        ' Finally block.
        Dim dtPrt As DataTable = Nothing

        ' Every failure path rethrows, and the Finally block still clears the locals and disposes
        ' dtPrt.
        Try

            '下位クラスのオブジェクト生成
            acs = New clsXTM_PRINTSETTING_ACCESS
            ' Helper used only to turn the report file name into a full path.
            cs = New clsCom
            ' The same instance fetches the data and later clears the work table, so the delete
            ' and the fetch go through one object.
            cliZALVANO020F010 = New clsZALVANO020F010

            '印刷データの取得
            al = cliZALVANO020F010.GetPrintDataBack(pFrm)

            '戻り値を型変換してそれぞれ格納する
            dtPrt = DirectCast(al(0), DataTable)
            ' Stored in the field rather than a local because setParm needs PrtId_Report for every
            ' inserted row.
            strCndInfo = DirectCast(al(1), clsZALVANO020F010.ConditionInfo_Back)

            '印刷ヘッダー部分の取得
            hed = getHeaderData(strCndInfo)

            '帳票出力管理テーブル情報取得
            pra = acs.getAccessSettingOneRec(pFrm.Name, hed.PRT_ID)

            'レコードが取得できたか判断
            If pra Is Nothing Then
                ' An early return here still runs the Finally block. No database connection or
                ' report object has been created yet.
                Return False
            End If

            '帳票パスを設定してファイル名も設定する。
            sPath = cs.setReportPath(pra.FILE_NM)

            'DB接続
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)

                '帳票インスタンス生成
                Using rpt As clsReportFunc = New clsReportFunc(pFrm, sPath, pra.REPORT_NM, pValuePrint)

                    ' The order inside this block matters: clear old work rows, insert the header,
                    ' insert the detail rows, commit, and only then print, so the report reads
                    ' committed data.
                    With db

                        'tmp画面情報を削除する
                        cliZALVANO020F010.DelWorkTbl(pFrm)
                        ' The header is inserted before the transaction begins, so a rollback of
                        ' the detail rows does not remove it.
                        rpt.exeHeaderIns(db, hed, True)

                        'トランザクション開始
                        .ctlTran(clsDB.Enum_TranMode.Begin)
                        ' The inner handler exists only to roll back the open transaction before
                        ' the exception goes up. statTran guards against a rollback when no
                        ' transaction is active.
                        Try
                            'データテーブルのレコード数分ループする
                            For Each rw As DataRow In dtPrt.Rows
                                'tmp画面情報を登録
                                .setSQL("INSERT INTO MTW_URGEDBACK_BACK(HOST_NM " & _
                                                                        ",PRT_ID " & _
                                                                        ",SORTKEY1 " & _
                                                                        ",GROUP1_CD " & _
                                                                        ",GROUP2_DSPORDER " & _
                                                                        ",GROUP2_CD " & _
                                                                        ",GROUP3_DSPORDER " & _
                                                                        ",GROUP3_CD " & _
                                                                        ",DESTINATION1 " & _
                                                                        ",DESTINATION2 " & _
                                                                        ",PATIENT_NO " & _
                                                                        ",HSP_HISTORY_NO " & _
                                                                        ",CH_NO " & _
                                                                        ",PATIENT_NM " & _
                                                                        ",PATIENT_KNM " & _
                                                                        ",GENDER_NM " & _
                                                                        ",BIRTH_DT " & _
                                                                        ",BYOREKI_NO " & _
                                                                        ",DEPT_RNM " & _
                                                                        ",WARD_RNM " & _
                                                                        ",DOCTOR_NM " & _
                                                                        ",HSP_START_CNL_RNM " & _
                                                                        ",START_DT " & _
                                                                        ",END_DT " & _
                                                                        ",OUT_HSP_END_CNL_RNM " & _
                                                                        ",OUT_HSP_END_OUTCOME_RNM " & _
                                                                        ",HSP_DAYS " & _
                                                                        ",LENDITEM_RNM " & _
                                                                        ",SLIP_CD " & _
                                                                        ",LENDAIM_RNM " & _
                                                                        ",LCT_RNM " & _
                                                                        ",ISSUE_DT " & _
                                                                        ",EXPECTBACK_DT " & _
                                                                        ",URGEDBACK_DT " & _
                                                                        ",BACK_DT " & _
                                                                        ",BORROWERDIV_RNM " & _
                                                                        ",BORROWER_NM " & _
                                                                        ",TAKER_DIV_RNM " & _
                                                                        ",TAKER_NM " & _
                                                                        ",LENDCLERK_NM " & _
                                                                        ",REMARKS " & _
                                                                        ",LENDITEM_CD " & _
                                                                        ",BORROWER_DIV " & _
                                                                        ",BORROWER_CD " & _
                                                                        ",ERR_FLG " & _
                                                                        ",BORROWERDIV_GRP " & _
                                                                        ",LCT_CD " & _
                                                                        ",DEPT_CD " & _
                                                                        ",MNGSTATUS_CD " & _
                                                                        ",PASSEDDAYS " & _
                                                                        ",BORROWER_NM_DIV " & _
                                                                        ",DEPT_DSPORDER " & _
                                                                        ",BORROWERDIV_DSPORDER " & _
                                                                        ",BORROWER_DSPORDER " & _
                                                                        ",LCT_DSPORDER " & _
                                                                        ",MNGSTATUS_DSPORDER " & _
                                                                        ",TARGET_ORDER " & _
                                                                        ",LENDAIM_DSPORDER " & _
                                                                        ",LENDAIM_CD " & _
                                                                        ",DOCTOR_CD " & _
                                                                        ",WARD_CD " & _
                                                                        ",HSP_START_CNL_CD " & _
                                                                        ",OUT_HSP_END_CNL_CD " & _
                                                                        ",OUT_HSP_END_OUTCOME_CD " & _
                                                                        ",GENDER_CD " & _
                                                                        ",TAKER_DIV " & _
                                                                        ",TAKER_CD " & _
                                                                        ",LENDCLERK_CD " & _
                                                                        ",LASTUPDUSER_CD " & _
                                                                        ",LASTUPD_DT  " & _
                                                                        ")" & _
                                        "VALUES(@HOST_NM" & _
                                              ",@PRT_ID" & _
                                              ",@SORTKEY1" & _
                                              ",@GROUP1_CD" & _
                                              ",@GROUP2_DSPORDER" & _
                                              ",@GROUP2_CD" & _
                                              ",@GROUP3_DSPORDER" & _
                                              ",@GROUP3_CD" & _
                                              ",@DESTINATION1" & _
                                              ",@DESTINATION2" & _
                                              ",@PATIENT_NO" & _
                                              ",@HSP_HISTORY_NO" & _
                                              ",@CH_NO" & _
                                              ",@PATIENT_NM" & _
                                              ",@PATIENT_KNM" & _
                                              ",@GENDER_NM" & _
                                              ",@BIRTH_DT" & _
                                              ",@BYOREKI_NO" & _
                                              ",@DEPT_RNM" & _
                                              ",@WARD_RNM" & _
                                              ",@DOCTOR_NM" & _
                                              ",@HSP_START_CNL_RNM" & _
                                              ",@START_DT" & _
                                              ",@END_DT" & _
                                              ",@OUT_HSP_END_CNL_RNM" & _
                                              ",@OUT_HSP_END_OUTCOME_RNM" & _
                                              ",@HSP_DAYS" & _
                                              ",@LENDITEM_RNM" & _
                                              ",@SLIP_CD" & _
                                              ",@LENDAIM_RNM" & _
                                              ",@LCT_RNM" & _
                                              ",@ISSUE_DT" & _
                                              ",@EXPECTBACK_DT" & _
                                              ",@URGEDBACK_DT" & _
                                              ",@BACK_DT" & _
                                              ",@BORROWERDIV_RNM" & _
                                              ",@BORROWER_NM" & _
                                              ",@TAKER_DIV_RNM" & _
                                              ",@TAKER_NM" & _
                                              ",@LENDCLERK_NM" & _
                                              ",@REMARKS" & _
                                              ",@LENDITEM_CD" & _
                                              ",@BORROWER_DIV" & _
                                              ",@BORROWER_CD" & _
                                              ",@ERR_FLG" & _
                                              ",@BORROWERDIV_GRP" & _
                                              ",@LCT_CD" & _
                                              ",@DEPT_CD" & _
                                              ",@MNGSTATUS_CD" & _
                                              ",@PASSEDDAYS" & _
                                              ",@BORROWER_NM_DIV" & _
                                              ",@DEPT_DSPORDER" & _
                                              ",@BORROWERDIV_DSPORDER" & _
                                              ",@BORROWER_DSPORDER" & _
                                              ",@LCT_DSPORDER" & _
                                              ",@MNGSTATUS_DSPORDER" & _
                                              ",@TARGET_ORDER" & _
                                              ",@LENDAIM_DSPORDER" & _
                                              ",@LENDAIM_CD" & _
                                              ",@DOCTOR_CD" & _
                                              ",@WARD_CD" & _
                                              ",@HSP_START_CNL_CD" & _
                                              ",@OUT_HSP_END_CNL_CD" & _
                                              ",@OUT_HSP_END_OUTCOME_CD" & _
                                              ",@GENDER_CD" & _
                                              ",@TAKER_DIV" & _
                                              ",@TAKER_CD" & _
                                              ",@LENDCLERK_CD" & _
                                              ",@LASTUPDUSER_CD" & _
                                              ",@LASTUPD_DT)", False)
                                'パラメータをセット
                                setParm(db, rw, strParm)
                                '登録
                                .execNonQuery()
                            Next

                            ' Commits all detail rows together. An empty dtPrt commits an empty
                            ' transaction and still goes on to print.
                            .ctlTran(clsDB.Enum_TranMode.Commit)
                        Catch ex As Exception
                            ' A failure on any row, such as a CInt conversion error in setParm,
                            ' rolls back every row inserted in this run.
                            If .statTran Then .ctlTran(clsDB.Enum_TranMode.RollBack)
                            ' Rethrows the original exception after the rollback, so the outer
                            ' handler and the caller see it unchanged.
                            Throw
                        End Try


                        '帳票を印刷する
                        If Not rpt.AcPrint(pra.NUMBERPRINTED) Then
                            ' Returning from inside the Using blocks still disposes the report
                            ' object and the connection, and runs the outer Finally. The committed
                            ' work rows stay in the table.
                            Return False
                        End If

                    End With

                End Using

            End Using

        Catch ex As Exception
            ' Rethrows unchanged. This handler exists so that the Finally cleanup runs on every
            ' path.
            Throw
        Finally
            ' Clears the locals, disposes the data table and resets strCndInfo, so a later call to
            ' exeReport starts without data from this run.
            sPath = Nothing
            acs = Nothing
            pra = Nothing
            hed = Nothing
            cs = Nothing
            cliZALVANO020F010 = Nothing

            ' dtPrt is still Nothing when the failure happens before the DirectCast, so the check
            ' avoids a NullReferenceException inside Finally.
            If Not dtPrt Is Nothing Then dtPrt.Dispose()
            dtPrt = Nothing
            al = Nothing
            ' Resets the shared condition field after the run, so setParm cannot be used with
            ' stale conditions outside exeReport.
            strCndInfo = Nothing
        End Try

        ' Reached only when the record lookup and AcPrint both succeeded and no exception was
        ' thrown.
        Return True

    End Function

#End Region

#Region " ヘッダーデータ取得処理 "

    ''' <summary>
    ''' ヘッダーデータ取得処理
    ''' </summary>
    ''' <returns>取得データ</returns>
    ''' <remarks></remarks>
    Private Function getHeaderData(ByVal strCondInfo As clsZALVANO020F010.ConditionInfo_Back) As datHeader
        ' Fills the header from constants, the search conditions, the facility settings record and
        ' the current user. A missing facility record still yields a header, using the report
        ' title as the top comment.
        pFrm.log(clsSysMst.logLevel.NRM, "getHeaderData", "ヘッダーデータ取得 Start")

        ' Header object returned to exeReport, which passes it to exeHeaderIns and uses its
        ' PRT_ID.
        Dim prm As datHeader                        ' ヘッダー部取得用データクラス
        Dim acsp As clsXTM_PREMISES            ' 施設設定アクセスクラス
        ' Facility-settings record. It can be Nothing, and the code below handles that case.
        Dim one As datPremises_OneRec = Nothing     ' 施設設定データクラス

        ' Errors are rethrown; the Finally block only clears locals.
        Try
            prm = New datHeader                ' ヘッダー部取得用データクラス
            acsp = New clsXTM_PREMISES         ' 施設設定アクセスクラス
            ' 施設設定クラスからデータ取得 帳票ヘッダデータ設定
            one = acsp.getPremises_OneRec_DataClass(pFrm.Name, 2)

            With prm
                .HOST_NM = clsConst.CST_HOST_NM
                ' Comes from the search conditions. setParm writes the same value to every row, so
                ' the header and the detail rows share one print ID.
                .PRT_ID = strCondInfo.PrtId_Report
                ' Fixed report title constant, also used as the fallback top comment.
                .TITLE_NM = LEDGERSHEET_TITLE

                ' The left, right, 1 and 2 comments are copied only when a facility record exists.
                ' Otherwise they keep whatever the new datHeader starts with.
                If Not one Is Nothing Then
                    ' A top comment that is null or empty falls back to the report title, so the
                    ' header always shows a top comment.
                    If String.IsNullOrEmpty(one.COMMENT_TOP) Then
                        .COMMENT_TOP = LEDGERSHEET_TITLE
                    Else
                        .COMMENT_TOP = one.COMMENT_TOP
                    End If

                    ' The left comment is copied only when the condition asks for the destination
                    ' to be shown. With DspDestination False it stays at its initial value.
                    If strCondInfo.DspDestination Then
                        .COMMENT_LEFT = one.COMMENT_LEFT
                    End If

                    ' Copied as is, even when empty. Unlike COMMENT_TOP, no fallback is applied.
                    .COMMENT_RIGHT = one.COMMENT_RIGHT
                    .COMMENT1 = one.COMMENT1
                    .COMMENT2 = one.COMMENT2

                Else
                    ' No facility record: only the top comment is set, from the title.
                    .COMMENT_TOP = LEDGERSHEET_TITLE
                End If
                ' The remaining header fields come from the search conditions and the form,
                ' whether or not a facility record was found.
                .DPM_NM = strCondInfo.Dpm_Nm                     ' 診療科
                .STR1 = strCondInfo.ByorekiNoTitle
                ' Reminder date from the search conditions, carried in the generic STR2 slot.
                .STR2 = strCondInfo.UB_UrgedBack_Dt              ' 催促日
                ' Same user ID that setParm writes to LASTUPDUSER_CD on each row.
                .LASTUPDUSER_CD = pFrm._userID                  ' スタッフID
                ' Taken at header build time. Each detail row gets its own Now in setParm, so the
                ' row timestamps can be slightly later than this one.
                .LASTUPD_DT = Now                               ' 日付
            End With

            ' The returned reference is already evaluated when Finally sets prm to Nothing, so the
            ' caller still receives the filled header.
            Return prm

        Catch ex As Exception
            Throw
        Finally
            ' Clears local references only; the header object lives on through the returned value.
            prm = Nothing
            acsp = Nothing
            one = Nothing
        End Try

    End Function

#End Region

#Region " MDB登録パラメータ生成処理 "
    ''' <summary>
    ''' MDB登録パラメータ生成処理
    ''' </summary>
    ''' <param name="pRow">データセットの行データ</param>
    ''' <param name="pRptParm">パラメータ情報構造体</param>
    ''' <remarks></remarks>
    Private Sub setParm(ByVal db As clsDB, ByVal pRow As DataRow, ByVal pRptParm As clsZALVANO020F010.RptPrmInfo())
        ' Binds one DataRow to the parameters of the prepared INSERT, following the strParm list
        ' entry by entry. Entries with a source column take their value from the row; entries
        ' without one take a fixed value. Called once per row, so this log line is written once
        ' for each inserted record.
        pFrm.log(clsSysMst.logLevel.NRM, "setParm", "MDB登録パラメータセット Start")

        ' Typed as String so the numeric branch can pass a null through the string overload of
        ' setVal.
        Dim strNull As String = Nothing

        Try

            ' Walks the parameter list in array order. Each entry's PrmNm_To must match a
            ' placeholder in the INSERT text set in exeReport, and its ColNm_From must name a
            ' column of the row.
            For Each parm As clsZALVANO020F010.RptPrmInfo In pRptParm

                With db
                    ' An entry with a source column reads its value from the row by that name. A
                    ' name that is missing from the DataTable makes the DataRow indexer throw
                    ' ArgumentException, which rolls back the whole batch.
                    If Not String.IsNullOrEmpty(parm.ColNm_From) Then
                        'パラメータをセット
                        .setParam(parm.PrmNm_To, parm.DbType)

                        ' Numeric parameters are converted to Integer. A DBNull value turns into
                        ' an empty string through ToString, so the check below also catches nulls.
                        ' Example: a SORTKEY1 value of 3 gives the string "3", which is sent as
                        ' the Integer 3.
                        If parm.DbType = clsDB.Enum_dbType.dbNumeric Then
                            ' Empty or DBNull values are sent as null instead of going through
                            ' CInt, which would throw on an empty string.
                            If String.IsNullOrEmpty(pRow(parm.ColNm_From).ToString) Then
                                .setVal(parm.PrmNm_To, strNull)
                            Else
                                ' CInt rounds to the nearest integer and sends halves to the even
                                ' value, so "2.5" becomes 2 and "3.5" becomes 4. Text that is not
                                ' a number throws InvalidCastException, and a value outside the
                                ' Int32 range throws OverflowException.
                                .setVal(parm.PrmNm_To, CInt(pRow(parm.ColNm_From).ToString), False)
                            End If
                        Else
                            ' Text and date parameters are passed as the string form of the column
                            ' value. A DBNull value becomes an empty string here, not a null.
                            .setVal(parm.PrmNm_To, pRow(parm.ColNm_From).ToString)
                        End If
                    Else
                        ' Entries with no source column are filled from context rather than from
                        ' the row. Any other name without a source column is skipped, and the
                        ' INSERT would then lack that parameter.
                        Select Case parm.PrmNm_To
                            ' Same constant host name that getHeaderData puts in the header.
                            Case "@HOST_NM"
                                .setParam(parm.PrmNm_To, parm.DbType)
                                .setVal(parm.PrmNm_To, clsConst.CST_HOST_NM)
                            ' Comes from the shared condition field, so it needs exeReport to have
                            ' set strCndInfo first.
                            Case "@PRT_ID"
                                .setParam(parm.PrmNm_To, parm.DbType)
                                .setVal(parm.PrmNm_To, strCndInfo.PrtId_Report)
                            ' The current user from the form, matching the header's
                            ' LASTUPDUSER_CD.
                            Case "@LASTUPDUSER_CD"
                                .setParam(parm.PrmNm_To, parm.DbType)
                                .setVal(parm.PrmNm_To, pFrm._userID)                 ' スタッフID
                            ' Now is read again for each row, so rows inserted in one run can
                            ' carry different timestamps.
                            Case "@LASTUPD_DT"
                                .setParam(parm.PrmNm_To, parm.DbType)
                                .setVal(parm.PrmNm_To, Now)                             ' 日付
                            ' An unmatched name is ignored on purpose, with no exception.
                            Case Else
                        End Select
                    End If
                End With

            Next

        Catch ex As Exception
            ' Any conversion or binding error goes up to the transaction handler in exeReport,
            ' which rolls back all rows.
            Throw
        End Try

    End Sub
#End Region

End Class
