' Sends a return-reminder list (返納督促一覧) to an Excel workbook for printing or preview. exePrint
' asks the helper class for a DataTable and a condition record, then looks up the Excel print
' settings for the condition's print ID. It picks one of two fixed column layouts, builds the
' parameter-sheet cells from the condition record, and passes everything to exePutExcel along with
' a macro name. The condition record, the chosen layout and the helper sit in fields shared by
' exePrint and SetPrmShtInfo, so SetPrmShtInfo must run after exePrint has stored the condition
' record. Dispose only drops these references.
Option Strict On
Option Explicit On

Imports BRIVIVEL
Imports TELREMEX
Imports BCP

''' <summary>
''' Each instance is tied to one form, passed to the constructor. exePrint can be called again and
''' again, because each call rebuilds the helper, the layout choice and the parameter cells from
''' fresh data.
''' </summary>
Public NotInheritable Class ZALVANO020E010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    '** フィールド変数 *******************************************************************
    'フォーム
    Private pFrm As ZALVANO020F010 = Nothing
    ''' <summary>
    ''' The helper that fetches the print data and the Excel settings and writes the workbook. Each
    ''' exePrint call assigns a new instance, and so does SetPrmShtInfo.
    ''' </summary>
    Private cliZALVANO020F010 As clsZALVANO020F010
    'Excel出力

    Private strCndInfo As clsZALVANO020F010.ConditionInfo_Return
    ''' <summary>
    ''' Points at ColInfo_CH or ColInfo_HSP itself rather than at a copy, because arrays are
    ''' reference types. Changing an element through this field would therefore change the shared
    ''' layout table for later calls.
    ''' </summary>
    Private sDataShtInfo() As clsZALVANO020F010.ExcelDataColInfo
    ''' <summary>
    ''' Rebuilt by SetPrmShtInfo on every exePrint call. Each entry places one condition value in a
    ''' fixed cell of the parameter sheet.
    ''' </summary>
    Private sParmShtInfo() As clsZALVANO020F010.ExcelPrmInfo

    '印刷用シート名
    Private Const CST_ShtNm_ForPrint As String = "返納督促一覧印刷用"

    'マクロ印刷・プレビュー用定数
    Private Const CST_Macro_Print As String = "Run_Print"
    ''' <summary>
    ''' Only one of these two names is used per run, chosen by pPrintFlg. It goes to exePutExcel
    ''' together with Enum_RunMacroMode.PrintMacro.
    ''' </summary>
    Private Const CST_Macro_Preview As String = "Run_Preview"

    ' CH データ COL情報
    Private ReadOnly ColInfo_CH() As clsZALVANO020F010.ExcelDataColInfo = _
                      {New clsZALVANO020F010.ExcelDataColInfo("PATIENT_NO", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_HISTORY_NO", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_NO", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("PATIENT_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("PATIENT_KNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("GENDER_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("BIRTH_DT", "yyyy/MM/dd"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_RESPONSIBLE_PERSON", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_RESPONSIBLE_PERSON", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DOCTOR_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_HSP_CNL_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DT", "yyyy/MM/dd"),
                       New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_DT", "yyyy/MM/dd"),
                       New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_CNL_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_OUTCOME_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DAYS", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("BYOREKI_NO", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_DEPT_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_DEPT_RESPONSIBLE_PERSON", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_WARD_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_WARD_RESPONSIBLE_PERSON", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_DOCTOR_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_HSP_CNL_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("START_DT", "yyyy/MM/dd"),
                       New clsZALVANO020F010.ExcelDataColInfo("START_AGE", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("START_MONTH_AGE", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("START_DAY_AGE", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("END_DT", "yyyy/MM/dd"),
                       New clsZALVANO020F010.ExcelDataColInfo("END_AGE", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("END_MONTH_AGE", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("END_DAY_AGE", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("END_CNL_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("END_OUTCOME_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_HSP_DAYS", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_FROM_CNG_DEPT_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_TO_CNG_DEPT_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("MNGSTATUS1_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MNGSTATUS1_RNM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MAKER_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("COMMENT", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("FROM_INTERVAL", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("TO_INTERVAL", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("PASSEDDAYS", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DOCTOR_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_DOCTOR_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_STAFFDIV_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_DEPT_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_DEPT_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_DEPT_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_WARD_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_WARD_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_WARD_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_DOCTOR_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_DOCTOR_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_STAFFDIV_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MAKER_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MAKER_STAFFDIV_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MAKER_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("HSP_MAIN_DOCTOR_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("CH_MAIN_DOCTOR_NM", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("GENDER_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_CNL_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_CNL_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_OUTCOME_CD", "@"),
                       New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_OUTCOME_DSPORDER", "General"),
                       New clsZALVANO020F010.ExcelDataColInfo("CHANGE_DEPT_HISTORY", "@")
                       }

    ' HSP データ COL情報
    Private ReadOnly ColInfo_HSP() As clsZALVANO020F010.ExcelDataColInfo = _
                    {New clsZALVANO020F010.ExcelDataColInfo("PATIENT_NO", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_HISTORY_NO", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("PATIENT_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("PATIENT_KNM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("GENDER_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("BIRTH_DT", "yyyy/MM/dd"),
                     New clsZALVANO020F010.ExcelDataColInfo("BYOREKI_NO", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_RNM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_RESPONSIBLE_PERSON", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_RNM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_RESPONSIBLE_PERSON", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DOCTOR_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_HSP_CNL_RNM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("READMISSION_FLG", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_AIM_RNM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_FORM_RNM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DT", "yyyy/MM/dd"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_AGE", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_MONTH_AGE", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DAY_AGE", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_DT", "yyyy/MM/dd"),
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_AGE", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_MONTH_AGE", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_DAY_AGE", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_CNL_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_OUTCOME_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DAYS", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("INTRODUCED_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("REFERENCE_NM", "@"),                                     '紹介元申し送り有
                     New clsZALVANO020F010.ExcelDataColInfo("CHANGE_DEPT_CHK_NM", "@"),                               '科変更の有無
                     New clsZALVANO020F010.ExcelDataColInfo("HOLD_DEPT_CHK_NM", "@"),                                 '科保留の有無
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG1_DEPT_RNM", "@"),                                '診療科異動履歴1.診療科
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG1_START_DT", "yyyy/MM/dd"),                      '診療科異動履歴2.診療科適用開始日
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG2_DEPT_RNM", "@"),                                '診療科異動履歴1.診療科
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG2_START_DT", "yyyy/MM/dd"),                      '診療科異動履歴2.診療科適用開始日
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG3_DEPT_RNM", "@"),                                '診療科異動履歴1.診療科
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG3_START_DT", "yyyy/MM/dd"),                      '診療科異動履歴2.診療科適用開始日
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG4_DEPT_RNM", "@"),                                '診療科異動履歴1.診療科
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG4_START_DT", "yyyy/MM/dd"),                      '診療科異動履歴2.診療科適用開始日
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG5_DEPT_RNM", "@"),                                '診療科異動履歴1.診療科
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_CNG5_START_DT", "yyyy/MM/dd"),                      '診療科異動履歴2.診療科適用開始日
                     New clsZALVANO020F010.ExcelDataColInfo("MNGSTATUS1_RNM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MNGSTATUS1_RNM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MAKER_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("COMMENT", "@"),                                         'サマリーコメント
                     New clsZALVANO020F010.ExcelDataColInfo("FROM_INTERVAL", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("TO_INTERVAL", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_CD", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DEPT_DSPORDER", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_CD", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_WARD_DSPORDER", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DOCTOR_CD", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_DOCTOR_DSPORDER", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_STAFFDIV_NM", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("PASSEDDAYS", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("CH_NO", "General"),                                     '科歴番号
                     New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MAKER_CD", "@"),
                     New clsZALVANO020F010.ExcelDataColInfo("SUMMARY_MAKER_DSPORDER", "General"),
                     New clsZALVANO020F010.ExcelDataColInfo("HSP_MAIN_DOCTOR_NM", "@"),                              '主治医名
                     New clsZALVANO020F010.ExcelDataColInfo("GENDER_CD", "@"),                                       '性別コード
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_CNL_CD", "@"),                                  ' 転帰経路のコード
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_CNL_DSPORDER", "General"),                      '転帰経路の表示順
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_OUTCOME_CD", "@"),                              '転帰区分のコード
                     New clsZALVANO020F010.ExcelDataColInfo("OUT_HSP_OUTCOME_DSPORDER", "General"),                  '転帰区分の表示順
                     New clsZALVANO020F010.ExcelDataColInfo("CHANGE_DEPT_HISTORY", "@")                              '診療科異動履歴
                    }

    ' 定数
    Const Col_B As Integer = 2    '2列目
    ''' <summary>
    ''' These 1-based column and row numbers address cells on the parameter sheet. For example,
    ''' (Col_H, Row_1) is cell H1, which receives the fetched row count, and (Col_B, Row_8) is B8,
    ''' which receives the specified day count. exePrint also passes Row_1 and Col_B to exePutExcel
    ''' as its start position.
    ''' </summary>
    Const Col_C As Integer = 3    '3列目
    Const Col_H As Integer = 8    '8列目
    Const Row_1 As Integer = 1    '1行目
    Const Row_2 As Integer = 2    '2行目
    Const Row_3 As Integer = 3    '3行目
    Const Row_4 As Integer = 4    '4行目
    Const Row_5 As Integer = 5    '5行目
    Const Row_6 As Integer = 6    '6行目
    Const Row_7 As Integer = 7    '7行目
    Const Row_8 As Integer = 8    '8行目

    '** メソッド *************************************************************************
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call takes this branch. It releases the form, the helper, the
        ' condition record and both layout references so they no longer hold on to the data from
        ' the last print.
        If disposing Then
            pFrm = Nothing
            cliZALVANO020F010 = Nothing

            Me.strCndInfo = Nothing

            ' Clearing sDataShtInfo leaves the ColInfo_CH and ColInfo_HSP arrays intact, because
            ' the field only referred to one of them.
            If Not Me.sDataShtInfo Is Nothing Then
                Me.sDataShtInfo = Nothing
            End If

            If Not Me.sParmShtInfo Is Nothing Then
                Me.sParmShtInfo = Nothing
            End If

        End If
        ' Runs whether or not disposing is True. SuppressFinalize then takes this object off the
        ' finalization queue, so the runtime will not finalize it again.
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The public entry point for IDisposable. It always passes True, so the field references are
    ''' cleared.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''   コンストラクタ処理
    ''' </summary>
    ''' -------------------------------------------------------------------------------------
    Public Sub New(ByVal pForm As ZALVANO020F010)
        ' The form is required. exePrint calls pFrm.log before anything else and passes the form
        ' to each helper call, so a Nothing form fails at the first log call.
        pFrm = pForm
    End Sub

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''     印刷・プレビュー処理（返納督促） </summary>
    ''' 　　<param name="pPrintFlg"> True:印刷 False:プレビュー</param>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------------------------
    Public Function exePrint(ByVal pPrintFlg As Boolean) As Boolean

        ' GetPrintDataReturn must return an ArrayList holding a DataTable at index 0 and a
        ' ConditionInfo_Return at index 1. Any other shape fails at the CType casts below.
        Dim DsRtrn As ArrayList = Nothing
        Dim sExcel As BRIVIVEL.clsExcelFunc

        Dim strOpbnFile As String                               '帳票ＩＤ
        Dim strDataSheetNm As String                            'データシート名
        Dim strMacroNm As String                                'Excel側にあるマクロ名の左側

        ' Stays Nothing if no settings row matches the print ID. That case ends the method early
        ' with False.
        Dim PrtSetting As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec = Nothing

        DsRtrn = Nothing
        ' Declared outside the Try so that the Finally block can dispose it on every exit path,
        ' including the early Return False and any exception.
        Dim dt As DataTable = Nothing

        ' Writes a start entry to the log through the form.
        pFrm.log(clsSysMst.logLevel.NRM, "exePrint", "印刷・プレビュー処理（返納督促一覧） Start")

        ' The Catch rethrows, so callers see every failure. The Finally still disposes the
        ' DataTable and clears the locals first.
        Try
            'Excelファイル操作関数クラス生成
            sExcel = New BRIVIVEL.clsExcelFunc
            ' A new helper per call, so no state from an earlier print carries over into this one.
            cliZALVANO020F010 = New clsZALVANO020F010

            '印刷対象データ（返納督促）の取得
            DsRtrn = cliZALVANO020F010.GetPrintDataReturn(pFrm)
            ' Index 0 holds the rows for the data sheet. If DsRtrn comes back as Nothing, this
            ' line throws and no Excel work is done.
            dt = CType(DsRtrn.Item(0), DataTable)

            '取得したデータの追加情報をローカル項目に保持
            Me.strCndInfo = CType(DsRtrn.Item(1), clsZALVANO020F010.ConditionInfo_Return)

            'Excel設定ファイルから該当行を取得
            PrtSetting = cliZALVANO020F010.GetPrintSettingExcel(pFrm, _
                Me.strCndInfo.PrtId_Excel, strOpbnFile, CST_ShtNm_ForPrint)

            ' No settings row matches this print ID and sheet name, so there is nothing to open.
            ' The method returns False without touching Excel, and the Finally block still
            ' disposes dt.
            If PrtSetting Is Nothing Then
                ' False from exePrint means only that the settings lookup came back empty. Other
                ' failures surface as exceptions.
                Return False
            End If


            ' Only the print ID "ZALVANO020E010" selects the 73-column layout. Any other ID,
            ' including an empty one, gets the HSP layout.
            If Me.strCndInfo.PrtId_Excel = "ZALVANO020E010" Then        ' CH 時
                ' The CH layout puts CH_NO third and adds the CH_* department, ward, doctor and
                ' start/end-age columns.
                sDataShtInfo = ColInfo_CH                           ' CH
            Else                                                    ' HSP 時
                ' The HSP layout uses admission and discharge age columns and up to five
                ' department-change pairs instead. This branch is taken for every print ID other
                ' than ZALVANO020E010, including an empty one.
                sDataShtInfo = ColInfo_HSP                          ' HSP
            End If

            ' パラメータシートCOL情報    
            SetPrmShtInfo(pFrm)

            ' pPrintFlg True selects Run_Print and False selects Run_Preview. The same flag also
            ' goes to exePutExcel and to putCompleateMsg, so the three stay consistent.
            If pPrintFlg Then                                       '印刷
                strMacroNm = CST_Macro_Print
            Else                                                    'プレビュー
                strMacroNm = CST_Macro_Preview
            End If

            'EXCEL出力用関数（印刷用Excelオープン～処理説明設定）
            If cliZALVANO020F010.exePutExcel(pFrm, _
                                            pPrintFlg, _
                                            PrtSetting, _
                                            strOpbnFile, _
                                            dt, _
                                            sDataShtInfo, _
                                            sParmShtInfo, _
                                            strMacroNm, _
                                            clsZALVANO020F010.Enum_RunMacroMode.PrintMacro, _
                                            Row_1, Col_B) Then
                '印刷・プレビュー処理成功のメッセージ出力
                Call sExcel.putCompleateMsg(pPrintFlg)
            End If


            ' Reached whether exePutExcel succeeded or not. The completion message appears only on
            ' success, but True is returned either way once the settings row exists.
            Return True

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace, and the
            ' Finally block still runs.
            Throw
        Finally
            ' Runs on success, on the early return and on exceptions alike.
            PrtSetting = Nothing

            ' dt is Nothing if the failure happened before the cast at index 0. The check keeps
            ' that case from throwing a second exception inside the Finally block.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If

            dt = Nothing

            ' Clears the ArrayList reference. The ConditionInfo_Return it held has already been
            ' copied into strCndInfo and stays in that field until Dispose.
            DsRtrn = Nothing
            sExcel = Nothing

        End Try
    End Function

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    '''    パラメータシート 項目情報設定 </summary>
    ''' <param name="pFrm"></param>
    ''' <remarks>
    ''' </remarks>
    ''' -------------------------------------------------------------------------------------
    Public Sub SetPrmShtInfo(ByVal pFrm As ZALVANO020F010)
        ' Reads only Me.strCndInfo, so it must be called after exePrint has stored the condition
        ' record. Called on its own first, it would build the cells from whatever strCndInfo
        ' already holds. Each call replaces sParmShtInfo completely; nothing from earlier calls is
        ' appended.
        pFrm.log(clsSysMst.logLevel.NRM, "SetPrmShtInfo", "パラメータシート情報設定 Start")

        ' Each ExcelPrmInfo entry takes a column, a row, an Excel number format and a value. Text
        ' cells use "@" so codes keep their leading zeros. Only the fetched count in H1 uses
        ' "General" and is converted with ToString, so Excel can treat it as a number.
        Try
            cliZALVANO020F010 = New clsZALVANO020F010

            ' 帳票パラメータシート用COL情報

            sParmShtInfo = {
                    New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_1, "@", Me.strCndInfo.UB_Item.Cd),                                ' 項目コード
                    New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_1, "@", Me.strCndInfo.UB_Item.Nm),                                ' 項目名
                    New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_2, "@", Me.strCndInfo.UB_Target.Cd),                              ' 対象コード
                    New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_2, "@", Me.strCndInfo.UB_Target.Nm),                              ' 対象名称
                    New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_3, "@", Me.strCndInfo.UB_Interval_From),                          ' 期間From
                    New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_4, "@", Me.strCndInfo.UB_Interval_To),                            ' 期間To
                    New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_5, "@", Me.strCndInfo.UB_Dept.Cd),                                 ' 入院科コード
                    New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_5, "@", Me.strCndInfo.UB_Dept.Nm),                                 ' 入院科名称
                    New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_6, "@", Me.strCndInfo.UB_Not.Cd),                                  ' 除外項目コード
                    New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_6, "@", Me.strCndInfo.UB_Not.Nm),                                  ' 除外項目名称
                    New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_7, "@", Me.strCndInfo.UB_Order.Cd),
                    New clsZALVANO020F010.ExcelPrmInfo(Col_C, Row_7, "@", Me.strCndInfo.UB_Order.Nm),                                ' 並び順
                    New clsZALVANO020F010.ExcelPrmInfo(Col_B, Row_8, "@", Me.strCndInfo.UB_Days),                                    ' 指定日数
                    New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_1, "General", Me.strCndInfo.UB_PutCount.ToString),                 ' 取得件数
                    New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_6, "@", Me.strCndInfo.ByorekiNoTitle),                             ' 病歴一覧_肩書
                    New clsZALVANO020F010.ExcelPrmInfo(Col_H, Row_7, "@", Me.strCndInfo.Dpm_Nm)                                      ' 診療科長名
            }

        Catch ex As Exception
            ' Rethrows unchanged, so a failure here reaches exePrint's Catch, which rethrows it
            ' again to the caller.
            Throw
        End Try

    End Sub

End Class
