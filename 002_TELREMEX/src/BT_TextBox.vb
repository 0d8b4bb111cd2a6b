' Extends the Windows Forms text box with a byte-length limit, a score-code mode that admits only
' characters clsMisc.getByteCnt counts as one byte, input-state coloring and a linked reading
' field. WndProc passes typed characters and pastes to OnChar and OnPaste, and drops any message
' they reject so the base control never sees it. The linked control is found by name, first under
' Parent and then under the top-level form. It is cleared when this box's raw text empties, and
' extended when the converter built by exeIniFurigana raises Converted. Handlers report errors to
' the top-level form, which must be a frmBase.
Imports System.ComponentModel

Public Class BT_TextBox
    Inherits System.Windows.Forms.TextBox

#Region "クラス定数定義"
    ''' <summary>
    ''' These are the window message numbers WndProc compares against: WM_CHAR carries one typed
    ''' character in WParam, and WM_PASTE asks the control to insert clipboard text.
    ''' </summary>
    Private Const CST_WM_CHAR As Integer = &H102
    Private Const CST_WM_PASTE As Integer = &H302
#End Region

    ''' --- クラス変数定義 -------------------------------------------------------
    Private _caninput As Boolean = True
    '項目説明
    Private _comment As String = Nothing
    '最大バイト数
    Private _maxbytelength As Integer = Nothing
    'ふりがな連携コントロール
    Private _linkfuricontrol As String = Nothing
    'テキストタイプ
    Private _texttype As Enum_TextType = Nothing
#Region "公開定数の定義"
    Public Enum Enum_TextType
        Nomarl = 0
        ScoreCode '点数コード
    End Enum
#End Region

    ''' <summary>
    ''' Because the field is WithEvents, _cliFuriganaConv_Converted receives Converted only while it
    ''' holds a converter; it stays Nothing until exeIniFurigana runs.
    ''' </summary>
    Private WithEvents _cliFuriganaConv As clsFuriganaConv.Furigana

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しはコンポーネント デザイナで必要です。
        InitializeComponent()

    End Sub
#Region "カスタムプロパティ"
    ''' <summary>
    ''' テキストボックスの入力可否
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(True)> _
    <Category("カスタムプロパティ")> _
    <Description("True:入力可，False:入力不可")> _
    <Browsable(True)> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get

        Set(ByVal value As Boolean)
            ' The stored value changes even in design mode, but ReadOnly, TabStop and the color
            ' change only at run time.
            _caninput = value
            If Me.DesignMode = False Then

                If _caninput Then
                    Me.ReadOnly = False
                    Me.TabStop = True
                    ' Nothing converts to Color.Empty, so the control returns to its default
                    ' background instead of keeping the inactive color.
                    Me.BackColor = Nothing
                Else
                    Me.ReadOnly = True
                    Me.TabStop = False
                    Me.BackColor = clsConst.CST_INACTIVE_BACK_COLOR
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' 内容説明取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(CType(Nothing, String))> _
    <Category("カスタムプロパティ")> _
    <Description("項目説明")> _
    <Browsable(True)> _
    Public Property Comment() As String
        Get
            Return _comment
        End Get

        Set(ByVal value As String)
            _comment = value
        End Set
    End Property

    ''' <summary>
    ''' 最大バイト数
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(0)> _
    <Category("カスタムプロパティ")> _
    <Description("最大バイト数")> _
    <Browsable(True)> _
    Public Property MaxByteLength() As Integer
        Get
            Return _maxbytelength
        End Get

        Set(ByVal value As Integer)
            _maxbytelength = value
        End Set
    End Property

    <Browsable(True)> _
    <Category("カスタムプロパティ")> _
    <Description("テキスト（カスタム化[Shadows]）")> _
    Public Shadows Property Text() As String
        Get

            If String.IsNullOrEmpty(MyBase.Text) OrElse String.IsNullOrEmpty(MyBase.Text.Replace(Space(1), String.Empty).Replace("　", String.Empty)) Then
                Return String.Empty
            End If

            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            'テキストボックスのMaxLengthのプロパティを超えたらカットする
            If String.IsNullOrEmpty(value) = False AndAlso value.Length > MyBase.MaxLength Then
                ' The character limit is applied before the byte limit. With MaxLength 5 and
                ' MaxByteLength 6, five characters counted as 2 bytes each are first kept at five,
                ' then cut by clsMisc.fMidB to fit 6 bytes.
                value = value.Substring(0, MyBase.MaxLength)
            End If

            '最大バイト数が設定されており、この値が現在の値にあっていない場合はカット
            If (_maxbytelength <> Nothing) AndAlso String.IsNullOrEmpty(value) = False AndAlso clsMisc.getByteLength(value) > MaxByteLength Then
                ' _maxbytelength <> Nothing means a non-zero limit; a limit of 0 leaves the value
                ' as MaxLength cut it.
                value = clsMisc.fMidB(value, 0, MaxByteLength)
            End If

            MyBase.Text = value
        End Set
    End Property

    <Category("カスタムプロパティ")> _
    <Description("ふりがな連携するコントロールを指定します。")> _
    <DefaultValue(CType(Nothing, String))> _
    Public Property LinkFuriControl() As String
        Get

            Return _linkfuricontrol
        End Get
        Set(ByVal value As String)
            ' The name is looked up with Controls.Find each time it is used, so it must match the
            ' Name of a control on the same form; nothing is checked when it is set.
            _linkfuricontrol = value
        End Set
    End Property


    ''' <summary>
    ''' テキストタイプ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ")> _
    <Description("True:入力可，False:入力不可")> _
    <DefaultValue(0)> _
    <Browsable(True)> _
    Public Property TextType() As Enum_TextType
        Get
            Return _texttype
        End Get

        Set(ByVal value As Enum_TextType)

            _texttype = value

            Select Case _texttype
                Case Enum_TextType.ScoreCode
                    ' Choosing ScoreCode turns the IME off. Switching back to Nomarl leaves the
                    ' current ImeMode as it is.
                    Me.ImeMode = ImeMode.Off
                Case Else
            End Select

        End Set
    End Property
#End Region

    Public Sub exeIniFurigana()
        Try
            ' Assigning the WithEvents field attaches _cliFuriganaConv_Converted. Calling this
            ' again replaces the converter, and the handler moves to the new one.
            _cliFuriganaConv = New clsFuriganaConv.Furigana(Me)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' テキストボックスのImeModeが変更されたときに発生します
    ''' （コントロールがキーボードイベントを受け取る前に発生します）
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnImeModeChanged(e As System.EventArgs)
        Try
            MyBase.OnImeModeChanged(e)


            If Me.DesignMode = False AndAlso _caninput Then
                'ImeModeがひらがな等にて設定されていた場合は，半角カナにする
                Select Case _texttype
                    Case Enum_TextType.ScoreCode
                        ' In ScoreCode mode an IME switched to On or Hiragana is moved to
                        ' half-width katakana. KatakanaHalf matches neither tested value, so a
                        ' change event raised by this assignment goes no further. Read-only boxes
                        ' keep whatever mode is set.
                        If Me.ImeMode = ImeMode.[On] OrElse Me.ImeMode = ImeMode.Hiragana Then
                            Me.ImeMode = ImeMode.KatakanaHalf
                        End If
                    Case Else
                End Select
            End If
        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                ' ErrorProc on the top-level frmBase reports the exception; the cast throws if the
                ' top-level form is another type.
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try

    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)

        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
            ' This logging runs outside the Try block below.
            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "OnEnter", "編集開始 Start")
        End If

        Try
            MyBase.OnEnter(e)

            If Me.DesignMode = False AndAlso _caninput Then


                ' Only editable boxes get the active color; read-only boxes keep the inactive
                ' color set by CanInput.
                Me.BackColor = clsConst.CST_ACTIVE_BACK_COLOR

            End If

        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try

    End Sub


    Protected Overrides Sub OnLeave(ByVal e As EventArgs)

        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "OnLeave", "編集終了 Start")
        End If
        Try
            MyBase.OnLeave(e)

            If Me.DesignMode = False AndAlso _caninput Then

                ' Returns the active color to the default, and the same CanInput check keeps a
                ' read-only box's inactive color from being overwritten.
                Me.BackColor = Nothing

            End If

        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try

    End Sub


    Private Sub BT_TextBox_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try
            ' Dropping the reference also detaches the WithEvents handler.
            _cliFuriganaConv = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' テキストチェンジイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BT_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged

        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then

            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "BT_TextBox_TextChanged", "テキストチェンジイベント（バイト数チェック） Start")

        End If
        Try
            ' MyBase.Text is tested rather than Text, so only a truly empty text clears the linked
            ' field, for example after the user deletes everything; a box holding only spaces does
            ' not.
            If Me.DesignMode = False AndAlso Me.Parent IsNot Nothing AndAlso
                   String.IsNullOrEmpty(_linkfuricontrol) = False AndAlso
                   String.IsNullOrEmpty(MyBase.Text) = True Then

                ' With searchAllChildren True, Find looks through nested containers, and the first
                ' match is used.
                Dim fcont() As Control = Me.Parent.Controls.Find(_linkfuricontrol, True)

                If fcont.Length > 0 Then
                    fcont(0).Text = Nothing
                Else
                    '　コントロールがない場合topCtrlから検索する
                    If Me.TopLevelControl IsNot Nothing Then
                        ' Falls back to the whole form when the linked control is not under the
                        ' same parent.
                        fcont = Me.TopLevelControl.Controls.Find(_linkfuricontrol, True)
                        If fcont.Length > 0 Then
                            fcont(0).Text = Nothing
                        End If
                    End If


                End If
            End If
        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If

        End Try
    End Sub
#Region "完成形フリガナ連携処理"


    ''' <summary>
    ''' かな漢字変換完成時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub _cliFuriganaConv_Converted(sender As Object, e As clsFuriganaConv.FuriganaCovEventArgs) Handles _cliFuriganaConv.Converted
        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "_cliFuriganaConv_Converted", "ふりがな確定イベント Start")
        End If
        Try
            ' Only events whose sender is this box are acted on; any other sender is ignored.
            If sender.Equals(Me) Then
                If Me.DesignMode = False AndAlso Me.Parent IsNot Nothing AndAlso
                   String.IsNullOrEmpty(_linkfuricontrol) = False AndAlso
                   String.IsNullOrEmpty(e.FuriganaString) = False Then

                    Dim fcont() As Control = Me.Parent.Controls.Find(_linkfuricontrol, True)

                    If fcont.Length > 0 Then

                        '@@@20051215
                    Else
                        '　コントロールがない場合topCtrlから検索する
                        If Me.TopLevelControl IsNot Nothing Then
                            fcont = Me.TopLevelControl.Controls.Find(_linkfuricontrol, True)
                        End If

                    End If

                    ' fcont holds either the parent match or the top-level match, so one append
                    ' path serves both. The reading is appended to the linked text and cut by Mid
                    ' to that control's MaxLength, so the linked control must be a TextBox. With
                    ' existing やま, reading だたろう and MaxLength 4, the result is やまだた.
                    If fcont.Length > 0 Then


                        'ふりがなで入力されるよう,現在の文字列に確定文字列を追加する.
                        'テキストボックスのMaxLengthのプロパティを超えたらカットする
                        fcont(0).Text = Mid(fcont(0).Text & e.FuriganaString, 1, CType(fcont(0), TextBox).MaxLength)
                    End If
                End If

            End If

        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' ウィンドウメッセージ処理（文字入力・貼り付け時のチェック）
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Try

            ' With no byte limit and the Nomarl type nothing needs checking, so the message goes
            ' straight to the base control.
            If _maxbytelength = Nothing AndAlso _texttype = Enum_TextType.Nomarl Then

            ElseIf m.Msg = CST_WM_CHAR Then
                ' WParam of WM_CHAR holds the character code; OnChar sets Handled to reject it.
                Dim e As KeyPressEventArgs = New KeyPressEventArgs(ChrW(m.WParam.ToInt32))
                OnChar(e)
                If e.Handled = True Then
                    ' Returning without calling MyBase.WndProc discards the character.
                    Exit Sub
                End If
            ElseIf m.Msg = CST_WM_PASTE Then
                '@@@20130422
                If OnPaste(New EventArgs) Then
                    ' OnPaste returns True when it has inserted the text itself or refuses the
                    ' paste, and skipping the base call keeps the default paste from also running.
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                ' An exception from OnChar or OnPaste is reported here, and the message then
                ' continues to MyBase.WndProc.
                CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try

        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Charイベント
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnChar(ByVal e As KeyPressEventArgs)
        Try

            ' Control characters such as Backspace bypass both checks, so editing keys keep
            ' working even at the byte limit.
            If Char.IsControl(e.KeyChar) Then
                '制御文字の場合は，処理しない
                Exit Sub
            End If

            Dim byteCnt_actual As Integer = clsMisc.getByteCnt(MyBase.Text)
            Dim byteCnt_append As Integer = clsMisc.getByteCnt(e.KeyChar.ToString)
            Dim byteCnt_selected As Integer = clsMisc.getByteCnt(SelectedText) '@@@20140114

            ' Selected text is replaced by the key, so its bytes count as freed. With
            ' MaxByteLength 10, 9 bytes present, 2 of them selected and a 2-byte character typed,
            ' 9 + 2 - 2 = 9 and the key is accepted. With no selection the total is 11 and the key
            ' is rejected.
            If (_maxbytelength > 0) AndAlso (byteCnt_actual + byteCnt_append - byteCnt_selected) > _maxbytelength Then
                '最大バイト超える場合は，処理しない

                e.Handled = True
                Exit Sub
            End If

            Select Case _texttype
                Case Enum_TextType.Nomarl
                Case Enum_TextType.ScoreCode
                    ' KeyChar is one character, so this rejects any character getByteCnt counts as
                    ' more than one byte.
                    If byteCnt_append <> e.KeyChar.ToString.Length Then

                        e.Handled = True
                        Exit Sub
                    End If
                Case Else

            End Select

        Catch ex As Exception
            ' Rethrown so that WndProc reports it.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' 文字列貼り付け時動作
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Function OnPaste(ByVal e As System.EventArgs) As Boolean

        Try
            ' Only two cases get custom handling: a non-zero byte limit below twice MaxLength, and
            ' ScoreCode. In Nomarl mode, MaxLength 10 with a byte limit of 20 or 0 returns False
            ' here, and the default paste runs.
            If _maxbytelength > Nothing AndAlso (Me.MaxLength * 2) > _maxbytelength Then

            ElseIf _texttype = Enum_TextType.ScoreCode Then

            Else
                Return False

            End If

            ' Only Unicode text is read. With no text on the clipboard obj is Nothing, and the
            ' default paste handles the message.
            Dim obj = Clipboard.GetDataObject().GetData(DataFormats.UnicodeText)


            If obj Is Nothing Then
                Return False
            End If
            Dim sz As String = obj.ToString()


            Select Case _texttype
                Case Enum_TextType.Nomarl
                Case Enum_TextType.ScoreCode
                    If clsMisc.getByteCnt(sz) <> sz.Length Then
                        Dim _stx As String = sz
                        ' Walking from the end lets Remove delete a character without shifting the
                        ' positions still to be visited. If the middle character of a
                        ' three-character string counts as 2 bytes, only the outer two remain.
                        For i As Integer = sz.Length - 1 To 0 Step -1
                            If clsMisc.getByteCnt(_stx.Substring(i, 1)) <> (_stx.Substring(i, 1)).Length Then
                                _stx = _stx.Remove(i, 1)
                            End If

                        Next
                        sz = _stx
                    End If

                Case Else
            End Select

            Dim text_byte As Integer = clsMisc.getByteCnt(MyBase.Text)
            Dim data_byte As Integer = clsMisc.getByteCnt(sz)
            Dim selectedtext_byte = clsMisc.getByteCnt(SelectedText) '@@@20140114
            ' These are the bytes still free once the selection is replaced: MaxByteLength 20,
            ' text of 18 bytes and 4 of them selected gives 20 - (18 - 4) = 6. In ScoreCode with
            ' no byte limit the result is 0 or less, so the character-count branch applies.
            Dim free_byte As Integer = _maxbytelength - (text_byte - selectedtext_byte)

            If free_byte <= 0 Then
                Select Case _texttype
                    ' A full box in Nomarl mode refuses the paste and consumes the message.
                    Case Enum_TextType.Nomarl
                        '最大バイト超える場合は，貼り付けしない
                        Return True
                    Case Enum_TextType.ScoreCode
                        ' ScoreCode falls back to a character count. MaxLength 5 with 3 characters
                        ' present and none selected leaves room for 2, so pasting 4567 inserts 45.
                        If Me.MaxLength - ((MyBase.Text.Length) - (SelectedText.Length)) <= 0 Then
                            '入力可能な文字数がない場合は，貼り付けしない
                        ElseIf Me.MaxLength - ((MyBase.Text.Length) - (SelectedText.Length)) >= sz.Length Then
                            SelectedText = sz
                        Else
                            SelectedText = sz.Substring(0, Me.MaxLength - ((MyBase.Text.Length) - (SelectedText.Length)))
                        End If

                        ' Every ScoreCode path here returns True, including when nothing fits, so
                        ' the default paste never follows.
                        Return True
                    Case Else

                End Select

            Else
                ' Data that fits the free bytes goes in whole through SelectedText, which replaces
                ' the selection or inserts at the caret.
                If free_byte >= data_byte Then
                    SelectedText = sz
                Else
                    ' Only the part of the pasted text that clsMisc.fMidB keeps within free_byte
                    ' bytes is inserted.
                    SelectedText = clsMisc.fMidB(sz, 0, free_byte)
                End If

            End If

        Catch ex As Exception
            Throw
        End Try
        Return False

    End Function

End Class
