' Extends the masked text box into one input control whose mask, width, IME mode, validating type
' and space handling all come from a single MaskMode value. Each mode indexes six parallel
' 15-entry arrays, so the enum order and every array order must stay aligned. The Text property
' converts between the space-padded form shown in the box and the zero-padded or literal-free form
' that callers read. Focus, click and validation overrides use IsNullOrEmpty to tell an untouched
' mask apart from real input. Validation errors are reported on the hosting frmBase through its
' message bar and its _validateCtl field.
Imports System.Text.RegularExpressions
Imports System.Text

Public Class BT_Mask

    Inherits System.Windows.Forms.MaskedTextBox

#Region " 定数宣言 "

    ''' <summary>
    ''' The numeric value of each member is the index into EmptyString, ImeString, MaskString,
    ''' MaskType, MaskWidth and MaskResetOnSpace, so a member can only be added or moved together
    ''' with a matching entry in every array.
    ''' </summary>
    Public Enum Enm_MaskMode
        PID                                 '患者ID
        BARCODE                             'バーコード
        POST                                '郵便番号
        DSLIP                               '診療情報管理用伝票コード
        ESLIP                               '貸出管理用伝票コード
        TIME                                '時間
        BYOREKI                             '病歴番号
        LONGTIME
        SHORTTIME
        MEDIS_NO
        ICD_O_M
        RSLIP
        BARCODE_LMN
        LSPLIP
        YSPLIP
    End Enum
#End Region

#Region " 変数 "

    Private _maskmode As Enm_MaskMode = Enm_MaskMode.PID
    Private _caninput As Boolean = True
    Private _comment As String = Nothing

#End Region

#Region " 定数定義 "

    ''' <summary>
    ''' Base Text as it reads when no character has been entered, keeping only the mask literals,
    ''' for example "   -" for the POST mask "000-0000". A Nothing entry still matches an empty box,
    ''' because VB string "=" treats Nothing as an empty string.
    ''' </summary>
    Private EmptyString() As String = _
   {Nothing, Nothing, "   -", "D    -", _
    "E    -", "  :", Nothing, "    :", "  :", Nothing, _
    "M", "R    -", Nothing, "S    -", "Y    -"}

    ''' <summary>
    ''' IME is disabled in every mode, so only direct keyboard input reaches the mask.
    ''' </summary>
    Private ImeString() As System.Windows.Forms.ImeMode = _
    {ImeMode.Disable, ImeMode.Disable, ImeMode.Disable, ImeMode.Disable, ImeMode.Disable, _
    ImeMode.Disable, ImeMode.Disable, ImeMode.Disable, ImeMode.Disable, ImeMode.Disable, _
    ImeMode.Disable, ImeMode.Disable, ImeMode.Disable, ImeMode.Disable, ImeMode.Disable}

    ''' <summary>
    ''' Mask patterns per mode. In DSLIP, ESLIP, ICD_O_M, RSLIP, SLIP-style and Y modes the first
    ''' character is a literal letter, which OnGotFocus skips when it places the selection.
    ''' </summary>
    Private MaskString() As String = _
   {"9999999999", "CCCCCCCCCCCCCCCCCCCC", "000-0000", "D0000-0000", _
    "E0000-C000", "99:99", "CCCCCCCCCC", "9999:99", "99:99", "00000000", _
    "MCCCCCCCCC", "R0000-0000", "99999999999999999999999999999", "S0000-C000", "Y0000-0000"}

    ''' <summary>
    ''' Only TIME has a validating type (DateTime), so it is the only mode where the base control
    ''' parses the text and raises TypeValidationCompleted with a real IsValidInput result.
    ''' </summary>
    Private MaskType() As Type = _
   {Nothing, Nothing, Nothing, Nothing, Nothing, GetType(DateTime), Nothing, Nothing, Nothing, Nothing, _
        Nothing, Nothing, Nothing, Nothing, Nothing}

    Private MaskWidth() As Integer = _
   {87, 168, 72, 87, 87, 48, 87, 64, 48, 72, _
    87, 87, 240, 87, 87}

    ''' <summary>
    ''' Only BYOREKI turns ResetOnSpace on.
    ''' </summary>
    Private MaskResetOnSpace() As Boolean = _
   {False, False, False, False, False, False, True, False, False, False, _
    False, False, False, False, False}

#End Region

#Region " プロパティ "

    <System.ComponentModel.Category("カスタムプロパティ"), _
     System.ComponentModel.Description("PID:患者IDモード,BARCODE:バーコードモード,POST:郵便番号,DSLIP:診療情報管理用伝票コード,ESLIP:貸出管理用伝票コード,TIME:時間,BYOREKI:病歴番号,LONGTIME:経過時間(9999:99),SHORTTIME:経過時間(99:99),MEDIS_NO:管理番号,ICDM:ＩＣＤ－Ｏ－Ｍ(MXXXXXXXXXX),RSLIP:準備番号,BARCODE_LMN:貸出管理用バーコードLSLIP:準備番号(貸出管理用)YSLIP:予約番号(貸出管理用)"), _
     System.ComponentModel.Browsable(True), _
 System.ComponentModel.DefaultValue(GetType(BT_Mask.Enm_MaskMode), "PID")> _
 Public Property MaskMode() As Enm_MaskMode
        Get
            Return Me._maskmode
        End Get
        Set(ByVal value As Enm_MaskMode)
            ' Setting the mode applies all six table entries at once, so a mode change also
            ' overwrites any Width set earlier in the designer.
            Me._maskmode = value
            Me.Mask = MaskString(Me._maskmode)
            Me.ValidatingType = MaskType(Me._maskmode)
            Me.Width = MaskWidth(Me._maskmode)
            Me.ImeMode = ImeString(Me._maskmode)
            Me.ResetOnSpace = MaskResetOnSpace(Me._maskmode)
        End Set
    End Property

    <System.ComponentModel.Browsable(True), _
     System.ComponentModel.Category("カスタムプロパティ"), _
     System.ComponentModel.Description("True:入力可，False:入力不可"), _
     System.ComponentModel.DefaultValue(True)> _
    Public Property CanInput() As Boolean
        Get
            Return _caninput
        End Get
        Set(ByVal value As Boolean)
            _caninput = value
            ' In design mode only the flag is stored, so the designer surface keeps its normal
            ' look while the value is still serialized.
            If Not Me.DesignMode Then
                If _caninput Then
                    Me.ReadOnly = False
                    Me.TabStop = True
                    ' Assigning Nothing (Color.Empty) resets BackColor to its default, undoing the
                    ' inactive color.
                    Me.BackColor = Nothing
                Else
                    Me.ReadOnly = True
                    Me.TabStop = False
                    Me.BackColor = clsConst.CST_INACTIVE_BACK_COLOR
                End If
            End If
        End Set
    End Property

    <System.ComponentModel.Category("カスタムプロパティ"), _
     System.ComponentModel.Browsable(True), _
     System.ComponentModel.Description("項目説明"), _
     System.ComponentModel.DefaultValue(CStr(Nothing))> _
    Public Overloads Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True), _
     System.ComponentModel.Category("カスタムプロパティ"), _
     System.ComponentModel.Description("テキスト（カスタム化[Shadows]）")> _
    Public Overloads Property Text() As String
        Get
            ' The getter returns a normalized value instead of the raw masked text. Time modes
            ' become zero-padded hours and minutes, and POST loses its hyphen.
            Select Case Me.MaskMode
                Case Enm_MaskMode.TIME, Enm_MaskMode.LONGTIME, Enm_MaskMode.SHORTTIME
                    Dim regex As Regex = New Regex("^(\d{1,4})\:(\d{1,2})")
                    If String.IsNullOrEmpty(MyBase.Text) Then
                        Return MyBase.Text
                    Else
                        ' Spaces left by unfilled optional digits are removed before matching. For
                        ' example, SHORTTIME base text " 9:05" becomes "9:05" and is returned as
                        ' "09:05", while LONGTIME "  12:30" is returned as "0012:30".
                        Dim match As Match = regex.Match(MyBase.Text.Replace(Space(1), ""))
                        If match.Success Then
                            If Me.MaskMode = Enm_MaskMode.LONGTIME Then
                                Return Format(CInt(match.Groups(1).Value), "0000") & ":" & Format(CInt(match.Groups(2).Value), "00")
                            Else
                                Return Format(CInt(match.Groups(1).Value), "00") & ":" & Format(CInt(match.Groups(2).Value), "00")
                            End If
                        Else
                            ' Text that has no digits on both sides of the colon, such as an
                            ' untouched "  :", is returned unchanged, so callers can still compare
                            ' it with EmptyString.
                            Return MyBase.Text
                        End If
                    End If
                Case Enm_MaskMode.POST
                    ' For example, "123-4567" is returned as "1234567".
                    Return MyBase.Text.Replace("-", "")
                Case Else
                    Return MyBase.Text
            End Select
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then value = String.Empty    'Mono の MaskedTextBox は Nothing を受け付けない
            ' The setter mirrors the getter. Hours are padded with spaces rather than zeros so
            ' that they fit the optional-digit mask "99:99" or "9999:99". For example, "9:5" is
            ' stored as " 9:05", and LONGTIME "12:30" as "  12:30".
            Select Case Me.MaskMode
                Case Enm_MaskMode.TIME, Enm_MaskMode.SHORTTIME, Enm_MaskMode.LONGTIME
                    Dim regex As Regex = New Regex("^(\d{1,4})\:(\d{1,2})")
                    If String.IsNullOrEmpty(value) Then
                        MyBase.Text = value
                    Else
                        Dim match As Match = regex.Match(value.Replace(Space(1), ""))
                        If match.Success Then
                            If Me.MaskMode = Enm_MaskMode.LONGTIME Then
                                Dim n As Integer = CInt(match.Groups(1).Value)
                                MyBase.Text = n.ToString.PadLeft(4, Space(1)) & ":" & Format(CInt(match.Groups(2).Value), "00")
                            Else
                                Dim n As Integer = CInt(match.Groups(1).Value)
                                MyBase.Text = n.ToString.PadLeft(2, Space(1)) & ":" & Format(CInt(match.Groups(2).Value), "00")
                            End If
                        Else
                            MyBase.Text = value
                        End If
                    End If
                Case Else
                    MyBase.Text = value
            End Select
        End Set
    End Property

#End Region

#Region "       型検査が完了した時に発生します。"

    ''' <summary>
    ''' Runs after the base control has tried to parse TIME text as DateTime. Invalid non-empty
    ''' input keeps focus through e.Cancel and sets the form's error message and _validateCtl. Valid
    ''' input is reformatted and clears the message bar.
    ''' </summary>
    Private Sub BT_Mask_TypeValidationCompleted(ByVal sender As System.Object, _
                                                ByVal e As System.Windows.Forms.TypeValidationEventArgs) _
                                                Handles MyBase.TypeValidationCompleted
        If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, _
                                                           "BT_Mask_TypeValidationCompleted", "入力値型チェック後処理 Start")
        End If
        Try
            'バリデートするといっているのにしないときは型検証を行わない（画面アクション時）
            If CType(Me.TopLevelControl, frmBase).ActiveControl Is Nothing OrElse Not CType(Me.TopLevelControl, frmBase).ActiveControl.CausesValidation Then
                'CausesValidationに合わせた時の対応
                Exit Sub
            End If

            If Not e.IsValidInput Then
                Select Case MaskMode
                    Case Enm_MaskMode.TIME
                        ' An untouched TIME box also fails DateTime parsing, so it is compared
                        ' with its empty literal form first and allowed through without an error.
                        If Not Text = EmptyString(Enm_MaskMode.TIME) Then
                            CType(TopLevelControl, frmBase).showMsgBar("S0016", frmBase.Enum_MsgIcon.Err)
                            CType(TopLevelControl, frmBase)._validateCtl = Me
                            e.Cancel = True
                            Exit Sub
                        End If
                End Select
            Else
                Dim match As Match
                Select Case MaskMode
                    Case Enm_MaskMode.TIME
                        ' Only one or two hour digits are accepted here, matching the two-digit
                        ' TIME mask, and the hours are re-padded with a space as the Text setter
                        ' does.
                        Dim regex As Regex = New Regex("^(\d{1,2})\:(\d{1,2})")
                        match = regex.Match(Text.Replace(Space(1), ""))
                        If match.Success Then
                            Dim n As Integer = CInt(match.Groups(1).Value)
                            MyBase.Text = n.ToString.PadLeft(2, Space(1)) & ":" & Format(CInt(match.Groups(2).Value), "00")
                        End If
                        CType(TopLevelControl, frmBase).clearMsgBar()
                End Select
            End If
        Catch exp As Exception
            If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
                CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(exp)
            End If
        End Try
    End Sub
#End Region

#Region "IsNullOrEmpty関数"
    Public Function IsNullOrEmpty() As Boolean
        Try
            ' The result is true when the base text equals the mode's empty literal pattern. Modes
            ' whose entry is Nothing are therefore empty only when the base text is an empty
            ' string.
            If MyBase.Text = EmptyString(_maskmode) Then Return True
            Return False
        Catch exp As Exception
            Throw
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Left-pads a numeric value with zeros to the full mask length. For PID the mask "9999999999"
    ''' gives the format "0000000000", so "123" becomes "0000000123". Non-numeric input becomes all
    ''' zeros, and empty or Nothing input returns Nothing.
    ''' </summary>
    Private Function execZeroSuppress(ByVal pData As String) As String
        If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, _
                                                           "execZeroSuppress", "ゼロサプレス処理 Start")
        End If
        execZeroSuppress = pData
        Dim sWork As New System.Text.StringBuilder
        Try
            If String.IsNullOrEmpty(pData) Then Return Nothing
            ' One zero per mask character, so this assumes masks made only of digit positions,
            ' such as PID.
            For icount As Integer = 1 To MyClass.Mask.Length
                sWork.Append("0")
            Next
            pData = pData.Trim
            If IsNumeric(pData) Then
                execZeroSuppress = Format(CLng(pData), sWork.ToString)
            Else
                execZeroSuppress = sWork.ToString
            End If
        Catch exp As Exception
            Throw
        Finally
            sWork = Nothing
        End Try
    End Function


    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, _
                                                           "OnValidating", "入力値の検査処理 Start")
        End If
        Try
            ' The base handler runs first, so Validating subscribers see the text before the
            ' mode-specific rewrites below.
            MyBase.OnValidating(e)
            'デザイン時には無条件で終わり（イベント抑止）
            If Me.DesignMode Then Exit Sub

            Dim regex As Regex
            Select Case MaskMode
                Case Enm_MaskMode.PID                           '患者ID
                    ' The zero-padded value goes through the Text setter's default branch, so it
                    ' is written straight into the base text.
                    Text = execZeroSuppress(Text)
                Case Enm_MaskMode.TIME
                    ' Mono's MaskedTextBox raises no TypeValidationCompleted (its ValidateText is not implemented): the check runs here.
                    If Type.GetType("Mono.Runtime") IsNot Nothing Then
                        ' Rebuilds the arguments the base control would supply, using IsDate on
                        ' the raw text as IsValidInput, and reuses the same handler so that both
                        ' runtimes share one rule set.
                        Dim te As New TypeValidationEventArgs(ValidatingType, IsDate(MyBase.Text), Nothing, Nothing)
                        BT_Mask_TypeValidationCompleted(Me, te)
                        If te.Cancel Then e.Cancel = True
                    End If
                Case Enm_MaskMode.LONGTIME, Enm_MaskMode.SHORTTIME
                    ' An untouched box, whose getter returns the raw literal form, skips the
                    ' checks and may be left empty.
                    If EmptyString(MaskMode) <> Text Then
                        regex = New Regex("^(\d{1,4})\:(\d{1,2})")
                        Dim match As Match = regex.Match(Text.Replace(Space(1), ""))
                        If match.Success Then
                            ' Only minutes are range-checked (0 to 59), and hours are not. For
                            ' example, SHORTTIME "1:75" is rejected with message S0016, while
                            ' "1:45" is reformatted to " 1:45".
                            If IsNumeric(match.Groups(2).Value) AndAlso CInt(match.Groups(2).Value) <= 59 Then
                            Else
                                CType(TopLevelControl, frmBase).showMsgBar("S0016", frmBase.Enum_MsgIcon.Err)
                                CType(TopLevelControl, frmBase)._validateCtl = Me
                                e.Cancel = True
                                Exit Sub
                            End If

                            If Me.MaskMode = Enm_MaskMode.LONGTIME Then
                                Dim n As Integer = CInt(match.Groups(1).Value)
                                MyBase.Text = n.ToString.PadLeft(4, Space(1)) & ":" & Format(CInt(match.Groups(2).Value), "00")
                            Else
                                Dim n As Integer = CInt(match.Groups(1).Value)
                                MyBase.Text = n.ToString.PadLeft(2, Space(1)) & ":" & Format(CInt(match.Groups(2).Value), "00")
                            End If
                        Else
                            CType(TopLevelControl, frmBase).showMsgBar("S0016", frmBase.Enum_MsgIcon.Err)
                            CType(TopLevelControl, frmBase)._validateCtl = Me
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If

                    ' The message bar is cleared only when the form is not in the middle of its
                    ' own validation pass, which keeps a message set by another control visible.
                    If Not CType(TopLevelControl, frmBase)._validateFlg Then
                        CType(TopLevelControl, frmBase).clearMsgBar()
                    End If

            End Select

        Catch exp As Exception
            If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
                CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(exp)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As System.Windows.Forms.MouseEventArgs)
        'Const
        Dim constProcCode As Integer = 0
        Try
            MyBase.OnMouseClick(e)

            ' Clicking into an untouched mask moves the caret to the first position, so typing
            ' fills the mask from the start instead of from where the click landed.
            If IsNullOrEmpty() Then
                SelectionStart = 0
            End If

        Catch exp As Exception
            If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
                CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(exp)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, _
                                                           "OnEnter", "編集開始 Start")
        End If
        Try
            MyBase.OnEnter(e)
            '編集可の時のみ色を変える
            If (Not Me.DesignMode) AndAlso (_caninput) Then
                BackColor = clsConst.CST_ACTIVE_BACK_COLOR
            End If
        Catch exp As Exception
            If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
                CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(exp)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        'Const
        Dim constProcCode As Integer = 0
        If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, _
                                                           "OnLeave", "編集終了 Start")
        End If
        Try
            MyBase.OnLeave(e)
            '編集可の時のみ色を変える
            If (Not Me.DesignMode) AndAlso (_caninput) Then
                ' Resets to the default color on leave, again only for editable boxes.
                BackColor = Nothing
            End If
        Catch exp As Exception
            If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
                CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(exp)
            End If
        End Try
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, _
                                                           "OnGotFocus", "フォーカス取得後処理 Start")
        End If
        Try
            MyBase.OnGotFocus(e)

            If Me.DesignMode Then Exit Sub

            ' Focus on an empty box selects the input area. For the modes that begin with a
            ' literal letter, the selection starts at index 1 and covers Mask.Length - 1
            ' characters, which leaves the fixed letter out.
            If IsNullOrEmpty() Then
                Select Case _maskmode
                    Case Enm_MaskMode.DSLIP, Enm_MaskMode.ESLIP, Enm_MaskMode.ICD_O_M
                        Me.Select(1, Mask.Length - 1)
                    Case Else
                        SelectAll()
                End Select
            Else
                Select Case MaskMode
                    Case Enm_MaskMode.DSLIP, Enm_MaskMode.ESLIP, Enm_MaskMode.ICD_O_M
                        ' With text present in these modes, a caret at 0 sits before the literal
                        ' letter and is moved just past it.
                        If Me.SelectionStart = 0 Then
                            Me.SelectionStart = 1
                        End If
                End Select
            End If

        Catch exp As Exception
            If Not (Me.DesignMode) AndAlso Not (Me.TopLevelControl Is Nothing) Then
                CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(exp)
            End If
        End Try
    End Sub

End Class
