' Handles print, preview and Excel output for one list screen built on MSR000F030. The constructor
' stores the caller's grid and registers the Excel ID, CSV file name and work-delete key on the
' base class. The print handler and exeExcel both pass that grid and the rdo006 option state into
' the MRP080 report or Excel class. The makeWork flag is kept across clicks, so it is passed as
' True until a report run succeeds and as False after that.
Imports TELREMEX

Partial Public Class MSR080F020
    Inherits MSR.MSR000F030

    ''' <summary>
    ''' Starts True and is cleared after the first report whose exeReport returns True, so later
    ''' print or preview clicks on the same form instance pass False to the report.
    ''' </summary>
    Private makeWork As Boolean

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)

        Me.makeWork = True

        '画面デザイナー作成時の関数
        InitializeComponent()

        '将来的に、フォーム生成時の処理に追加
        MyBase.pDgvList = pDgv

        '========================================================
        '必要な場合以下パラメータを追加する
        '   １．ExcelID (EXCEL出力が必要な場合)
        '   ２．CsvFile (CSV出力が必要な場合)
        '========================================================
        MyBase.ExcelID(0) = "MRP080E010"
        MyBase.CsvFile = "BT4CS0.CSV"
        '追加
        MyBase.DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP080

    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 印刷ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click
        Me.log(clsSysMst.logLevel.NRM, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Both buttons share this handler; only btn027 yields True here, and any other sender
            ' (btn026) passes False to the report.
            Dim isPrtBtn As Boolean = sender.name = "btn027MSR000F030"

            ' Only the rdo014 choice has a report; with any other option checked the click only
            ' logs and toggles the cursor.
            Select Case True
                Case Me.rdo014MSR000F030.Checked
                    '治療処置情報一覧表
                    Using report As New MRP.MRP080R010(Me, _
                                                       isPrtBtn, _
                                                       Me.pDgvList, _
                                                       Me.getPrnTitle(Me.rdo014MSR000F030.Text), _
                                                       Me.rdo006MSR000F030.Checked, _
                                                       Me.makeWork)
                        ' The flag is cleared only on success, so a run that returns False leaves
                        ' makeWork True for the next attempt.
                        If report.exeReport Then
                            Me.makeWork = False
                        End If
                    End Using
                Case Else
            End Select

        Catch ex As Exception
            '想定外例外
            ErrorProc(ex, True)
        Finally
            ' Restored in Finally so the wait cursor is cleared even after ErrorProc has handled
            ' an exception.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' EXCEL出力処理をコールする
    ''' </summary>
    ''' <param name="id">観ID</param>
    ''' <param name="sheet">シート名</param>
    ''' <param name="template">テンプレートファイル名</param>
    ''' <param name="path">出力ファイルパス</param>
    ''' <returns>True:正常終了, False:異常終了</returns>
    ''' <remarks>呼び元：Base00010.exeExcel</remarks>
    Public Overrides Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean

        Me.log(clsSysMst.logLevel.NRM, "exeExcel", "EXCEL出力 START")

        Try
            Select Case True
                ' Only an id equal to ExcelID(0), set in the constructor, reaches the export; any
                ' other id falls through to return False.
                Case id = Me.ExcelID(0)
                    Using excelData As New MRP.MRP080E010(Me, Me.pDgvList, template, sheet, path, Me.rdo006MSR000F030.Checked)
                        Return excelData.exeExcel()
                    End Using
                Case Else

            End Select

            Return False

        Catch ex As Exception
            ' Exceptions go back to the caller unchanged; the Using block still disposes excelData
            ' on the way out.
            Throw

        End Try

    End Function


#End Region

End Class
