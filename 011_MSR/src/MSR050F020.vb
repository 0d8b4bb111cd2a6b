' A form that runs one report or Excel export when a button is clicked, choosing it by the checked
' option and handing it the grid kept at construction and the rdo006MSR000F030 state. Each report
' receives makeWork, and after a successful run the flag is cleared so later runs are told not to
' rebuild work data. The Excel export tracks this with its own makeWorkExcel flag. The exeExcel
' override dispatches the Excel IDs set in the constructor to one of two export classes.
Imports System.Windows.Forms
Imports MRP
Imports TELREMEX

Partial Public Class MSR050F020
    Inherits MSR000F030

#Region "フィールド"

    '2013/10/28 ---------------------------------------- START
    Private makeWork As Boolean = True
    '2013/10/28 ---------------------------------------- E N D

    Private makeWorkExcel As Boolean = True
    ''' <summary>
    ''' Holds the rdo006MSR000F030 state from the last successful rdo024MSR000F030 report and starts
    ''' False. A mismatch with the current state forces makeWork back to True.
    ''' </summary>
    Private wrkPrivacy As Boolean

#End Region

#Region "初期処理"
    ''' <summary>
    ''' Keeps the caller's grid so the report and Excel classes can read it on later clicks. Also
    ''' registers the two IDs that exeExcel matches on, plus the CSV file name and the work-delete
    ''' key.
    ''' </summary>
    Public Sub New(ByVal pDgv As DataGridView)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' Excel出力押下時の処理のため、呼び出し元のオブジェクトを保持しておく。
        pDgvList = pDgv
        ' Excel実行ファイル名の設定
        ExcelID(0) = "MRP050E020"
        ExcelID(1) = "MRP050E030"
        CsvFile = "BT4KA0.CSV"
        DelWorkKey = clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP050

    End Sub

#End Region

#Region "イベント"

    ''' <summary>
    ''' レポート出力押下時の処理　
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベント情報</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btnPrt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn026MSR000F030.Click, btn027MSR000F030.Click

        log(clsSysMst.logLevel.DBG, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")

        ' Stays 0 unless chk001MSR050F020 is ticked for the rdo015MSR000F030 report. The other
        ' MRP050R020 options pass fixed values instead.
        Dim breakEnum As MRP050R020.ENUM_REPORT_BREAK = 0
        ' These integers are passed straight through as the MRP050R020 break argument for the
        ' rdo017, rdo018 and rdo019 options.
        Const C_ENUM_REPORT_BREAK As Int32 = 21
        Const H_ENUM_REPORT_BREAK As Int32 = 22
        Const K_ENUM_REPORT_BREAK As Int32 = 23

        Try
            ' Finally restores the default cursor whether the report succeeds or throws.
            Cursor = Cursors.WaitCursor

            'プレビューか否か
            ' 表中央のボタン
            Dim printFlg As Boolean = (sender.name = "btn027MSR000F030")

            ' printFlg is True only when the sender is btn027MSR000F030. Only the first checked
            ' option runs, and if none is checked nothing happens.
            Select Case True
                Case rdo014MSR000F030.Checked
                    ' Success clears the shared makeWork, so every later report on this form is
                    ' told not to rebuild, not just this one.
                    Using poMRP050R010 As New MRP050R010(Me, printFlg, pDgvList, getPrnTitle(rdo014MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If poMRP050R010.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case rdo015MSR000F030.Checked
                    If chk001MSR050F020.Checked Then
                        breakEnum = MRP050R020.ENUM_REPORT_BREAK.PATIENT_NO
                    End If
                    Using oMRP050R020 As New MRP050R020(Me, printFlg, pDgvList, getPrnTitle(rdo015MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, breakEnum)
                        If oMRP050R020.exeReport Then
                            makeWork = False
                        End If
                    End Using

                    '2014/03/18　追加実装　START
                Case rdo016MSR000F030.Checked
                    Using oMRP050R030 As New MRP050R030(Me, printFlg, pDgvList, getPrnTitle(rdo016MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If oMRP050R030.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case rdo017MSR000F030.Checked
                    ' The same MRP050R020 class serves rdo015 and these three options. They differ
                    ' only in the break value passed.
                    Using oMRP050R020 As New MRP050R020(Me, printFlg, pDgvList, getPrnTitle(rdo017MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, C_ENUM_REPORT_BREAK)
                        If oMRP050R020.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case rdo018MSR000F030.Checked
                    Using oMRP050R020 As New MRP050R020(Me, printFlg, pDgvList, getPrnTitle(rdo018MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, H_ENUM_REPORT_BREAK)
                        If oMRP050R020.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case rdo019MSR000F030.Checked
                    Using oMRP050R020 As New MRP050R020(Me, printFlg, pDgvList, getPrnTitle(rdo019MSR000F030.Text), rdo006MSR000F030.Checked, makeWork, K_ENUM_REPORT_BREAK)
                        If oMRP050R020.exeReport Then
                            makeWork = False
                        End If
                    End Using
                    '2014/03/18　追加実装　END

                Case rdo020MSR000F030.Checked
                    Using oMRP050R070 As New MRP050R070(Me, printFlg, pDgvList, getPrnTitle(rdo020MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If oMRP050R070.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case rdo021MSR000F030.Checked
                    Using oMRP050R080 As New MRP050R080(Me, printFlg, pDgvList, getPrnTitle(rdo021MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If oMRP050R080.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case rdo022MSR000F030.Checked
                    Using oMRP050R090 As New MRP050R090(Me, printFlg, pDgvList, getPrnTitle(rdo022MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If oMRP050R090.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case rdo023MSR000F030.Checked
                    Using oMRP050R100 As New MRP050R100(Me, printFlg, pDgvList, getPrnTitle(rdo023MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If oMRP050R100.exeReport Then
                            makeWork = False
                        End If
                    End Using
                Case rdo024MSR000F030.Checked

                    'プライバシーチェックボックスが変更された場合、レポートを作りなおす。
                    If wrkPrivacy <> rdo006MSR000F030.Checked Then
                        ' Example: run this report with the privacy option off, then tick it. The
                        ' saved False no longer matches, so the work data is remade.
                        makeWork = True
                    End If

                    Using oMRP050R110 As New MRP050R110(Me, printFlg, pDgvList, getPrnTitle(rdo024MSR000F030.Text), rdo006MSR000F030.Checked, makeWork)
                        If oMRP050R110.exeReport Then
                            makeWork = False
                            ' Saved only on success, so after a failed run the comparison still
                            ' uses the earlier value.
                            wrkPrivacy = rdo006MSR000F030.Checked
                        End If
                    End Using
                Case rdo025MSR000F030.Checked
                    ' Uses makeWorkExcel rather than makeWork, so report runs and this export
                    ' track their work data separately.
                    Using oMRP050E010 As New MRP050E010(Me, printFlg, pDgvList, getPrnTitle(rdo025MSR000F030.Text), rdo006MSR000F030.Checked, makeWorkExcel)
                        If oMRP050E010.exeExcel Then
                            makeWorkExcel = False
                        End If
                    End Using
            End Select

        Catch ex As Exception
            ' Any exception from building or running the chosen report goes to ErrorProc, and the
            ' cursor is still reset.
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "オーバーライド"

    ''' <summary>
    ''' Excel出力処理
    ''' </summary>
    ''' <param name="id">Excel実行ファイル名</param>
    ''' <param name="sheet">シート名</param>
    ''' <param name="template">テンプレートファイル名</param>
    ''' <returns>Excel出力実行結果「True：成功　False：失敗」</returns>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function exeExcel(ByVal id As String, ByVal sheet As String, ByVal template As String, Optional ByVal path As String = Nothing) As Boolean

        log(clsSysMst.logLevel.DBG, "exeExcel", "EXCEL出力 START")

        Try
            ' Returning inside Using still disposes the exporter after its result is taken.
            Select Case id
                ' 帳票別出力
                Case ExcelID(0)
                    Using oMRP050E020 As New MRP050E020(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        Return oMRP050E020.exeExcel()
                    End Using
                Case ExcelID(1)
                    Using oMRP050E030 As New MRP050E030(Me, pDgvList, template, sheet, path, rdo006MSR000F030.Checked)
                        Return oMRP050E030.exeExcel()
                    End Using
                ' An ID matching neither registered entry returns False without exporting
                ' anything.
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            ' Exceptions reach the caller unchanged.
            Throw
        End Try

    End Function

#End Region

End Class
