' Shows, for the grid passed in, a screen that previews, prints or exports to Excel a list report
' of supplementary item 1 entries, split into pages of 44 rows. On load it counts the non-blank
' item names to decide how many of the three page radio buttons to show and how to label them. The
' print handler passes the chosen page number and the makeWork flag to MRP100R010. After a
' successful run the flag is cleared, so output of the same page again reuses the work data, and
' choosing a different page sets it again. exeExcel hands export to MRP100E010 when the requested
' id matches ExcelID(0).
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst
Imports TELREMEX.frmBase
Imports MSR.MSR000F030
Imports MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK
Imports MRP.MRP100R010
Imports MRP.MRP100E010

Public Class MSR100F020
    Inherits MSR000F030

    ''' <summary>
    ''' Stays True until a report for the page in wrkPage succeeds; it tells MRP100R010 whether to
    ''' rebuild its work data.
    ''' </summary>
    Private makeWork As Boolean = True  '作表フラグ
    ''' <summary>
    ''' Starts at 0, so the first click on any page sets makeWork.
    ''' </summary>
    Private wrkPage As Integer          'テンプレート
    Const CST_PAGE_ROW_CNT As Integer = 44 '1ページ当たりの件数

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pDgv As System.Windows.Forms.DataGridView)
        Call InitializeComponent()

        ' Kept for passing on to MRP100R010 and MRP100E010.
        pDgvList = pDgv

        '帳票出力のIDを設定する
        ExcelID(0) = "MRP100E010"

        '作業用ファイル出力
        CsvFile = "BT4HSK1.CSV"

        '削除キー設定
        DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP100

    End Sub


    ''' <summary>
    ''' Form_Load処理
    ''' </summary>
    Private Sub MSR100F020_Load(sender As Object, e As EventArgs) Handles Me.Load

        'この画面が既に破棄されている場合は終了
        If Me.IsDisposed Then Exit Sub

        log(logLevel.NRM, "MSR100F020_Load", "フォームロード START")

        Dim IntPage As Integer = 0
        Dim IntCnt As Integer = 0

        Try
            '1ページ当たりの件数から何ページ必要かを計算
            IntPage = CInt(Math.Ceiling(Me.getItemCnt / CST_PAGE_ROW_CNT))
            ''表示するラジオボタンを作る
            Dim g As System.Windows.Forms.RadioButton() = New System.Windows.Forms.RadioButton() _
                {rdo014MSR000F030, rdo015MSR000F030, rdo016MSR000F030}
            For Each rdo As System.Windows.Forms.RadioButton In g
                ' Worked example: 100 items gives Ceiling(100/44) = 3 pages and labels (1/3),
                ' (2/3), (3/3). 30 items gives 1 page with a plain label. 0 items disables both
                ' output buttons and shows no radio button.
                If IntPage = 0 Then
                    btn026MSR000F030.Enabled = False
                    btn027MSR000F030.Enabled = False
                    Exit For
                End If
                rdo.Visible = True
                IntCnt = IntCnt + 1
                If IntPage <= 1 Then
                    rdo.Text = "補足項目１情報一覧表"
                Else
                    rdo.Text = "補足項目１情報一覧表(" & CStr(IntCnt) & "/" & CStr(IntPage) & ")"
                End If
                ' The loop ends at the page count or after the third button, whichever comes
                ' first.
                If IntCnt = IntPage Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' A failure here, including one rethrown by getItemCnt, is reported and the screen is
            ' canceled.
            ErrorProc(ex, True) 'エラー処理
            CancelProc()        'キャンセル処理
        End Try

    End Sub

    ''' <summary>
    ''' 印刷ボタンクリックイベント
    ''' </summary>
    Private Sub btnPrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click
        Dim printFlg As Boolean

        log(logLevel.NRM, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Both buttons share this handler; only btn027MSR000F030 runs it as a print.
            printFlg = (sender.name = "btn027MSR000F030")

            ' Runs the branch of the first checked page button; if none is checked, nothing is
            ' output.
            Select Case True
                Case rdo014MSR000F030.Checked
                    ' makeWork is forced on only when the page changes. Otherwise it keeps the
                    ' result of the last run.
                    If wrkPage <> 1 Then
                        makeWork = True '作表フラグ
                        wrkPage = 1     '選択したテンプレート
                    End If


                    ' The last argument is the page number (1 to 3). The rdo006MSR000F030 state is
                    ' passed as a report option.
                    Using MRP100R010 = New MRP.MRP100R010(Me, printFlg, pDgvList, getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, 1)
                        ' The flag is cleared only when exeReport returns True, so a failed run
                        ' rebuilds the work data next time.
                        If MRP100R010.exeReport Then
                            makeWork = False    '作表フラグ
                        End If
                    End Using
                Case rdo015MSR000F030.Checked
                    If wrkPage <> 2 Then
                        makeWork = True '作表フラグ
                        wrkPage = 2     '選択したテンプレート
                    End If

                    Using MRP100R010 = New MRP.MRP100R010(Me, printFlg, pDgvList, getPrnTitle(rdo015MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, 2)
                        If MRP100R010.exeReport Then
                            makeWork = False    '作表フラグ
                        End If
                    End Using
                Case rdo016MSR000F030.Checked
                    If wrkPage <> 3 Then
                        makeWork = True '作表フラグ
                        wrkPage = 3     '選択したテンプレート
                    End If
                    Using MRP100R010 = New MRP.MRP100R010(Me, printFlg, pDgvList, getPrnTitle(rdo016MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, 3)
                        If MRP100R010.exeReport Then
                            makeWork = False    '作表フラグ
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
    ''' 補足項目１項目マスタの件数取得
    ''' </summary>
    Private Function getItemCnt() As Integer
        log(logLevel.DBG, "getItemCnt", "補足項目１項目マスタ件数取得 START")

        Try
            Using DB = New TELREMEX.clsDB(ctlConfigData, False)

                Using dtCnt = New DataTable
                    ' COUNT skips NULL names, and the WHERE clause skips empty ones.
                    Call DB.setSQLDa(" SELECT  COUNT(ITEM_NM) AS ITEM_CNT " & _
                                     " FROM MTM_ASST1_ITM" & _
                                     " WHERE ITEM_NM<> ''", False)
                    Call DB.execQueryDa(dtCnt)
                    If dtCnt IsNot Nothing Then
                        ' If dtCnt is Nothing, the function returns the Integer default of 0.
                        getItemCnt = CInt(dtCnt.Rows(0)("ITEM_CNT"))
                        Exit Function
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' The exception is rethrown, so the caller's handler deals with it.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Excel出力ボタン処理
    ''' </summary>
    Public Overrides Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean
        ' This False is returned when id matches no known report ID.
        exeExcel = False
        log(logLevel.DBG, "exeExcel", "EXCEL出力 START")

        Try
            Select Case True
                Case id = ExcelID(0)
                    Using wrkMRP100E010 = New MRP.MRP100E010(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        Return wrkMRP100E010.exeExcel()
                    End Using
            End Select
            Return exeExcel

        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
