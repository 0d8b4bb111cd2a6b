' Prints one of two reports or exports Excel for the rows of a grid handed in by the caller. The
' constructor stores that grid and the export settings, the print handler picks a report from the
' checked radio button, and exeExcel runs the export when the requested ID matches. The makeWork
' flag is shared across print clicks.
Imports MRP
Imports TELREMEX

''' <summary>
'''  ﾎﾟｽﾄｸｴﾘ用シート印刷・ＥＸＣＥＬ出力共通画面クラス(MSR070F020)
''' </summary>
Partial Public Class MSR070F020
    Inherits MSR000F030

    ''' <summary>
    ''' Starts True and becomes False after any report's exeReport returns True. Later reports of
    ''' either type then receive False, and this class never sets it back to True.
    ''' </summary>
    Dim makeWork As Boolean = True

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Public Sub New(pDgv As DataGridView)
        MyBase.New()

        InitializeComponent()

        ''データグリッドビューの設定
        Me.pDgvList = pDgv

        '' EXCEL 出力ID
        Me.ExcelID(0) = "MRP070E010"
        Me.CsvFile = "BT4SJ0.CSV"
        Me.DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP070

    End Sub


    ''' <summary>
    ''' 印刷ボタンクリックイベント処理
    ''' </summary>
    Private Sub btnPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn027MSR000F030.Click, btn026MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            Me.Cursor = Cursors.WaitCursor

            '処理モード設定：印刷(F11)の場合はTrueを設定
            Dim printFlg As Boolean = sender.name = "btn027MSR000F030"

            ' Runs the first branch whose radio button is checked, so with neither checked nothing
            ' is printed.
            Select Case True
                Case rdo014MSR000F030.Checked
                    Using rpt014 As New MRP.MRP070R010(Me, printFlg, pDgvList, getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If rpt014.exeReport Then
                            makeWork = False
                        End If
                    End Using

                Case rdo015MSR000F030.Checked
                    Using rpt015 As New MRP.MRP070R020(Me, printFlg, pDgvList, getPrnTitle(rdo015MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If rpt015.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case Else
            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Placed in Finally so the cursor is restored even when a report throws.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Excel出力処理
    ''' </summary>
    ''' <param name="id">Excel出力ID</param>
    ''' <param name="sheet">シート名</param>
    ''' <param name="template">テンプレート</param>
    Public Overrides Function exeExcel(id As String, sheet As String, template As String, Optional path As String = Nothing) As Boolean

        log(clsSysMst.logLevel.DBG, "exeExcel", "EXCEL出力 START")

        Try
            Select Case True

                ' Compares True with the comparison result, so this branch runs only when id
                ' equals ExcelID(0), "MRP070E010".
                Case Is = (id = Me.ExcelID(0))


                    Using xls As New MRP.MRP070E010(Me, Me.pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        exeExcel = xls.exeExcel

                    End Using
                Case Else

            End Select

            ' When id does not match, exeExcel is never assigned and the Boolean default, False,
            ' is returned.
            Return exeExcel

        Catch ex As Exception
            ' Rethrows so the caller handles the error, unlike the print handler, which passes it
            ' to ErrorProc itself.
            Throw
        End Try

    End Function

End Class
