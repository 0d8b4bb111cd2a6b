' Prints or previews a twenty-column Excel list whose rows come from a DataTable, with a few
' condition values written into fixed header cells. exePrint gets the data and the condition info
' from clsZALVANO020F010, looks up the Excel print settings, and builds the header-cell array
' through SetPrmShtInfo. It then passes the data, the column layout and the header cells to
' exePutExcel. Because SetPrmShtInfo reads the strCndInfo field that exePrint fills, it must run
' only after that field has been set.
Imports XT = BRIVIVEL.ExcelTable
Imports XR = BRIVIVEL.ExcelRange
Imports XCL = BRIVIVEL.clsExcelFunc
Imports XC = XCM.clsCommon
Imports XS = TELREMEX.clsSysMst
Imports XCL_XRL = BRIVIVEL.clsExcelFunc.XRL_DATA_MODIFY
Imports XCL_MODE = BRIVIVEL.clsExcelFunc.MODIFY_MODE
Imports XRET = BRIVIVEL.clsExcelFunc.ModifyXrlsValueResult


''' <summary>
''' Dispose only drops references, and the column layout is fixed in the constructor, so one
''' instance can run exePrint more than once.
''' </summary>
Public NotInheritable Class ZALVANO020E090
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Private pFrm As ZALVANO020F010 = Nothing
    Private cliZALVANO020F010 As clsZALVANO020F010
    ''' <summary>
    ''' Holds the condition info taken from element 1 of the GetPrintDataPrepare result;
    ''' SetPrmShtInfo reads UB_PutCount, ByorekiNoTitle and Dpm_Nm from it.
    ''' </summary>
    Private strCndInfo As clsZALVANO020F010.ConditionInfo_Prepare
    Private sDataShtInfo() As clsZALVANO020F010.ExcelDataColInfo
    Private sParmShtInfo() As clsZALVANO020F010.ExcelPrmInfo

    ''' <summary>
    ''' Only clears references; when disposing is False nothing is released.
    ''' </summary>
    Protected Sub Dispose(disposing As Boolean)
        If disposing Then
            pFrm = Nothing
            cliZALVANO020F010 = Nothing
            strCndInfo = Nothing
            sDataShtInfo = Nothing
            sParmShtInfo = Nothing
        End If
    End Sub
    Public Sub Dispose() _
     Implements IDisposable.Dispose
        Me.Dispose(True)
        MyBase.Finalize()
        ' Called after the cleanup so the runtime does not queue this object for finalization
        ' later.
        GC.SuppressFinalize(Me)
    End Sub

#Region "定数定義"
    '========================================================================================
    '== 定数定義
    '========================================================================================

    ''' <summary>
    ''' データカラム設定情報（“値のセットExcelシート名”Key）
    ''' </summary>
    Private ReadOnly ColInfo() As clsZALVANO020F010.ExcelDataColInfo

    ''' <summary>ヘッダ記載項目 H8</summary>
    Private Const Col_H As Integer = 8
    ''' <summary>ヘッダ記載項目 1行目</summary>
    Private Const Row_1 As Integer = 1
    ''' <summary>ヘッダ記載項目 4行目</summary>
    Private Const Row_4 As Integer = 4
    ''' <summary>ヘッダ記載項目 5行目</summary>
    Private Const Row_5 As Integer = 5

#End Region

    '----------------------------------------------------------------------------------------'
    '	機能      : コンストラクタ
    '	返り値    : なし
    '	機能説明  : なし
    '	備考      : なし
    '----------------------------------------------------------------------------------------'
    Public Sub New(pForm As ZALVANO020F010)

        'Ｅｘｃｅｌ出力定数
        ColInfo = New clsZALVANO020F010.ExcelDataColInfo() _
        {
            New clsZALVANO020F010.ExcelDataColInfo("PATIENT_NO", "@"),                      '0:患者番号PATIENT_NO
            New clsZALVANO020F010.ExcelDataColInfo("HSP_HISTORY_NO", "General"),            '1:入院履歴番号HSP_HISTORY_NO
            New clsZALVANO020F010.ExcelDataColInfo("CH_NO", "General"),                     '2:カルテ番号CH_NO
            New clsZALVANO020F010.ExcelDataColInfo("BYOREKI_NO", "@"),                      '3:病歴番号
            New clsZALVANO020F010.ExcelDataColInfo("DEPT_CD", "@"),                         '4:貸出依頼科CD
            New clsZALVANO020F010.ExcelDataColInfo("LENDITEM_CD", "@"),                     '5:貸出物品CD
            New clsZALVANO020F010.ExcelDataColInfo("LENDITEM_NM", "@"),                     '6:貸出物品名
            New clsZALVANO020F010.ExcelDataColInfo("LENDAIM_CD", "@"),                      '7:貸出目的CD
            New clsZALVANO020F010.ExcelDataColInfo("LENDAIM_NM", "@"),                      '8:貸出目的
            New clsZALVANO020F010.ExcelDataColInfo("ISSUE_DT", "@"),                        '9:貸出日
            New clsZALVANO020F010.ExcelDataColInfo("BORROWER_DIV", "@"),                    '10:借用者区分
            New clsZALVANO020F010.ExcelDataColInfo("BORROWERDIV_NM", "@"),                  '11:借用者区分名称
            New clsZALVANO020F010.ExcelDataColInfo("BORROWER_CD", "@"),                     '12:借用者CD
            New clsZALVANO020F010.ExcelDataColInfo("BORROWER_NM", "@"),                     '13:借用者名称
            New clsZALVANO020F010.ExcelDataColInfo("EXPECTBACK_DT", "@"),                   '14:返却予定日
            New clsZALVANO020F010.ExcelDataColInfo("LASTLEFTHSP_DT", "@"),                  '15:最終退院日
            New clsZALVANO020F010.ExcelDataColInfo("ERR_FLG", "@"),                         '16:エラーフラグ
            New clsZALVANO020F010.ExcelDataColInfo("LENDSERIAL_NO", "General"),             '17:貸出通番
            New clsZALVANO020F010.ExcelDataColInfo("SLIP_CD", "@"),                         '18:伝票番号
            New clsZALVANO020F010.ExcelDataColInfo("PATIENT_NM", "@")                       '19:患者名
         }

        ' ColInfo is built above in a fixed order: "@" marks a column as Excel text and "General"
        ' as Excel general format, so CH_NO, for example, keeps general format while PATIENT_NO
        ' stays text.
        Me.pFrm = pForm

    End Sub

    '
    '==========================================================================================
    '   機能      : 出力処理
    '   返り値    : 登録処理状態(True:登録成功、False:登録失敗)
    '   機能説明  : なし
    '   備考      : なし
    '==========================================================================================
    Public Function exePrint(ByVal pPrintFlg As Boolean) As Boolean
        pFrm.log(XS.logLevel.ERR, "exePrint", "印刷・プレビュー処理（返却督促準備一覧） Start")
        Dim objExcelSetting As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim objMain As ArrayList = Nothing  '[0]:Data (DataTable), [1]:strCndInfo (ConditionInfo_Prepare) 
        Dim dt As DataTable = Nothing
        Dim excelFunc As XCL

        Try
            cliZALVANO020F010 = New clsZALVANO020F010
            excelFunc = New XCL

            ' The ArrayList result is read by position, with the DataTable at index 0 and the
            ' condition info at index 1; the implicit casts below fail at run time if that order
            ' differs.
            objMain = cliZALVANO020F010.GetPrintDataPrepare(pFrm)
            dt = objMain(0)                                                         'Dataデータ取得
            strCndInfo = objMain(1)                                                 '出力条件データ取得

            'Excel設定情報
            Dim tmpImageSaveFolder As String = Nothing
            ' tmpImageSaveFolder goes in as Nothing, and whatever it holds after this call is
            ' passed on to exePutExcel.
            objExcelSetting = cliZALVANO020F010.GetPrintSettingExcel(pFrm, strCndInfo.PrtId_Excel, tmpImageSaveFolder, Nothing)
            ' Returning False here still runs the Finally block, so the DataTable is disposed even
            ' though nothing was printed.
            If objExcelSetting Is Nothing Then Return False

            ' Both names refer to the same array, so the layout passed to exePutExcel is exactly
            ' the constructor's twenty columns.
            sDataShtInfo = ColInfo

            SetPrmShtInfo(pFrm)

            'EXCEL出力機能（共通）
            If cliZALVANO020F010.exePutExcel(pFrm, pPrintFlg, objExcelSetting, tmpImageSaveFolder, dt, sDataShtInfo, sParmShtInfo, "Run_PageSet", clsZALVANO020F010.Enum_RunMacroMode.PrintMacro, 1, 2) Then  'ﾌﾟﾚﾋﾞｭｰ・印刷
                excelFunc.putCompleateMsg(pPrintFlg)  '印刷・プレビュー完了メッセージ
            Else
                Return False
            End If
            Return True

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, and the Finally block still disposes
            ' the data first.
            Throw     'フォーム・モジュールへキャッチした例外をスロー

        Finally
            objExcelSetting = Nothing
            ' Runs on every path out of the Try: True, False or exception.
            If (Not dt Is Nothing) Then dt.Dispose()
            dt = Nothing
            objMain = Nothing
            excelFunc = Nothing

        End Try

    End Function


    '
    '==========================================================================================
    '   機能      : パラメータシート用配列子の設定
    '   返り値    : なし
    '   機能説明  : なし
    '   備考      : なし
    '==========================================================================================
    Public Sub SetPrmShtInfo(pFrm As ZALVANO020F010)
        pFrm.log(XS.logLevel.ERR, "SetPrmShtInfo", "パラメータシート情報設定 Start")
        Try
            '   Excelヘッダ設定情報
            cliZALVANO020F010 = New clsZALVANO020F010
            ' Each entry names a column, a row, an Excel format and a value. All three cells are
            ' in column 8 (H): H1 gets the count in general format, and H4 and H5 get text. For
            ' example, a UB_PutCount of 12 is written to H1 as "12". If strCndInfo is Nothing, the
            ' property reads throw and the exception is rethrown below.
            sParmShtInfo = New clsZALVANO020F010.ExcelPrmInfo() _
            {
                New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_1, "General", strCndInfo.UB_PutCount.ToString),                           'H1:更新件数
                New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_4, "@", strCndInfo.ByorekiNoTitle),                                       'H4:病歴区分名
                New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_5, "@", strCndInfo.Dpm_Nm)                                                'H5:科名
            }

        Catch ex As Exception
            ' The rethrow sends the failure back into exePrint's handler, which passes it on to
            ' the form.
            Throw     '呼び出し元モジュールへキャッチした例外をスロー

        End Try

    End Sub


End Class
