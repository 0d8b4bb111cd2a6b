' Prints lending-transfer reports and exports them to Excel, building on the MSR000F030 form and
' taking the list grid, lend item and lend unit from its caller. The constructor picks ExcelID(0)
' and CsvFile by lend unit. Later, exeExcel accepts only a request whose id equals that ExcelID(0)
' and hands it to MRP170E010, E020 or E030, again chosen by lend unit. btnPrt_Click picks one of
' the report classes MRP170R010 to R050 from the checked report radio button and passes each one
' the shared makeWork flag. makeWork starts True and is cleared by the first report whose
' exeReport returns True, or when the form closes.
Option Explicit On

Imports TELREMEX
Imports TELREMEX.frmBase
Imports TELREMEX.clsSysMst
Imports XCM.clsComFnc
Imports MRP

''' <summary>
''' Members used but not declared here, such as pDgvList, ExcelID, CsvFile, DelWorkKey and the rdo
''' and btn controls, come from the base form or the designer part of this class.
''' </summary>
Public Class MSR170F020
    Inherits MSR000F030

    '------------------------------------------------------------------------------------------
    '   機能　　: 初期処理
    '   返り値　: なし
    '   機能説明:
    '   備　考　:
    '------------------------------------------------------------------------------------------
    Public Sub New(ByVal pDgv As DataGridView,
                   ByVal pLendItem As String,
                   ByVal pLendUnit As String)
        ' The base form is built first and this form's designer code runs next; the arguments are
        ' stored only after that and are read by the lend unit switch below, btnPrt_Click and
        ' exeExcel.
        MyBase.New()

        'デザイナのメソッドコール
        Call Me.InitializeComponent()

        '一覧グリッドを取得
        Me.pDgvList = pDgv
        Me.pDgvList = pDgv

        '引数を取得
        Me.pLendUnit = pLendUnit
        Me.pLendItem = pLendItem


        '-----------------------------------------------------------
        '個別設定部
        '-----------------------------------------------------------
        Select Case Me.pLendUnit
            '部門→病棟へ移動
            Case 2
                '順正に変更 20210401
                '外来が非表示にならないため変更 20210707
                Me.ExcelID(0) = "MRP170E010"
                ' pLendUnit is a String compared with Integer cases, so Visual Basic converts it
                ' to a number: "2" takes this branch, and a non-numeric string makes the
                ' conversion fail.
                Me.CsvFile = "BT4KD0.CSV"
                ' Only this mode hides the rdo021 option, so the user is not offered the
                ' MRP170R050 branch of btnPrt_Click here.
                Me.rdo021MSR000F030.Visible = False
                '外来→部門へ移動
            Case 1
                '順正に変更 20210401
                Me.ExcelID(0) = "MRP170E020"
                Me.CsvFile = "BT4KD1.CSV"
                '委託業者→外来へ移動
            Case 0
                '順正に変更 20210401
                Me.ExcelID(0) = "MRP170E030"
                ' A value other than 0, 1 or 2 matches no case and leaves ExcelID(0) and CsvFile
                ' as they were, so exeExcel then compares against that existing value.
                Me.CsvFile = "BT4KD2.CSV"
        End Select

        ' Unlike ExcelID(0) and CsvFile, DelWorkKey is the same for every lend unit.
        Me.DelWorkKey = MRP.clsMRPCOMMON.ENUM_SQL_DEL_WORK.MRP170
    End Sub

    ''' <summary>
    ''' Every report constructor in btnPrt_Click receives this flag. It stays True until a report's
    ''' exeReport returns True or the form starts closing, so later reports from the same open form
    ''' receive False.
    ''' </summary>
    Private makeWork As Boolean = True

    Private Sub MSR170F020_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(logLevel.DBG, "MSR170F020_FormClosing", "フォームクローズ START")
        Try
        Finally
            ' Clearing makeWork in Finally happens however closing proceeds; the Try has no body,
            ' so logging and this assignment are all the handler does.
            Me.makeWork = False
        End Try
    End Sub

    ''' <summary>印刷プレビュークリックイベント処理</summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">発生イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub btnPrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn027MSR000F030.Click, btn026MSR000F030.Click
        Call log(clsSysMst.logLevel.DBG, "btnPrt_Click", "印刷プレビューボタンクリックイベント START")
        Try
            ' The outer Finally resets the wait cursor, so it returns to default even when
            ' ErrorProc handles an exception.
            Me.Cursor = Cursors.WaitCursor

            'クリックされたボタンがプレビューの場合Trueを設定
            Dim printFlg As Boolean = (sender.name = "btn027MSR000F030")

            '-----------------------------------------------------------
            '個別設定部
            '-----------------------------------------------------------
            Select Case True
                ' printFlg is True for btn027MSR000F030 and False for btn026MSR000F030, with
                ' sender.name resolved at run time on the Object. Select Case True takes the first
                ' checked radio button in this order; if none of them is checked, no report is
                ' built.
                Case rdo014MSR000F030.Checked
                    '印刷処理
                    Dim oReport As New MRP170R010(Me,
                                                  printFlg,
                                                  Me.pDgvList,
                                                  Me.getPrnTitle(rdo014MSR000F030.Text),
                                                  rdo006MSR000F030.Checked,
                                                  Me.makeWork,
                                                  Me.pLendItem,                 '貸出管理項目
                                                  Me.pLendUnit)                 '貸出単位
                    Try
                        ' makeWork is read when oReport is constructed, so this report gets the
                        ' current value. Only a True result clears it, so after a False result the
                        ' next report is still given True.
                        If oReport.exeReport Then makeWork = False
                    Finally
                        ' Dispose runs in Finally even if exeReport throws, and the exception then
                        ' reaches the outer Catch; each report branch below follows the same
                        ' pattern.
                        If (oReport IsNot Nothing) Then oReport.Dispose()
                    End Try

                Case rdo015MSR000F030.Checked
                    '印刷処理
                    Dim oReport As New MRP170R020(Me,
                                                  printFlg,
                                                  Me.pDgvList,
                                                  Me.getPrnTitle(rdo015MSR000F030.Text),
                                                  rdo006MSR000F030.Checked,
                                                  Me.makeWork,
                                                  Me.pLendItem,                 '貸出管理項目
                                                  Me.pLendUnit)                 '貸出単位
                    Try
                        If oReport.exeReport Then makeWork = False
                    Finally
                        If (oReport IsNot Nothing) Then oReport.Dispose()
                    End Try

                Case rdo016MSR000F030.Checked
                    '印刷処理
                    Dim oReport As New MRP170R030(Me,
                                                  printFlg,
                                                  Me.pDgvList,
                                                  Me.getPrnTitle(rdo016MSR000F030.Text),
                                                  rdo006MSR000F030.Checked,
                                                  Me.makeWork,
                                                  Me.pLendItem,                 '貸出管理項目
                                                  Me.pLendUnit)                 '貸出単位
                    Try
                        If oReport.exeReport Then makeWork = False
                    Finally
                        If (oReport IsNot Nothing) Then oReport.Dispose()
                    End Try

                Case rdo020MSR000F030.Checked
                    '印刷処理
                    Dim oReport As New MRP170R040(Me,
                                                  printFlg,
                                                  Me.pDgvList,
                                                  Me.getPrnTitle(rdo020MSR000F030.Text),
                                                  rdo006MSR000F030.Checked,
                                                  Me.makeWork,
                                                  Me.pLendItem,                 '貸出管理項目
                                                  Me.pLendUnit)                 '貸出単位
                    Try
                        If oReport.exeReport Then makeWork = False
                    Finally
                        If (oReport IsNot Nothing) Then oReport.Dispose()
                    End Try

                Case rdo021MSR000F030.Checked
                    '印刷処理
                    Dim oReport As New MRP170R050(Me,
                                                  printFlg,
                                                  Me.pDgvList,
                                                  Me.getPrnTitle(rdo021MSR000F030.Text),
                                                  rdo006MSR000F030.Checked,
                                                  Me.makeWork,
                                                  Me.pLendItem,                 '貸出管理項目
                                                  Me.pLendUnit)                 '貸出単位
                    Try
                        If oReport.exeReport Then makeWork = False
                    Finally
                        If (oReport IsNot Nothing) Then oReport.Dispose()
                    End Try

            End Select

        Catch ex As Exception
            ' Any exception from building or running a report ends here instead of propagating out
            ' of the click handler.
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns the Excel object's result for a matching id, otherwise False, and rethrows
    ''' exceptions; sheet, template and path are passed through unchanged, with path defaulting to
    ''' Nothing.
    ''' </summary>
    Public Overrides Function exeExcel(id As String, sheet As String, template As String, Optional path As String = Nothing) As Boolean
        log(clsSysMst.logLevel.NRM, "exeExcel", "EXCEL出力 START")
        Try
            ' blnRet is always True, so the Select Case below works as an If on whether id equals
            ' ExcelID(0).
            Dim blnRet As Boolean = True
            '-----------------------------------------------------------
            '共通設定部
            '-----------------------------------------------------------
            Select Case blnRet
                ' For example, with lend unit 1 the constructor set ExcelID(0) to "MRP170E020", so
                ' an id of "MRP170E010" falls to Case Else and returns False.
                Case (id = Me.ExcelID(0))
                    '-----------------------------------------------------------
                    '個別設定部
                    '-----------------------------------------------------------
                    Select Case pLendUnit
                        '部門→病棟へ移動
                        Case clsConst.Enum_LendUnit.Each_Patient
                            ' pLendUnit is matched here against clsConst.Enum_LendUnit members
                            ' rather than the literals 0 to 2 used in the constructor. If it
                            ' matches none of the three, exeExcel is never assigned and the
                            ' function returns False.
                            Dim oExcel As New MRP170E010(Me, Me.pDgvList, template, sheet, path,
                                                         rdo006MSR000F030.Checked,
                                                         Me.pLendItem)          '貸出管理項目
                            Try
                                ' The export's result becomes this function's return value;
                                ' Dispose in Finally runs before it is returned and also when
                                ' exeExcel throws.
                                exeExcel = oExcel.exeExcel
                            Finally
                                If (oExcel IsNot Nothing) Then oExcel.Dispose()
                            End Try
                            '外来→部門へ移動
                        Case clsConst.Enum_LendUnit.Each_Hosp
                            Dim oExcel As New MRP170E020(Me, Me.pDgvList, template, sheet, path,
                                                         rdo006MSR000F030.Checked,
                                                         Me.pLendItem)          '貸出管理項目
                            Try
                                exeExcel = oExcel.exeExcel
                            Finally
                                If (oExcel IsNot Nothing) Then oExcel.Dispose()
                            End Try
                            '委託業者→外来へ移動
                        Case clsConst.Enum_LendUnit.Each_Dept
                            Dim oExcel As New MRP170E030(Me, Me.pDgvList, template, sheet, path,
                                                         rdo006MSR000F030.Checked,
                                                         Me.pLendItem)          '貸出管理項目
                            Try
                                exeExcel = oExcel.exeExcel
                            Finally
                                If (oExcel IsNot Nothing) Then oExcel.Dispose()
                            End Try
                    End Select

                Case Else
                    ' Any id other than ExcelID(0) is refused without creating an Excel object.
                    Return False
            End Select

        Catch ex As Exception
            ' Throw keeps the original stack trace and leaves handling to the caller, unlike
            ' btnPrt_Click, which reports errors itself through ErrorProc.
            Throw
        End Try

    End Function
End Class
