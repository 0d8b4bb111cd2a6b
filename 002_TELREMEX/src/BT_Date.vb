''' <summary>
''' A user control for entering one date in a masked text box, with a button beside it that opens a
''' calendar form. The date is kept in _dt: DateValue writes it into the box in the format chosen by
''' DateStyle, and OnValidating reads typed text back through chkData, which sorts it into empty,
''' valid, unparsable or out of range. ProcessCmdKey catches F1 to open the calendar and the Up and
''' Down arrows to step the date by one day. The control expects to sit on a frmBase, which it uses
''' for logging, error handling and the message bar. On leaving, it can copy its date into an empty
''' BT_Date named by ToDateLinkControl.
''' </summary>
Public Class BT_Date

    Const CST_YYYYMMDD_MASK As String = "0000/00/00" '西暦入力用マスク
    Const CST_MMDD_MASK As String = "00/00"     'MM/DD用マスク
    Const CST_YYMMDD_MASK As String = "A00/00/00"   '和暦入力用マスク

    ''' <summary>
    ''' Standard window message codes for key-down and system key-down, the latter being keys
    ''' pressed with Alt; ProcessCmdKey acts only on these two.
    ''' </summary>
    Const WM_KEYDOWN = &H100
    Const WM_SYSKEYDOWN = &H104

    ''' <summary>
    ''' Holds the accepted date; its default value, Date.MinValue, compares equal to Nothing and is
    ''' treated throughout as no date.
    ''' </summary>
    Private _dt As Date
    Private _datestyle As Enum_DateStyle = Enum_DateStyle.Wst_Style
    Private _todatelinkcontrol As String = Nothing
    Private _caninput As Boolean = True
    Private _comment As String = Nothing

    ''' <summary>
    ''' Indexed by JapaneseCalendar.GetEra minus one, so era 1 gives the first letter; CvWareki puts
    ''' it in the leading A position of the Jpn_Style mask.
    ''' </summary>
    Private GengouChar As String() = {"M", "T", "S", "H", " "}
    Public Enum Enum_DateStyle
        Wst_Style = 1 '西暦yyyy/MM/dd形式
        Jpn_Style = 2 '和暦A00/MM/dd形式
        Mon_Style = 3 'MM/dd形式
    End Enum

    ''' <summary>
    ''' Raised only by OnValidating after a valid or empty entry is accepted; setting DateValue in
    ''' code does not raise it.
    ''' </summary>
    Public Event TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Public ReadOnly Property Text() As String
        Get
            ' Formats the stored date, not the typed text, so the value lags the box until
            ' OnValidating has accepted the input.
            If _dt = Nothing Then
                Return Nothing
            End If

            Select Case _datestyle
                Case Enum_DateStyle.Wst_Style
                    Return _dt.ToString("yyyy/MM/dd")
                Case Enum_DateStyle.Jpn_Style
                    Return CvWareki(_dt)
                Case Enum_DateStyle.Mon_Style
                    Return _dt.ToString("MM/dd")
                Case Else
                    Return Nothing
            End Select

        End Get
    End Property

    Public ReadOnly Property DisplayText() As String
        Get
            ' Returns the box's raw text, slashes included, only when chkData returns 1; empty,
            ' unparsable or out-of-range input gives Nothing.
            If (chkData() = 1) Then
                Return mst001BT_Date.Text
            Else
                Return Nothing
            End If
        End Get
    End Property

    <System.ComponentModel.Description("入力した日付のDate型")> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property DateValue() As Date
        Get
            Return _dt
        End Get
        Set(ByVal value As Date)
            _dt = value

            ' Nothing clears the box; any other date is written in the current style, and the same
            ' text is copied to lbl003BT_Date so both stay in step.
            If (value = Nothing) Then
                mst001BT_Date.Text = ""
            Else
                Select Case _datestyle
                    Case Enum_DateStyle.Wst_Style
                        mst001BT_Date.Text = _dt.ToString("yyyy/MM/dd")
                    Case Enum_DateStyle.Jpn_Style
                        mst001BT_Date.Text = CvWareki(_dt)
                    Case Enum_DateStyle.Mon_Style
                        mst001BT_Date.Text = _dt.ToString("MM/dd")
                    Case Else
                        mst001BT_Date.Text = ""
                End Select
            End If

            'コンポーネント削除用ラベルに入力内容を表示
            lbl003BT_Date.Text = mst001BT_Date.Text

        End Set
    End Property

    <System.ComponentModel.Description("日付入力・表示形式")> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue(GetType(Enum_DateStyle), "Wst_Style")> _
    Public Property DateStyle() As Enum_DateStyle
        Get
            Return _datestyle
        End Get
        Set(ByVal value As Enum_DateStyle)

            _datestyle = value

            ' Each style pairs a mask with a box width, and the control is then resized so the
            ' calendar button sits just right of the box; for example, Wst_Style gives a box width
            ' of 87 and a control width of 87 plus the button's width.
            Select Case value
                Case Enum_DateStyle.Wst_Style
                    mst001BT_Date.Mask = CST_YYYYMMDD_MASK
                    mst001BT_Date.Width = 87
                Case Enum_DateStyle.Jpn_Style
                    mst001BT_Date.Mask = CST_YYMMDD_MASK
                    mst001BT_Date.Width = 79
                Case Enum_DateStyle.Mon_Style
                    mst001BT_Date.Mask = CST_MMDD_MASK
                    mst001BT_Date.Width = 47
                Case Else
                    mst001BT_Date.Mask = CST_YYYYMMDD_MASK
                    mst001BT_Date.Width = 87
            End Select
            Me.Width = mst001BT_Date.Width + btn002BT_Date.Width
            btn002BT_Date.Location = New Point(mst001BT_Date.Width, btn002BT_Date.Location.Y)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Description("To側のコントロールを指定します")> _
    <System.ComponentModel.DefaultValue(CStr(Nothing))> _
    Public Property ToDateLinkControl() As String
        Get
            Return _todatelinkcontrol
        End Get
        Set(ByVal value As String)
            _todatelinkcontrol = value
        End Set
    End Property

    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Description("True:入力可，False:入力不可")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get
        Set(ByVal value As Boolean)
            _caninput = value

            ' In design mode only the flag is stored. At run time, turning input off makes the box
            ' read-only, disables the button, takes the control out of the tab order and paints it
            ' with the inactive colour; a BackColor of Nothing restores the default colour.
            If (Not DesignMode) Then
                If _caninput Then
                    mst001BT_Date.ReadOnly = False
                    btn002BT_Date.Enabled = True
                    Me.TabStop = True
                    mst001BT_Date.BackColor = Nothing
                Else
                    mst001BT_Date.ReadOnly = True
                    btn002BT_Date.Enabled = False
                    Me.TabStop = False
                    mst001BT_Date.BackColor = clsConst.CST_INACTIVE_BACK_COLOR
                End If
            End If
        End Set
    End Property

    <System.ComponentModel.Description("項目説明")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue(CStr(Nothing))> _
    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property

    ''' <summary>
    ''' 「Ｃａｌｅｎｄａｒボタン」クリック処理
    ''' </summary>
    ''' <remarks>カレンダーを直接呼び出し</remarks>
    Private Sub btn002BT_Date_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn002BT_Date.Click
        ' Logging and error reporting go through the top-level frmBase and are skipped in the
        ' designer or before the control is placed on a form.
        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "カレンダーボタンクリック処理 START")
        End If

        Try
            '━━━カレンダーを直接呼び出し
            dspCalendarForm()
        Catch ex As Exception
            If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
                DirectCast(TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' mst001BT_Date Mouse Click Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub mst001BT_Date_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mst001BT_Date.MouseClick
        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "マウスクリック時、カーソル位置を先頭に START")
        End If

        Try
            ' The mask's literals and blanks are stripped before the test, so a box with no digits
            ' typed counts as empty, and the caret is moved to the first position so input fills
            ' the mask from the start.
            If String.IsNullOrEmpty(Trim(Replace(mst001BT_Date.Text, "/", ""))) Then mst001BT_Date.SelectionStart = 0
        Catch ex As Exception
            If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
                DirectCast(TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 「Calendar表示」処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dspCalendarForm()
        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "カレンダー画面表示する START")
        End If

        Try
            Dim tFrmBase As frmBase
            Dim tXCM010F010 As XCM010F010

            '━━━日付未入力の場合
            mst001BT_Date.Focus()

            ' Converts the top-level form to frmBase implicitly; a form of another type throws
            ' here, and the exception is rethrown to the caller's handler.
            tFrmBase = TopLevelControl
            ' With no date, the calendar form receives only this control; otherwise it also
            ' receives the current date to start from.
            If _dt = Nothing Then
                tXCM010F010 = New XCM010F010(Me)
            Else
                tXCM010F010 = New XCM010F010(_dt, Me)
            End If

            ' The calendar is shown through the form's nextForm, and the owning form is disabled
            ' while it is open; this method does not enable the form again.
            tFrmBase.nextForm(tXCM010F010)
            TopLevelControl.Enabled = False
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 西暦→和暦変換処理
    ''' </summary>
    ''' <param name="pDate">西暦日付（Date型）</param>
    ''' <returns>和暦日付（String）</returns>
    ''' <remarks></remarks>
    Private Function CvWareki(ByVal pDate As Date) As String

        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "西暦→和暦変換(A00/00/00形式) Start")
        End If

        Dim tmpstr As String = Nothing

        Try
            Dim jc As System.Globalization.JapaneseCalendar
            jc = New System.Globalization.JapaneseCalendar
            ' Builds the era letter followed by the two-digit era year, month and day. For
            ' example, era 4, year 5, month 3, day 9 gives "H05/03/09", which matches the
            ' A00/00/00 mask.
            tmpstr = Me.GengouChar(jc.GetEra(pDate) - 1) & jc.GetYear(pDate).ToString("00") & "/" & jc.GetMonth(pDate).ToString("00") & "/" & jc.GetDayOfMonth(pDate).ToString("00")
        Catch ex As Exception
            Throw
        End Try

        Return tmpstr
    End Function

    ''' <summary>
    ''' 入力データ有効性チェック
    ''' </summary>
    ''' <remarks>
    ''' 戻り値が「1」の場合は、       エラー無し「有効データ」
    ''' 戻り値が「0」の場合は、       未入力
    ''' -1   エラー      入力不正です。
    ''' -2   エラー      ***以降の日付を入力してください。
    ''' -3   エラー      ***以前の日付を入力してください。</remarks>
    Public Function chkData() As Integer

        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "mst001BT_Dateに入力された日付型のチェック Start")
        End If

        Dim _dta As Date = Nothing
        Dim paraBln As Boolean = False

        Try
            ' Return codes: 0 means empty, 1 valid, -1 unparsable, -2 before clsConst.DATE_MIN and
            ' -3 after clsConst.DATE_MAX. OnValidating maps each one to its action.
            If String.IsNullOrEmpty(Trim(Replace(mst001BT_Date.Text, "/", ""))) Then
                Return 0
            End If

            paraBln = False
            Try
                ' The parse uses the current culture's rules; any exception it throws is treated
                ' the same as a failed parse.
                paraBln = DateTime.TryParse(mst001BT_Date.Text, _dta)
            Catch ex As Exception
                paraBln = False
            End Try

            If (paraBln) Then

                '日付範囲チェック
                If (Date.Compare(_dta, clsConst.DATE_MIN) < 0) Then '---日付が開始日付より前
                    Return -2
                ElseIf (Date.Compare(_dta, clsConst.DATE_MAX) > 0) Then '---日付が、終了日付より後
                    Return -3
                End If

                Return 1
            Else
                ' Month/day text that fails to parse is retried with year 2000 in front; because
                ' 2000 is a leap year, 02/29 is accepted. This path returns 1 without the range
                ' check.
                If DateStyle = Enum_DateStyle.Mon_Style Then
                    paraBln = DateTime.TryParse("2000/" & mst001BT_Date.Text, _dta)
                    If (paraBln) Then
                        Return 1
                    End If
                End If
                Return -1
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Fills the ByRef target from MM/dd text fixed to year 2000; when the parse fails, TryParse
    ''' leaves Date.MinValue, which means no date. When a property such as DateValue is passed here,
    ''' VB writes the result back through its setter.
    ''' </summary>
    Private Sub setMonth(ByRef _dta As DateTime)
        Try
            DateTime.TryParse("2000/" & mst001BT_Date.Text, _dta)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Selects characters in the inner box; the start index and length are passed straight to
    ''' MaskedTextBox.Select, which raises on out-of-range values, and the exception is rethrown.
    ''' </summary>
    Public Sub textSelect(ByVal _startindex As Integer, ByVal _length As Integer)
        Try
            mst001BT_Date.Select(_startindex, _length)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' processCmdKey
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <param name="msg">Message</param>
    ''' <param name="KeyData">Keys</param>
    ''' <remarks>F1キーによるカレンダー呼び出し
    ''' </remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        Dim flg As Boolean
        Try
            If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
                DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "MaskedTextBoxキー入力イベント START")
            End If

            ' Only key-down messages are inspected; all other messages go directly to the base
            ' class handling.
            If msg.Msg = WM_KEYDOWN OrElse _
                msg.Msg = WM_SYSKEYDOWN Then

                Dim tKeys_Ascii As Keys = KeyData And Keys.KeyCode
                Select Case True
                    ' Equals compares the whole KeyData, so F1 pressed with Shift, Ctrl or Alt
                    ' does not match and goes to the base handling instead.
                    Case _caninput AndAlso KeyData.Equals(Keys.F1)
                        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
                            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "MaskedTextBoxキー入力イベント START")
                        End If

                        dspCalendarForm()
                        flg = True
                        ' Returning True marks the key as handled, so the text box never sees a
                        ' handled F1 or arrow.
                        Return flg
                    Case _caninput AndAlso (KeyData.Equals(Keys.Up) OrElse KeyData.Equals(Keys.Down))
                        Dim positionTemp As Date = DateValue
                        Dim selectionStartTemp As Integer = mst001BT_Date.SelectionStart
                        Dim factor As Integer = IIf(KeyData.Equals(Keys.Up), 1, -1)

                        ' An unset date starts from Now, so the first Up gives tomorrow and the
                        ' first Down gives yesterday; the time of day from Now stays in _dt but
                        ' does not appear in the text.
                        If DateValue.Equals(Date.MinValue) Then DateValue = Now
                        DateValue = DateValue.AddDays(factor)

                        ' The result is clamped to the same bounds chkData enforces, so stepping
                        ' with the arrows cannot produce a -2 or -3 result.
                        If DateValue < clsConst.DATE_MIN Then
                            DateValue = clsConst.DATE_MIN
                        End If
                        If DateValue > clsConst.DATE_MAX Then
                            DateValue = clsConst.DATE_MAX
                        End If
                        ' Setting DateValue rewrites the box's text and moves the caret, so the
                        ' saved caret position is put back.
                        mst001BT_Date.SelectionStart = selectionStartTemp
                        flg = True
                        Return flg
                End Select
            End If

            ' Other keys, and F1 or the arrows when CanInput is False, get the default handling.
            flg = MyBase.ProcessCmdKey(msg, KeyData)
        Catch ex As Exception
            ' On an exception flg stays False, so the key is reported as not handled.
            If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
                DirectCast(TopLevelControl, frmBase).ErrorProc(ex, True)
            Else
                MessageBox.Show(ex.Message)
            End If
        End Try
        Return flg
    End Function

    ''' <summary>
    ''' 入力チェック処理
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "MaskedTextBox入力チェック処理 START")
        End If

        Try
            MyBase.OnValidating(e)

            If DesignMode Then Return

            ' Validation is skipped when focus moves to a control whose CausesValidation is False,
            ' or when no control is active, so such a control can be reached while bad input is
            ' still in the box.
            If DirectCast(TopLevelControl, frmBase).ActiveControl Is Nothing OrElse Not DirectCast(TopLevelControl, frmBase).ActiveControl.CausesValidation Then
                Return
            End If

            Dim flg As Integer = chkData()

            Select Case flg
                Case 1                                '---有効データの場合
                    ' Valid text is parsed again into _dt (MM/dd through setMonth with year 2000)
                    ' and then pushed back through DateValue, so the box shows the normalised
                    ' format before listeners are told.
                    If DateStyle <> Enum_DateStyle.Mon_Style Then
                        DateTime.TryParse(mst001BT_Date.Text, _dt)
                    Else
                        setMonth(_dt)
                    End If
                    DateValue = _dt
                    RaiseEvent TextChanged(Me, e)                                '---データ変化処理(イベント)

                    ' The message bar is cleared only when the form's _validateFlg is False.
                    If (Not DirectCast(TopLevelControl, frmBase)._validateFlg) Then
                        '入力チェックフラグOFF
                        DirectCast(TopLevelControl, frmBase).clearMsgBar()
                    End If

                Case 0                            '---未入力の場合
                    ' Only the stored date is reset; the box already reads as empty, so DateValue
                    ' is not set.
                    _dt = Nothing
                    RaiseEvent TextChanged(Me, e)                                '---データ変化処理(イベント)

                    If (Not DirectCast(TopLevelControl, frmBase)._validateFlg) Then
                        '入力チェックフラグOFF
                        DirectCast(TopLevelControl, frmBase).clearMsgBar()
                    End If

                Case -1                            '---入力不正の場合

                    '※　入力不正です。
                    DirectCast(TopLevelControl, frmBase).showMsgBar("S0009", frmBase.Enum_MsgIcon.Err)
                    ' Each error case shows its message code on the form's bar, records this
                    ' control as the form's _validateCtl and sets Cancel, which keeps focus on
                    ' this control.
                    DirectCast(TopLevelControl, frmBase)._validateCtl = Me
                    e.Cancel = True
                Case -2                             '---開始日付より前
                    DirectCast(TopLevelControl, frmBase).showMsgBar("S0011", frmBase.Enum_MsgIcon.Err)
                    DirectCast(TopLevelControl, frmBase)._validateCtl = Me
                    e.Cancel = True

                Case -3                             '---終了日付より後
                    DirectCast(TopLevelControl, frmBase).showMsgBar("S0012", frmBase.Enum_MsgIcon.Err)
                    DirectCast(TopLevelControl, frmBase)._validateCtl = Me
                    e.Cancel = True
            End Select

        Catch ex As Exception
            If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
                DirectCast(TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        Finally
            '小コントロールのTextをSetするため
            lbl003BT_Date.Text = mst001BT_Date.Text
        End Try
    End Sub

    ''' <summary>
    ''' 編集開始時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private _inEnter As Boolean
    ''' <summary>
    ''' Paints the box with the active colour and selects all of its text, so typing replaces the
    ''' whole entry; OnLeave resets the colour.
    ''' </summary>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "編集開始時処理 START")
        End If

        Try
            MyBase.OnEnter(e)

            ' The flag stops the nested Enter from repeating this block while Select and SelectAll
            ' run.
            If Not DesignMode AndAlso _caninput AndAlso Not _inEnter Then
                _inEnter = True     'Mono: Select on the inner box raises Enter again
                mst001BT_Date.BackColor = clsConst.CST_ACTIVE_BACK_COLOR
                mst001BT_Date.Select()
                mst001BT_Date.SelectAll()
                _inEnter = False
            End If

        Catch ex As Exception
            If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
                DirectCast(TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 編集終了時処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
            DirectCast(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "編集終了時処理 Start")
        End If

        Try
            Dim flg As Integer
            Dim ctls As Control()

            MyBase.OnLeave(e)

            If (Not DesignMode AndAlso _caninput) Then
                ' The colour is reset only when input is allowed, so a read-only control keeps its
                ' inactive colour.
                mst001BT_Date.BackColor = Nothing

                If Not String.IsNullOrEmpty(_todatelinkcontrol) Then
                    ' The link runs only when a target name is set and this control's text is
                    ' currently valid.
                    flg = chkData()
                    If flg = 1 Then
                        ' The named control is searched for under the parent first, including
                        ' nested containers. DirectCast to BT_Date throws if the match is another
                        ' control type, and the exception goes to ErrorProc.
                        ctls = Parent.Controls.Find(_todatelinkcontrol, True)
                        ' The date is copied only into a target that has no date yet; it is passed
                        ' ByRef through the target's DateValue, so the target's setter formats it
                        ' in the target's own style.
                        If ctls.Length > 0 AndAlso DirectCast(ctls(0), BT_Date).DateValue = Nothing Then
                            If DateStyle <> Enum_DateStyle.Mon_Style Then
                                DateTime.TryParse(mst001BT_Date.Text, DirectCast(ctls(0), BT_Date).DateValue)
                            Else
                                setMonth(DirectCast(ctls(0), BT_Date).DateValue)
                            End If
                        Else
                            ' This branch is also reached when the parent search found the control
                            ' but it already held a date; the search is then repeated across the
                            ' whole form under the same empty-target rule.
                            ctls = TopLevelControl.Controls.Find(_todatelinkcontrol, True)
                            If ctls.Length > 0 AndAlso DirectCast(ctls(0), BT_Date).DateValue = Nothing Then
                                If DateStyle <> Enum_DateStyle.Mon_Style Then
                                    DateTime.TryParse(mst001BT_Date.Text, DirectCast(ctls(0), BT_Date).DateValue)
                                Else
                                    setMonth(DirectCast(ctls(0), BT_Date).DateValue)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            If (Not DesignMode AndAlso Not TopLevelControl Is Nothing) Then
                DirectCast(TopLevelControl, frmBase).ErrorProc(ex, True)
            End If
        End Try
    End Sub
End Class
