#Region "クラス説明"
'==========================================================================
'　クラス名  ： XCM000F010.vb
'　機能      ： エラー表示画面のフォーム
'==========================================================================
#End Region

Option Strict On
Option Explicit On

''' <summary>
''' Shows an error-display form with a header title and a closing routine; setting Title writes the
''' text into the header label, then resizes, moves and repaints the shadow picture to match that
''' label, while EndProc turns off auto-validation before closing the form.
''' </summary>
Public Class XCM000F010
    Inherits frmBase

#Region " 変数定義 "

    ''' <summary>タイトル(デフォルト値)</summary>
    Private _title As String = "処理名称"

#End Region

#Region " プロパティ "

    ''' <summary>ヘッダー部のタイトルを設定</summary>
    <System.ComponentModel.Description("ヘッダー部のタイトルを設定します。")> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("処理名称")> _
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            ' An empty value falls back to the default "処理名称", so the header label never shows
            ' blank text.
            If value.Length = 0 Then
                _title = "処理名称"
            Else
                _title = value
            End If
            'ヘッダーに設定
            Me.lbl002XCM000F010.Text = _title
            '背景ラベルの再描画
            Me.lbl002XCM000F010.Invalidate()

            '影ラベルの再描画
            '（テキストの変更時に正しく描画されなくなるため）
            Me.pct003XCM000F010.Height = Me.lbl002XCM000F010.Height
            Me.pct003XCM000F010.Width = Me.lbl002XCM000F010.Width
            ' The shadow takes the label's size and sits 3 pixels right of and below it, so a
            ' label at (10, 20) puts the shadow at (13, 23).
            Me.pct003XCM000F010.Location = New Point( _
                                            Me.lbl002XCM000F010.Location.X + 3, _
                                            Me.lbl002XCM000F010.Location.Y + 3)
            Me.pct003XCM000F010.Invalidate()
        End Set
    End Property
#End Region

#Region " メソッド001 : 終了処理を行います。"

    '*******************************************************************************
    '   機能　：　終了処理
    '   備考　：　Dispose の前に行います。
    '*******************************************************************************
    Public Overridable Sub EndProc()

        Call log(TELREMEX.clsSysMst.logLevel.DBG, "EndProc", "終了処理 Start")

        ' Any exception raised while closing is rethrown unchanged to the caller.
        Try
            '終了前チェックの実施後に
            'フォーカス移動を行うコントロールのVAを無効化する
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable

            '画面クローズ処理実行
            Call Me.Close()

        Catch oExcp As Exception
            Throw
        End Try
    End Sub

#End Region

End Class
