' Builds a lending-list report and sends it to print or preview. exeReport first loads master,
' header and detail data through clsZALVANO010F010. It then writes each detail row into the
' MTW_LEND_LIST work table inside one transaction and passes the report definition to
' BRIVIVEL.clsReportFunc. The constructor fills a fixed table of 80 parameter mappings once, and
' setParm walks that table for every row to bind values. setHeader turns the lend header data into
' the shared header object that the report prints. The form passed to the constructor is shared
' state: it is used for logging, for settings and premises lookups by control name, for the user
' ID, and for the selected tab.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL
Imports ZALVANO.clsZALVANO010F010

Public Class ZALVANO010R020
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements System.IDisposable
    ' イベントソース
    Private pFrm As ZALVANO010F010 = Nothing
    '印刷パラメータ
    Private strParm As clsZALVANO010F010.RptPrmInfo() = New clsZALVANO010F010.RptPrmInfo(79) {}
    Private Const C_LEND_TITLE As String = "貸出一覧"
    Private Const C_LENDUPDATE_TITLE As String = "貸出更新一覧"

    ''' <summary>
    ''' デストラクタ(破棄処理）
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Only the form reference is released here; the object holds nothing else that needs
        ' freeing, so the disposing=False path does nothing.
        If (disposing) Then
            pFrm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' デストラクタ(破棄処理）
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs the managed cleanup path, which drops the form reference so the report object no
        ' longer keeps the form alive.
        Dispose(True)
        MyBase.Finalize()
        ' Tells the runtime not to run this object's finalizer, because cleanup has already been
        ' done explicitly.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As ZALVANO010F010)
        '通常はここに処理を記述します
        pFrm = pForm

        '印刷パラメータ定義
        strParm(0) = New clsZALVANO010F010.RptPrmInfo("@HOST_NM", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' Entries whose second argument is Nothing have no source column. setParm recognises them
        ' by that empty name and fills them from a constant, the row counter, the user ID or the
        ' clock instead of the DataRow.
        strParm(1) = New clsZALVANO010F010.RptPrmInfo("@PRT_ID", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' Receives the 1-based row counter from exeReport, so the work table keeps the order in
        ' which GetPrintDataReturn returned the rows.
        strParm(2) = New clsZALVANO010F010.RptPrmInfo("@SORT_ORDER", Nothing, TELREMEX.clsDB.Enum_dbType.dbInt)

        ' From here on, each entry maps an INSERT placeholder (first argument) to a column of the
        ' detail DataTable (second argument). The column must exist in that table, or pRow.Item
        ' throws inside setParm and the whole insert transaction is rolled back.
        strParm(3) = New clsZALVANO010F010.RptPrmInfo("@PATIENT_NO", "PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(4) = New clsZALVANO010F010.RptPrmInfo("@HSP_HISTORY_NO", "HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(5) = New clsZALVANO010F010.RptPrmInfo("@CH_NO", "CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(6) = New clsZALVANO010F010.RptPrmInfo("@LENDITEM_CD", "LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(7) = New clsZALVANO010F010.RptPrmInfo("@LENDITEM_NM", "LENDITEM_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(8) = New clsZALVANO010F010.RptPrmInfo("@BYOREKI_NO", "BYOREKI_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(9) = New clsZALVANO010F010.RptPrmInfo("@PATIENT_NM", "PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(10) = New clsZALVANO010F010.RptPrmInfo("@PATIENT_KNM", "PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(11) = New clsZALVANO010F010.RptPrmInfo("@GENDER_CD", "GENDER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(12) = New clsZALVANO010F010.RptPrmInfo("@GENDER_NM", "GENDER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(13) = New clsZALVANO010F010.RptPrmInfo("@DEPT_CD", "DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(14) = New clsZALVANO010F010.RptPrmInfo("@DEPT_NM", "DEPT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(15) = New clsZALVANO010F010.RptPrmInfo("@DEPT_RNM", "DEPT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(16) = New clsZALVANO010F010.RptPrmInfo("@WARD_CD", "WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(17) = New clsZALVANO010F010.RptPrmInfo("@WARD_NM", "WARD_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(18) = New clsZALVANO010F010.RptPrmInfo("@WARD_RNM", "WARD_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' The admission and discharge dates are read from columns named START_DT and END_DT, not
        ' HSP_DT and OUT_HSP_DT, so a change to those source columns must be made here.
        strParm(19) = New clsZALVANO010F010.RptPrmInfo("@HSP_DT", "START_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
        strParm(20) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_DT", "END_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
        strParm(21) = New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_CD", "HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(22) = New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_NM", "HSP_CNL_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(23) = New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_RNM", "HSP_CNL_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(24) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_CD", "OUT_HSP_CNL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(25) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_NM", "OUT_HSP_CNL_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(26) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_RNM", "OUT_HSP_CNL_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(27) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_CD", "OUT_HSP_OUTCOME_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(28) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_NM", "OUT_HSP_OUTCOME_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(29) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_RNM", "OUT_HSP_OUTCOME_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' dbInt entries go through the integer branch of setParm. An empty cell becomes a null
        ' value, and any other text must be convertible by CInt.
        strParm(30) = New clsZALVANO010F010.RptPrmInfo("@HSP_DAYS", "HSP_DAYS", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(31) = New clsZALVANO010F010.RptPrmInfo("@DOCTOR_CD", "DOCTOR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(32) = New clsZALVANO010F010.RptPrmInfo("@DOCTOR_NM", "DOCTOR_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(33) = New clsZALVANO010F010.RptPrmInfo("@ERR_FLG", "UPDATED", TELREMEX.clsDB.Enum_dbType.dbInt)      'DBのカラム名がUPDATED
        strParm(34) = New clsZALVANO010F010.RptPrmInfo("@DSPORDER", "SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)    'DBのカラム名がSEARCH_NO
        strParm(35) = New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_CD", "MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(36) = New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_NM", "MNGSTATUS_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(37) = New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS1_RNM", "MNGSTATUS1_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(38) = New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_CD", "KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(39) = New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_NM", "KEEPLCT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(40) = New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_RNM", "KEEPLCT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(41) = New clsZALVANO010F010.RptPrmInfo("@CNT", "CNT", TELREMEX.clsDB.Enum_dbType.dbInt)
        ' Date entries are bound as the cell's text form, because setParm only special-cases
        ' dbInt.
        strParm(42) = New clsZALVANO010F010.RptPrmInfo("@ISSUE_DT", "ISSUE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
        strParm(43) = New clsZALVANO010F010.RptPrmInfo("@EXPECTBACK_DT", "EXPECTBACK_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
        strParm(44) = New clsZALVANO010F010.RptPrmInfo("@LENDITEM_RNM", "LENDITEM_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

        ' A flag column held as an integer, so it passes through the same CInt conversion as the
        ' counts and display orders.
        strParm(45) = New clsZALVANO010F010.RptPrmInfo("@SELECTED", "SELECTED", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(46) = New clsZALVANO010F010.RptPrmInfo("@BORROWER_DIV", "BORROWER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(47) = New clsZALVANO010F010.RptPrmInfo("@BORROWER_CD", "BORROWER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(48) = New clsZALVANO010F010.RptPrmInfo("@BORROWER_NM", "BORROWER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(49) = New clsZALVANO010F010.RptPrmInfo("@LENDAIM_CD", "LENDAIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(50) = New clsZALVANO010F010.RptPrmInfo("@LENDAIM_NM", "LENDAIM_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(51) = New clsZALVANO010F010.RptPrmInfo("@LENDAIM_RNM", "LENDAIM_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(52) = New clsZALVANO010F010.RptPrmInfo("@LCT_CD", "LCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(53) = New clsZALVANO010F010.RptPrmInfo("@LCT_NM", "LCT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(54) = New clsZALVANO010F010.RptPrmInfo("@LCT_RNM", "LCT_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

        strParm(55) = New clsZALVANO010F010.RptPrmInfo("@REMARKS", "REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(56) = New clsZALVANO010F010.RptPrmInfo("@TAKER_DIV", "TAKER_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(57) = New clsZALVANO010F010.RptPrmInfo("@TAKER_CD", "TAKER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(58) = New clsZALVANO010F010.RptPrmInfo("@TAKER_NM", "TAKER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(59) = New clsZALVANO010F010.RptPrmInfo("@LENDCLERK_CD", "LENDCLERK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(60) = New clsZALVANO010F010.RptPrmInfo("@LENDCLERK_NM", "LENDCLERK_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

        strParm(61) = New clsZALVANO010F010.RptPrmInfo("@BORROWERDIV_NM", "BORROWERDIV_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        ' The placeholder has an underscore (TAKER_DIV_NM) but the source column does not
        ' (TAKERDIV_NM); both spellings must stay as they are for the mapping to resolve.
        strParm(62) = New clsZALVANO010F010.RptPrmInfo("@TAKER_DIV_NM", "TAKERDIV_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(63) = New clsZALVANO010F010.RptPrmInfo("@SLIP_CD", "SLIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

        ' The display-order columns below are all integers. A row whose cell is empty stores a
        ' null value rather than 0, which lets the report tell "no order" apart from order zero.
        strParm(64) = New clsZALVANO010F010.RptPrmInfo("@LENDAIM_DSPORDER", "LENDAIM_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(65) = New clsZALVANO010F010.RptPrmInfo("@BORROWERDIV_DSPORDER", "BORROWERDIV_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(66) = New clsZALVANO010F010.RptPrmInfo("@BORROWER_DSPORDER", "BORROWER_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(67) = New clsZALVANO010F010.RptPrmInfo("@LCT_DSPORDER", "LCT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(68) = New clsZALVANO010F010.RptPrmInfo("@LENDCLERK_DSPORDER", "LENDCLERK_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(69) = New clsZALVANO010F010.RptPrmInfo("@DEPT_DSPORDER", "DEPT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(70) = New clsZALVANO010F010.RptPrmInfo("@WARD_DSPORDER", "WARD_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(71) = New clsZALVANO010F010.RptPrmInfo("@DOCTOR_DSPORDER", "DOCTOR_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(72) = New clsZALVANO010F010.RptPrmInfo("@HSP_CNL_DSPORDER", "HSP_CNL_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(73) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_CNL_DSPORDER", "OUT_HSP_CNL_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(74) = New clsZALVANO010F010.RptPrmInfo("@OUT_HSP_OUTCOME_DSPORDER", "OUT_HSP_OUTCOME_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(75) = New clsZALVANO010F010.RptPrmInfo("@MNGSTATUS_DSPORDER", "MNGSTATUS_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        strParm(76) = New clsZALVANO010F010.RptPrmInfo("@KEEPLCT_DSPORDER", "KEEPLCT_DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
        ' Stored as text, so its value is copied verbatim from the row via ToString.
        strParm(77) = New clsZALVANO010F010.RptPrmInfo("@NOTLENDBARIANCE", "NOTLENDBARIANCE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

        ' These last two unmapped entries are stamped per row with the current user and time. The
        ' array was declared with upper bound 79, so they fill its final slots. Adding a parameter
        ' needs a larger bound plus a matching column and placeholder in the INSERT text.
        strParm(78) = New clsZALVANO010F010.RptPrmInfo("@LASTUPDUSER_CD", Nothing, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
        strParm(79) = New clsZALVANO010F010.RptPrmInfo("@LASTUPD_DT", Nothing, TELREMEX.clsDB.Enum_dbType.dbDateTime)

    End Sub

#Region "印刷・プレビュー処理"

    ''' <summary>
    ''' 印刷・プレビュー処理（貸出・貸出更新一覧）
    ''' </summary>
    ''' <param name="pValuePrint">印刷設定("True"印刷／"False"プレビュー)</param>
    ''' <returns>成功の場合true 失敗の場合false</returns>
    ''' <remarks></remarks>
    Public Function exeReport(ByVal pValuePrint As Boolean, ByVal bDisplayName As Boolean, ByVal pRptId As String, ByVal pNonPutFlg As Boolean, ByVal pExedMode As ZALVANO010F010.Enum_ExecStatusLend) As Boolean
        ' pValuePrint selects print (True) or preview (False) and is handed to clsReportFunc.
        ' bDisplayName and pNonPutFlg only shape the detail query, and pExedMode only shapes the
        ' header data. The function returns False when master data, the print setting or the print
        ' step fails, and lets exceptions propagate.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "exeReport", "印刷・プレビュー処理（貸出・貸出更新一覧） Start")

        Dim strRptPath As String = Nothing                '帳票パス
        Dim brivivel_txp As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS = Nothing  '印刷設定クラス
        Dim prySetting As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing   '印刷設定データクラス
        Dim dat As datLendHeader = Nothing              'ヘッダー印刷データ群
        Dim header As datHeader = Nothing               'ヘッダークラス値
        Dim cls As clsZALVANO010F010 = Nothing                       '帳票用クラス
        Dim brivivelCom As BRIVIVEL.clsCom = Nothing               '共通クラス
        Dim alPrintData As System.Collections.ArrayList = Nothing
        Dim dt As DataTable = Nothing

        Try

            brivivel_txp = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
            brivivelCom = New BRIVIVEL.clsCom
            cls = New clsZALVANO010F010

            ' Stops with False before the work table is touched if the master data cannot be
            ' loaded.
            If cls.GetPrintMasterData(pFrm) = False Then     '印刷対象のマスタ情報を全件取得
                Return False
            End If
            dat = cls.GetPrintLendHeaderDataReturn(pFrm, pExedMode)   '印刷対象の患者(ヘッダー)情報取得
            dt = cls.GetPrintDataReturn(pFrm, bDisplayName, pNonPutFlg)     '印刷対象データを取得 
            ' The header records how many detail rows were fetched; for example, a 12-row
            ' DataTable gives DATA_COUNT 12.
            dat.DATA_COUNT = dt.Rows.Count
            ' The header object is built before any database work, so a failure in setHeader
            ' leaves the work table unchanged.
            header = setHeader(dat)                         '共通ヘッダークラスに値を設定

            ' Print settings are keyed by the form's control name and the requested report ID. A
            ' missing record ends the call with False, still before any work-table change.
            prySetting = brivivel_txp.getAccessSettingOneRec(CType(pFrm, Control).Name, pRptId)
            If prySetting Is Nothing Then   '印刷設定クラスにデータが取得できない場合
                Return False
            End If

            ' FILE_NM from the setting is turned into the report file path that clsReportFunc
            ' opens.
            strRptPath = brivivelCom.setReportPath(prySetting.FILE_NM)

            ' Both Using blocks guarantee that the connection and the report object are disposed
            ' on every exit, including the early Return False and rethrown exceptions.
            Using clsDb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Using ret As New BRIVIVEL.clsReportFunc(pFrm, strRptPath, prySetting.REPORT_NM, pValuePrint)

                    With clsDb
                        ' The work-table clear and the header insert run before the transaction
                        ' begins, so the rollback below only covers the detail inserts issued
                        ' through clsDb inside it.
                        cls.DelWorkTbl(pFrm)
                        ret.exeHeaderIns(clsDb, header, True)         'ヘッダーデータ送信
                        Try

                            ' Row counter for SORT_ORDER; it starts at 0 and is incremented before
                            ' each insert, so the first row gets 1.
                            Dim iSeq As Integer = 0
                            ' All detail rows go into one transaction, so the report never sees a
                            ' partly written list after a failure.
                            .ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                            For Each row As DataRow In dt.Rows
                                iSeq = iSeq + 1
                                ' The statement text is set again for every row so that each
                                ' execution starts from a fresh command. Its placeholders must
                                ' match the PrmNm_To names in strParm one for one.
                                .setSQL("INSERT INTO MTW_LEND_LIST (  HOST_NM,  PRT_ID,  SORT_ORDER,  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDITEM_NM,  BYOREKI_NO,  PATIENT_NM,  PATIENT_KNM,  GENDER_CD,  GENDER_NM,  DEPT_CD,  DEPT_NM,  DEPT_RNM,  WARD_CD,  WARD_NM,  WARD_RNM,  HSP_DT,  OUT_HSP_DT,  HSP_CNL_CD,  HSP_CNL_NM,  HSP_CNL_RNM,  OUT_HSP_CNL_CD,  OUT_HSP_CNL_NM,  OUT_HSP_CNL_RNM,  OUT_HSP_OUTCOME_CD,  OUT_HSP_OUTCOME_NM,  OUT_HSP_OUTCOME_RNM,  HSP_DAYS,  DOCTOR_CD,  DOCTOR_NM,  ERR_FLG,  DSPORDER,  MNGSTATUS_CD,  MNGSTATUS_NM,  MNGSTATUS1_RNM,  KEEPLCT_CD,  KEEPLCT_NM,  KEEPLCT_RNM,  CNT,  ISSUE_DT,  EXPECTBACK_DT,  LENDITEM_RNM,  SELECTED,  BORROWER_DIV,  BORROWER_CD,  BORROWER_NM,  LENDAIM_CD,  LENDAIM_NM,  LENDAIM_RNM,  LCT_CD,  LCT_NM,  LCT_RNM,  REMARKS,  TAKER_DIV,  TAKER_CD,  TAKER_NM,  LENDCLERK_CD,  LENDCLERK_NM,  BORROWERDIV_NM,  TAKER_DIV_NM,  SLIP_CD,  LENDAIM_DSPORDER,  BORROWERDIV_DSPORDER,  BORROWER_DSPORDER,  LCT_DSPORDER,  LENDCLERK_DSPORDER,  DEPT_DSPORDER,  WARD_DSPORDER,  DOCTOR_DSPORDER,  HSP_CNL_DSPORDER,  OUT_HSP_CNL_DSPORDER,  OUT_HSP_OUTCOME_DSPORDER,  MNGSTATUS_DSPORDER,  KEEPLCT_DSPORDER,  NOTLENDBARIANCE,  LASTUPDUSER_CD,  LASTUPD_DT ) VALUES (  @HOST_NM,  @PRT_ID,  @SORT_ORDER,  @PATIENT_NO,  @HSP_HISTORY_NO,  @CH_NO,  @LENDITEM_CD,  @LENDITEM_NM,  @BYOREKI_NO,  @PATIENT_NM,  @PATIENT_KNM,  @GENDER_CD,  @GENDER_NM,  @DEPT_CD,  @DEPT_NM,  @DEPT_RNM,  @WARD_CD,  @WARD_NM,  @WARD_RNM,  @HSP_DT,  @OUT_HSP_DT,  @HSP_CNL_CD,  @HSP_CNL_NM,  @HSP_CNL_RNM,  @OUT_HSP_CNL_CD,  @OUT_HSP_CNL_NM,  @OUT_HSP_CNL_RNM,  @OUT_HSP_OUTCOME_CD,  @OUT_HSP_OUTCOME_NM,  @OUT_HSP_OUTCOME_RNM,  @HSP_DAYS,  @DOCTOR_CD,  @DOCTOR_NM,  @ERR_FLG,  @DSPORDER,  @MNGSTATUS_CD,  @MNGSTATUS_NM,  @MNGSTATUS1_RNM,  @KEEPLCT_CD,  @KEEPLCT_NM,  @KEEPLCT_RNM,  @CNT,  @ISSUE_DT,  @EXPECTBACK_DT,  @LENDITEM_RNM,  @SELECTED,  @BORROWER_DIV,  @BORROWER_CD,  @BORROWER_NM,  @LENDAIM_CD,  @LENDAIM_NM,  @LENDAIM_RNM,  @LCT_CD,  @LCT_NM,  @LCT_RNM,  @REMARKS,  @TAKER_DIV,  @TAKER_CD,  @TAKER_NM,  @LENDCLERK_CD,  @LENDCLERK_NM,  @BORROWERDIV_NM,  @TAKER_DIV_NM,  @SLIP_CD,  @LENDAIM_DSPORDER,  @BORROWERDIV_DSPORDER,  @BORROWER_DSPORDER,  @LCT_DSPORDER,  @LENDCLERK_DSPORDER,  @DEPT_DSPORDER,  @WARD_DSPORDER,  @DOCTOR_DSPORDER,  @HSP_CNL_DSPORDER,  @OUT_HSP_CNL_DSPORDER,  @OUT_HSP_OUTCOME_DSPORDER,  @MNGSTATUS_DSPORDER,  @KEEPLCT_DSPORDER,  @NOTLENDBARIANCE,  @LASTUPDUSER_CD,  @LASTUPD_DT )", False)
                                ' Binds all 80 parameters for this row, including the per-row
                                ' sequence number.
                                setParm(clsDb, row, iSeq, strParm)
                                .execNonQuery(False)
                            Next
                            ' Commit happens only after every row has been inserted without an
                            ' exception.
                            .ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                        Catch ex As Exception
                            ' Rolls back only while a transaction is still open, so a failure in
                            ' the Begin call itself does not trigger a second error; the original
                            ' exception is then rethrown.
                            If clsDb.statTran = True Then clsDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            Throw
                        End Try

                    End With

                    ' Printing or previewing runs after the commit, so the report reads the
                    ' committed rows. NUMBERPRINTED from the print setting is passed through, and
                    ' a False result becomes this function's result.
                    If ret.AcPrint(prySetting.NUMBERPRINTED) = False Then   '印刷
                        Return False
                    End If

                End Using
            End Using

        Catch ex As Exception
            ' Rethrowing with Throw keeps the original stack trace; the Finally block still runs
            ' first.
            Throw
        Finally
            strRptPath = Nothing
            brivivel_txp = Nothing
            prySetting = Nothing
            header = Nothing
            brivivelCom = Nothing
            cls = Nothing
            ' Only the DataTable owns resources worth disposing here; the other locals are just
            ' cleared.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
            alPrintData = Nothing
        End Try

        ' Reached only when every step above succeeded and the print call returned True.
        Return True

    End Function

    ''' <summary>
    ''' MDB登録パラメータセット
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="pRow"></param>
    ''' <param name="pRptParm"></param>
    ''' <remarks></remarks>
    Private Sub setParm(ByVal db As TELREMEX.clsDB, ByVal pRow As DataRow, ByVal iSeq As Integer, ByVal pRptParm As clsZALVANO010F010.RptPrmInfo())
        ' For each mapping in pRptParm, this declares a typed parameter on db and assigns its
        ' value. Mapped entries are read from pRow, and unmapped entries are filled by name in the
        ' Select Case. Any conversion failure propagates to exeReport, which rolls back.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "setParm", "MDB登録パラメータセット Start")

        Dim strNull As String = Nothing

        Dim strSQL As String = "INSERT INTO MTW_LEND_LIST (  HOST_NM,  PRT_ID,  SORT_ORDER,  PATIENT_NO,  HSP_HISTORY_NO,  CH_NO,  LENDITEM_CD,  LENDITEM_NM,  BYOREKI_NO,  PATIENT_NM,  PATIENT_KNM,  GENDER_CD,  GENDER_NM,  DEPT_CD,  DEPT_NM,  DEPT_RNM,  WARD_CD,  WARD_NM,  WARD_RNM,  HSP_DT,  OUT_HSP_DT,  HSP_CNL_CD,  HSP_CNL_NM,  HSP_CNL_RNM,  OUT_HSP_CNL_CD,  OUT_HSP_CNL_NM,  OUT_HSP_CNL_RNM,  OUT_HSP_OUTCOME_CD,  OUT_HSP_OUTCOME_NM,  OUT_HSP_OUTCOME_RNM,  HSP_DAYS,  DOCTOR_CD,  DOCTOR_NM,  ERR_FLG,  DSPORDER,  MNGSTATUS_CD,  MNGSTATUS_NM,  MNGSTATUS1_RNM,  KEEPLCT_CD,  KEEPLCT_NM,  KEEPLCT_RNM,  CNT,  ISSUE_DT,  EXPECTBACK_DT,  LENDITEM_RNM,  SELECTED,  BORROWER_DIV,  BORROWER_CD,  BORROWER_NM,  LENDAIM_CD,  LENDAIM_NM,  LENDAIM_RNM,  LCT_CD,  LCT_NM,  LCT_RNM,  REMARKS,  TAKER_DIV,  TAKER_CD,  TAKER_NM,  LENDCLERK_CD,  LENDCLERK_NM,  BORROWERDIV_NM,  TAKER_DIV_NM,  SLIP_CD,  LENDAIM_DSPORDER,  BORROWERDIV_DSPORDER,  BORROWER_DSPORDER,  LCT_DSPORDER,  LENDCLERK_DSPORDER,  DEPT_DSPORDER,  WARD_DSPORDER,  DOCTOR_DSPORDER,  HSP_CNL_DSPORDER,  OUT_HSP_CNL_DSPORDER,  OUT_HSP_OUTCOME_DSPORDER,  MNGSTATUS_DSPORDER,  KEEPLCT_DSPORDER,  NOTLENDBARIANCE,  LASTUPDUSER_CD,  LASTUPD_DT ) VALUES (  @HOST_NM,  @PRT_ID,  @SORT_ORDER,  @PATIENT_NO,  @HSP_HISTORY_NO,  @CH_NO,  @LENDITEM_CD,  @LENDITEM_NM,  @BYOREKI_NO,  @PATIENT_NM,  @PATIENT_KNM,  @GENDER_CD,  @GENDER_NM,  @DEPT_CD,  @DEPT_NM,  @DEPT_RNM,  @WARD_CD,  @WARD_NM,  @WARD_RNM,  @HSP_DT,  @OUT_HSP_DT,  @HSP_CNL_CD,  @HSP_CNL_NM,  @HSP_CNL_RNM,  @OUT_HSP_CNL_CD,  @OUT_HSP_CNL_NM,  @OUT_HSP_CNL_RNM,  @OUT_HSP_OUTCOME_CD,  @OUT_HSP_OUTCOME_NM,  @OUT_HSP_OUTCOME_RNM,  @HSP_DAYS,  @DOCTOR_CD,  @DOCTOR_NM,  @ERR_FLG,  @DSPORDER,  @MNGSTATUS_CD,  @MNGSTATUS_NM,  @MNGSTATUS1_RNM,  @KEEPLCT_CD,  @KEEPLCT_NM,  @KEEPLCT_RNM,  @CNT,  @ISSUE_DT,  @EXPECTBACK_DT,  @LENDITEM_RNM,  @SELECTED,  @BORROWER_DIV,  @BORROWER_CD,  @BORROWER_NM,  @LENDAIM_CD,  @LENDAIM_NM,  @LENDAIM_RNM,  @LCT_CD,  @LCT_NM,  @LCT_RNM,  @REMARKS,  @TAKER_DIV,  @TAKER_CD,  @TAKER_NM,  @LENDCLERK_CD,  @LENDCLERK_NM,  @BORROWERDIV_NM,  @TAKER_DIV_NM,  @SLIP_CD,  @LENDAIM_DSPORDER,  @BORROWERDIV_DSPORDER,  @BORROWER_DSPORDER,  @LCT_DSPORDER,  @LENDCLERK_DSPORDER,  @DEPT_DSPORDER,  @WARD_DSPORDER,  @DOCTOR_DSPORDER,  @HSP_CNL_DSPORDER,  @OUT_HSP_CNL_DSPORDER,  @OUT_HSP_OUTCOME_DSPORDER,  @MNGSTATUS_DSPORDER,  @KEEPLCT_DSPORDER,  @NOTLENDBARIANCE,  @LASTUPDUSER_CD,  @LASTUPD_DT )"  'SQL文字列作成用

        Try

            For Each cInfo As clsZALVANO010F010.RptPrmInfo In pRptParm
                With db
                    If String.IsNullOrEmpty(cInfo.ColNm_From) = True Then
                        strSQL = strSQL.Replace(cInfo.PrmNm_To, "NULL")
                    Else
                        strSQL = strSQL.Replace(cInfo.PrmNm_To, "'" & pRow.Item(cInfo.ColNm_From).ToString() & "'")
                    End If
                    ' Mapped entries: the parameter must be declared with its DbType before setVal
                    ' assigns it.
                    If String.IsNullOrEmpty(cInfo.ColNm_From) = False Then          'カラム対象の場合
                        .setParam(cInfo.PrmNm_To, cInfo.DbType)                     'カラム名を要求
                        ' An integer cell holding DBNull yields an empty string from ToString, so
                        ' it is bound as a null string. Otherwise the text goes through CInt; for
                        ' example "-3" becomes -3, and non-numeric text throws
                        ' InvalidCastException.
                        If cInfo.DbType = clsDB.Enum_dbType.dbInt Then     ' 整数型の場合
                            If String.IsNullOrEmpty(pRow.Item(cInfo.ColNm_From).ToString()) = True Then     ' フィールドの内容がnullの場合
                                .setVal(cInfo.PrmNm_To, strNull)    ' null文字列をセット
                            Else    ' フィールドの内容にNULL以外の文字列がセットされている場合
                                .setVal(cInfo.PrmNm_To, CInt(pRow.Item(cInfo.ColNm_From).ToString()), False)    ' カラムより取得した値をセット(マイナス数字も有りの設定)
                            End If
                        Else
                            ' Text and date columns are passed as the cell's text form with no
                            ' null check, so a DBNull cell arrives as an empty string.
                            .setVal(cInfo.PrmNm_To, pRow.Item(cInfo.ColNm_From).ToString())
                        End If
                    Else
                        ' Unmapped entries are matched by placeholder name. A new entry created
                        ' with Nothing as its column needs its own case here, because Case Else
                        ' declares no parameter for it.
                        Select Case cInfo.PrmNm_To
                            Case "@HOST_NM"
                                .setParam(cInfo.PrmNm_To, cInfo.DbType)
                                .setVal(cInfo.PrmNm_To, TELREMEX.clsConst.CST_HOST_NM)
                            Case "@PRT_ID"
                                .setParam(cInfo.PrmNm_To, cInfo.DbType)
                                ' Same report ID that setHeader writes into PRT_ID, so the detail
                                ' rows and the header carry matching identifiers.
                                .setVal(cInfo.PrmNm_To, "ZALVANO010R020")
                            Case "@SORT_ORDER"
                                .setParam(cInfo.PrmNm_To, cInfo.DbType)
                                ' Per-row sequence from exeReport; for example, the third row of
                                ' dt is stored with SORT_ORDER 3.
                                .setVal(cInfo.PrmNm_To, iSeq)
                            Case "@LASTUPDUSER_CD"
                                .setParam(cInfo.PrmNm_To, cInfo.DbType)
                                .setVal(cInfo.PrmNm_To, pFrm._userID)
                            Case "@LASTUPD_DT"
                                .setParam(cInfo.PrmNm_To, cInfo.DbType)
                                ' Now is read once per row, so rows in one run can carry slightly
                                ' different timestamps.
                                .setVal(cInfo.PrmNm_To, Now)
                            Case Else
                        End Select
                    End If
                End With
            Next

        Catch ex As Exception
            ' Rethrown unchanged so that exeReport's inner handler can roll back the transaction.
            Throw
        End Try

    End Sub

#End Region


#Region "ヘッダ部に設定する情報一式クラスを返す"
    ''' <summary>
    ''' 共通ヘッダークラスに値を設定
    ''' </summary>
    ''' <param name="dat">ヘッダー印刷データクラス</param>
    ''' <returns>共通ヘッダークラス</returns>
    ''' <remarks></remarks>
    Private Function setHeader(ByVal dat As datLendHeader) As BRIVIVEL.datHeader
        ' Copies the lend header values into the common header object, using the premises record
        ' for the comment fields. When that record is absent, only the title-based top comment is
        ' filled.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "setHeader", "共通ヘッダークラスに値を設定")

        Dim brivivel_txp As BRIVIVEL.clsXTM_PREMISES      '事業所値取得用
        Dim prm As BRIVIVEL.datPremises_OneRec = Nothing '取得事業所情報
        Dim header As BRIVIVEL.datHeader

        Try
            header = New BRIVIVEL.datHeader
            brivivel_txp = New BRIVIVEL.clsXTM_PREMISES

            ' The premises record is looked up by the form's control name and dat.PREMISES and may
            ' come back as Nothing, which the branch below handles.
            prm = brivivel_txp.getPremises_OneRec_DataClass(CType(pFrm, Control).Name, dat.PREMISES)

            With header
                .HOST_NM = TELREMEX.clsConst.CST_HOST_NM
                .PRT_ID = "ZALVANO010R020"                       '帳票ID
                .TITLE_NM = dat.TITLE                                   'ヘッダータイトル設定

                ' The top comment falls back to the report title when there is no premises record
                ' or its top comment is empty. The four corner comments are only set when a record
                ' exists.
                If Not prm Is Nothing Then
                    If String.IsNullOrEmpty(prm.COMMENT_TOP) = True Then            '上部
                        .COMMENT_TOP = dat.TITLE
                    Else
                        .COMMENT_TOP = prm.COMMENT_TOP
                    End If
                    .COMMENT_LEFT = prm.COMMENT_LEFT                                    '左上
                    .COMMENT_RIGHT = prm.COMMENT_RIGHT                                  '右上
                    .COMMENT1 = prm.COMMENT1                                            '左下
                    .COMMENT2 = prm.COMMENT2                                            '右下
                Else
                    .COMMENT_TOP = dat.TITLE
                End If

                .DPM_NM = dat.DPM_NM                                                    '病棟

                ' STR1 to STR13 are generic slots whose meaning comes from this order. Moving a
                ' value to another slot changes where it appears on the printed report.
                .STR1 = dat.BYOREKI_NO_TITLE                                            '病歴番号
                .STR2 = dat.BORROWER_DIV_NM                                             '借主種別
                .STR3 = dat.BORROWER_NM                                                 '借主
                .STR4 = dat.LENDAIM_NM                                                  '貸出目的
                .STR5 = dat.TAKER_DIV_NM                                                '持出者種別
                .STR6 = dat.TAKER_NM                                                    '持出者
                .STR7 = dat.LCT_NM                                                      '移動先
                .STR8 = dat.ISSUE_DT                                                    '貸出日
                .STR9 = dat.EXPECTBACK_DT                                               '返却予定日
                .STR10 = dat.REMARKS                                                    '備考
                .STR11 = dat.SLIP_CD                                                    '伝票ID
                ' On the tpg381ZALVANO010F010 tab, no two-dimensional code data is set on the header.
                If pFrm.tab001ZALVANO010F010.SelectedTab.Name = pFrm.tpg381ZALVANO010F010.Name Then
                    ' Leaves the two-dimensional code slot empty for that tab, so no code data
                    ' reaches the report.
                    .STR12 = Nothing
                Else
                    ' Letters R and D and hyphens are removed, then the result is wrapped in "a".
                    ' For example, SLIP_CD "R12-34D" becomes "1234" and then "a1234a". Replace is
                    ' case-sensitive, so a lowercase r or d stays in.
                    .STR12 = "a" & dat.SLIP_CD.Replace("R", String.Empty).Replace("D", String.Empty).Replace("-", String.Empty) & "a"     '２次元コード出力データ
                End If
                .STR13 = dat.STATUS      '処理種別（帳票出力に必要？）

            End With

            ' The return value is captured before the Finally block runs, so clearing the local
            ' header there does not affect what the caller receives.
            Return header

        Catch ex As Exception
            ' Rethrown so that exeReport's caller sees the failure before anything has been
            ' written to the work table.
            Throw

        Finally
            ' This only clears the local variables; the header object already returned stays
            ' intact.
            header = Nothing
            brivivel_txp = Nothing
            prm = Nothing
        End Try

    End Function
#End Region

End Class
