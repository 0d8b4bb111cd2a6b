' Prints or previews the return-reminder list through Excel. exePrint gets a DataTable and a
' ConditionInfo_Back from GetPrintDataBack, then looks up the Excel print setting for the
' CST_ShtNm_ForPrint sheet by the conditions' PrtId_Excel. When a setting exists, it sends the
' rows, the fixed ColInfo column list and the parameter cells from SetPrmShtInfo to exePutExcel
' under the Run_Print or Run_Preview macro. The conditions, data-sheet and parameter-sheet arrays
' are kept in fields between the two methods, so SetPrmShtInfo relies on exePrint having set
' strCndInfo first. A successful export ends with the completion message from clsExcelFunc.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Each exePrint call creates its own clsZALVANO020F010 and clsExcelFunc; only the form reference
''' from the constructor carries over between calls, until Dispose clears it.
''' </summary>
Public NotInheritable Class ZALVANO020E080
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "変数＆定数"

    ''' <summary>メインのInstance</summary>
    Private pFrm As ZALVANO020F010 = Nothing

    ''' <summary>個別処理のInstance</summary>
    Private cliZALVANO020F010 As clsZALVANO020F010

    ''' <summary>印刷用検索条件</summary>
    Private strCndInfo As clsZALVANO020F010.ConditionInfo_Back

    ''' <summary>エクセル用データシート項目情報</summary>
    Private sDataShtInfo() As clsZALVANO020F010.ExcelDataColInfo

    ''' <summary>エクセル用パラメータシート情報</summary>
    Private sParmShtInfo() As clsZALVANO020F010.ExcelPrmInfo

    ''' <summary>出力用シート名</summary>
    Private Const CST_ShtNm_ForPrint As String = "返却督促一覧印刷用"

    ''' <summary>呼出マクロ名（印刷）</summary>
    Private Const CST_Macro_Print As String = "Run_Print"

    ''' <summary>呼出マクロ名（プレビュー）</summary>
    Private Const CST_Macro_Preview As String = "Run_Preview"

    'Excelデータ用項目情報
    Private ReadOnly ColInfo() As clsZALVANO020F010.ExcelDataColInfo = New clsZALVANO020F010.ExcelDataColInfo() { _
        New clsZALVANO020F010.ExcelDataColInfo("PATIENT_NO", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("HSP_HISTORY_NO", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("CH_NO", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("PATIENT_NM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("PATIENT_KNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("GENDER_NM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("BIRTH_DT", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("BYOREKI_NO", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("DEPT_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("WARD_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("DOCTOR_NM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("HSP_START_CNL_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("START_DT", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("END_DT", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_END_CNL_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_END_OUTCOME_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("HSP_DAYS", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("LENDITEM_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("SLIP_CD", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("LENDAIM_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("LCT_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("ISSUE_DT", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("EXPECTBACK_DT", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("URGEDBACK_DT", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("BACK_DT", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("BORROWERDIV_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("BORROWER_NM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("TAKER_DIV_RNM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("TAKER_NM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("LENDCLERK_NM", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("REMARKS", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("LENDITEM_CD", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("BORROWER_DIV", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("BORROWER_CD", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("ERR_FLG", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("BORROWERDIV_GRP", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("LCT_CD", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("DEPT_CD", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("MNGSTATUS_CD", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("PASSEDDAYS", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("BORROWER_NM_DIV", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("DEPT_DSPORDER", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("BORROWERDIV_DSPORDER", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("BORROWER_DSPORDER", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("LCT_DSPORDER", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("MNGSTATUS_DSPORDER", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("TARGET_ORDER", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("LENDAIM_DSPORDER", "General"), _
        New clsZALVANO020F010.ExcelDataColInfo("LENDAIM_CD", "@") _
    }

    'データシートの列定数
    Private Const Col_C As Integer = 3
    ''' <summary>
    ''' Columns are 1-based sheet indices: C = 3, D = 4, H = 8. Column C carries the condition
    ''' values, D the day count beside the order code, and H the header items.
    ''' </summary>
    Private Const Col_D As Integer = 4
    Private Const Col_H As Integer = 8

    'パラメータシートの行列定数
    Private Const Row_1 As Integer = 1
    ''' <summary>
    ''' Rows 1 to 11 are parameter-sheet rows; rows 3 through 11 receive the nine order names.
    ''' </summary>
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

#End Region

#Region "Dispose, finalize"
    ''' <summary>
    ''' IDisposable Implementation
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Releases nothing itself; it only drops the references so the form, conditions and arrays
        ' can be collected. sDataShtInfo refers to the same array object as ColInfo, which stays
        ' set.
        If disposing Then
            pFrm = Nothing
            cliZALVANO020F010 = Nothing
            strCndInfo = Nothing
            sDataShtInfo = Nothing
            sParmShtInfo = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Public disposal entry: it clears the fields through Dispose(True) and tells the runtime not
    ''' to run this object's finalizer.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pForm As ZALVANO020F010)
        ' Only stores the form; no data is fetched until exePrint runs.
        pFrm = pForm
    End Sub

    ''' <summary>
    ''' 印刷・プレビュー処理（返却督促一覧）
    ''' </summary>
    ''' <param name="pPrintFlg">印刷:TRUE プレビュー:FALSE</param>
    ''' <returns>印刷・プレビュー成否</returns>
    ''' <remarks>印刷・プレビュー失敗の場合False</remarks>
    Public Function exePrint(ByVal pPrintFlg As Boolean) As Boolean

        'ログ開始
        pFrm.log(clsSysMst.logLevel.DBG, "exePrint", "印刷・プレビュー処理（返却督促一覧） Start")

        ' Initialised before the Try so the Finally can inspect them on any exit path, including
        ' an exception thrown before assignment.
        Dim prmReturn As datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim lstRet As ArrayList = Nothing
        Dim dtRet As DataTable = Nothing
        Dim strSaveDirInfo As String = Nothing
        Dim strMacro As String = Nothing
        Dim cliExcelFunc As clsExcelFunc

        ' GetPrintDataBack must return a list whose index 0 is the DataTable and index 1 the
        ' ConditionInfo_Back. CType throws InvalidCastException if either item has another type,
        ' and that exception is rethrown after the Finally runs.
        Try

            '個別処理クラスインスタンス化
            cliZALVANO020F010 = New clsZALVANO020F010

            '他クラスの共通処理関数クラスインスタンス化
            cliExcelFunc = New clsExcelFunc

            '印刷用データ取得
            lstRet = cliZALVANO020F010.GetPrintDataBack(pFrm)

            'データテーブル編集
            dtRet = CType(lstRet(0), DataTable)

            'パラメータ情報
            strCndInfo = CType(lstRet(1), clsZALVANO020F010.ConditionInfo_Back)

            'Excel出力情報取得
            prmReturn = cliZALVANO020F010.GetPrintSettingExcel(pFrm, strCndInfo.PrtId_Excel, strSaveDirInfo, CST_ShtNm_ForPrint)

            'データが存在しない場合、処理終了
            If prmReturn Is Nothing Then
                ' No print setting was found, so the method returns False without the completion
                ' message; the fetched DataTable is still disposed in the Finally.
                Return False
            End If

            'エクセル用データシート情報セット
            sDataShtInfo = ColInfo

            'エクセル用パラメータシート情報セット
            SetPrmShtInfo(pFrm)

            '呼出マクロ設定
            If pPrintFlg = True Then
                ' Print (True) runs Run_Print and preview (False) runs Run_Preview in the
                ' workbook; the same flag also goes to exePutExcel and putCompleateMsg.
                strMacro = CST_Macro_Print
            Else
                strMacro = CST_Macro_Preview
            End If

            'EXCEL出力
            If cliZALVANO020F010.exePutExcel(pFrm, pPrintFlg, prmReturn, strSaveDirInfo, dtRet, sDataShtInfo, sParmShtInfo, strMacro, clsZALVANO020F010.Enum_RunMacroMode.PrintMacro, 1, 2) = True Then

                '成功メッセージ出力
                cliExcelFunc.putCompleateMsg(pPrintFlg)

            Else
                ' exePutExcel reported failure, so False is returned and no message is shown.
                Return False
            End If

            ' Reached only when exePutExcel succeeded.
            Return True

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace; callers see the exception rather than
            ' False.
            Throw

        Finally

            prmReturn = Nothing
            ' dtRet can still be Nothing when the fetch or the cast failed, so it is checked
            ' before Dispose.
            If dtRet IsNot Nothing Then
                dtRet.Dispose()
            End If
            dtRet = Nothing
            lstRet = Nothing
            cliExcelFunc = Nothing
        End Try

    End Function

    ''' <summary>
    ''' エクセル用パラメータシート情報設定
    ''' </summary>
    Public Sub SetPrmShtInfo(ByVal pFrm As ZALVANO020F010)

        'ログ
        pFrm.log(clsSysMst.logLevel.DBG, "SetPrmShtInfo", "パラメータシート情報設定 Start")

        ' Builds the parameter cells from strCndInfo, which exePrint must have stored beforehand;
        ' each call replaces sParmShtInfo.
        Try

            cliZALVANO020F010 = New clsZALVANO020F010

            ' Column C holds the urged-back date in row 1, the order code in row 2 and the order
            ' names in rows 3 to 11. Index k of UB_Order_Nm lands on row k + 3 (index 0 → C3,
            ' index 8 → C11), so UB_Order_Nm needs at least nine entries or the indexing throws.
            ' D2 holds UB_Days, H1 the put count in General format, H6 ByorekiNoTitle and H7
            ' Dpm_Nm; every other cell uses the "@" text format.
            sParmShtInfo = New clsZALVANO020F010.ExcelPrmInfo() { _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_1, "@", strCndInfo.UB_UrgedBack_Dt), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_2, "@", strCndInfo.UB_Order_Cd), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_3, "@", strCndInfo.UB_Order_Nm(0)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_4, "@", strCndInfo.UB_Order_Nm(1)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_5, "@", strCndInfo.UB_Order_Nm(2)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_6, "@", strCndInfo.UB_Order_Nm(3)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_7, "@", strCndInfo.UB_Order_Nm(4)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_8, "@", strCndInfo.UB_Order_Nm(5)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_9, "@", strCndInfo.UB_Order_Nm(6)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_10, "@", strCndInfo.UB_Order_Nm(7)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_11, "@", strCndInfo.UB_Order_Nm(8)), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_D, Row_2, "@", strCndInfo.UB_Days), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_1, "General", strCndInfo.UB_PutCount.ToString), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_6, "@", strCndInfo.ByorekiNoTitle), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_7, "@", strCndInfo.Dpm_Nm)}

        Catch ex As Exception
            ' Any failure while building the array, such as a UB_Order_Nm with fewer than nine
            ' entries, goes back to exePrint and from there to its caller.
            Throw

        End Try

    End Sub

End Class
