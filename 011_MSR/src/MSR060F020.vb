''' <summary>
''' Runs print, preview and Excel output for the MRP060 reports from a list grid passed in by the
''' caller. The constructor stores the grid and fills inherited fields with the Excel ID, CSV file
''' name and work-delete key, and exeExcel later matches on that same Excel ID. A click on either
''' print button picks the report class from whichever of two radio buttons is checked. It passes
''' the shared makeWork flag, which starts True and becomes False after the first successful report
''' run.
''' </summary>
Public Class MSR060F020

    '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    '   内部変数宣言
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Dim pSearchNo As Integer
    ''' <summary>
    ''' Both report branches share this flag, so a success in either one makes every later report
    ''' object, of either kind, receive False.
    ''' </summary>
    Dim makeWork As Boolean = True

    '''******************************************************************************
    ''' <summary>
    ''' 処理概要   : コンストラクタ
    ''' </summary>
    ''' <param name="pDgv"></param>
    ''' <param name="pSearchNo"></param>
    ''' <remarks>
    ''' </remarks>
    '''******************************************************************************
    Public Sub New(ByVal pDgv As System.Windows.Forms.DataGridView, ByVal pSearchNo As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '変数設定
        Me.pDgvList = pDgv
        Me.pSearchNo = pSearchNo
        '自フォームに関係するEXCEL_IDの設定
        ExcelID(0) = "MRP060E010"
        CsvFile = "BT4BM0.CSV"
        DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP060
    End Sub

    '''******************************************************************************
    ''' <summary>
    ''' 処理概要   : 印刷押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    '''******************************************************************************
    Private Sub btnPrt_Click(sender As System.Object, e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click
        '処理開始ログ出力
        log(logLevel.NRM, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' True only for btn027MSR000F030, while btn026MSR000F030 gives False; reading
            ' sender.name on an Object is late-bound and needs Option Strict Off.
            Dim printFlg As Boolean = CBool(sender.name = "btn027MSR000F030")
            ' Select Case True runs the first Case whose radio is checked; if neither rdo014 nor
            ' rdo015 is checked, Case Else does nothing and no report is made.
            Select Case True
                '1
                Case rdo014MSR000F030.Checked
                    ' The title comes from the checked radio's own text through getPrnTitle, and
                    ' rdo006MSR000F030.Checked goes along as a flag.
                    Using o As New MRP.MRP060R010(Me, printFlg, Me.pDgvList, getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        ' Only a True result clears makeWork; a False result or an exception
                        ' leaves it True for the next click.
                        If o.exeReport = True Then '一覧の表示処理の呼び出し
                            makeWork = False
                        End If
                    End Using
                    '2
                Case rdo015MSR000F030.Checked
                    Using o As New MRP.MRP060R020(Me, printFlg, Me.pDgvList, getPrnTitle(rdo015MSR000F030.Text), rdo006MSR000F030.Checked, makeWork) '詳細
                        If o.exeReport = True Then '一覧の表示処理の呼び出し
                            makeWork = False
                        End If
                    End Using
                Case Else

            End Select
        Catch ex As Exception
            ' Exceptions from either report end here instead of reaching the caller, and Finally
            ' restores the cursor in both cases.
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '''******************************************************************************
    ''' <summary>
    ''' 処理概要   : エクセル呼び出し
    ''' </summary>
    ''' <param name="id">EXCEL_ID</param>
    ''' <param name="sheet">SHEET</param>
    ''' <param name="template">EXCELテンプレートパス</param>
    ''' <param name="path">出力パス</param>
    ''' <returns>True：成功/False：エラー</returns>
    ''' <remarks></remarks>
    '''******************************************************************************
    Public Overrides Function exeExcel(id As String, sheet As String, template As String, Optional path As String = Nothing) As Boolean
        log(logLevel.DBG, "exeExcel", "EXCEL出力 START")
        Try
            Select Case True
                ' Only ExcelID(0), set in the constructor, is handled; any other id falls to Case
                ' Else and returns False below.
                Case id = ExcelID(0)
                    Using o As New MRP.MRP060E010(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        ' Returning inside Using still disposes o once exeExcel's result has been
                        ' taken.
                        Return o.exeExcel
                    End Using
                Case Else
                    'なにもしない
            End Select
            Return False
        Catch ex As Exception
            ' Rethrows so the caller decides how to handle the failure, unlike btnPrt_Click, which
            ' handles errors itself.
            Throw
        End Try
    End Function

End Class
