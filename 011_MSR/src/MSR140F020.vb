Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsExcel
Imports System.IO
Imports MRP.clsMRPCOMMON

''' <summary>
''' 救命救急一覧
''' </summary>
''' <remarks></remarks>
Public Class MSR140F020
    Inherits MSR.MSR000F030
    '''<summary>印刷作成済みフラグ</summary>
    Dim makeWork As Boolean = True

    ''' <summary>
    ''' フォームの初期化
    ''' </summary>
    ''' <param name="pDgv">表示されているデータグリッド</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        pDgvList = pDgv

        'EXCEL出力機能
        ExcelID(0) = "MRP140E010"

        'CSVファイル出力機能
        CsvFile = "BT4ICU0.CSV"

        '削除条件を設定
        DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP140
    End Sub

#Region " イベント処理 "
    '''<summary>
    ''' 印刷プレビューボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントの引数</param>
    ''' <remarks></remarks>
    Private Sub btnPrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                           Handles btn026MSR000F030.Click, btn027MSR000F030.Click

        log(logLevel.NRM, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        Try
            'マウスポインタの設定
            Cursor = Cursors.WaitCursor

            'ボタンにより動作を分岐
            Dim printFlg As Boolean = (sender.name = "btn027MSR000F030")   'プレビューか直接印刷かの判定に使用する

            '帳票の選択
            Select Case True
                Case rdo014MSR000F030.Checked   '救命救急情報一覧
                    ' printFlg is True only for btn027MSR000F030, matched by control name, so
                    ' renaming that button changes the mode silently.
                    Using prt As New MRP.MRP140R010(Me, printFlg, pDgvList, _
                                                    getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        '印刷を実行
                        If prt.exeReport Then
                            ' Cleared only after a successful print, so later clicks reuse the
                            ' work data already built; a failed print leaves it True and the next
                            ' click builds it again.
                            makeWork = False
                        End If
                    End Using
            End Select
        Catch ex As Exception
            'エラー
            ErrorProc(ex, True)
        Finally
            'マウスポインタの設定
            Cursor = Cursors.Default
        End Try
    End Sub

    '''<summary>
    ''' EXCEL出力実行処理
    ''' </summary>
    ''' <param name="id">実行するTAG(Button)ID名称(Excel出力名)</param>
    ''' <param name="sheet">出力シート名</param>
    ''' <param name="template">ベースとなるテンプレート</param>
    ''' <param name="path">出力パス</param>
    ''' <returns>True:成功</returns>
    ''' <remarks></remarks>
    Public Overrides Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean

        log(logLevel.DBG, "exeExcel", "EXCEL出力 START")

        Try
            Select Case True
                ' Only the ID set in the constructor is handled; any other ID returns False.
                Case id = ExcelID(0)    '救命救急情報一覧表
                    Using excl As New MRP.MRP140E010(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        ' The Using block still disposes the exporter when returning from inside
                        ' it.
                        Return excl.exeExcel()
                    End Using
            End Select

            ''ここまで来たら失敗
            Return False

        Catch ex As Exception
            ' Rethrown so the caller handles export errors, unlike the print path, which reports
            ' them itself.
            Throw
        End Try
    End Function
#End Region


End Class
