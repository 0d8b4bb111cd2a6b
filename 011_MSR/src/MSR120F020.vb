' Runs the delivery-information list screen. The constructor records the parent screen's grid, the
' Excel report ID, the CSV name and the work-table delete key. The two print buttons then pass
' that grid to the report class, along with a flag saying whether to build the work table. This
' screen keeps that flag and clears it after a successful report, so later clicks in the same
' screen pass False. exeExcel picks the Excel class by report ID and builds it from the same grid.
Option Explicit On

Imports DS = BRIVIVEL.BrivivelDataSource
'Imports BRIVIVEL = BRIVIVEL.BrivivelCommon.ErrorValueType
Imports MSG = BRIVIVEL.BrivivelCommon.MsgID
Imports WRD = BRIVIVEL.brivivelConstStr
Imports XRD = BRIVIVEL.brivivelConstDic
Imports EDT = BRIVIVEL.brivivelEdit
Imports TELREMEX

''' <summary>
''' 分娩情報一覧表画面
''' </summary>
''' <remarks></remarks>
Public Class MSR120F020

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ(オーバーロード)
    ''' </summary>
    ''' <param name="pDgv">DataGridView: 親帳票のDGV</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '親帳票のDGV
        Me.pDgvList = pDgv

        'EXCEL帳票ID設定
        Me.ExcelID(0) = "MRP120E010"

        'CSV定義
        Me.CsvFile = "BT4BB0.CSV"

        '削除ワークテーブル区分
        Me.DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP120

    End Sub
#End Region

#Region "フィールド"

    ''' <summary>
    ''' ワークテーブル作成フラグ
    ''' </summary>
    ''' <remarks>帳票呼び出し元(本画面)で保持し、各メソッドに渡す</remarks>
    Private makeWork As Boolean = True

#End Region

    ''' <summary>
    ''' ボタンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPrt_Click(sender As Object, e As System.EventArgs) _
            Handles btn026MSR000F030.Click, btn027MSR000F030.Click

        Call log(clsSysMst.logLevel.DBG, _
                 System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                 "印刷プレビューボタンクリックイベント START")

        Try
            'カーソル
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            Dim printFlg As Boolean

            ' sender.name is resolved late-bound; only btn027MSR000F030 sets printFlg to True, and
            ' btn026MSR000F030 leaves it False.
            If sender.name = "btn027MSR000F030" Then
                printFlg = True
            Else
                printFlg = False
            End If

            'MRP120 帳票生成クラスのオブジェクト生成
            If True = rdo014MSR000F030.Checked Then '分娩情報一覧表
                ' The Using block disposes the report object even if exeReport throws. The last
                ' argument is the current work-table flag held by this screen.
                Using oMRP120R010 = New MRP.MRP120R010(Me, _
                                                       printFlg, _
                                                       Me.pDgvList, _
                                                       getPrnTitle(rdo014MSR000F030.Text), _
                                                       rdo006MSR000F030.Checked, _
                                                       makeWork)

                    ' Only a True result clears makeWork; a False result or an exception leaves it
                    ' True, so the next click again asks for the work table.
                    If oMRP120R010.exeReport = True Then
                        'ワークテーブル作成フラグ
                        makeWork = False
                    End If
                End Using
            Else
                'EXCEL出力
            End If

        Catch ex As Exception
            ' The exception goes to ErrorProc instead of propagating, so the click handler ends
            ' normally, and Finally restores the cursor in both cases.
            ErrorProc(ex, True)

        Finally
            'カーソル
            Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' EXCEL出力
    ''' </summary>
    ''' <param name="id">帳票ID(出力順)</param>
    ''' <param name="sheet">シート名</param>
    ''' <param name="template">テンプレート名</param>
    ''' <param name="path">出力パス</param>
    ''' <returns>処理結果</returns>
    ''' <remarks></remarks>
    Public Overrides Function exeExcel(id As String, sheet As String, template As String, Optional path As String = Nothing) As Boolean

        Call log(clsSysMst.logLevel.NRM, _
                 System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                 "EXCEL出力 START")

        Try
            'ID別に処理を分岐
            Select Case True

                ' ExcelID(0) is set to MRP120E010 in the constructor, so only that ID reaches the
                ' Excel class. The Return inside Using still disposes the object.
                Case id = ExcelID(0)            '一覧表（日付順）

                    'EXCEL生成クラスのオブジェクト生成
                    Using oMRP120E010 = New MRP.MRP120E010(Me, _
                                                           Me.pDgvList, _
                                                           template, _
                                                           sheet, _
                                                           path, _
                                                           rdo006MSR000F030.Checked)

                        'EXCEL生成処理
                        Return oMRP120E010.exeExcel

                    End Using

            End Select

            ' Any other ID falls through to here and yields False without building any Excel
            ' object.
            Return False

        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace and leaves handling to the
            ' caller.
            Throw
        End Try

    End Function

End Class
