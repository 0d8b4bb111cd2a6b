' Builds the receipt/update list report (受領更新一覧) as an Excel workbook, then runs either a print
' macro or a preview macro in it. exePrint drives the whole flow: it loads master data, a header
' record and the detail DataTable through clsZALVANO010F010, gets the Excel output settings, and
' passes rows, column formats and header-cell values to exePutExcel. Column formats come from the
' fixed ColInfo_Receipt array. SetPrmShtInfo builds the header cells into the shared sParmShtInfo
' field, so it must run after DATA_COUNT is set and before exePutExcel. The form given to the
' constructor is used for logging and as the context for every helper call.
Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL
Imports BCP
Imports MEN

''' <summary>
''' Holds per-report state in fields that exePrint fills and clears. Dispose only drops references
''' and does not release any Excel or database resource itself.
''' </summary>
Public NotInheritable Class ZALVANO010E010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "フィールド"
    ''' <summary>画面情報</summary>
    Private pFrm As ZALVANO010F010 = Nothing
    ''' <summary>各種処理ｸﾗｽ</summary>
    Private cliCom As clsCom
    ''' <summary>
    ''' Used only to show the completion message once the Excel output succeeds.
    ''' </summary>
    Private cliExcelFunc As clsExcelFunc
    ''' <summary>固有処理クラス</summary>
    Private cliZALVANO010F010 As clsZALVANO010F010
    ''' <summary>Excelシートに設定する列情報</summary>
    Private sDataShtInfo() As clsZALVANO010F010.ExcelDataColInfo
    ''' <summary>Excelシートに設定するパラメータ情報</summary>
    Private sParmShtInfo() As clsZALVANO010F010.ExcelPrmInfo
    ''' <summary>印刷帳票の名前</summary>
    Private Const CST_SHTNM_FORPRINT As String = "受領更新一覧"

    '印刷マクロ名（起動用）
    Private Const CST_MACRO_PRINT As String = "Run_Print"
    ''' <summary>
    ''' Chosen instead of CST_MACRO_PRINT when exePrint is called with pPrintFlg False.
    ''' </summary>
    Private Const CST_MACRO_PREVIEW As String = "Run_Preview"

#End Region

#Region "IDisposable Support"
    ''' <summary>
    ''' VB.Net用Disposeデストラクタ
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Fields are cleared only on an explicit Dispose call. When disposing is False, nothing
        ' changes.
        If disposing Then
            pFrm = Nothing
            cliCom = Nothing
            cliExcelFunc = Nothing
            cliZALVANO010F010 = Nothing

            ' Clearing this drops only this instance's reference. The array it points to is still
            ' held by ColInfo_Receipt.
            sDataShtInfo = Nothing

            sParmShtInfo = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears all held references through the shared overload, the same path the disposing flag
        ' controls.
        Dispose(True)
        MyBase.Finalize()
        ' Stops the runtime from queuing this instance for finalization after it has been
        ' disposed.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "New"
    ''' <summary>
    ''' 引数付きコンストラクタメソッド
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As ZALVANO010F010)

        ' Stores the form only. The helper objects are created fresh inside each exePrint call,
        ' not here.
        pFrm = pForm

    End Sub
#End Region

    ''' <summary>定数/定数</summary>
    '定数
    Private ReadOnly ColInfo_Receipt As clsZALVANO010F010.ExcelDataColInfo() = {
        New clsZALVANO010F010.ExcelDataColInfo("PATIENT_NO", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("HSP_HISTORY_NO", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("CH_NO", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("BYOREKI_NO", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("PATIENT_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("PATIENT_KNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("GENDER_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("GENDER_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("DEPT_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("DEPT_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("DEPT_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("WARD_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("WARD_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("WARD_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("START_DT", "yyyy/MM/dd"),
        New clsZALVANO010F010.ExcelDataColInfo("END_DT", "yyyy/MM/dd"),
        New clsZALVANO010F010.ExcelDataColInfo("HSP_CNL_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("HSP_CNL_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("HSP_CNL_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_CNL_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_CNL_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_CNL_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_OUTCOME_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_OUTCOME_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_OUTCOME_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("HSP_DAYS", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("DOCTOR_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("DOCTOR_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("LENDITEM_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("LENDITEM_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("UPDATED", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("SEARCH_NO", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("MNGSTATUS_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("MNGSTATUS_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("MNGSTATUS1_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("KEEPLCT_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("KEEPLCT_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("KEEPLCT_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("CNT", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("ISSUE_DT", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("EXPECTBACK_DT", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("LENDITEM_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("SELECTED", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("RECEIPT_DT", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("ARG_STATUS_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("ARG_STATUS_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("ARG_STATUS_RNM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("RECIPIENT_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("RECIPIENT_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("MAKER_CD", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("MAKER_NM", "@"),
        New clsZALVANO010F010.ExcelDataColInfo("ARG_STATUS_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("RECIPIENT_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("MAKER_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("DEPT_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("WARD_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("DOCTOR_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("MNGSTATUS_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("KEEPLCT_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("HSP_CNL_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_CNL_DSPORDER", "General"),
        New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_OUTCOME_DSPORDER", "General")
    }

#Region "列情報定数定義(Y・Z)"
    ''' <summary>
    ''' Excel column numbers are 1-based, so B is 2, C is 3 and H is 8. SetPrmShtInfo puts codes in
    ''' column B, names and values in C, and summary text in H.
    ''' </summary>
    Private Const Col_B As Integer = 2
    Private Const Col_C As Integer = 3
    Private Const Col_H As Integer = 8
#End Region

#Region "行情報定数定義(1・2・・・)"
    ''' <summary>
    ''' Row numbers of the header cells in the parameter sheet. SetPrmShtInfo places each block of
    ''' header values by these rows.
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
    Private Const Row_12 As Integer = 12
    Private Const Row_13 As Integer = 13
    Private Const Row_14 As Integer = 14
    Private Const Row_15 As Integer = 15
    Private Const Row_16 As Integer = 16
    Private Const Row_17 As Integer = 17
    Private Const Row_18 As Integer = 18
    Private Const Row_19 As Integer = 19
    Private Const Row_20 As Integer = 20
    Private Const Row_21 As Integer = 21
    Private Const Row_22 As Integer = 22
    Private Const Row_23 As Integer = 23
    Private Const Row_24 As Integer = 24
    Private Const Row_25 As Integer = 25
    Private Const Row_26 As Integer = 26
    Private Const Row_27 As Integer = 27
    Private Const Row_28 As Integer = 28
    Private Const Row_29 As Integer = 29
    Private Const Row_30 As Integer = 30
    Private Const Row_31 As Integer = 31
    Private Const Row_32 As Integer = 32

#End Region

#Region "帳票生成処理"
#Region "exePrint"
    ''' <summary>
    ''' Returns True once the Excel output has been attempted, even if exePutExcel reports failure;
    ''' in that case only the completion message is skipped. Returns False, the Boolean default,
    ''' when master data or print settings cannot be loaded. Exceptions propagate to the caller
    ''' after the Finally block clears the helpers.
    ''' </summary>
    Public Function exePrint(ByVal pPrintFlg As Boolean, ByVal bDisplayName As Boolean) As Boolean

        ' Debug-level trace marking entry into the print/preview flow.
        pFrm.log(clsSysMst.logLevel.DBG, "exePrint", "印刷・プレビュー処理（受領・更新一覧） Start")

        ' Start column 1 and start row 2 are handed to exePutExcel as the sheet position for the
        ' detail rows.
        Dim sSttCol As Integer = 1
        Dim sSttRow As Integer = 2
        ' Declared as Nothing so the Finally block can reset every local whatever point an
        ' exception is raised from.
        Dim sSettingInfo As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim lstCol As ArrayList = Nothing
        Dim sDtPrint As DataTable = Nothing
        Dim sDatReceiptHeader As datReceiptHeader = Nothing
        Dim sPrtExcelFmt As String = Nothing
        Dim sMacro As String = Nothing

        Try
            ' New helper instances on every call. The Finally block sets them back to Nothing, so
            ' no helper state carries over between calls.
            cliCom = New clsCom()
            cliExcelFunc = New clsExcelFunc()
            cliZALVANO010F010 = New clsZALVANO010F010()

#Region "マスタデータ取得"
            '印字する名称のマスターデータの取得（分類で絞られたデータ）
            If Not cliZALVANO010F010.GetPrintMasterData(pFrm) = True Then
                ' Leaves with False before any data is fetched, so there is nothing to dispose on
                ' this path.
                Exit Function
            End If

#End Region
            sDatReceiptHeader = cliZALVANO010F010.GetPrintReceiptHeaderDataReturn(pFrm)
            'データ取得 
            sDtPrint = cliZALVANO010F010.GetPrintDataReturn(pFrm, bDisplayName, False)
            ' Copies the detail row count into the header before SetPrmShtInfo reads it. For
            ' example, a 42-row table puts the text "42" into cell H1.
            sDatReceiptHeader.DATA_COUNT = sDtPrint.Rows.Count

#Region "Excel出力設定情報の取得"
            'Excel出力設定情報の取得
            sSettingInfo = cliZALVANO010F010.GetPrintSettingExcel(pFrm, "ZALVANO010E010", sPrtExcelFmt, CST_SHTNM_FORPRINT)
            ' With no setting found, the already-loaded detail table is disposed and the method
            ' returns False.
            If sSettingInfo Is Nothing Then
                If sDtPrint IsNot Nothing Then
                    sDtPrint.Dispose()
                End If
                Exit Function
            End If
#End Region

            'シートに設定するデータの列情報の設定 
            sDataShtInfo = ColInfo_Receipt

            'シートに設定するパラメータ情報の設定 
            SetPrmShtInfo(pFrm, sDatReceiptHeader)

            ' The flag picks the macro name. The same flag also goes to exePutExcel and to
            ' putCompleateMsg, which picks the message wording from it.
            If pPrintFlg = True Then
                sMacro = CST_MACRO_PRINT
            Else
                sMacro = CST_MACRO_PREVIEW
            End If

#Region "Excel出力処理"
            ' Output is driven entirely by the arguments gathered above: row data, per-column
            ' formats, header cells, macro name and start position. The macro is run in PrintMacro
            ' mode.
            If cliZALVANO010F010.exePutExcel(pFrm, pPrintFlg, sSettingInfo, sPrtExcelFmt, sDtPrint, sDataShtInfo, sParmShtInfo, sMacro, clsZALVANO010F010.Enum_RunMacroMode.PrintMacro, sSttCol, sSttRow) = True Then
                'Excel出力完了メッセージの表示
                cliExcelFunc.putCompleateMsg(pPrintFlg)    '引数のフラグにより表示するメッセージを制御
            End If
#End Region

            ' The table is disposed whether or not the Excel output succeeded.
            If sDtPrint IsNot Nothing Then
                sDtPrint.Dispose()
            End If

            'クリア・終了処理 
            Return True

        Catch ex As Exception

            ' Rethrows without wrapping, which keeps the original stack trace. The Finally block
            ' still runs first.
            Throw

        Finally
            ' Clears locals and helpers. sDataShtInfo and sParmShtInfo stay set until Dispose is
            ' called.
            sSettingInfo = Nothing
            sDtPrint = Nothing
            lstCol = Nothing
            cliCom = Nothing
            cliExcelFunc = Nothing
            cliZALVANO010F010 = Nothing
        End Try

    End Function
#End Region

#Region "シートに設定するパラメータ情報の設定:SetPrmShtInfo()"
    ''' <summary>
    ''' Replaces sParmShtInfo with a fresh array on each call. dat must not be Nothing, because
    ''' every entry reads a member of it. The pFrm parameter hides the field of the same name inside
    ''' this method.
    ''' </summary>
    Public Sub SetPrmShtInfo(ByVal pFrm As ZALVANO010F010, ByVal dat As datReceiptHeader)

        ' Logs through the form passed as the argument, not through the stored field.
        pFrm.log(clsSysMst.logLevel.DBG, "SetPrmShtInfo", "パラメータシート情報設定 Start")

        Try

            ' Builds five repeated blocks, each opening with a lend-item code and name pair:
            ' RECORD on rows 1–7, SUMMARY on rows 8–13, OTHER1 on rows 14–18, OTHER2 on rows 19–23
            ' and OTHER3 on rows 24–28. Within a block, the receipt date and count sit in column
            ' C, and each status code sits in column B with its name beside it in C. Row 29
            ' carries the summary approval date. Column H holds the row count, title, department
            ' name and a title label. Every cell uses the "@" text format, so DATA_COUNT is
            ' converted with CStr first.
            sParmShtInfo = { _
                            New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_1, "@", dat.LENDITEM_CD1) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_1, "@", dat.LENDITEM_NM1) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_2, "@", dat.RECORD_RECEIPT_DT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_3, "@", dat.RECORD_COUNT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_4, "@", dat.RECORD_MNGSTATUS_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_4, "@", dat.RECORD_MNGSTATUS_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_5, "@", dat.RECORD_KEEPLCT_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_5, "@", dat.RECORD_KEEPLCT_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_6, "@", dat.RECORD_ARG_STATUS_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_6, "@", dat.RECORD_ARG_STATUS_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_7, "@", dat.RECORD_RECIPIENT_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_7, "@", dat.RECORD_RECIPIENT_NM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_8, "@", dat.LENDITEM_CD2) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_8, "@", dat.LENDITEM_NM2) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_9, "@", dat.SUMMARY_RECEIPT_DT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_10, "@", dat.SUMMARY_COUNT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_11, "@", dat.SUMMARY_MNGSTATUS_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_11, "@", dat.SUMMARY_MNGSTATUS_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_12, "@", dat.SUMMARY_KEEPLCT_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_12, "@", dat.SUMMARY_KEEPLCT_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_13, "@", dat.SUMMARY_MAKER_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_13, "@", dat.SUMMARY_MAKER_NM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_14, "@", dat.LENDITEM_CD3) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_14, "@", dat.LENDITEM_NM3) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_15, "@", dat.OTHER1_RECEIPT_DT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_16, "@", dat.OTHER1_COUNT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_17, "@", dat.OTHER1_MNGSTATUS_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_17, "@", dat.OTHER1_MNGSTATUS_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_18, "@", dat.OTHER1_KEEPLCT_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_18, "@", dat.OTHER1_KEEPLCT_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_19, "@", dat.LENDITEM_CD4) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_19, "@", dat.LENDITEM_NM4) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_20, "@", dat.OTHER2_RECEIPT_DT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_21, "@", dat.OTHER2_COUNT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_22, "@", dat.OTHER2_MNGSTATUS_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_22, "@", dat.OTHER2_MNGSTATUS_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_23, "@", dat.OTHER2_KEEPLCT_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_23, "@", dat.OTHER2_KEEPLCT_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_24, "@", dat.LENDITEM_CD5) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_24, "@", dat.LENDITEM_NM5) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_25, "@", dat.OTHER3_RECEIPT_DT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_26, "@", dat.OTHER3_COUNT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_27, "@", dat.OTHER3_MNGSTATUS_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_27, "@", dat.OTHER3_MNGSTATUS_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_28, "@", dat.OTHER3_KEEPLCT_CD) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_28, "@", dat.OTHER3_KEEPLCT_RNM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_29, "@", dat.SUMMARY_APPROVAL_DT) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_H, Row_1, "@", CStr(dat.DATA_COUNT)) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_H, Row_4, "@", dat.TITLE) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_H, Row_5, "@", dat.DPM_NM) _
                            , New clsZALVANO010F010.ExcelPrmInfo(Col_H, Row_6, "@", dat.BYOREKI_NO_TITLE) _
                           }

        Catch ex As Exception
            ' Rethrows unchanged. exePrint then rethrows the exception again after its own
            ' cleanup.
            Throw

        End Try
    End Sub
#End Region

#End Region

End Class
