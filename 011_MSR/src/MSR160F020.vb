' Prints and exports to Excel a list of items held in the caller's grid, choosing the report and
' export classes by the lending unit given to the constructor. The constructor sets the Excel ID
' and CSV file name for that unit. The print handler then builds one report class for the selected
' option, and exeExcel later maps the same unit to one of three Excel classes. The two flags in
' makeWork go into the reports and are cleared after a successful run, so their state carries
' across clicks while the form stays open.
Imports MRP
Imports TELREMEX

Public Class MSR160F020

    ''' <summary>
    ''' Index 0 goes to every report choice and index 1 only to MRP160R040; both start True and
    ''' become False once a report run returns True.
    ''' </summary>
    Private makeWork() As Boolean = {True, True}

    Public Sub New(ByVal pDgv As DataGridView, ByVal pLendItem As String, ByVal pLendUnit As String)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        pDgvList = pDgv '引数1 データグリッドをセット
        Me.pLendItem = pLendItem
        Me.pLendUnit = pLendUnit

        ' pLendUnit is a string matched against the integers 2, 1 and 0; for example "1" selects
        ' MRP160E020 and BT4KBD1.CSV, while any other value leaves ExcelID(0) and CsvFile
        ' unassigned here.
        Select Case Me.pLendUnit
            Case 2
                ExcelID(0) = "MRP160E010"
                CsvFile = "BT4KBD0.CSV"
            Case 1
                ExcelID(0) = "MRP160E020"
                CsvFile = "BT4KBD1.CSV"
            Case 0
                ExcelID(0) = "MRP160E030"
                CsvFile = "BT4KBD2.CSV"
        End Select

        'ワーク削除キーを指定する
        DelWorkKey = CType(16, clsMRPCOMMON.ENUM_SQL_DEL_WORK)
    End Sub

    Private Sub MSR160F020_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Call log(clsSysMst.logLevel.DBG, "MSR160F020_FormClosing",
                 "フォームクローズ START")

        Try
        Finally
            ' Releases the flag array when the form closes; nothing in this class creates it
            ' again.
            makeWork = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and the sender's name sets printFlg, which is True only for
    ''' btn027MSR000F030.
    ''' </summary>
    Private Sub btnPrt_Click(ByVal sender As System.Object,
                       ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click

        Call log(clsSysMst.logLevel.DBG, "btnPrt_Click",
                 "印刷プレビューボタンクリックイベント START")

        Try
            Cursor = Cursors.WaitCursor

            'イベント発生ボタンを判断
            Dim printFlg As Boolean = CBool(sender.name = "btn027MSR000F030")
            ' Select Case True runs the first branch whose radio button is checked, and nothing is
            ' printed if none is checked. Each branch passes the print flag, the grid, a title
            ' built from the radio text, the rdo006MSR000F030 state and the current flags.
            Select Case True
                Case rdo014MSR000F030.Checked       '管理物情報一覧表
                    Using refMRP160R010 As New MRP160R010(Me,
                                           printFlg, pDgvList,
                                           getPrnTitle(rdo014MSR000F030.Text),
                                           rdo006MSR000F030.Checked,
                                           makeWork(0),
                                           pLendItem, pLendUnit)
                        ' makeWork(0) is cleared only after exeReport returns True, so a failed
                        ' run passes True again on the next click.
                        If refMRP160R010.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using
                Case rdo015MSR000F030.Checked       '管理物情報一覧表（すべて）
                    Using refMRP160R020 As New MRP160R020(Me,
                                           printFlg, pDgvList,
                                           getPrnTitle(rdo015MSR000F030.Text),
                                           rdo006MSR000F030.Checked,
                                           makeWork(0),
                                           pLendItem, pLendUnit)
                        If refMRP160R020.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using
                Case rdo016MSR000F030.Checked       '管理物情報一覧表(すべて詳細版）
                    Using refMRP160R030 As New MRP160R030(Me,
                                           printFlg, pDgvList,
                                           getPrnTitle(rdo016MSR000F030.Text),
                                           rdo006MSR000F030.Checked,
                                           makeWork(0),
                                           pLendItem, pLendUnit)
                        If refMRP160R030.exeReport Then
                            makeWork(0) = False
                        End If
                    End Using
                Case rdo020MSR000F030.Checked       '管理物情報一覧表（貸出情報付）「MRP160R040」
                    Using refMRP160R040 As New MRP160R040(Me,
                                                         printFlg, pDgvList,
                                                         getPrnTitle(rdo020MSR000F030.Text),
                                                         rdo006MSR000F030.Checked,
                                                         makeWork(0),
                                                         pLendItem, pLendUnit, makeWork(1))
                        ' This report also takes makeWork(1), so both flags are cleared together
                        ' on success.
                        If refMRP160R040.exeReport Then
                            makeWork(0) = False
                            makeWork(1) = False
                        End If
                    End Using
            End Select

        Catch ex As Exception
            ' Errors go to ErrorProc instead of leaving the click event, and the Finally block
            ' restores the cursor in either case.
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    '************************************************************************************************
    '機能      :　EXCEL出力処理
    '
    '返り値    :　True  - 成功、False - 失敗
    '************************************************************************************************
    Public Overrides Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean

        Call log(clsSysMst.logLevel.DBG, "exeExcel",
                  "EXCEL出力 START")

        Try
            Select Case True
                ' Only the ID set in the constructor is handled; any other id returns False.
                Case id = ExcelID(0)

                    ' The unit is matched the same way as in the constructor, which keeps the ID
                    ' and the export class paired; for example, unit "0" gives MRP160E030 for
                    ' both.
                    Select Case Me.pLendUnit
                        Case 2
                            Using exeClass010 As New MRP160E010(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked, pLendItem)
                                Return exeClass010.exeExcel()
                            End Using
                        Case 1
                            Using exeClass020 As New MRP160E020(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked, pLendItem)
                                Return exeClass020.exeExcel()
                            End Using
                        Case 0
                            Using exeClass030 As New MRP160E030(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked, pLendItem)
                                Return exeClass030.exeExcel()
                            End Using
                        Case Else
                            Return False
                    End Select

                Case Else

                    Return False

            End Select
        Catch ex As Exception
            ' Unlike the print handler, this method passes errors on to its caller.
            Throw
        End Try
    End Function

End Class
