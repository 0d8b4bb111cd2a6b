' Provides print and Excel output for the grid handed in by the caller, building on the MSR000F030
' form. The print buttons choose a report class according to which of two radio buttons is
' checked. The form passes that report the grid, a title, the rdo006MSR000F030 state and the
' makeWork flags. The overridden exeExcel serves only ExcelID(0), using MRP130E010.
Option Explicit On

Imports TELREMEX.clsSysMst
Imports XCM.clsCommon
Imports TELREMEX.frmBase
Imports System.Windows.Forms

Public Class MSR130F020
    Inherits MSR000F030

    ''' <summary>
    ''' Flags passed into the report constructors; each one is set to False after its report
    ''' succeeds, so later clicks pass False. MRP130R020 receives both flags.
    ''' </summary>
    Private makeWork() As Boolean = {True, True}
    Public Sub New(ByVal pDgv As DataGridView)
        InitializeComponent()

        ' Both the reports and the Excel export read pDgvList, so it must be set before any button
        ' is used.
        pDgvList = pDgv

        Me.ExcelID(0) = "MRP130E010"
        Me.CsvFile = "BT4BBC0.CSV"
        Me.DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP130
    End Sub

    Private Sub MSR180F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(logLevel.DBG, "MSR180F020_FormClosing", "フォームクローズ START")
        Try

        Finally
            ' The flag array is released when the form closes.
            makeWork = Nothing
        End Try
    End Sub

    Private Sub btnPrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click
        log(logLevel.DBG, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only the btn027MSR000F030 button shows a preview; any other button prints directly.
            Dim blnPrev As Boolean = CBool(IIf(sender.name = "btn027MSR000F030", False, True))

            ' Select Case True runs the first case whose radio button is checked; if neither is
            ' checked, the click does nothing.
            Select Case True
                Case rdo014MSR000F030.Checked
                    Using MakePrnFiles As New MRP.MRP130R010(Me, blnPrev, pDgvList, MyBase.getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If MakePrnFiles.exeReport() Then
                            makeWork(0) = False
                        End If
                    End Using
                Case rdo015MSR000F030.Checked
                    Using MakePrnFiles As New MRP.MRP130R020(Me, blnPrev, pDgvList, MyBase.getPrnTitle(rdo015MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0), makeWork(1))
                        If MakePrnFiles.exeReport() Then
                            ' Only makeWork(1) is cleared here, so makeWork(0) stays True until
                            ' the first report succeeds.
                            makeWork(1) = False
                        End If
                    End Using
            End Select
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The cursor is restored even after ErrorProc has handled a failure.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Overrides Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean
        log(logLevel.NRM, "exeExcel", "EXCEL出力 START")

        Try
            Select Case True
                ' Only the id set in the constructor is handled; any other id returns False.
                Case id = ExcelID(0)
                    Using MakeExcelFiles As New MRP.MRP130E010(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        Return MakeExcelFiles.exeExcel()
                    End Using
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            ' Errors are rethrown unchanged to the caller.
            Throw
        End Try
    End Function

End Class
