' Provides a base screen form that shows a configurable header title on a label with a picture box
' placed behind it. The close button and F12 go to EndProc. The execute button and F7 go to
' RunProc, which is empty here and meant to be overridden. CancelProc and FormClosingProc notify
' the owning frmBase, if there is one, before control returns to it. rcvData shows an
' update-complete message when a child screen returns the expected key and value pair.
Option Explicit On
Option Strict On
Imports TELREMEX
Imports BRIVIVEL
Imports XCM.clsUIC.clsDATA
Imports TELREMEX.clsDB

Public Class MSR000F010

    ' 空白画面サンプルコードです

#Region "定数"

    ''' <summary>
    ''' 再照会時のキーとなる文字列
    ''' </summary>
    ''' <remarks></remarks>
    Protected Const CST_RUNPROC_NAME As String = "RunProc"

    ''' <summary>
    ''' データＣＤ
    ''' </summary>
    ''' <remarks>
    ''' 運用上使わないのであればこの行を削除して下さい。
    ''' </remarks>
    Protected Const CST_XCM020F010_CD As String = "XCM020F010"

#End Region

#Region "メンバー変数"

    ''' <summary>
    ''' ヘッダーのタイトル
    ''' </summary>
    ''' <remarks>画面起動時のタイトル。プロパティからのみセットしてください。</remarks>
    Private _Title As String = "処理名称"

#End Region

#Region "プロパティ"

    ''' <summary>ヘッダーのタイトルの設定・取得を行います。</summary>
    ''' <value>StringTitle</value>
    ''' <returns>Title</returns>
    ''' <remarks>
    ''' </remarks>
    <ComponentModel.Category("病歴大将")>
    <ComponentModel.Description("ヘッダーのタイトルを設定します。")>
    <ComponentModel.Browsable(True)>
    <ComponentModel.DefaultValue("処理名称")>
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(value As String)
            ' An empty string falls back to the default title. value must not be Nothing, because
            ' .Length is read directly.
            If value.Length = 0 Then
                value = "処理名称"
            End If

            _Title = value

            Me.lbl002MSR000F010.Text = _Title
            Me.lbl002MSR000F010.Invalidate()

            ' The label's size is read after its new text is assigned, and the picture box is
            ' offset 3 pixels right and down. For example, a label at (10,20) puts the box at
            ' (13,23).
            Me.pct003MSR000F010.Height = Me.lbl002MSR000F010.Height
            Me.pct003MSR000F010.Width = Me.lbl002MSR000F010.Width
            Me.pct003MSR000F010.Location = New System.Drawing.Point(Me.lbl002MSR000F010.Location.X + 3, Me.lbl002MSR000F010.Location.Y + 3)
            Me.pct003MSR000F010.Invalidate()
        End Set
    End Property

#End Region

#Region "コントロールイベント"

    ''' <summary>閉じるボタン押下（F12）、ステータスを0:表示中に変更し、前画面に戻る</summary>
    ''' <remarks></remarks>
    Private Sub btn004MSR000F010_Click(sender As Object, e As EventArgs) Handles btn004MSR000F010.Click
        log(clsSysMst.logLevel.NRM, "btn004MSR000F010_Click", "閉じるボタンクリックイベント START")

        ' The Finally restores the default cursor even when EndProc throws.
        Me.Cursor = Cursors.WaitCursor

        Try
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>実行処理（F7）</summary>
    ''' <remarks></remarks>
    Private Sub btn005MSR000F010_Click(sender As Object, e As EventArgs) Handles btn005MSR000F010.Click
        log(clsSysMst.logLevel.NRM, "btn004MSR000F010_Click", "実行ボタンクリックイベント START")

        Me.Cursor = Cursors.WaitCursor

        Try
            ' Unlike F7KeyProc, the button path calls RunProc without running ValidateChildren
            ' first.
            RunProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "共通処理"

    ''' <summary>
    ''' 画面開設中止処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub CancelProc()
        log(clsSysMst.logLevel.NRM, "CancelProc", "画面開設中止 START")
        Try

            ' With no owner, no cancel flag is set. EndProc still runs from the Finally, so the
            ' form closes in both cases, and any exception is rethrown after that.
            If Me.Owner IsNot Nothing Then
                CType(Me.Owner, frmBase).setCancelFlg(True)
            End If

        Catch ex As Exception
            Throw
        Finally
            EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロース処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub FormClosingProc(Optional repaint As Boolean = False)
        log(clsSysMst.logLevel.NRM, "FormClosingProc", "呼出元画面へ遷移 START")
        Try
            '呼出し元に呼出し終了通知
            Call setCloseFlg()

            ' The owner is cast to frmBase, so an owner of another type throws here. setCloseFlg
            ' has already run by then.
            If Me.Owner IsNot Nothing Then
                With CType(Me.Owner, frmBase)
                    '親画面がコントロール選択して無いとペイントが実行されない
                    .Select()
                    ' repaint is passed straight through to the owner's backForm; its default is
                    ' False.
                    .backForm(repaint)
                End With
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 処理実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub RunProc()
    End Sub

    ''' <summary>
    ''' フォームを閉じる処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub EndProc()
        log(clsSysMst.logLevel.NRM, "EndProc", "フォームを閉じる START")
        Try
            ' Close raises the form's closing events. Anything thrown is passed up to the caller,
            ' which for the close button is ErrorProc.
            Me.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>子画面処理後の処理</summary>
    ''' <param name="ret">子画面終了コード</param>
    ''' <param name="de">子画面から返却された設定情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ret As Enum_FormReturn, de As DictionaryEntry)
        log(clsSysMst.logLevel.NRM, "rcvData", "子画面処理後の処理 START")

        Try
            'ユーザー戻り値がある場合処理を行う
            If de.Key IsNot Nothing Then
                Dim strKbn As String = de.Key.ToString

                Select Case strKbn
                    Case CST_XCM020F010_CD
                        '更新完了
                        If de.Value IsNot Nothing AndAlso de.Value.ToString = CST_RUNPROC_NAME Then
                            showMsg("I0006", "更新", Nothing)
                        End If

                    Case Else
                        '何もしない
                End Select
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>Ｆ７キーが押下された時の処理</summary>
    ''' <remarks>実行処理へ</remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下処理 START")

        Try
            Me.Cursor = Cursors.WaitCursor

            'バリデートチェック
            If ValidateChildren() = True Then
                RunProc()

                Return True

            Else
                Return True

            End If

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>Ｆ１２キーが押下された時の処理</summary>
    ''' <remarks>閉じる処理へ</remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下処理 START")
        Try
            ' Validation is turned off first so that a focused control holding invalid input
            ' cannot cancel the close.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            EndProc()
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
