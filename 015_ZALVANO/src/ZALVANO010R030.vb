' Prints or previews the return list report. exeReport loads master data and the rows to print
' through clsZALVANO010F010, builds the common header, and looks up the print setting record for
' this form and report ID. It then clears the list work table and refills it row by row in one
' transaction, after which the report function class prints from those tables. setParm binds each
' row onto the INSERT using the strParm map, which pairs each SQL parameter with a source column,
' or with a value the class supplies itself when the column is Nothing. setHeader fills the header
' DTO from the header data and the premises master. The form given to the constructor is shared by
' all three methods for logging, lookups and the user ID, and Dispose clears it.
Imports TELREMEX

''' <summary>
''' Each instance keeps one form in pFrm and one strParm table. strParm is only read, so repeated
''' exeReport calls on the same instance bind parameters the same way. The methods must not be
''' called after Dispose has cleared pFrm, since each one starts by logging through it.
''' </summary>
Public Class ZALVANO010R030
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    '画面
    Private pFrm As ZALVANO010F010 = Nothing
    'コマンドパラメータ情報
    Private strParm() As clsZALVANO010F010.RptPrmInfo = {
        New clsZALVANO010F010.RptPrmInfo("@HOST_NM", Nothing, clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@PRT_ID", Nothing, clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@SORT_ORDER", Nothing, clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@PATIENT_NO", "PATIENT_NO", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@HSP_HISTORY_NO", "HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@CH_NO", "CH_NO", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@LENDITEM_CD", "LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@LENDITEM_NM", "LENDITEM_NM", clsDB.Enum_dbType.dbNVarChar),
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
        New clsZALVANO010F010.RptPrmInfo("@SLIP_CD", "SLIP_CD", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@ISSUE_DT", "ISSUE_DT", clsDB.Enum_dbType.dbDateTime),
        New clsZALVANO010F010.RptPrmInfo("@ERR_FLG", "UPDATED", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@DSPORDER", "SEARCH_NO", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@EXPECTBACK_DT", "EXPECTBACK_DT", clsDB.Enum_dbType.dbDateTime),
        New clsZALVANO010F010.RptPrmInfo("@LENDITEM_RNM", "LENDITEM_RNM", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@SELECTED", "SELECTED", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@BACK_DT", "BACK_DT", clsDB.Enum_dbType.dbDateTime),
        New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_CD", "MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_NM", "MNGSTATUS_NM", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS1_RNM", "MNGSTATUS1_RNM", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_CD", "KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_NM", "KEEPLCT_NM", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_RNM", "KEEPLCT_RNM", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@CNT", "CNT", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@DEPT_DSPORDER", "DEPT_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@WARD_DSPORDER", "WARD_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@DOCTOR_DSPORDER", "DOCTOR_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_DSPORDER", "HSP_CNL_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_DSPORDER", "OUT_HSP_CNL_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_DSPORDER", "OUT_HSP_OUTCOME_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_DSPORDER", "MNGSTATUS_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_DSPORDER", "KEEPLCT_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@LENDAIM_CD", "LENDAIM_CD", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@LENDAIM_DSPORDER", "LENDAIM_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@LENDAIM_RNM", "LENDAIM_RNM", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@BORROWERDIV_RNM", "BORROWERDIV_RNM", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@BORROWER_NM", "BORROWER_NM", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@BORROWER_DIV", "BORROWER_DIV", clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@BORROWERDIV_DSPORDER", "BORROWERDIV_DSPORDER", clsDB.Enum_dbType.dbInt),
        New clsZALVANO010F010.RptPrmInfo("@LASTUPDUSER_CD", Nothing, clsDB.Enum_dbType.dbNVarChar),
        New clsZALVANO010F010.RptPrmInfo("@LASTUPD_DT", Nothing, clsDB.Enum_dbType.dbDateTime)
    }
    '**********************************************************************
    ' 機能：リソースの解放処理
    ' 
    ' 引数：disposing - 管理フラグ
    '
    ' 戻値：なし
    '
    ' 備考：
    '**********************************************************************
    Protected Sub Dispose(ByVal disposing As Boolean)

        ' In the shown code the only caller is the public Dispose, which passes True. With False
        ' nothing is released.
        If disposing Then
            ' Clearing the form reference lets the form be collected while this object is still
            ' alive. Any later exeReport, setParm or setHeader call would then hit a Nothing pFrm
            ' at its first log call.
            pFrm = Nothing
        End If
    End Sub

    '**********************************************************************
    ' 機能：GC対策（解放しないと画面が消えない）
    ' 
    ' 引数：なし
    '
    ' 戻値：なし
    '
    ' 備考：
    '**********************************************************************
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Managed state is released first, so pFrm is already cleared before the finalization
        ' calls below.
        Dispose(True)
        ' Runs the base class finalization logic directly, as part of disposal, rather than
        ' leaving it to the garbage collector.
        MyBase.Finalize()
        ' Takes this object off the finalization queue because its cleanup has just been done. It
        ' comes last so that the two calls above have already run.
        System.GC.SuppressFinalize(Me)
    End Sub

    '**********************************************************************
    ' 機能：コンストラクタ処理
    ' 
    ' 引数：pForm - 親フォーム
    '
    ' 戻値：なし
    '
    ' 備考：
    '**********************************************************************
    Public Sub New(ByVal pForm As ZALVANO010F010)

        ' Stores the parent form. Later code reads pFrm for logging, for its Name as a master
        ' lookup key, for _userID, and as the frmBase owner of the report. Passing Nothing makes
        ' exeReport fail at its first log call.
        pFrm = pForm

    End Sub

    '**********************************************************************
    ' 機能：返却一覧印刷処理
    ' 
    ' 引数：pValuePrint - 
    '　　　bDisplayName -
    ' 戻値：なし
    '
    ' 備考：
    '**********************************************************************
    Public Function exeReport(ByVal pValuePrint As Boolean, ByVal bDisplayName As Boolean) As Boolean

        '-----------------------------------------------
        ' プロセス開始
        '-----------------------------------------------
        pFrm.log(clsSysMst.logLevel.NRM, "exeReport", "印刷・プレビュー処理（返却一覧） Start")

        ' Locals start as Nothing so the outer Finally can tell which ones were created; dtGet in
        ' particular is disposed only if it was set before a failure.
        Dim pReportPath As String = Nothing '印刷するレポートのパス
        Dim xtm As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS = Nothing 'アクセスクラス
        Dim prtDef As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing '印刷設定マスタＤＢレコード
        ' Holds the header values for the report. Its DATA_COUNT is replaced below with the real
        ' row count before the header is built.
        Dim dat As datBackHeader = Nothing '検索データ取得DTO
        Dim dh As BRIVIVEL.datHeader = Nothing '共通ヘッダー項目
        Dim com As BRIVIVEL.clsCom = Nothing
        Dim cliZALVANO010F010 As clsZALVANO010F010 = Nothing
        Dim al As ArrayList = Nothing
        Dim dtGet As DataTable = Nothing ''キー項目取得
        ' Exceptions from any step reach the caller unchanged. Only three checks return False:
        ' master data, the print setting record, and AcPrint.
        Try
            'アクセスクラス
            xtm = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
            ' com is used only to turn the FILE_NM from the print setting record into the report
            ' path.
            com = New BRIVIVEL.clsCom
            ' This one instance serves the master load, both data fetches and the work table
            ' delete, so all of them work against the same form pFrm.
            cliZALVANO010F010 = New clsZALVANO010F010

            ''マスタデータを取得
            If cliZALVANO010F010.GetPrintMasterData(pFrm) = False Then
                ' A master data failure stops before the work tables are touched, so no old rows
                ' are deleted and no new rows are written.
                Return False
            End If

            'レポート出力対象データを取得
            dat = cliZALVANO010F010.GetPrintBackHeaderDataReturn(pFrm)
            ' bDisplayName is passed straight to the row query, and the third argument is fixed at
            ' False for this report. The returned table decides which rows are printed and in what
            ' order.
            dtGet = cliZALVANO010F010.GetPrintDataReturn(pFrm, bDisplayName, False)
            ' The header count always matches the rows about to be inserted. For example, zero
            ' fetched rows still give DATA_COUNT 0, and the loop below then inserts nothing before
            ' printing.
            dat.DATA_COUNT = dtGet.Rows.Count

            '印刷項目定義XMLの出力項目に値を設定
            dh = setHeader(dat)

            '印刷設定マスタよりレコード属性取得
            prtDef = xtm.getAccessSettingOneRec(pFrm.Name,
                                               "ZALVANO010R030")

            '取得できたかチェック
            If prtDef Is Nothing Then
                ' With no print setting record for this form name and "ZALVANO010R030" there is no
                ' file or report name, so the run stops before any database write.
                Return False
            End If

            'レポートパス作成
            pReportPath = com.setReportPath(prtDef.FILE_NM)
            ' The connection lives only for the work table writes and printing. Using closes it on
            ' normal exit, on the early Return after a failed AcPrint, and on exceptions.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Declared outside the inner Try so the Finally can test it. If the constructor
                ' throws, pRpt stays Nothing and nothing is disposed.
                Dim pRpt As BRIVIVEL.clsReportFunc = Nothing 'レポート共通関数クラス

                ' The inner Try exists to dispose pRpt. Errors are not caught here and pass on to
                ' the outer handler.
                Try
                    '印刷処理クラス生成
                    pRpt = New BRIVIVEL.clsReportFunc(CType(pFrm, TELREMEX.frmBase), pReportPath, prtDef.REPORT_NM, pValuePrint) '印刷処理クラス生成

                    With db
                        ' Old list work rows are deleted and the header row is inserted before the
                        ' transaction opens, so those two steps are not undone by the rollback
                        ' below. The report then reads only this run's header and rows.
                        cliZALVANO010F010.DelWorkTbl(pFrm) '一覧表ワーク削除
                        'ヘッダーワーク登録
                        pRpt.exeHeaderIns(db, dh, True)

                        '一覧表ワーク登録
                        '-----------------------------------------------
                        Dim iSeq As Integer = 0
                        ' All list inserts share one transaction, so the work table gets either
                        ' every row of this run or none of them.
                        .ctlTran(clsDB.Enum_TranMode.Begin, False)
                        ' Only this block can roll back. A failure after Commit, such as in
                        ' AcPrint, leaves the committed rows in place until a later DelWorkTbl
                        ' call.
                        Try

                            ' Rows are inserted in dtGet order, and iSeq counts from 1 and becomes
                            ' SORT_ORDER. For example, the third fetched row is written with
                            ' SORT_ORDER 3, so the report can keep the fetch order.
                            For Each drData As DataRow In dtGet.Rows
                                iSeq = iSeq + 1
                                ' The command text is set again on every pass, and setParm then
                                ' binds that row's values. Each @name in this VALUES list is bound
                                ' by setParm from the strParm entry with the same PrmNm_To, so a
                                ' column added here needs a matching strParm entry.
                                .setSQL("INSERT INTO MTW_BACK_LIST" &
                                             " (" &
                                             "  HOST_NM" &
                                             ",  PRT_ID" &
                                             ",  SORT_ORDER" &
                                             ",  PATIENT_NO" &
                                             ",  HSP_HISTORY_NO" &
                                             ",  CH_NO" &
                                             ",  LENDITEM_CD" &
                                             ",  LENDITEM_NM" &
                                             ",  BYOREKI_NO" &
                                             ",  PATIENT_NM" &
                                             ",  PATIENT_KNM" &
                                             ",  GENDER_CD" &
                                             ",  GENDER_NM" &
                                             ",  DEPT_CD" &
                                             ",  DEPT_NM" &
                                             ",  DEPT_RNM" &
                                             ",  WARD_CD" &
                                             ",  WARD_NM" &
                                             ",  WARD_RNM" &
                                             ",  HSP_DT" &
                                             ",  OUT_HSP_DT" &
                                             ",  HSP_CNL_CD" &
                                             ",  HSP_CNL_NM" &
                                             ",  HSP_CNL_RNM" &
                                             ",  OUT_HSP_CNL_CD" &
                                             ",  OUT_HSP_CNL_NM" &
                                             ",  OUT_HSP_CNL_RNM" &
                                             ",  OUT_HSP_OUTCOME_CD" &
                                             ",  OUT_HSP_OUTCOME_NM" &
                                             ",  OUT_HSP_OUTCOME_RNM" &
                                             ",  HSP_DAYS" &
                                             ",  DOCTOR_CD" &
                                             ",  DOCTOR_NM" &
                                             ",  SLIP_CD" &
                                             ",  ISSUE_DT" &
                                             ",  ERR_FLG" &
                                             ",  DSPORDER" &
                                             ",  EXPECTBACK_DT" &
                                             ",  LENDITEM_RNM" &
                                             ",  SELECTED" &
                                             ",  BACK_DT" &
                                             ",  MNGSTATUS_CD" &
                                             ",  MNGSTATUS_NM" &
                                             ",  MNGSTATUS1_RNM" &
                                             ",  KEEPLCT_CD" &
                                             ",  KEEPLCT_NM" &
                                             ",  KEEPLCT_RNM" &
                                             ",  CNT" &
                                             ",  DEPT_DSPORDER" &
                                             ",  WARD_DSPORDER" &
                                             ",  DOCTOR_DSPORDER" &
                                             ",  HSP_CNL_DSPORDER" &
                                             ",  OUT_HSP_CNL_DSPORDER" &
                                             ",  OUT_HSP_OUTCOME_DSPORDER" &
                                             ",  MNGSTATUS_DSPORDER" &
                                             ",  KEEPLCT_DSPORDER" &
                                             ",  LENDAIM_CD" &
                                             ",  LENDAIM_DSPORDER" &
                                             ",  LENDAIM_RNM" &
                                             ",  BORROWERDIV_RNM" &
                                             ",  BORROWER_NM" &
                                             ",  BORROWER_DIV" &
                                             ",  BORROWERDIV_DSPORDER" &
                                             ",  LASTUPDUSER_CD" &
                                             ",  LASTUPD_DT" &
                                             " )" &
                                             " VALUES" &
                                             " (" &
                                             "  @HOST_NM" &
                                             ",  @PRT_ID" &
                                             ",  @SORT_ORDER" &
                                             ",  @PATIENT_NO" &
                                             ",  @HSP_HISTORY_NO" &
                                             ",  @CH_NO" &
                                             ",  @LENDITEM_CD" &
                                             ",  @LENDITEM_NM" &
                                             ",  @BYOREKI_NO" &
                                             ",  @PATIENT_NM" &
                                             ",  @PATIENT_KNM" &
                                             ",  @GENDER_CD" &
                                             ",  @GENDER_NM" &
                                             ",  @DEPT_CD" &
                                             ",  @DEPT_NM" &
                                             ",  @DEPT_RNM" &
                                             ",  @WARD_CD" &
                                             ",  @WARD_NM" &
                                             ",  @WARD_RNM" &
                                             ",  @HSP_DT" &
                                             ",  @OUT_HSP_DT" &
                                             ",  @HSP_CNL_CD" &
                                             ",  @HSP_CNL_NM" &
                                             ",  @HSP_CNL_RNM" &
                                             ",  @OUT_HSP_CNL_CD" &
                                             ",  @OUT_HSP_CNL_NM" &
                                             ",  @OUT_HSP_CNL_RNM" &
                                             ",  @OUT_HSP_OUTCOME_CD" &
                                             ",  @OUT_HSP_OUTCOME_NM" &
                                             ",  @OUT_HSP_OUTCOME_RNM" &
                                             ",  @HSP_DAYS" &
                                             ",  @DOCTOR_CD" &
                                             ",  @DOCTOR_NM" &
                                             ",  @SLIP_CD" &
                                             ",  @ISSUE_DT" &
                                             ",  @ERR_FLG" &
                                             ",  @DSPORDER" &
                                             ",  @EXPECTBACK_DT" &
                                             ",  @LENDITEM_RNM" &
                                             ",  @SELECTED" &
                                             ",  @BACK_DT" &
                                             ",  @MNGSTATUS_CD" &
                                             ",  @MNGSTATUS_NM" &
                                             ",  @MNGSTATUS1_RNM" &
                                             ",  @KEEPLCT_CD" &
                                             ",  @KEEPLCT_NM" &
                                             ",  @KEEPLCT_RNM" &
                                             ",  @CNT" &
                                             ",  @DEPT_DSPORDER" &
                                             ",  @WARD_DSPORDER" &
                                             ",  @DOCTOR_DSPORDER" &
                                             ",  @HSP_CNL_DSPORDER" &
                                             ",  @OUT_HSP_CNL_DSPORDER" &
                                             ",  @OUT_HSP_OUTCOME_DSPORDER" &
                                             ",  @MNGSTATUS_DSPORDER" &
                                             ",  @KEEPLCT_DSPORDER" &
                                             ",  @LENDAIM_CD" &
                                             ",  @LENDAIM_DSPORDER" &
                                             ",  @LENDAIM_RNM" &
                                             ",  @BORROWERDIV_RNM" &
                                             ",  @BORROWER_NM" &
                                             ",  @BORROWER_DIV" &
                                             ",  @BORROWERDIV_DSPORDER" &
                                             ",  @LASTUPDUSER_CD" &
                                             ",  @LASTUPD_DT" &
                                             " )", False)
                                '共通パラメーター
                                setParm(db, drData, iSeq, strParm)
                                'クエリー実行
                                .execNonQuery(False)

                            Next drData

                            ' Commits only after every row has been inserted without an exception.
                            .ctlTran(clsDB.Enum_TranMode.Commit, False)

                        Catch ex As Exception
                            ' Rolls back only when the transaction is still open, so a failure
                            ' that happens after Begin failed or after the transaction ended does
                            ' not try a second rollback.
                            If db.statTran = True Then
                                .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            ' Rethrows the original exception. The outer Finally blocks still
                            ' dispose pRpt, the connection and dtGet.
                            Throw
                        End Try
                    End With

                    '印刷処理
                    If pRpt.AcPrint(prtDef.NUMBERPRINTED) = False Then
                        ' Prints with the copy count from the print setting record. A False result
                        ' is passed to the caller, and the committed work rows stay in the table.
                        Return False
                    End If

                Finally
                    ' Disposes the report object whether printing succeeded, returned False or
                    ' threw.
                    If Not pRpt Is Nothing Then pRpt.Dispose()
                End Try
            End Using

        Catch ex As Exception
            ' Rethrows unchanged. The Finally below still runs, so dtGet is disposed even on
            ' failure.
            Throw

        Finally
            '-----------------------------------------------
            ' プロセス終了
            '-----------------------------------------------
            pReportPath = Nothing
            ' The Finally releases the references held in the locals; only dtGet has a Dispose
            ' call.
            xtm = Nothing
            prtDef = Nothing
            dh = Nothing
            com = Nothing
            cliZALVANO010F010 = Nothing
            ' dtGet is still Nothing if the master load or the header fetch threw, so it is
            ' disposed only when it was set.
            If dtGet Is Nothing = False Then
                dtGet.Dispose()
            End If
            dtGet = Nothing
            al = Nothing

        End Try

        ' True means the work tables were filled and committed and AcPrint reported success.
        Return True

    End Function

    '一覧表ワーク登録SQLに値を設定
    Private Sub setParm(ByVal db As TELREMEX.clsDB, ByVal pRow As DataRow, ByVal iSeq As Integer, ByVal pRptParm() As clsZALVANO010F010.RptPrmInfo)

        '-----------------------------------------------
        ' プロセス開始
        '-----------------------------------------------
        pFrm.log(clsSysMst.logLevel.NRM, "setParm", "MDB登録パラメータセット Start")

        ' Never assigned, so stBlank is the Nothing value bound to an integer parameter whose
        ' source column is empty or DBNull.
        Dim stBlank As String = Nothing
        Dim strSQL As String = "INSERT INTO MTW_BACK_LIST" &
                                         " (" &
                                         "  HOST_NM" &
                                         ",  PRT_ID" &
                                         ",  SORT_ORDER" &
                                         ",  PATIENT_NO" &
                                         ",  HSP_HISTORY_NO" &
                                         ",  CH_NO" &
                                         ",  LENDITEM_CD" &
                                         ",  LENDITEM_NM" &
                                         ",  BYOREKI_NO" &
                                         ",  PATIENT_NM" &
                                         ",  PATIENT_KNM" &
                                         ",  GENDER_CD" &
                                         ",  GENDER_NM" &
                                         ",  DEPT_CD" &
                                         ",  DEPT_NM" &
                                         ",  DEPT_RNM" &
                                         ",  WARD_CD" &
                                         ",  WARD_NM" &
                                         ",  WARD_RNM" &
                                         ",  HSP_DT" &
                                         ",  OUT_HSP_DT" &
                                         ",  HSP_CNL_CD" &
                                         ",  HSP_CNL_NM" &
                                         ",  HSP_CNL_RNM" &
                                         ",  OUT_HSP_CNL_CD" &
                                         ",  OUT_HSP_CNL_NM" &
                                         ",  OUT_HSP_CNL_RNM" &
                                         ",  OUT_HSP_OUTCOME_CD" &
                                         ",  OUT_HSP_OUTCOME_NM" &
                                         ",  OUT_HSP_OUTCOME_RNM" &
                                         ",  HSP_DAYS" &
                                         ",  DOCTOR_CD" &
                                         ",  DOCTOR_NM" &
                                         ",  SLIP_CD" &
                                         ",  ISSUE_DT" &
                                         ",  ERR_FLG" &
                                         ",  DSPORDER" &
                                         ",  EXPECTBACK_DT" &
                                         ",  LENDITEM_RNM" &
                                         ",  SELECTED" &
                                         ",  BACK_DT" &
                                         ",  MNGSTATUS_CD" &
                                         ",  MNGSTATUS_NM" &
                                         ",  MNGSTATUS1_RNM" &
                                         ",  KEEPLCT_CD" &
                                         ",  KEEPLCT_NM" &
                                         ",  KEEPLCT_RNM" &
                                         ",  CNT" &
                                         ",  DEPT_DSPORDER" &
                                         ",  WARD_DSPORDER" &
                                         ",  DOCTOR_DSPORDER" &
                                         ",  HSP_CNL_DSPORDER" &
                                         ",  OUT_HSP_CNL_DSPORDER" &
                                         ",  OUT_HSP_OUTCOME_DSPORDER" &
                                         ",  MNGSTATUS_DSPORDER" &
                                         ",  KEEPLCT_DSPORDER" &
                                         ",  LENDAIM_CD" &
                                         ",  LENDAIM_DSPORDER" &
                                         ",  LENDAIM_RNM" &
                                         ",  BORROWERDIV_RNM" &
                                         ",  BORROWER_NM" &
                                         ",  BORROWER_DIV" &
                                         ",  BORROWERDIV_DSPORDER" &
                                         ",  LASTUPDUSER_CD" &
                                         ",  LASTUPD_DT" &
                                         " )" &
                                         " VALUES" &
                                         " (" &
                                         "  @HOST_NM" &
                                         ",  @PRT_ID" &
                                         ",  @SORT_ORDER" &
                                         ",  @PATIENT_NO" &
                                         ",  @HSP_HISTORY_NO" &
                                         ",  @CH_NO" &
                                         ",  @LENDITEM_CD" &
                                         ",  @LENDITEM_NM" &
                                         ",  @BYOREKI_NO" &
                                         ",  @PATIENT_NM" &
                                         ",  @PATIENT_KNM" &
                                         ",  @GENDER_CD" &
                                         ",  @GENDER_NM" &
                                         ",  @DEPT_CD" &
                                         ",  @DEPT_NM" &
                                         ",  @DEPT_RNM" &
                                         ",  @WARD_CD" &
                                         ",  @WARD_NM" &
                                         ",  @WARD_RNM" &
                                         ",  @HSP_DT" &
                                         ",  @OUT_HSP_DT" &
                                         ",  @HSP_CNL_CD" &
                                         ",  @HSP_CNL_NM" &
                                         ",  @HSP_CNL_RNM" &
                                         ",  @OUT_HSP_CNL_CD" &
                                         ",  @OUT_HSP_CNL_NM" &
                                         ",  @OUT_HSP_CNL_RNM" &
                                         ",  @OUT_HSP_OUTCOME_CD" &
                                         ",  @OUT_HSP_OUTCOME_NM" &
                                         ",  @OUT_HSP_OUTCOME_RNM" &
                                         ",  @HSP_DAYS" &
                                         ",  @DOCTOR_CD" &
                                         ",  @DOCTOR_NM" &
                                         ",  @SLIP_CD" &
                                         ",  @ISSUE_DT" &
                                         ",  @ERR_FLG" &
                                         ",  @DSPORDER" &
                                         ",  @EXPECTBACK_DT" &
                                         ",  @LENDITEM_RNM" &
                                         ",  @SELECTED" &
                                         ",  @BACK_DT" &
                                         ",  @MNGSTATUS_CD" &
                                         ",  @MNGSTATUS_NM" &
                                         ",  @MNGSTATUS1_RNM" &
                                         ",  @KEEPLCT_CD" &
                                         ",  @KEEPLCT_NM" &
                                         ",  @KEEPLCT_RNM" &
                                         ",  @CNT" &
                                         ",  @DEPT_DSPORDER" &
                                         ",  @WARD_DSPORDER" &
                                         ",  @DOCTOR_DSPORDER" &
                                         ",  @HSP_CNL_DSPORDER" &
                                         ",  @OUT_HSP_CNL_DSPORDER" &
                                         ",  @OUT_HSP_OUTCOME_DSPORDER" &
                                         ",  @MNGSTATUS_DSPORDER" &
                                         ",  @KEEPLCT_DSPORDER" &
                                         ",  @LENDAIM_CD" &
                                         ",  @LENDAIM_DSPORDER" &
                                         ",  @LENDAIM_RNM" &
                                         ",  @BORROWERDIV_RNM" &
                                         ",  @BORROWER_NM" &
                                         ",  @BORROWER_DIV" &
                                         ",  @BORROWERDIV_DSPORDER" &
                                         ",  @LASTUPDUSER_CD" &
                                         ",  @LASTUPD_DT" &
                                         " )"

        ' Any exception, for example a column name missing from pRow or a non-numeric value in an
        ' integer column, goes back to exeReport, which rolls back the whole batch.
        Try
            ' Every strParm entry is handled once per row, in array order. A mapped entry reads
            ' its value from the column named in ColNm_From, and an unmapped entry gets a value
            ' chosen by PrmNm_To.
            For Each rr As clsZALVANO010F010.RptPrmInfo In pRptParm
                With db
                    '設定画面からパラメータは共通項目でない場合
                    If String.IsNullOrEmpty(rr.ColNm_From) = True Then
                        strSQL = strSQL.Replace(rr.PrmNm_To, "NULL")
                    Else
                        strSQL = strSQL.Replace(rr.PrmNm_To, "'" & pRow(rr.ColNm_From).ToString & "'")
                    End If
                    '設定画面からパラメータは共通項目でない場合
                    If String.IsNullOrEmpty(rr.ColNm_From) = False Then
                        ' A mapped parameter is declared with the type from strParm, cast to
                        ' Integer, before its value is set.
                        .setParam(rr.PrmNm_To, CType(rr.DbType, Integer))
                        If rr.DbType = clsDB.Enum_dbType.dbInt Then
                            ' DBNull turns into an empty string through ToString, so both a null
                            ' and an empty integer column are bound as stBlank instead of being
                            ' converted.
                            If String.IsNullOrEmpty(pRow(rr.ColNm_From).ToString) = True Then
                                .setVal(rr.PrmNm_To, stBlank)
                            Else
                                ' The text is converted with CType. For example, "12" becomes 12,
                                ' while a non-numeric value such as "A" raises
                                ' InvalidCastException and stops the batch.
                                .setVal(rr.PrmNm_To, CType(pRow(rr.ColNm_From).ToString, Integer), False)
                            End If
                        Else
                            ' Every non-integer type, including the date columns behind @HSP_DT,
                            ' @OUT_HSP_DT, @ISSUE_DT, @EXPECTBACK_DT and @BACK_DT, is bound as the
                            ' column's text form. DBNull gives an empty string here.
                            .setVal(rr.PrmNm_To, pRow(rr.ColNm_From).ToString())
                        End If
                    Else
                        ' @HOST_NM, @PRT_ID, @SORT_ORDER, @LASTUPDUSER_CD and @LASTUPD_DT are the
                        ' only strParm entries with no source column, and each has a Case here. A
                        ' new unmapped entry with no Case would fall into Case Else and its
                        ' parameter would never be declared.
                        Select Case rr.PrmNm_To
                            Case "@HOST_NM"
                                .setParam(rr.PrmNm_To, CType(rr.DbType, Integer))
                                ' The same host name constant is written to the header in
                                ' setHeader.
                                .setVal(rr.PrmNm_To, clsConst.CST_HOST_NM)
                            Case "@PRT_ID"
                                .setParam(rr.PrmNm_To, CType(rr.DbType, Integer))
                                ' This is the same report ID used for the print setting lookup and
                                ' written as the header's PRT_ID.
                                .setVal(rr.PrmNm_To, "ZALVANO010R030")
                            Case "@SORT_ORDER"
                                .setParam(rr.PrmNm_To, CType(rr.DbType, Integer))
                                ' The 1-based sequence from exeReport keeps the fetch order of the
                                ' rows.
                                .setVal(rr.PrmNm_To, iSeq)
                            Case "@LASTUPDUSER_CD"
                                .setParam(rr.PrmNm_To, CType(rr.DbType, Integer))
                                ' The user ID is taken from the form on every row.
                                .setVal(rr.PrmNm_To, pFrm._userID)
                            Case "@LASTUPD_DT"
                                .setParam(rr.PrmNm_To, CType(rr.DbType, Integer))
                                ' Now is read again for each row, so rows from one run can carry
                                ' slightly different timestamps.
                                .setVal(rr.PrmNm_To, Now)
                            Case Else
                        End Select

                    End If

                End With
            Next

        Catch ex As Exception
            ' Rethrows unchanged to the transaction handler in exeReport.
            Throw
        End Try

    End Sub


    '**********************************************************************
    ' 機能：共通ヘッダークラス格納処理
    ' 
    ' 引数：dat - ヘッダーデータ
    ' 戻値：共通ヘッダー
    '
    ' 備考：
    '**********************************************************************
    Private Function setHeader(ByVal dat As datBackHeader) As BRIVIVEL.datHeader

        '-----------------------------------------------
        ' プロセス開始
        '-----------------------------------------------
        pFrm.log(clsSysMst.logLevel.NRM, "setHeader", "共通ヘッダークラスに値を設定")

        '施設マスタアクセスクラス
        Dim xtmP As BRIVIVEL.clsXTM_PREMISES = Nothing
        ' Stays Nothing when no premises record is found, which selects the fallback branch below.
        Dim prmData As BRIVIVEL.datPremises_OneRec = Nothing
        Dim ret As BRIVIVEL.datHeader = Nothing
        Try
            ret = New BRIVIVEL.datHeader()
            ' The premises record is looked up by the form name and dat.PREMISES. A Nothing result
            ' is allowed and handled below.
            xtmP = New BRIVIVEL.clsXTM_PREMISES

            ''施設マスタレコード取得
            prmData = xtmP.getPremises_OneRec_DataClass(pFrm.Name,
                                                           dat.PREMISES)
            '-----------------------------------------------
            '　ヘッダーパラメータークラスに設定
            '-----------------------------------------------
            With ret
                ' HOST_NM and PRT_ID carry the same values that setParm writes to every list row.
                .HOST_NM = clsConst.CST_HOST_NM
                .PRT_ID = "ZALVANO010R030"
                .TITLE_NM = dat.TITLE
                ' Without a premises record, only COMMENT_TOP is set, to the title. The side
                ' comments and COMMENT1 and COMMENT2 are not assigned.
                If Not prmData Is Nothing Then
                    ' An empty or Nothing top comment falls back to the title. For example, with
                    ' COMMENT_TOP "" and TITLE "X", the header's COMMENT_TOP becomes "X".
                    If String.IsNullOrEmpty(prmData.COMMENT_TOP) = True Then
                        .COMMENT_TOP = dat.TITLE
                    Else
                        .COMMENT_TOP = prmData.COMMENT_TOP
                    End If

                    ' These are copied as they are, even when empty; only COMMENT_TOP has a
                    ' fallback.
                    .COMMENT_LEFT = prmData.COMMENT_LEFT
                    .COMMENT_RIGHT = prmData.COMMENT_RIGHT
                    .COMMENT1 = prmData.COMMENT1
                    .COMMENT2 = prmData.COMMENT2
                Else
                    .COMMENT_TOP = dat.TITLE
                End If
                .DPM_NM = dat.DPM_NM '帳票呼出元のタイトル名
                .STR1 = dat.BYOREKI_NO_TITLE '病歴番号見出し
                ' Copied without conversion, so whatever text dat.BACK_DT holds is what the header
                ' shows.
                .STR2 = dat.BACK_DT '返却予定日付
            End With

            ' Return takes the reference before the Finally sets ret to Nothing, so the caller
            ' still receives the filled header.
            Return ret

        Catch ex As Exception
            ' Rethrows unchanged; exeReport passes it on before any work table is touched.
            Throw

        Finally
            '-----------------------------------------------
            ' プロセス終了
            '-----------------------------------------------
            ret = Nothing
            ' Only the local references are cleared here; the returned header is unaffected.
            xtmP = Nothing
            prmData = Nothing
        End Try

    End Function

#Region "変数定数定義"
    '**********************************************************************
    ' 機   能  : 変数、定数定義
    '----------+---------+---------+---------+---------+---------+---------+-
    ' Ver       Date      Sign.     Revision
    '----------+---------+---------+---------+---------+---------+---------+-
    ' 0.00    xxxx/xx/xx  xxx       新規作成
    '----------+---------+---------+---------+---------+---------+---------+-
    '----------------------------------------------------------------------
    ' Windowの定数
    '----------------------------------------------------------------------
    Const C_BACK_TITLE As String = "返却一覧"
#End Region

End Class
