' Builds the return-list Excel output for the calling form and either prints it or shows a
' preview. exePrint creates the helper objects and loads master data through clsZALVANO010F010. It
' then fetches the header record and the detail DataTable and looks up the Excel print setting.
' Next it fills the two layout fields, sDataShtInfo from ColInfo_Back and sParmShtInfo through
' SetPrmShtInfo, and passes everything to exePutExcel with a macro name chosen by the print flag.
' SetPrmShtInfo has to run after DATA_COUNT is set, because it copies that count into a header
' cell.
Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Runtime.ConstrainedExecution

Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports XCM.clsComFunc
Imports System.Collections

''' <summary>
''' Holds the calling form and the per-call Excel helpers. Disposing it only drops these references.
''' </summary>
Public Class ZALVANO010E030
    Inherits CriticalFinalizerObject
    Implements IDisposable


#Region "クラス内変数定義"
    ''(返却一覧：ZALVANO010E030)
    '画面処理クラス
    Private pFrm As ZALVANO010F010 = Nothing

    '汎用クラス
    Private cliCom As BRIVIVEL.clsCom
    ''' <summary>
    ''' Used only to show the completion message after exePutExcel reports success.
    ''' </summary>
    Private cliExcelFunc As BRIVIVEL.clsExcelFunc

    ' エクセル処理クラス
    Private cliZALVANO010F010 As clsZALVANO010F010

    '明細行列情報
    Private sDataShtInfo As clsZALVANO010F010.ExcelDataColInfo()

    'パラメータ情報
    Private sParmShtInfo As clsZALVANO010F010.ExcelPrmInfo()

    'エクセル出力・接頭文字
    Private Const CST_SHTNM_FORPRINT As String = "返却一覧"            '印刷シートの識別子
    ''' <summary>
    ''' exePrint passes this macro name to exePutExcel when pPrintFlg is True.
    ''' </summary>
    Private Const CST_MACRO_PRINT As String = "Run_Print"       '印刷マクロ名
    ''' <summary>
    ''' exePrint passes this macro name when pPrintFlg is False.
    ''' </summary>
    Private Const CST_MACRO_PREVIEW As String = "Run_Preview"      '印刷プレビューマクロ名
#End Region


#Region "Excelスプレッド表示項目定義" '--------------------◆（出力数・出力順に定義）----------------------
    ' 返却一覧 行列情報
    Private ReadOnly ColInfo_Back() As clsZALVANO010F010.ExcelDataColInfo = _
          {
            New clsZALVANO010F010.ExcelDataColInfo("PATIENT_NO", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("HSP_HISTORY_NO", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("CH_NO", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("BYOREKI_NO", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("PATIENT_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("PATIENT_KNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("GENDER_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("GENDER_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("DEPT_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("DEPT_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("DEPT_RNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("WARD_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("WARD_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("WARD_RNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("START_DT", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("END_DT", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("HSP_CNL_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("HSP_CNL_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("HSP_CNL_RNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_CNL_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_CNL_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_CNL_RNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_OUTCOME_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_OUTCOME_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_OUTCOME_RNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("HSP_DAYS", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("DOCTOR_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("DOCTOR_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("LENDITEM_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("LENDITEM_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("SLIP_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("ISSUE_DT", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("UPDATED", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("SEARCH_NO", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("MNGSTATUS_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("MNGSTATUS_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("MNGSTATUS1_RNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("KEEPLCT_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("KEEPLCT_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("KEEPLCT_RNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("CNT", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("DEPT_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("WARD_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("DOCTOR_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("HSP_CNL_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_CNL_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("OUT_HSP_OUTCOME_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("MNGSTATUS_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("KEEPLCT_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("LENDAIM_CD", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("LENDAIM_DSPORDER", "General"), _
            New clsZALVANO010F010.ExcelDataColInfo("LENDAIM_RNM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("BORROWERDIV_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("BORROWER_NM", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("BORROWER_DIV", "@"), _
            New clsZALVANO010F010.ExcelDataColInfo("BORROWER_DSPORDER", "General") _
            }
#End Region


#Region "列位置定義" '--------------------第１～第１０列--------------------
    ' 列位置定義
    Private Const Col_B As Integer = 2
    ''' <summary>
    ''' Column 3 holds the clerk name and return date in SetPrmShtInfo. Column 2 (Col_B) holds the
    ''' clerk code and is also the last argument passed to exePutExcel.
    ''' </summary>
    Private Const Col_C As Integer = 3
    ''' <summary>
    ''' Column 8 holds the data count, title, department name and case-history title lines.
    ''' </summary>
    Private Const Col_H As Integer = 8

    ' 行位置定義
    Private Const Row_1 As Integer = 1
    ''' <summary>
    ''' Row numbers are combined with the column constants to address single header cells. For
    ''' example, Col_H with Row_4 is the cell at column 8, row 4.
    ''' </summary>
    Private Const Row_2 As Integer = 2
    Private Const Row_3 As Integer = 3
    Private Const Row_4 As Integer = 4
    Private Const Row_5 As Integer = 5
    Private Const Row_6 As Integer = 6
#End Region

#Region "破棄処理"
    '破棄
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' A second call returns at once, so calling Dispose more than once does nothing further.
        If Me.disposed Then Return

        ' References are cleared only on the explicit path, when Dispose() passes True.
        If disposing Then
            '解放処理
            Me.pFrm = Nothing
            Me.cliCom = Nothing
            Me.cliExcelFunc = Nothing
            Me.cliZALVANO010F010 = Nothing
            Me.sDataShtInfo = Nothing
            Me.sParmShtInfo = Nothing
        End If

        ' The flag is set on both paths, so any later call stops at the guard above.
        Me.disposed = True
    End Sub

    '破棄
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Passes True so the field references are released before finalization is suppressed.
        Me.Dispose(True)
        MyBase.Finalize()
        ' Stops the finalizer from running again for an object that has already been cleaned up.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Starts as False and becomes True after the first Dispose(Boolean) call.
    ''' </summary>
    Private disposed As Boolean
#End Region

#Region "コンストラクタ"
    '-----------------------------------------------------------------------
    ' 機能      : 
    '
    ' 返り値    : 
    '
    ' 機能説明  : コンストラクタのオーバーロード
    '
    ' 備考      : 
    '-----------------------------------------------------------------------
    '[in] pForm     : 呼び出し元(ZALVANO010F010)フォーム
    Public Sub New(ByVal pForm As ZALVANO010F010)
        ' The form is kept for logging and for every data call in exePrint. If it is Nothing,
        ' exePrint fails at its first log call.
        pFrm = pForm
    End Sub

#End Region

#Region "印刷データ取得"
    '--------------------------------------------------------------
    '機能   : プリントデータを取得する
    '
    '返り値 :
    '       : True  = 取得成功
    '       : False = 取得失敗
    '機能説明：
    '
    '備考   :
    '
    '--------------------------------------------------------------
    Public Function exePrint(ByVal pPrintFlg As Boolean, ByVal bDisplayName As Boolean) As Boolean

        ' The method name and message go to the form's debug log so the start of each print or
        ' preview run can be traced.
        pFrm.log(clsSysMst.logLevel.DBG, "exePrint", "印刷・プレビュー処理（返却一覧） Start")

        'エクセルデータ情報
        Dim dRtn_PrintSetting_Excel As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        ' Declared and cleared in Finally but never assigned here.
        Dim dRtn As ArrayList = Nothing
        Dim dtResult As DataTable = Nothing
        Dim dRtn_BackHead As datBackHeader = Nothing

        Dim sExcelTitle As String = Nothing
        Dim sMacro As String = Nothing

        ' Any exception is rethrown unchanged. Finally still clears the helper references on every
        ' exit, including the early Return False paths.
        Try
            ' New helpers are created on each call and set to Nothing in Finally, so nothing
            ' carries over between runs.
            cliCom = New BRIVIVEL.clsCom
            cliExcelFunc = New BRIVIVEL.clsExcelFunc
            ' The master data, header, detail rows and print setting all come from this one
            ' instance, so it has to exist before any of those calls.
            cliZALVANO010F010 = New clsZALVANO010F010

            '基本マスタより取得
            If cliZALVANO010F010.GetPrintMasterData(pFrm) = False Then Return False

            '返却一覧ヘッダー部情報をセット
            dRtn_BackHead = cliZALVANO010F010.GetPrintBackHeaderDataReturn(pFrm)

            ' 印刷データを作成する。
            dtResult = cliZALVANO010F010.GetPrintDataReturn(pFrm, bDisplayName, False)

            'データ件数セット
            dRtn_BackHead.DATA_COUNT = dtResult.Rows.Count

            '印刷データを作成する
            dRtn_PrintSetting_Excel = cliZALVANO010F010.GetPrintSettingExcel(pFrm, "ZALVANO010E030", sExcelTitle, CST_SHTNM_FORPRINT)
            ' Nothing means no Excel print setting was found for this class name and sheet. The
            ' detail table, which is already built, is disposed before returning False.
            If dRtn_PrintSetting_Excel Is Nothing Then
                ' ﾃﾞｰﾀが取得できなかった場合
                If dtResult Is Nothing = False Then
                    dtResult.Dispose()
                End If
                Return False
            End If

            'エクセル用出力情報をセット
            Me.sDataShtInfo = ColInfo_Back

            'パラメータセット
            SetPrmShtInfo(pFrm, dRtn_BackHead)

            '自動セット
            If pPrintFlg = True Then
                ' For example, pPrintFlg = True selects "Run_Print" and the output goes to the
                ' printer, while False selects "Run_Preview".
                sMacro = CST_MACRO_PRINT
            Else
                sMacro = CST_MACRO_PREVIEW
            End If

            ' Sends the header info, the detail rows laid out in ColInfo_Back order, the header
            ' cells and the macro to Excel. The result only decides whether the completion message
            ' appears.
            Dim bRtn As Boolean = cliZALVANO010F010.exePutExcel(pFrm _
                                                            , pPrintFlg _
                                                            , dRtn_PrintSetting_Excel _
                                                            , sExcelTitle _
                                                            , dtResult _
                                                            , sDataShtInfo _
                                                            , sParmShtInfo _
                                                            , sMacro _
                                                            , clsZALVANO010F010.Enum_RunMacroMode.PrintMacro _
                                                            , 1 _
                                                            , Col_B)

            '完了メッセージ
            If bRtn = True Then
                ' putCompleateMsg receives the same flag, so it can tell print apart from preview.
                cliExcelFunc.putCompleateMsg(pPrintFlg)
            End If

            ' Disposed only after exePutExcel, because exePutExcel reads the rows.
            If dtResult Is Nothing = False Then
                dtResult.Dispose()
            End If

            ' Returns True once output has been attempted, even if exePutExcel returned False. In
            ' that case only the message is skipped.
            Return True

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace for the caller.
            Throw

        Finally
            ' Runs after both Return True and Return False, so the method-level references and the
            ' helper fields are dropped whatever the outcome.
            dRtn_PrintSetting_Excel = Nothing
            dtResult = Nothing
            dRtn = Nothing
            cliCom = Nothing
            cliExcelFunc = Nothing
            cliZALVANO010F010 = Nothing
        End Try

    End Function
#End Region

#Region "パラメータシート情報設定"
    '--------------------------------------------------------------
    '機能   : パラメータシート情報設定
    '
    '返り値 : 
    '       :
    '       :
    '機能説明：
    '
    '備考   :
    '
    '--------------------------------------------------------------
    Public Sub SetPrmShtInfo(ByVal pFrm As ZALVANO010F010, ByVal dat As datBackHeader)

        ' Logged before the header cells are built, for tracing.
        pFrm.log(clsSysMst.logLevel.DBG, "SetPrmShtInfo", "パラメータシート情報設定 Start")

        ' Every cell uses the "@" text format, so the code, name, date and count are written as
        ' text rather than parsed values. sParmShtInfo is replaced wholesale on each call.
        Try

            'パラメータシートにセット
            sParmShtInfo = { _
                            New clsZALVANO010F010.ExcelPrmInfo(Col_B, Row_1, "@", dat.BACKCLERK_CD),
                            New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_1, "@", dat.BACKCLERK_NM),
                            New clsZALVANO010F010.ExcelPrmInfo(Col_C, Row_2, "@", dat.BACK_DT),
                            New clsZALVANO010F010.ExcelPrmInfo(Col_H, Row_1, "@", CStr(dat.DATA_COUNT)),
                            New clsZALVANO010F010.ExcelPrmInfo(Col_H, Row_4, "@", dat.TITLE),
                            New clsZALVANO010F010.ExcelPrmInfo(Col_H, Row_5, "@", dat.DPM_NM),
                            New clsZALVANO010F010.ExcelPrmInfo(Col_H, Row_6, "@", dat.BYOREKI_NO_TITLE)
                           }

        Catch ex As Exception
            ' The exception is rethrown to exePrint, whose own Catch rethrows it again to the
            ' caller.
            Throw

        End Try

    End Sub

#End Region


End Class
