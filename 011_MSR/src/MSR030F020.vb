' Prints, previews or exports to Excel one of three reports built from the grid passed in, with
' the report chosen by radio buttons. The constructor stores the grid and search number and sets
' the Excel id, CSV name and work-table key for inherited members to use. The makeWork flags
' record whether work data still has to be built, and each successful report run clears the flags
' it used. Closing the form resets these fields.
Imports MRP
Imports TELREMEX.clsSysMst
Imports XCM.clsXImage
Imports MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK

Public Class MSR030F020

#Region "変数"
    '検索区分
    Private pSearchNo As Integer
    ''' <summary>
    ''' Index 0 goes to all three reports and index 1 only to the third. Both start True, so the
    ''' first run of each builds its work data.
    ''' </summary>
    Private makeWork() As Boolean = {True, True}
#End Region


#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pDgv"></param>
    ''' <param name="pSearchNo"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView, ByVal pSearchNo As Integer)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Me.pDgvList = pDgv
        Me.pSearchNo = pSearchNo

        ' exeExcel acts only on an id equal to this entry and returns False for any other id.
        Me.ExcelID(0) = "MRP030E010"
        Me.CsvFile = "BT4KJ0.CSV"
        Me.DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP030

    End Sub
#End Region

    Private Sub MSR030F020_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'ログ出力
        log(logLevel.NRM, "MSR030F020_FormClosing", "フォームクローズ START")

        Try

        Finally
            pSearchNo = Nothing
            makeWork = Nothing
        End Try
    End Sub

#Region "コントロールイベント"
    ''' <summary>
    '''  btnPrtクリックイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Overloads Sub btnPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click
        'ログ出力
        log(logLevel.NRM, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            '処理中カーソル表示
            Me.Cursor = Cursors.WaitCursor

            ' Both buttons share this handler. Only btn027MSR000F030 passes True, and the other
            ' button passes False.
            Dim printFlg As Boolean = sender.name = "btn027MSR000F030"

            '   別画面でPreViewを呼び出し
            Select Case True
                Case rdo014MSR000F030.Checked
                    '患者基本情報一覧表印刷
                    Using report = New MRP030R010(Me, printFlg, pDgvList, getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If report.exeReport() Then
                            makeWork(0) = False
                        End If
                    End Using
                Case rdo015MSR000F030.Checked
                    '患者基本情報一覧表印刷
                    Using report = New MRP030R020(Me, printFlg, pDgvList, getPrnTitle(rdo015MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0))
                        If report.exeReport() Then
                            makeWork(0) = False
                        End If
                    End Using
                Case rdo016MSR000F030.Checked
                    ' If MRP030R010 has already succeeded, makeWork(0) is False but makeWork(1) is
                    ' still True. This report then builds only its second work set, and a success
                    ' clears both flags.
                    Using report = New MRP030R030(Me, printFlg, pDgvList, getPrnTitle(rdo016MSR000F030.Text), rdo006MSR000F030.Checked, makeWork(0), makeWork(1), pSearchNo)
                        If report.exeReport() Then
                            makeWork(0) = False
                            makeWork(1) = False
                        End If
                    End Using
            End Select

        Catch ex As Exception
            ' The Finally block restores the cursor whether the report succeeds or fails.
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' EXCEL出力処理
    ''' </summary>
    ''' <param name="id"></param>
    ''' <param name="sheet"></param>
    ''' <param name="template"></param>
    ''' <param name="path"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function exeExcel(id As String, sheet As String, template As String, Optional path As String = Nothing) As Boolean
        Me.log(logLevel.NRM, "exeExcel", "EXCEL出力 START")

        Try
            Select Case True
                Case id = ExcelID(0)
                    ' The same rdo006MSR000F030 option that the reports receive is passed here.
                    Using Report = New MRP.MRP030E010(Me, Me.pDgvList, template, sheet, path, rdo006MSR000F030.Checked)

                        Return Report.exeExcel()
                    End Using
                Case Else
            End Select

            Return False
        Catch ex As Exception
            ' Errors go back to the caller unchanged, unlike the click handler, which reports them
            ' through ErrorProc.
            Throw
        End Try
    End Function

End Class
