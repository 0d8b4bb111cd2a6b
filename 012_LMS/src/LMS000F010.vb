''' <summary>
''' 貸出管理マスタ画面の基底フォーム（見出し・プレビュー/印刷/保存/削除/閉じる）。
''' 各画面(LMS020F010～LMS080F010)が使う部品から書き起こしたもの。XMS000F010 と同じ約束。
''' </summary>
Partial Public Class LMS000F010
    Inherits TELREMEX.frmBase

    ''' <summary>
    ''' The default text matches the DefaultValue attribute below, so the designer stores only a
    ''' title that differs from it.
    ''' </summary>
    Private _title As String = "処理名称"

    <System.ComponentModel.Browsable(True), _
     System.ComponentModel.DefaultValue("処理名称"), _
     System.ComponentModel.Category("カスタムプロパティ")> _
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            ' An empty title falls back to the default text instead of leaving the label blank.
            If value.Length = 0 Then value = "処理名称"
            _title = value
            lbl002LMS000F010.Text = _title
            ' The picture box copies the label's size and sits 3 pixels right of and below it. It
            ' is reset on every title change so the two stay matched.
            pct003LMS000F010.Size = lbl002LMS000F010.Size
            pct003LMS000F010.Location = New Point(lbl002LMS000F010.Location.X + 3, lbl002LMS000F010.Location.Y + 3)
        End Set
    End Property

    Protected cliCom As BRIVIVEL.clsCom = Nothing                   '初期処理クラス
    Protected pRepId As BRIVIVEL.clsReportMastFunc.Enum_ReportId    '帳票ＩＤ

    '終了処理
    Public Overridable Sub EndProc()
        log(TELREMEX.clsSysMst.logLevel.NRM, "EndProc", "終了処理 START")
        ' With validation off, a control that fails its Validating check cannot hold the form open
        ' during Close.
        Me.AutoValidate = Windows.Forms.AutoValidate.Disable
        Me.Close()
    End Sub

    '画面開設中止
    Protected Sub CancelProc()
        log(TELREMEX.clsSysMst.logLevel.NRM, "CancelProc", "画面開設中止 Start")
        Try
            ' The owner is told of the cancel only when it is a frmBase. The Finally closes this
            ' form even if that call throws.
            If TypeOf Me.Owner Is TELREMEX.frmBase Then CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
        Finally
            EndProc()
        End Try
    End Sub

    '印刷・プレビュー処理
    Protected Overridable Function printProc(ByVal prRepid As BRIVIVEL.clsReportMastFunc.Enum_ReportId, _
                                             ByVal prPrintFlg As Boolean) As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "printProc", "印刷・プレビュー処理 START")
        ' The report object is disposed once exeReport returns, and the result of exeReport
        ' becomes the return value.
        Using mrfClass As New BRIVIVEL.clsReportMastFunc(Me, prRepid, Me.Name, prPrintFlg)
            Return mrfClass.exeReport
        End Using
    End Function

    Private Sub LMS000F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' No clsCom is created in the designer. At run time a failure here shows the error and
        ' then cancels the opening.
        If Me.DesignMode Then Exit Sub
        Try
            cliCom = New BRIVIVEL.clsCom
        Catch ex As Exception
            ErrorProc(ex, True)
            CancelProc()
        End Try
    End Sub

    Private Sub LMS000F010_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        cliCom = Nothing
    End Sub

    'プレビューボタン
    Private Sub btn004LMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004LMS000F010.Click
        Try
            ' The preview and print handlers both pass pRepId and ignore printProc's result.
            printProc(pRepId, False)
        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '印刷ボタン
    Private Sub btn005LMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005LMS000F010.Click
        Try
            printProc(pRepId, True)
        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    '閉じるボタン
    Private Sub btn008LMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn008LMS000F010.Click
        Try
            EndProc()
        Catch ex As System.Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    'Ｆ１２キー押下
    Public Overrides Function F12KeyProc() As Boolean
        ' F12 runs the base handling, closes the form and always reports the key as handled.
        MyBase.F12KeyProc()
        EndProc()
        Return True
    End Function

End Class
