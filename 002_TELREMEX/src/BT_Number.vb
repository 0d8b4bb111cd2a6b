''' <summary>
''' A numeric text-entry control: keys are filtered as they are typed, and the finished text is
''' checked and reformatted both when Text is assigned in code and when focus leaves during
''' validation. Minimum, Maximum, MinusFormat, CommaFormat and DecimalPlaces drive both paths, which
''' apply the same character filter, numeric test, range test and display format, and store the
''' parsed result in the field behind DblValue. The two paths differ on bad input: the Text setter
''' silently clears the text and zeroes DblValue, while OnValidating shows a message on the owning
''' frmBase, records itself in the form's _validateCtl and cancels so focus stays. CanInput, OnEnter
''' and OnLeave handle the read-only state and the back colour while editing, and each event handler
''' logs through the top-level frmBase.
''' </summary>
Public Class BT_Number

    Private CST_NUM_CHAR As Char() = { _
    "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c _
    }

    Private CST_DEC_CHAR As Char() = {"."c}
    Private CST_MIN_CHAR As Char() = {"-"c}
    Private CST_CMM_CHAR As Char() = {","c}

#Region "　プロパティ"

    ''' <summary>
    ''' Besides being stored, the value is pushed into ReadOnly, TabStop and BackColor by the
    ''' setter, and OnEnter and OnLeave read it, so a read-only control never takes the active
    ''' colour.
    ''' </summary>
    Private _caninput As Boolean = True
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Description("True:入力可，False:入力不可")> _
    Public Property CanInput() As Boolean
        Get
            Return Me._caninput
        End Get
        Set(ByVal value As Boolean)
            Me._caninput = value

            ' In the designer only the flag is kept, so the designer's default look is not
            ' replaced by the inactive colour.
            If Me.DesignMode = True Then
                Return
            End If

            If Me._caninput = True Then
                Me.ReadOnly = False
                Me.TabStop = True
                ' Nothing here is the empty Color, which makes the control fall back to its
                ' default back colour instead of a fixed one.
                Me.BackColor = Nothing
            Else
                Me.ReadOnly = True
                Me.TabStop = False
                Me.BackColor = clsConst.CST_INACTIVE_BACK_COLOR
            End If
        End Set
    End Property

    Private _comment As String = Nothing
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(CStr(Nothing))> _
    <System.ComponentModel.Description("項目説明")> _
    Public Property Comment() As String
        Get
            Return Me._comment
        End Get
        Set(ByVal value As String)
            Me._comment = value
        End Set
    End Property

    ''' <summary>
    ''' Written only by the Text setter and OnValidating, always parsed from the formatted text so
    ''' it matches what is shown; 0 when the text is empty or the Text setter rejected it, while a
    ''' rejection in OnValidating leaves the previous value.
    ''' </summary>
    Private _dblvalue As Double = 0
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(0)> _
    <System.ComponentModel.Description("入力値の数値型")> _
    Public ReadOnly Property DblValue() As Double
        Get
            Return Me._dblvalue
        End Get
    End Property

    ''' <summary>
    ''' Both limits start as Nothing, so unless a limit is set in the designer or in code there is
    ''' no limit. A limit that is empty or not numeric means no limit on that side.
    ''' </summary>
    Private _maximum As String = Nothing
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(CStr(Nothing))> _
    <System.ComponentModel.Description("入力範囲（最大値）")> _
    Public Property Maximum() As String
        Get
            Return Me._maximum
        End Get
        Set(ByVal value As String)
            Me._maximum = value
        End Set
    End Property

    Private _minimum As String = Nothing
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(CStr(Nothing))> _
    <System.ComponentModel.Description("入力範囲（最大値）")> _
    Public Property Minimum() As String
        Get
            Return Me._minimum
        End Get
        Set(ByVal value As String)
            Me._minimum = value
        End Set
    End Property

    ''' <summary>
    ''' 0 blocks the decimal point, a positive count fixes that many digits after it, and -1 keeps
    ''' however many digits were typed.
    ''' </summary>
    Private _decimalplaces As Double = 0
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(0)> _
    <System.ComponentModel.Description("小数点桁数（０：整数　１以上：小数編集する）　※-1で小数点が不動")> _
    Public Property DecimalPlaces() As Integer
        Get
            Return Me._decimalplaces
        End Get
        Set(ByVal value As Integer)
            Me._decimalplaces = value
        End Set
    End Property

    Private _minusformat As Boolean = False
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Description("マイナスを許可するかしないか")> _
    Public Property MinusFormat() As Boolean
        Get
            Return Me._minusformat
        End Get
        Set(ByVal value As Boolean)
            Me._minusformat = value
        End Set
    End Property

    Private _commaformat As Boolean = False
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Description("コンマ入力フラグ（True：コンマ表示する　False：コンマ表示しない）")> _
    Public Property CommaFormat() As Boolean
        Get
            Return Me._commaformat
        End Get
        Set(ByVal value As Boolean)
            Me._commaformat = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows only hides the base Text: code that holds this control through a base-class
    ''' reference reaches the base property directly and skips all checks and formatting below.
    ''' Reads return the shown text, including any commas.
    ''' </summary>
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Description("テキスト（カスタム化[Shadows]）")> _
    Public Shadows Property Text As String
        Get
            Return MyBase.Text()
        End Get
        Set(ByVal value As String)
            ' Any exception in the steps below is caught and dropped, leaving Text and DblValue as
            ' they were at the failing step.
            Try

                ' Negated class of every character that may appear; the escapes removed below
                ' narrow it by setting, so with all three options off it becomes [^0-9] and any
                ' non-digit matches.
                Dim reg As String = "[^0-9\-\.\,]"
                Dim bool As Boolean
                Dim flg As Boolean
                Dim reg_double As Double

                '入力値のチェックに使用する正規表現を決定 Start
                If String.IsNullOrEmpty(value) = False Then

                    If Me._commaformat = False Then
                        reg = reg.Replace("\,", "")
                    End If

                    If Me._minusformat = False Then
                        reg = reg.Replace("\-", "")
                    End If

                    If Me._decimalplaces = 0 Then
                        reg = reg.Replace("\.", "")
                    End If

                    '半角数字以外の文字列は許可しない
                    If System.Text.RegularExpressions.Regex.IsMatch(value, reg) = True Then
                        ' A match means at least one character outside the allowed set; the whole
                        ' value is discarded rather than cleaned.
                        MyBase.Text = String.Empty
                        Me._dblvalue = 0
                        Exit Property
                    End If

                    '入力文字種が数字形式では無い場合抜ける
                    If IsNumeric(value) = False Then
                        ' Catches strings made only of allowed characters that still are not a
                        ' number, such as "1.2.3" or "5-".
                        MyBase.Text = String.Empty
                        Me._dblvalue = 0
                        Exit Property
                    End If

                    '最大値|最小値が入力されている場合
                    If IsNumeric(Me._minimum) = True OrElse IsNumeric(Me._maximum) = True Then
                        ' bool is always True, so in the Select Case True below each Case compares
                        ' True with its condition and the first true condition wins: both limits,
                        ' then only the minimum, then only the maximum.
                        bool = True

                        Select Case True
                            Case bool = (IsNumeric(Me._minimum) = True AndAlso IsNumeric(Me._maximum) = True)
                                '最小値かつ最大値が入力されている場合

                                If Double.Parse(value) < CDbl(Me._minimum) OrElse Double.Parse(value) > CDbl(Me._maximum) Then
                                    '範囲外の数値、または文字の入力では編集モード抜ける
                                    MyBase.Text = String.Empty
                                    Me._dblvalue = 0
                                    Exit Property
                                End If

                            Case bool = IsNumeric(Me._minimum)
                                '最小値だけ入力されている場合

                                If Double.Parse(value) < CDbl(Me._minimum) Then
                                    '範囲外の数値、または文字の入力では編集モード抜ける
                                    MyBase.Text = String.Empty
                                    Me._dblvalue = 0
                                    Exit Property
                                End If

                            Case bool = IsNumeric(Me._maximum)
                                '最大値だけ入力されている場合

                                If Double.Parse(value) > CDbl(Me._maximum) Then
                                    '範囲外の数値、または文字の入力では編集モード抜ける
                                    MyBase.Text = String.Empty
                                    Me._dblvalue = 0
                                    Exit Property
                                End If

                        End Select

                    End If

                    '負の数が禁止の場合
                    If Me._minusformat = False Then
                        '負の数が禁止の場合
                        value = value.Replace("-", "")
                    End If

                    ' Same Select Case True pattern: the first matching combination of CommaFormat
                    ' and DecimalPlaces picks the display format.
                    flg = True

                    Select Case True
                        Case flg = (Me._commaformat = True AndAlso Me._decimalplaces > 0)
                            '３桁区切り、小数点
                            reg_double = Double.Parse(value)
                            ' For example DecimalPlaces 2 and value "1234.5" build the format
                            ' "#,##0.00" and the text "1,234.50".
                            MyBase.Text = reg_double.ToString("#,##0." & StrDup(Integer.Parse(Me._decimalplaces), "0"))
                            ' DblValue is read back from the formatted text, so it carries the
                            ' rounding of the display; Double.Parse accepts the thousands
                            ' separators the text contains.
                            Me._dblvalue = Double.Parse(MyBase.Text)

                        Case flg = (Me._commaformat = True AndAlso Me._decimalplaces = -1)
                            '３桁区切り、小数点不定（SJ01専用）
                            If value.IndexOf(".") > -1 Then
                                reg_double = Double.Parse(value)
                                ' Digits after the point are counted from the typed text:
                                ' "1234.50" has length 7 and the point at index 4, so 7 - 5 = 2
                                ' zeros and the text "1,234.50", keeping the trailing zero.
                                MyBase.Text = reg_double.ToString("#,##0." & StrDup(Integer.Parse(value.Trim.Length - (value.Trim.IndexOf(".") + 1)), "0"))
                            Else
                                reg_double = Double.Parse(value)
                                MyBase.Text = reg_double.ToString("#,##0")
                            End If
                            Me._dblvalue = Double.Parse(MyBase.Text)

                        Case flg = Me._commaformat
                            '３桁区切り、小数点なし
                            reg_double = Double.Parse(value)
                            MyBase.Text = reg_double.ToString("#,##0")
                            Me._dblvalue = Double.Parse(MyBase.Text)

                        Case flg = (Me._decimalplaces > 0)
                            '３桁区切りなし、小数点あり
                            MyBase.Text = String.Format("{0:0." & StrDup(Integer.Parse(Me._decimalplaces), "0") & "}", Double.Parse(value))
                            Me._dblvalue = Double.Parse(MyBase.Text)

                        Case flg = (Me._decimalplaces = -1)
                            '小数点不定（SJ01専用）
                            MyBase.Text = value
                            ' With -1 and no commas the typed text is kept as is, so "1.50" stays
                            ' "1.50" while DblValue is 1.5.
                            Me._dblvalue = Double.Parse(MyBase.Text)

                        Case Else
                            '上記以外全て(小数点なし、３桁区切れなし）
                            MyBase.Text = Double.Parse(value)
                            Me._dblvalue = Double.Parse(MyBase.Text)

                    End Select
                Else
                    ' Null and empty both end as an empty text and a DblValue of 0.
                    MyBase.Text = String.Empty
                    Me._dblvalue = 0
                End If

            Catch ex As Exception

            End Try
        End Set
    End Property

#End Region

    'カスタムイベント定義
#Region "カスタムイベント（オーバーライド"

    ''' <summary>キー押下処理</summary>
    Private Sub OnChar(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' The top-level control must be an TELREMEX.frmBase, or DirectCast throws. The same holds in
        ' every handler below.
        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
            DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                            "OnChar", _
                                                            "入力した文字を判断して、チェックを行う Start")
        End If

        Try

            ' A key passes when it is a control character such as Backspace, a digit, or a comma,
            ' minus or point that the current settings allow; the point is allowed for a positive
            ' count or -1. How many points or minus signs are typed, and where, is not limited
            ' here and is left to the numeric test in OnValidating.
            If Char.IsControl(e.KeyChar) = True OrElse _
                System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar.ToString, "[0-9]") OrElse _
                If(Me._commaformat = True, System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar.ToString, "[\,]"), False) = True OrElse _
                If(Me._minusformat = True, System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar.ToString, "[\-]"), False) = True OrElse _
                If(Me._decimalplaces > 0 OrElse Me._decimalplaces = -1, System.Text.RegularExpressions.Regex.IsMatch(e.KeyChar.ToString, "[\.]"), False) = True Then

                Exit Sub
            End If

            ' Marking the key handled stops it from reaching the text; OnKeyPress then skips the
            ' base handler as well.
            e.Handled = True

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)

        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
            DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                            "OnEnter", _
                                                            "編集開始 Start")
        End If

        Try

            ' The base handler runs first, then an editable control takes the active colour; a
            ' read-only one keeps the inactive colour set by CanInput.
            MyBase.OnEnter(e)

            If Me.DesignMode = False AndAlso Me._caninput = True Then
                Me.BackColor = clsConst.CST_ACTIVE_BACK_COLOR
            End If

        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                DirectCast(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)

        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
            DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                            "OnLeave", _
                                                            "編集終了 Start")
        End If

        Try

            MyBase.OnLeave(e)

            ' activecolor is never assigned, so it holds the empty Color and the next step returns
            ' the control to its default back colour, undoing the highlight from OnEnter.
            Dim activecolor As Color

            If Me.DesignMode = False AndAlso Me._caninput = True Then
                Me.BackColor = activecolor
            End If

        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                DirectCast(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)

        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
            DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                            "OnValidating", _
                                                            "入力値の検査処理 Start")
        End If

        Dim reg As String = "[^0-9\-\.\,]"

        Try
            ' The base handler runs first, so Validating subscribers see the text before any
            ' reformatting below.
            MyBase.OnValidating(e)

            If Me.DesignMode = True Then Exit Sub

            ' No check or formatting happens when the form has no active control or its active
            ' control has CausesValidation set to False; the text then stays as typed and DblValue
            ' keeps its previous value.
            If DirectCast(Me.TopLevelControl, TELREMEX.frmBase).ActiveControl Is Nothing OrElse DirectCast(Me.TopLevelControl, TELREMEX.frmBase).ActiveControl.CausesValidation = False Then Exit Sub

            ' Unlike the Text setter, rejected input is not cleared: the text stays, an error
            ' shows in the form's message bar, the form's _validateCtl is set to this control and
            ' Cancel keeps focus here.
            If String.IsNullOrEmpty(MyBase.Text) = False Then
                Dim bool As Boolean
                Dim flg As Boolean
                Dim reg_double As Double

                '入力値のチェックに使用する正規表現を決定 Start
                If Me._commaformat = False Then
                    reg = reg.Replace("\,", "")
                End If

                If Me._minusformat = False Then
                    reg = reg.Replace("\-", "")
                End If

                If Me._decimalplaces = 0 Then
                    reg = reg.Replace("\.", "")
                End If
                '入力値のチェックに使用する正規表現を決定 End

                '半角数字以外の文字列は許可しない
                If System.Text.RegularExpressions.Regex.IsMatch(MyBase.Text, reg) = True Then
                    ' S0022 is shown both for a character outside the allowed set and for text
                    ' that does not parse.
                    DirectCast(Me.TopLevelControl, TELREMEX.frmBase).showMsgBar("S0022", TELREMEX.frmBase.Enum_MsgIcon.Err)
                    DirectCast(Me.TopLevelControl, TELREMEX.frmBase)._validateCtl = Me
                    DirectCast(e, System.ComponentModel.CancelEventArgs).Cancel = True
                    Exit Sub
                End If

                '入力文字種が数字形式では無い場合抜ける
                If Double.TryParse(MyBase.Text, reg_double) = False Then
                    ' Text such as "1.2.3" or "5-" passes the character filter but fails to parse
                    ' here, and gets the same S0022 message.
                    DirectCast(Me.TopLevelControl, TELREMEX.frmBase).showMsgBar("S0022", TELREMEX.frmBase.Enum_MsgIcon.Err)
                    DirectCast(Me.TopLevelControl, TELREMEX.frmBase)._validateCtl = Me
                    DirectCast(e, System.ComponentModel.CancelEventArgs).Cancel = True
                    Exit Sub
                End If

                '最大値|最小値が入力されている場合
                If IsNumeric(Me._minimum) = True OrElse IsNumeric(Me._maximum) = True Then
                    bool = True

                    Select Case True
                        ' Same first-true selection as in the Text setter; the limit strings go
                        ' into the message so the user sees the range: S0019 for both limits,
                        ' S0020 for the minimum only, S0021 for the maximum only.
                        Case bool = (IsNumeric(Me._minimum) = True AndAlso IsNumeric(Me._maximum) = True)
                            '最小値かつ最大値が入力されている場合

                            If Double.Parse(MyBase.Text) < CDbl(Me._minimum) OrElse _
                            Double.Parse(MyBase.Text) > CDbl(Me._maximum) Then
                                '範囲外の数値、または文字の入力時はメッセージを表示し、フォーカス保持
                                DirectCast(Me.TopLevelControl, TELREMEX.frmBase).showMsgBar("S0019", TELREMEX.frmBase.Enum_MsgIcon.Err _
                                                                                 , {Me._minimum.ToString _
                                                                                 , Me._maximum.ToString _
                                                                                 , Nothing})
                                DirectCast(Me.TopLevelControl, TELREMEX.frmBase)._validateCtl = Me
                                ' Cancelling keeps focus on this control and skips the formatting
                                ' below, so the out-of-range text and the old DblValue stay.
                                DirectCast(e, System.ComponentModel.CancelEventArgs).Cancel = True
                                Exit Sub
                            End If

                        Case bool = IsNumeric(Me._minimum)
                            '最小値だけ入力されている場合

                            If Double.Parse(MyBase.Text) < CDbl(Me._minimum) Then
                                '範囲外の数値、または文字の入力時はメッセージを表示し、フォーカス保持
                                DirectCast(Me.TopLevelControl, TELREMEX.frmBase).showMsgBar("S0020", TELREMEX.frmBase.Enum_MsgIcon.Err _
                                                                                 , {Me._minimum.ToString _
                                                                                 , Nothing})
                                DirectCast(Me.TopLevelControl, TELREMEX.frmBase)._validateCtl = Me
                                DirectCast(e, System.ComponentModel.CancelEventArgs).Cancel = True
                                Exit Sub
                            End If

                        Case bool = IsNumeric(Me._maximum)
                            '最大値だけ入力されている場合

                            If Double.Parse(MyBase.Text) > CDbl(Me._maximum) Then
                                '範囲外の数値、または文字の入力時はメッセージを表示し、フォーカス保持
                                DirectCast(Me.TopLevelControl, TELREMEX.frmBase).showMsgBar("S0021", TELREMEX.frmBase.Enum_MsgIcon.Err _
                                                                                 , {Me._maximum.ToString _
                                                                                 , Nothing})
                                DirectCast(Me.TopLevelControl, TELREMEX.frmBase)._validateCtl = Me
                                DirectCast(e, System.ComponentModel.CancelEventArgs).Cancel = True
                                Exit Sub
                            End If

                    End Select

                End If

                '負の数が禁止の場合
                If Me._minusformat = False Then
                    MyBase.Text = MyBase.Text.Replace("-", "")
                End If

                flg = True

                Select Case True
                    Case flg = (Me._commaformat = True AndAlso Me._decimalplaces > 0)
                        '３桁区切り、小数点
                        reg_double = Double.Parse(MyBase.Text)
                        ' Writing MyBase.Text directly bypasses the shadowed setter, so the value
                        ' is not checked a second time.
                        MyBase.Text = reg_double.ToString("#,##0." & StrDup(Integer.Parse(Me._decimalplaces), "0"))
                        Me._dblvalue = Double.Parse(MyBase.Text)

                    Case flg = (Me._commaformat = True AndAlso Me._decimalplaces = -1)
                        '３桁区切り、小数点不定（SJ01専用）
                        If MyBase.Text.IndexOf(".") > -1 Then
                            reg_double = Double.Parse(MyBase.Text)
                            ' The digit count is taken from the text before it is replaced, so
                            ' "12.300" keeps three decimals and becomes "12.300".
                            MyBase.Text = reg_double.ToString("#,##0." & StrDup(Integer.Parse(MyBase.Text.Trim.Length - (MyBase.Text.Trim.IndexOf(".") + 1)), "0"))
                        Else
                            reg_double = Double.Parse(MyBase.Text)
                            MyBase.Text = reg_double.ToString("#,##0")
                        End If
                        Me._dblvalue = Double.Parse(MyBase.Text)

                    Case flg = Me._commaformat
                        '３桁区切り、小数点なし
                        reg_double = Double.Parse(MyBase.Text)
                        MyBase.Text = reg_double.ToString("#,##0")
                        Me._dblvalue = Double.Parse(MyBase.Text)

                    Case flg = (Me._decimalplaces > 0)
                        '３桁区切りなし、小数点あり
                        MyBase.Text = String.Format("{0:0." & StrDup(Integer.Parse(Me._decimalplaces), "0") & "}", Double.Parse(MyBase.Text))
                        Me._dblvalue = Double.Parse(MyBase.Text)

                    Case flg = (Me._decimalplaces = -1)
                        '小数点不定（SJ01専用）
                        MyBase.Text = MyBase.Text
                        ' DblValue is still parsed, so it follows the typed text, e.g. "0.10"
                        ' gives 0.1.
                        Me._dblvalue = Double.Parse(MyBase.Text)

                    Case Else
                        '上記以外全て(小数点なし、３桁区切れなし）
                        MyBase.Text = Double.Parse(MyBase.Text)
                        Me._dblvalue = Double.Parse(MyBase.Text)

                End Select

            Else

                ' Empty text is accepted without a message and zeroes DblValue; the message bar
                ' may then be cleared below.
                MyBase.Text = String.Empty
                Me._dblvalue = 0

            End If

            ' Reached only when nothing was rejected; the message bar is cleared unless the form's
            ' _validateFlg is True, in which case whatever message is showing stays.
            If DirectCast(Me.TopLevelControl, TELREMEX.frmBase)._validateFlg = False Then
                DirectCast(Me.TopLevelControl, TELREMEX.frmBase).clearMsgBar()
            End If

        Catch ex As Exception
            If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
                DirectCast(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Me.DesignMode = False AndAlso Me.TopLevelControl IsNot Nothing Then
            DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                            "OnKeyPress", _
                                                            "キープレスチェック Start")
        End If

        Try
            ' OnChar decides first; a rejected key returns before MyBase.OnKeyPress, so KeyPress
            ' subscribers only see keys that passed the filter.
            OnChar(e)
            If e.Handled = True Then Return

            MyBase.OnKeyPress(e)

        Catch ex As Exception
            Throw
        End Try
    End Sub


#End Region

End Class
