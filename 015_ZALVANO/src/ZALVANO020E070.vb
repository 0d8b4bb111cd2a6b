' Prints or previews the per-doctor count summary through Excel. exePrint fetches a DataTable and
' a ConditionInfo_Return from GetCountDataReturn, then looks up the Excel print setting for the
' CST_ShtNm_ForPrint sheet by the conditions' PrtId_Excel. When a setting exists, it pairs the
' fixed ColInfo column list with parameter cells that SetPrmShtInfo builds from the conditions,
' and hands everything to exePutExcel with the Run_Print or Run_Preview macro name. State passes
' between the two methods through the strCndInfo, sDataShtInfo and sParmShtInfo fields, so
' SetPrmShtInfo has to run after exePrint has stored the conditions.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Holds the form given to the constructor, which each method uses for logging and passes on to
''' clsZALVANO020F010; the other fields are refilled by every exePrint call.
''' </summary>
Public NotInheritable Class ZALVANO020E070
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "変数＆定数"

    ''' <summary>メインのInstance</summary>
    Private pFrm As ZALVANO020F010 = Nothing

    ''' <summary>個別処理のInstance</summary>
    Private cliZALVANO020F010 As clsZALVANO020F010

    ''' <summary>検索条件</summary>
    Private strCndInfo As clsZALVANO020F010.ConditionInfo_Return

    ''' <summary>エクセル用データシート項目情報</summary>
    Private sDataShtInfo() As clsZALVANO020F010.ExcelDataColInfo

    ''' <summary>エクセル用パラメータシート情報</summary>
    Private sParmShtInfo() As clsZALVANO020F010.ExcelPrmInfo

    ''' <summary>出力用シート名</summary>
    Private Const CST_ShtNm_ForPrint As String = "医師別返納督促表印刷用"

    ''' <summary>呼出マクロ名（印刷）</summary>
    Private Const CST_Macro_Print As String = "Run_Print"

    ''' <summary>呼出マクロ名（プレビュー）</summary>
    Private Const CST_Macro_Preview As String = "Run_Preview"

    'Excelデータ用項目情報
    Private ReadOnly ColInfo() As clsZALVANO020F010.ExcelDataColInfo = New clsZALVANO020F010.ExcelDataColInfo() { _
        New clsZALVANO020F010.ExcelDataColInfo("GRP1", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("GRP2", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("GRP3", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("GRP4", "@"), _
        New clsZALVANO020F010.ExcelDataColInfo("NOT_RETURN_COUNT", "General") _
    }

    'データシートの列定数
    Private Const Col_B As Integer = 2
    ''' <summary>
    ''' Column letters map to 1-based worksheet indices: B = 2, C = 3, H = 8.
    ''' </summary>
    Private Const Col_C As Integer = 3
    Private Const Col_H As Integer = 8

    'パラメータシートの行列定数
    Private Const Row_1 As Integer = 1
    ''' <summary>
    ''' Row_1 through Row_7 are the parameter-sheet rows SetPrmShtInfo fills; Row_3 and Row_4 carry
    ''' only a column C value.
    ''' </summary>
    Private Const Row_2 As Integer = 2
    Private Const Row_3 As Integer = 3
    Private Const Row_4 As Integer = 4
    Private Const Row_5 As Integer = 5
    Private Const Row_6 As Integer = 6
    Private Const Row_7 As Integer = 7

#End Region

#Region "Dispose, finalize"
    ''' <summary>
    ''' IDisposable Implementation
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Only drops references; the DataTable used while printing is already disposed in
        ' exePrint's Finally, so nothing else is released here.
        If disposing Then
            pFrm = Nothing
            cliZALVANO020F010 = Nothing
            strCndInfo = Nothing
            sDataShtInfo = Nothing
            sParmShtInfo = Nothing
        End If
    End Sub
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
        pFrm = pForm
    End Sub

    ''' <summary>
    ''' 印刷・プレビュー処理（医師別件数集計）
    ''' </summary>
    ''' <param name="pPrintFlg">印刷:TRUE プレビュー:FALSE</param>
    ''' <returns>印刷・プレビュー成否</returns>
    ''' <remarks>印刷・プレビュー失敗の場合False</remarks>
    Public Function exePrint(ByVal pPrintFlg As Boolean) As Boolean

        'ログ開始
        pFrm.log(clsSysMst.logLevel.DBG, "exePrint", "印刷・プレビュー処理（医師別件数集計） Start")

        ' Declared with Nothing before the Try so the Finally block can test and clear them even
        ' when an early step throws.
        Dim prmReturn As datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim lstRet As ArrayList = Nothing
        Dim dtRet As DataTable = Nothing
        Dim strSaveDirInfo As String = Nothing
        Dim strMacro As String = Nothing
        Dim cliExcelFunc As clsExcelFunc

        ' The casts below assume the list from GetCountDataReturn holds the DataTable at index 0
        ' and the conditions at index 1; any other type at either index makes CType throw
        ' InvalidCastException, which is rethrown.
        Try

            '個別処理クラスインスタンス化
            cliZALVANO020F010 = New clsZALVANO020F010

            '他クラスの共通処理関数クラスインスタンス化
            cliExcelFunc = New clsExcelFunc

            '印刷用データ取得
            lstRet = cliZALVANO020F010.GetCountDataReturn(pFrm, True)

            'データテーブル編集
            dtRet = CType(lstRet(0), DataTable)

            'パラメータ情報
            strCndInfo = CType(lstRet(1), clsZALVANO020F010.ConditionInfo_Return)

            'Excel出力情報取得
            prmReturn = cliZALVANO020F010.GetPrintSettingExcel(pFrm, strCndInfo.PrtId_Excel, strSaveDirInfo, CST_ShtNm_ForPrint)

            'データが存在しない場合、処理終了
            If prmReturn Is Nothing Then
                ' No print setting was found, so the method returns False without the completion
                ' message; the Finally still disposes the fetched DataTable.
                Return False
            End If

            'エクセル用データシート情報セット
            sDataShtInfo = ColInfo

            'エクセル用パラメータシート情報セット
            SetPrmShtInfo(pFrm)

            '呼出マクロ設定
            If pPrintFlg = True Then
                ' True selects Run_Print and False selects Run_Preview; the same flag also goes to
                ' exePutExcel and putCompleateMsg.
                strMacro = CST_Macro_Print
            Else
                strMacro = CST_Macro_Preview
            End If

            'EXCEL出力
            If cliZALVANO020F010.exePutExcel(pFrm, pPrintFlg, prmReturn, strSaveDirInfo, dtRet, sDataShtInfo, sParmShtInfo, strMacro, clsZALVANO020F010.Enum_RunMacroMode.PrintMacro, 1, 2) = True Then

                '成功メッセージ出力
                cliExcelFunc.putCompleateMsg(pPrintFlg)

            Else
                ' A False from exePutExcel is passed straight up and no completion message is
                ' shown.
                Return False
            End If

            ' Reached only when exePutExcel succeeded, after the completion message.
            Return True

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace; the Finally runs before the exception
            ' leaves, so callers see the exception rather than False.
            Throw

        Finally

            prmReturn = Nothing
            ' dtRet stays Nothing if the fetch or the cast failed, hence the check before Dispose.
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

        ' Reads strCndInfo, so it relies on exePrint having stored the conditions first; each call
        ' replaces sParmShtInfo.
        Try

            cliZALVANO020F010 = New clsZALVANO020F010

            ' For the item, target, department, Not and order conditions, the code goes in column
            ' B and the name in column C of the same row (item → B1/C1, order → B7/C7). The
            ' interval bounds sit alone in C3 and C4, H1 holds the put count in General format and
            ' H4 holds Dpm_Nm; every other cell uses the "@" text format.
            sParmShtInfo = New clsZALVANO020F010.ExcelPrmInfo() { _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_1, "@", strCndInfo.UB_Item.Cd), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_1, "@", strCndInfo.UB_Item.Nm), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_2, "@", strCndInfo.UB_Target.Cd), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_2, "@", strCndInfo.UB_Target.Nm), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_3, "@", strCndInfo.UB_Interval_From), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_4, "@", strCndInfo.UB_Interval_To), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_5, "@", strCndInfo.UB_Dept.Cd), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_5, "@", strCndInfo.UB_Dept.Nm), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_6, "@", strCndInfo.UB_Not.Cd), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_6, "@", strCndInfo.UB_Not.Nm), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_7, "@", strCndInfo.UB_Order.Cd), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_7, "@", strCndInfo.UB_Order.Nm), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_1, "General", strCndInfo.UB_PutCount.ToString), _
                 New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_4, "@", strCndInfo.Dpm_Nm)}

        Catch ex As Exception
            ' Failures while reading a condition member return to exePrint, whose own Catch
            ' rethrows them again.
            Throw

        End Try

    End Sub

End Class
