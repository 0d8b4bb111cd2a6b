' Routes a print or Excel request from this form to the matching report or Excel class, passing
' along the grid received at construction. The constructor stores that grid and sets the Excel ID,
' CSV file name and work-deletion key held by the base form. The print handler picks the report
' class from the checked radio button and passes makeWork, which is cleared after the first
' successful report so later runs pass False. exeExcel builds output only when the requested ID
' equals the stored one.
Imports BRIVIVEL.clsCom
Imports BRIVIVEL.clsExcel

Imports MRP
Imports MRP.MRP150R020
Imports MRP.MRP150E010

Partial Public Class MSR150F020
    Inherits MSR000F030

    ''' <summary>
    ''' 印刷回数管理フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private makeWork As Boolean = True

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(pDgv As DataGridView)
        InitializeComponent()
        Me.pDgvList = pDgv

        Me.ExcelID(0) = "MRP150E010"
        Me.CsvFile = "BT4PT0.CSV"
        Me.DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP150
    End Sub

    ''' <summary>
    ''' 印刷ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click

        Me.log(TELREMEX.clsSysMst.logLevel.NRM, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            'カーソルを砂時計に設定
            Cursor = Cursors.WaitCursor

            ' Only btn027 gives True, and btn026 gives False; the late-bound sender.name call
            ' needs Option Strict Off.
            Dim printFlg As Boolean = (sender.name = "btn027MSR000F030")

            ' The first Case whose expression is True runs, so if neither radio button is checked
            ' nothing is printed.
            Select Case True
                Case Me.rdo014MSR000F030.Checked
                    Using report As New MRP150R010(Me, printFlg, Me.pDgvList, Me.getPrnTitle(Me.rdo014MSR000F030.Text), Me.rdo006MSR000F030.Checked, Me.makeWork)
                        '印刷処理実行(Then：正常終了　Else：エラー内容表示)
                        If report.exeReport() Then
                            ' Cleared only on success, so a failed run leaves makeWork True for
                            ' the next attempt.
                            Me.makeWork = False
                        End If
                    End Using

                Case Me.rdo015MSR000F030.Checked
                    Using report As New MRP150R020(Me, printFlg, Me.pDgvList, Me.getPrnTitle(Me.rdo015MSR000F030.Text), Me.rdo006MSR000F030.Checked, Me.makeWork)
                        '印刷処理実行(Then：正常終了　Else：エラー内容表示)
                        If report.exeReport() Then
                            Me.makeWork = False
                        End If
                    End Using
                Case Else
                    'ここのロジックは到達しない
            End Select
        Catch ex As Exception
            ' The cursor is still restored by Finally when an error is shown here.
            Me.ErrorProc(ex, True)
        Finally
            'カーソルを元に戻す
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' EXCEL出力
    ''' </summary>
    ''' <param name="id">新出力形式機能ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function exeExcel(id As String, sheet As String, template As String, Optional ByVal path As String = Nothing) As Boolean
        Me.log(TELREMEX.clsSysMst.logLevel.DBG, "exeExcel", "EXCEL出力 START")

        Try
            Select Case True
                Case id = Me.ExcelID(0)
                    ' The Using block disposes the writer even though Return leaves it early.
                    Using ePrt As New MRP150E010(Me, Me.pDgvList, template, sheet, path, Me.rdo006MSR000F030.Checked)
                        Return ePrt.exeExcel()
                    End Using
                Case Else
            End Select
            ' Any ID other than ExcelID(0) returns False.
            Return False
        Catch ex As Exception
            ' Rethrows with the original stack, so the caller handles the error.
            Throw
        End Try
    End Function

End Class
