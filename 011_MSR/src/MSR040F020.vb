' Shows or prints one of several reports, or writes one of two Excel outputs, for the rows of a
' DataGridView handed in by the caller, on top of the shared MSR000F030 form. The constructor
' stores the grid and fills the base form's ExcelID, CsvFile and DelWorkKey settings, and exeExcel
' later matches its id argument against the two ExcelID values. Both print buttons go through
' btnPrt_Click, which picks a report class from the first checked radio button and passes it the
' grid, a title, the rdo006 state and one of two makeWork flags. Each flag starts True and is
' cleared once its report's exeReport returns True, so later runs on the same form pass False.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports MRP.clsMRPCOMMON

Public Class MSR040F020
    Inherits MSR000F030

    ''' <summary>
    ''' Two independent flags: index 0 is shared by every report except MRP040R110, which alone uses
    ''' index 1. Clearing one after a successful run does not affect the other.
    ''' </summary>
    Private makeWork() As Boolean = {True, True}

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pDgv"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)

        MyBase.New()

        Me.InitializeComponent()
        ' The same grid reference is handed to every report and Excel class this form creates, so
        ' they read whatever rows it holds at the moment of the click.
        pDgvList = pDgv

        ' These two IDs are the only values exeExcel recognises; changing them here changes which
        ' id selects MRP040E010 or MRP040E020.
        ExcelID(0) = "MRP040E010"
        ExcelID(1) = "MRP040E020"
        CsvFile = "BT4NY0.CSV"

        DelWorkKey = ENUM_SQL_DEL_WORK.MRP040

    End Sub

    Private Sub MSR030F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        '****************************************************************
        'フォームクローズ
        log(logLevel.DBG, "MSR030F020_FormClosing", "フォームクローズ START")
        '****************************************************************
        Try
        Finally
            ' The flag array is dropped when the form closes, so it is not reused by anything that
            ' outlives the form.
            makeWork = Nothing
        End Try
    End Sub

#Region " ボタンイベント"

    ''' <summary>
    ''' プレビュー　ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub btnPrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btn026MSR000F030.Click _
              , btn027MSR000F030.Click

        '****************************************************************
        '印刷ボタンクリック
        log(logLevel.DBG, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")
        '****************************************************************
        Try
            'マウスカーソル変更
            Cursor = Cursors.WaitCursor

            ' Preview versus print is decided by the sender's control name, so renaming
            ' btn027MSR000F030 turns print into preview.
            Dim printFlg As Boolean = (sender.name = "btn027MSR000F030")

            ' Select Case True runs only the first branch whose radio button is checked. If none
            ' of these buttons is checked, no report is created and only the cursor is reset.
            Select Case True
                Case rdo014MSR000F030.Checked '入退院一覧表
                    Using rpt As New MRP.MRP040R010(Me, printFlg, pDgvList _
                                                    , getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If rpt.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using

                ' These four options share MRP040R020 and differ only in title and break key.
                Case rdo015MSR000F030.Checked _
                    , rdo017MSR000F030.Checked _
                    , rdo018MSR000F030.Checked _
                    , rdo019MSR000F030.Checked
                    '入退院一覧表

                    Dim wTitle As String = Nothing
                    Dim wBreak As MRP.MRP040R020.ENUM_REPORT_BREAK

                    ' The inner Select re-tests the same four buttons, so wTitle and wBreak are
                    ' always assigned before the report is built.
                    Select Case True
                        Case rdo015MSR000F030.Checked
                            wTitle = rdo015MSR000F030.Text
                            ' chk001 is read only for rdo015. The other three options each have a
                            ' fixed break key.
                            If chk001MSR040F020.Checked Then
                                wBreak = MRP.MRP040R020.ENUM_REPORT_BREAK.PATIENT_NO
                            Else
                                wBreak = MRP.MRP040R020.ENUM_REPORT_BREAK.none
                            End If
                        Case rdo017MSR000F030.Checked
                            wTitle = rdo017MSR000F030.Text
                            wBreak = MRP.MRP040R020.ENUM_REPORT_BREAK.DEPT_CD
                        Case rdo018MSR000F030.Checked
                            wTitle = rdo018MSR000F030.Text
                            wBreak = MRP.MRP040R020.ENUM_REPORT_BREAK.WARD_CD
                        Case rdo019MSR000F030.Checked
                            wTitle = rdo019MSR000F030.Text
                            wBreak = MRP.MRP040R020.ENUM_REPORT_BREAK.DOCTOR_CD
                    End Select

                    ' Example: with rdo018 checked, the report gets the title built from rdo018's
                    ' text and breaks on WARD_CD, with makeWork(0) passed as True on the first
                    ' successful run only.
                    Using rpt As New MRP.MRP040R020(Me, printFlg, pDgvList _
                                                    , getPrnTitle(wTitle), rdo006MSR000F030.Checked, makeWork(0), wBreak)
                        ' The flag is cleared only when exeReport returns True. A False result or
                        ' an exception leaves it True, so the next click passes True again.
                        If rpt.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using

                Case rdo016MSR000F030.Checked '入退院一覧表	
                    Using rpt As New MRP.MRP040R030(Me, printFlg, pDgvList _
                                                    , getPrnTitle(rdo016MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If rpt.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using

                Case rdo020MSR000F030.Checked '入退院一覧表（詳細・病名・手術）
                    Using rpt As New MRP.MRP040R070(Me, printFlg, pDgvList _
                                                    , getPrnTitle(rdo020MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If rpt.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using

                Case rdo021MSR000F030.Checked '入退院一覧表（詳細・死亡）
                    Using rpt As New MRP.MRP040R080(Me, printFlg, pDgvList _
                                                    , getPrnTitle(rdo021MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If rpt.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using

                Case rdo022MSR000F030.Checked '入退院一覧表（詳細・病名・死亡）
                    Using rpt As New MRP.MRP040R090(Me, printFlg, pDgvList _
                                                    , getPrnTitle(rdo022MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If rpt.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using

                Case rdo023MSR000F030.Checked '入退院情報（前回と今回）	
                    Using rpt As New MRP.MRP040R100(Me, printFlg, pDgvList _
                                                    , getPrnTitle(rdo023MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If rpt.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using

                Case rdo024MSR000F030.Checked '入退院情報（すべて）	
                    ' This is the only report that reads and clears makeWork(1), so its flag stays
                    ' True even after other reports have run.
                    Using rpt As New MRP.MRP040R110(Me, printFlg, pDgvList _
                                                    , getPrnTitle(rdo024MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(1))
                        If rpt.exeReport Then
                            makeWork(1) = False
                        End If
                    End Using

            End Select

        Catch ex As Exception
            ' Exceptions are reported here instead of reaching the caller, and the Finally block
            ' still puts the cursor back.
            ErrorProc(ex, True)
        Finally
            'マウスカーソル復元
            Cursor = Cursors.Default
        End Try
        '****************************************************************
        '印刷ボタンクリック
        '****************************************************************

    End Sub

#End Region

    ''' <summary>
    ''' エクセル出力
    ''' </summary>
    ''' <param name="id">帳票ID</param>
    ''' <param name="sheet">シート名</param>
    ''' <param name="template">テンプレート名</param>
    ''' <remarks></remarks>
    Public Overrides Function exeExcel(ByVal id As String _
                                        , ByVal sheet As String _
                                        , ByVal template As String _
                                        , Optional ByVal path As String = Nothing _
                                        ) As Boolean
        '****************************************************************
        '
        log(logLevel.DBG, "exeExcel", "EXCEL出力 START")
        '****************************************************************
        Try
            ' The report's id is compared with the constructor's ExcelID values. Each writer
            ' object is disposed by its Using block after exeExcel returns.
            Select Case True
                Case id = ExcelID(0)
                    Using rpt As New MRP.MRP040E010(Me, pDgvList _
                                                    , template, sheet, path, rdo006MSR000F030.Checked)
                        Return rpt.exeExcel
                    End Using
                Case id = ExcelID(1)
                    Using rpt As New MRP.MRP040E020(Me, pDgvList _
                                                    , template, sheet, path, rdo006MSR000F030.Checked)
                        Return rpt.exeExcel
                    End Using
                Case Else
                    ' An unrecognised id produces no output and reports failure as False rather
                    ' than raising an error.
                    Return False
            End Select
        Catch ex As Exception
            ' Unlike the button handler, this method rethrows with its stack intact, so the caller
            ' must handle errors from the Excel writers.
            Throw
        End Try

    End Function

End Class
