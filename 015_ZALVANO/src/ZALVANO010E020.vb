' Builds the lend and lend-update list report and sends it to an Excel template, which then runs
' either a print macro or a preview macro. exePrint drives the whole flow through
' clsZALVANO010F010 in this order: common master data, the header record, the data rows, the Excel
' print settings, and finally exePutExcel. The column layout of the data rows comes from the fixed
' ColInfo_Lend table. SetPrmShtInfo turns the header record into a list of parameter cells in
' columns B, C and H. The helper objects exist only for the length of one exePrint call, while the
' form given to the constructor is used for the whole life of the object.
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec
Imports ZALVANO.clsZALVANO010F010.ExcelDataColInfo
Imports ZALVANO.clsZALVANO010F010.ExcelPrmInfo
Imports ZALVANO.clsZALVANO010F010
Imports ZALVANO.ZALVANO010F010
Imports BRIVIVEL
Imports TELREMEX
Imports System.Runtime.ConstrainedExecution

Public Class ZALVANO010E020
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' Set once by the constructor and cleared only by Dispose; exePrint and its helpers use it for
    ''' logging and as the context argument.
    ''' </summary>
    Private pFrm As ZALVANO010F010 = Nothing
    ''' <summary>
    ''' These three helpers are created fresh at the start of each exePrint call and set back to
    ''' Nothing in its Finally block, so they are Nothing outside a call.
    ''' </summary>
    Private cliCom As clsCom
    Private cliExcelFunc As clsExcelFunc
    Private cliZALVANO010F010 As clsZALVANO010F010

    ''' <summary>
    ''' sDataShtInfo is pointed at ColInfo_Lend once the print settings are found. sParmShtInfo is
    ''' replaced as a whole on each SetPrmShtInfo call. exePutExcel receives both.
    ''' </summary>
    Private sDataShtInfo() As ExcelDataColInfo
    Private sParmShtInfo() As ExcelPrmInfo

    ''' <summary>
    ''' Passed to GetPrintSettingExcel as the sheet name when the Excel report settings are looked
    ''' up.
    ''' </summary>
    Private Const CST_SHTNM_FORPRINT As String = "貸出一覧"

    ''' <summary>
    ''' The macro name handed to exePutExcel; exePrint picks one of these two from pPrintFlg.
    ''' </summary>
    Private Const CST_MACRO_PRINT As String = "Run_Print"
    Private Const CST_MACRO_PREVIEW As String = "Run_Preview"

    ''' <summary>
    ''' Gives the Excel number format for each data column. "@" is Excel's text format, so codes
    ''' such as patient numbers are not turned into numbers. "General" lets Excel infer the type.
    ''' Only START_DT and END_DT get a date format; ISSUE_DT and EXPECTBACK_DT stay as text.
    ''' </summary>
    Private ReadOnly ColInfo_Lend As ExcelDataColInfo() = _
    { _
            New ExcelDataColInfo("PATIENT_NO", "@"), _
            New ExcelDataColInfo("HSP_HISTORY_NO", "General"), _
            New ExcelDataColInfo("CH_NO", "General"), _
            New ExcelDataColInfo("BYOREKI_NO", "@"), _
            New ExcelDataColInfo("PATIENT_NM", "@"), _
            New ExcelDataColInfo("PATIENT_KNM", "@"), _
            New ExcelDataColInfo("GENDER_CD", "@"), _
            New ExcelDataColInfo("GENDER_NM", "@"), _
            New ExcelDataColInfo("DEPT_CD", "@"), _
            New ExcelDataColInfo("DEPT_NM", "@"), _
            New ExcelDataColInfo("DEPT_RNM", "@"), _
            New ExcelDataColInfo("WARD_CD", "@"), _
            New ExcelDataColInfo("WARD_NM", "@"), _
            New ExcelDataColInfo("WARD_RNM", "@"), _
            New ExcelDataColInfo("START_DT", "yyyy/MM/dd"), _
            New ExcelDataColInfo("END_DT", "yyyy/MM/dd"), _
            New ExcelDataColInfo("HSP_CNL_CD", "@"), _
            New ExcelDataColInfo("HSP_CNL_NM", "@"), _
            New ExcelDataColInfo("HSP_CNL_RNM", "@"), _
            New ExcelDataColInfo("OUT_HSP_CNL_CD", "@"), _
            New ExcelDataColInfo("OUT_HSP_CNL_NM", "@"), _
            New ExcelDataColInfo("OUT_HSP_CNL_RNM", "@"), _
            New ExcelDataColInfo("OUT_HSP_OUTCOME_CD", "@"), _
            New ExcelDataColInfo("OUT_HSP_OUTCOME_NM", "@"), _
            New ExcelDataColInfo("OUT_HSP_OUTCOME_RNM", "@"), _
            New ExcelDataColInfo("HSP_DAYS", "General"), _
            New ExcelDataColInfo("DOCTOR_CD", "@"), _
            New ExcelDataColInfo("DOCTOR_NM", "@"), _
            New ExcelDataColInfo("LENDITEM_CD", "@"), _
            New ExcelDataColInfo("LENDITEM_NM", "@"), _
            New ExcelDataColInfo("UPDATED", "General"), _
            New ExcelDataColInfo("SEARCH_NO", "General"), _
            New ExcelDataColInfo("MNGSTATUS_CD", "@"), _
            New ExcelDataColInfo("MNGSTATUS_NM", "@"), _
            New ExcelDataColInfo("MNGSTATUS1_RNM", "@"), _
            New ExcelDataColInfo("KEEPLCT_CD", "@"), _
            New ExcelDataColInfo("KEEPLCT_NM", "@"), _
            New ExcelDataColInfo("KEEPLCT_RNM", "@"), _
            New ExcelDataColInfo("CNT", "@"), _
            New ExcelDataColInfo("ISSUE_DT", "@"), _
            New ExcelDataColInfo("EXPECTBACK_DT", "@"), _
            New ExcelDataColInfo("LENDITEM_RNM", "@"), _
            New ExcelDataColInfo("SELECTED", "General"), _
            New ExcelDataColInfo("BORROWER_DIV", "@"), _
            New ExcelDataColInfo("BORROWER_CD", "@"), _
            New ExcelDataColInfo("BORROWER_NM", "@"), _
            New ExcelDataColInfo("LENDAIM_CD", "@"), _
            New ExcelDataColInfo("LENDAIM_NM", "@"), _
            New ExcelDataColInfo("LENDAIM_RNM", "@"), _
            New ExcelDataColInfo("LCT_CD", "@"), _
            New ExcelDataColInfo("LCT_NM", "@"), _
            New ExcelDataColInfo("LCT_RNM", "@"), _
            New ExcelDataColInfo("REMARKS", "@"), _
            New ExcelDataColInfo("TAKER_DIV", "@"), _
            New ExcelDataColInfo("TAKER_CD", "@"), _
            New ExcelDataColInfo("TAKER_NM", "@"), _
            New ExcelDataColInfo("LENDCLERK_CD", "@"), _
            New ExcelDataColInfo("LENDCLERK_NM", "@"), _
            New ExcelDataColInfo("BORROWERDIV_NM", "@"), _
            New ExcelDataColInfo("TAKERDIV_NM", "@"), _
            New ExcelDataColInfo("SLIP_CD", "@"), _
            New ExcelDataColInfo("LENDAIM_DSPORDER", "General"), _
            New ExcelDataColInfo("BORROWERDIV_DSPORDER", "General"), _
            New ExcelDataColInfo("BORROWER_DSPORDER", "General"), _
            New ExcelDataColInfo("LCT_DSPORDER", "General"), _
            New ExcelDataColInfo("LENDCLERK_DSPORDER", "General"), _
            New ExcelDataColInfo("DEPT_DSPORDER", "General"), _
            New ExcelDataColInfo("WARD_DSPORDER", "General"), _
            New ExcelDataColInfo("DOCTOR_DSPORDER", "General"), _
            New ExcelDataColInfo("HSP_CNL_DSPORDER", "General"), _
            New ExcelDataColInfo("OUT_HSP_CNL_DSPORDER", "General"), _
            New ExcelDataColInfo("OUT_HSP_OUTCOME_DSPORDER", "General"), _
            New ExcelDataColInfo("MNGSTATUS_DSPORDER", "General"), _
            New ExcelDataColInfo("KEEPLCT_DSPORDER", "General"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS_CD_1", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS1_RNM_1", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_CD_1", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_NM_1", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS_CD_2", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS1_RNM_2", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_CD_2", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_NM_2", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS_CD_3", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS1_RNM_3", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_CD_3", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_NM_3", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS_CD_4", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS1_RNM_4", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_CD_4", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_NM_4", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS_CD_5", "@"), _
            New ExcelDataColInfo("SUMMARY_MNGSTATUS1_RNM_5", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_CD_5", "@"), _
            New ExcelDataColInfo("SUMMARY_MAKER_NM_5", "@"), _
            New ExcelDataColInfo("NOTLENDBARIANCE", "@") _
    }

    ''' <summary>
    ''' Excel column numbers start at 1, so 2, 3 and 8 are columns B, C and H.
    ''' </summary>
    Private Const Col_B As Integer = 2
    Private Const Col_C As Integer = 3
    Private Const Col_H As Integer = 8

    ''' <summary>
    ''' Row numbers used as parameter-cell coordinates. Row_1 is also passed to exePutExcel together
    ''' with Col_B.
    ''' </summary>
    Private Const Row_1 As Integer = 1
    Private Const Row_2 As Integer = 2
    Private Const Row_3 As Integer = 3
    Private Const Row_4 As Integer = 4
    Private Const Row_5 As Integer = 5
    Private Const Row_6 As Integer = 6
    Private Const Row_7 As Integer = 7
    Private Const Row_8 As Integer = 8
    Private Const Row_9 As Integer = 9
    Private Const Row_10 As Integer = 10
    Private Const Row_11 As Integer = 11

    ''' <summary>
    ''' Only drops references when disposing is True; the helpers and the sheet-info arrays are not
    ''' disposed themselves.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' マネージ状態を破棄します (マネージ オブジェクト)。
        If disposing Then
            pFrm = Nothing
            cliCom = Nothing
            cliExcelFunc = Nothing
            cliZALVANO010F010 = Nothing
            sDataShtInfo = Nothing
            sParmShtInfo = Nothing
        End If
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        MyBase.Finalize()
        ' Keeps the runtime from running a finalizer for this object later.
        System.GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' The form is kept for logging and passed to every clsZALVANO010F010 call, so it must stay valid
    ''' for this object's lifetime.
    ''' </summary>
    Public Sub New(ByVal pForm As ZALVANO010F010)
        pFrm = pForm
    End Sub

    Public Function exePrint(ByVal pPrintFlg As Boolean, ByVal bDisplayName As Boolean, ByVal pExcelId As String, ByVal pNonPutFlg As Boolean, ByVal pExedMode As ZALVANO010F010.Enum_ExecStatusLend) As Boolean
        ' The form's log method records the start of the run at debug level.
        pFrm.log(clsSysMst.logLevel.DBG, "exePrint", "印刷・プレビュー処理（貸出・貸出更新一覧） Start")

        Dim cltPrintSettingExcel As datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim sErrItems As ArrayList = Nothing

        Dim dtData As DataTable = Nothing

        Dim datHeader As datLendHeader = Nothing

        Dim sExcelSheetNo As String = Nothing
        Dim sMacroName As String = Nothing

        Try
            ' New helper instances are made on every call, so no helper state carries over from an
            ' earlier print.
            cliCom = New clsCom
            cliExcelFunc = New clsExcelFunc
            cliZALVANO010F010 = New clsZALVANO010F010
            '=====マスタデータの取得=====
            '共通マスタデータ取得
            If (cliZALVANO010F010.GetPrintMasterData(pFrm) = False) Then
                Return False
            End If

            '印刷表示項目データ取得（ヘッダ部分）
            datHeader = cliZALVANO010F010.GetPrintLendHeaderDataReturn(pFrm, pExedMode)
            '印刷表示項目データ取得
            dtData = cliZALVANO010F010.GetPrintDataReturn(pFrm, bDisplayName, pNonPutFlg)
            'ヘッダ部に印刷対象件数をセット
            datHeader.DATA_COUNT = dtData.Rows.Count

            '印刷設定情報マスタのデータ（Excel帳票情報）を取得
            cltPrintSettingExcel = cliZALVANO010F010.GetPrintSettingExcel(pFrm, pExcelId, sExcelSheetNo, CST_SHTNM_FORPRINT)
            ' With no Excel settings record there is nothing to write to. The data table is
            ' disposed here, False is returned, and the Finally block still clears the helpers.
            If cltPrintSettingExcel Is Nothing Then
                If Not (dtData Is Nothing) Then
                    dtData.Dispose()
                End If
                Return False
            End If

            ' This assigns a reference to the shared column table and does not copy it.
            sDataShtInfo = ColInfo_Lend

            'パラメーターシートの設定
            SetPrmShtInfo(pFrm, datHeader)

            'Excelに値を設定する
            If pPrintFlg = True Then
                sMacroName = CST_MACRO_PRINT
            Else
                sMacroName = CST_MACRO_PREVIEW
            End If
            ' Sends the print settings, the sheet number obtained during the settings lookup, the
            ' data rows, both cell layouts and the macro name. Row 1 and column 2 (B) go in as
            ' coordinates, with PrintMacro as the run mode.
            If (cliZALVANO010F010.exePutExcel(pFrm, pPrintFlg, cltPrintSettingExcel, _
                                          sExcelSheetNo, dtData, sDataShtInfo, _
                                          sParmShtInfo, sMacroName, _
                                          clsZALVANO010F010.Enum_RunMacroMode.PrintMacro, _
                                          Row_1, Col_B) = True) Then
                ' The completion message appears only when exePutExcel returns True.
                cliExcelFunc.putCompleateMsg(pPrintFlg)
            End If

            ' The data table is disposed once Excel has received the data.
            If Not (dtData Is Nothing) Then
                dtData.Dispose()
            End If

            ' True is returned whenever no exception occurred and the settings were found,
            ' whatever exePutExcel returned.
            Return True

        Catch ex As Exception
            ' The exception is rethrown to the caller with its stack intact, and the Finally block
            ' still runs first.
            Throw
        Finally
            ' Clears the per-call references on every exit path, whether a normal return, a False
            ' return or a rethrow. pFrm and the sheet-info fields are not touched.
            cltPrintSettingExcel = Nothing
            dtData = Nothing
            sErrItems = Nothing
            cliCom = Nothing
            cliExcelFunc = Nothing
            cliZALVANO010F010 = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Public and callable alone; each call replaces sParmShtInfo completely. dat is read without a
    ''' null check, so it must be a filled header record.
    ''' </summary>
    Public Sub SetPrmShtInfo(ByVal pFrm As ZALVANO010F010, _
                             ByVal dat As datLendHeader)
        pFrm.log(clsSysMst.logLevel.DBG, "SetPrmShtInfo", "パラメータシート情報設定 Start")
        Try
            With Me
                ' Each entry is column, row, cell format and value. Column B holds codes, column C
                ' holds the matching names, and column H holds the count and the title block in H4
                ' to H7. For example, dat.LENDAIM_CD goes to B3 and dat.LENDAIM_RNM goes to C3.
                ' Every cell uses the text format "@", so DATA_COUNT is converted with CStr first.
                .sParmShtInfo = New ExcelPrmInfo() {
                    New ExcelPrmInfo(Col_C, Row_1, "@", dat.SLIP_CD),               '伝票
                    New ExcelPrmInfo(Col_B, Row_2, "@", dat.LENDCLERK_CD),          '貸出係コード
                    New ExcelPrmInfo(Col_C, Row_2, "@", dat.LENDCLERK_NM),          '貸出係名
                    New ExcelPrmInfo(Col_B, Row_3, "@", dat.LENDAIM_CD),            '貸出目的コード
                    New ExcelPrmInfo(Col_C, Row_3, "@", dat.LENDAIM_RNM),           '貸出目的名
                    New ExcelPrmInfo(Col_B, Row_4, "@", dat.LCT_CD),                '貸出場所コード
                    New ExcelPrmInfo(Col_C, Row_4, "@", dat.LCT_RNM),               '貸出場所名
                    New ExcelPrmInfo(Col_C, Row_5, "@", dat.ISSUE_DT),              '貸出日
                    New ExcelPrmInfo(Col_C, Row_6, "@", dat.EXPECTBACK_DT),         '返却予定日
                    New ExcelPrmInfo(Col_B, Row_7, "@", dat.BORROWER_DIV),          '借入者区分コード
                    New ExcelPrmInfo(Col_C, Row_7, "@", dat.BORROWER_DIV_NM),       '借入者区分名
                    New ExcelPrmInfo(Col_B, Row_8, "@", dat.BORROWER_CD),           '借入者コード
                    New ExcelPrmInfo(Col_C, Row_8, "@", dat.BORROWER_NM),           '借入者名
                    New ExcelPrmInfo(Col_B, Row_9, "@", dat.TAKER_DIV),             '受取者区分コード
                    New ExcelPrmInfo(Col_C, Row_9, "@", dat.TAKER_DIV_NM),          '受取者区分名
                    New ExcelPrmInfo(Col_B, Row_10, "@", dat.TAKER_CD),             '受取者コード
                    New ExcelPrmInfo(Col_C, Row_10, "@", dat.TAKER_NM),             '受取者名
                    New ExcelPrmInfo(Col_C, Row_11, "@", dat.REMARKS),              '備考
                    New ExcelPrmInfo(Col_H, Row_1, "@", CStr(dat.DATA_COUNT)),      '件数
                    New ExcelPrmInfo(Col_H, Row_4, "@", dat.TITLE),                 '1：タイトル
                    New ExcelPrmInfo(Col_H, Row_5, "@", dat.DPM_NM),                '2：発行診療科
                    New ExcelPrmInfo(Col_H, Row_6, "@", dat.BYOREKI_NO_TITLE),      '3：病歴番号（ID）
                    New ExcelPrmInfo(Col_H, Row_7, "@", dat.STATUS)                 '4：ステータス
                }
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
