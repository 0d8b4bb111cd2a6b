' Drives a form that prints an inspection-information list and exports it to Excel, both built
' from the grid passed to the constructor. The print handler hands the report the grid, a title,
' one option button's state and a work-data flag, and clears the flag after a successful report.
' The export override runs the Excel writer only when the requested ID matches the one registered
' in the constructor.
Imports TELREMEX
Partial Public Class MSR090F020
    Inherits MSR.MSR000F030
    ''' <summary>
    ''' True until the first successful report, so the search work data is built on the first print
    ''' and reused by later prints from the same form.
    ''' </summary>
    Private makeWork As Boolean = True			'印刷時に検索WK作成

#Region "コンストラクタ"
    ''' <summary>
    ''' Con:コンストラクタ
    ''' </summary>
    ''' <param name="pDgv"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        pDgvList = pDgv
        ' Only slot 0 is filled here, and exeExcel compares incoming IDs against this value.
        ExcelID(0) = "MRP090E010"
        CsvFile = "BT4KS0.CSV"
        DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP090
    End Sub
#End Region

    ''' <summary>
    ''' 0-2：印刷プレビュー処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Overloads Sub btnPrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click
        log(clsSysMst.logLevel.NRM, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Both buttons share this handler, and only the btn027 click sets printFlg.
            Dim printFlg = (sender.name = "btn027MSR000F030")
            Select Case True
                Case rdo014MSR000F030.Checked
                    '検査情報一覧表出力*******************************************************************
                    Using MRP090R010 As New MRP.MRP090R010(Me, printFlg, pDgvList, getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        ' If exeReport returns False, makeWork stays True, so the next print tries
                        ' to build the work data again.
                        If MRP090R010.exeReport Then
                            makeWork = False
                        End If
                    End Using
            End Select
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Overload: EXCEL出力
    ''' </summary>
    ''' <param name="id"></param>
    ''' <param name="sheet"></param>
    ''' <param name="template"></param>
    ''' <param name="path"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean
        log(clsSysMst.logLevel.DBG, "exeExcel", "EXCEL出力 START")
        Try
            Select Case True
                Case id = ExcelID(0)
                    Using MRP090E010 As New MRP.MRP090E010(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        Return MRP090E010.exeExcel
                    End Using
            End Select
            ' Reached for any ID other than ExcelID(0), and Nothing converts to False for the
            ' Boolean result.
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
