' A print and Excel export screen built on MSR000F030 for audit information, working from the grid
' handed to its constructor. The print and preview buttons share one handler, which picks the
' report class from whichever radio button is checked. The makeWork flags carry state across
' clicks: they are passed into the report constructors and cleared only after a report runs
' successfully. exeExcel runs MRP180E010 only when the requested id matches the one registered in
' the constructor.
Imports MRP
Imports TELREMEX
Public Class MSR180F020
    Inherits MSR.MSR000F030

    ''' <summary>
    ''' Both flags start True. Index 0 is passed to both reports, so once the list report succeeds,
    ''' the all-information report also receives False for it.
    ''' </summary>
    Private makeWork() As Boolean = {True, True}

#Region "コンストラクター"
    ''' <summary>
    ''' コンストラクター
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        pDgvList = pDgv
        ' exeExcel compares its id argument against this value, so the two must stay equal for
        ' Excel output to run.
        ExcelID(0) = "MRP180E010"
        CsvFile = "BT4KANSA.CSV"
        DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP180
    End Sub
#End Region

#Region "フォームクローズ"
    ''' <summary>
    ''' フォームクローズ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    '******************************************************************************
    '*
    '*  機能概要:   フォームクローズイベント
    '*
    '******************************************************************************
    Private Sub MSR180F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.DBG, "MSR180F020_FormClosing", "フォームクローズ START")

        Try
            'NOP
        Finally
            ' The flag array is released when the form closes. The Try block does no work, so this
            ' Finally always runs.
            makeWork = Nothing
        End Try
    End Sub
#End Region

#Region "印刷プレビュー"
    ''' <summary>
    ''' 印刷プレビュー
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click
        log(clsSysMst.logLevel.DBG, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            ' The Finally block puts the default cursor back, even when the report throws.
            Cursor = Cursors.WaitCursor

            ''******************************************************************************
            ''*   処理開始
            ''******************************************************************************

            Dim printFlg As Boolean = False

            ' Button 027 prints and button 026 is preview; Name is read late-bound from sender.
            If sender.name = "btn027MSR000F030" Then
                ' Button 027 runs the report with printFlg True and button 026 runs it with False.
                ' The same report classes are used either way.
                printFlg = True
            End If

            ' The first checked radio button wins. If neither 014 nor 015 is checked, Case Else
            ' does nothing.
            Select Case True

                '************************************************************
                '* 監査情報一覧表
                '************************************************************
                Case rdo014MSR000F030.Checked
                    ' The report title comes from the radio button's caption, and the rdo006 state
                    ' is passed straight through.
                    Using crpMRP180R010 As New MRP.MRP180R010(Me,
                                                              printFlg,
                                                              pDgvList,
                                                              getPrnTitle(rdo014MSR000F030.Text),
                                                              rdo006MSR000F030.Checked,
                                                              makeWork(0))
                        '印刷処理実行
                        If crpMRP180R010.exeReport Then
                            ' The flag is cleared only when exeReport returns True. After a failed
                            ' run, the next click passes True again.
                            makeWork(0) = False
                        End If
                    End Using

                    '************************************************************
                    '* 監査情報（すべて）
                    '************************************************************
                Case rdo015MSR000F030.Checked
                    Using crpMRP180R020 As New MRP.MRP180R020(Me,
                                                              printFlg,
                                                              pDgvList,
                                                              getPrnTitle(rdo015MSR000F030.Text),
                                                              rdo006MSR000F030.Checked,
                                                              makeWork(0),
                                                              makeWork(1))
                        '印刷処理実行
                        If crpMRP180R020.exeReport Then
                            ' A successful run here clears only index 1, and index 0 keeps its
                            ' current value.
                            makeWork(1) = False
                        End If
                    End Using

                Case Else

            End Select

        Catch ex As Exception
            'エラー処理
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "EXCEL出力"
    ''' <summary>
    ''' EXCEL出力
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean
        log(clsSysMst.logLevel.NRM, "exeExcel", "EXCEL出力 START")
        ' Any exception is rethrown unchanged with Throw, so the caller handles the error instead
        ' of ErrorProc.
        Try
            Select Case True

                ' For example, id "MRP180E010" builds MRP180E010 from the grid, template, sheet,
                ' path and rdo006 state and returns its result. Any other id returns False.
                Case id = ExcelID(0)
                    Using excel As New MRP.MRP180E010(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        Return excel.exeExcel()
                    End Using

                Case Else
                    Return False

            End Select
        Catch ex As Exception
            'エラー処理
            Throw
        End Try
    End Function
#End Region

End Class
