' Base user control for search-condition panels: it resets its child inputs, routes the Enter,
' Shift+Enter, F1 and F10 keys, turns the ticked conditions into one SQL statement over the saved
' search-result table, and puts saved conditions back on screen. Subclasses register arrays of
' clsMSRSearchInp through setSearchList. getSearchInfo runs the clsMSRSearch method named by each
' row whose checkbox is ticked and gathers the results in one clsMSRSearchOut, which setSearchSql
' wraps in an INSERT or DELETE. An ENUM_LOAD pass of setControl must come before Clear so combos
' are tracked and checkbox handlers attached. Most methods cast TopLevelControl to frmBase, so the
' control must sit on such a form.
Imports TELREMEX.clsSysMst.logLevel

''' <summary>
''' 検索条件入力部品基底クラス
''' </summary>
''' <remarks></remarks>
Public Class MSR000C010
    Inherits System.Windows.Forms.UserControl

#Region "コンパイル定数"

    ''' <summary>
    ''' Win32 window message ids for key-down and system key-down. ProcessCmdKey acts only on
    ''' messages of these two kinds and hands every other message, such as key-up, straight to the
    ''' base handler.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_SYSKEYDOWN As Integer = &H104

    '検索文作成定数-------------------------
#Region "SQL句定数"


    ''' <summary>
    ''' Clause fragments with a space on each side. setSearchSql prefixes the finished condition
    ''' list with CST_SQL_WHERE and uses the five-character length of CST_SQL_AND to cut the leading
    ''' " AND" from a list of conditions.
    ''' </summary>
    Protected Const CST_SQL_WHERE As String = " WHERE "
    Protected Const CST_SQL_AND As String = " AND "
    Protected Const CST_SQL_OR As String = " OR "

#End Region

#End Region

#Region "列挙体"
    '検索条件入力クリア区分を保持
    Protected Enum ENUM_SET_CONTROL As Byte
        ''' <summary>
        ''' ENUM_LOAD is the first pass, which also registers combos for disposal and attaches
        ''' checkbox handlers. ENUM_CLEAR only resets values.
        ''' </summary>
        ENUM_LOAD
        ENUM_CLEAR
    End Enum


    ''' <summary>
    ''' 検索処理タイプ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ENUM_SEARCH_TYPE As Byte
        ''' <summary>
        ''' 通常検索
        ''' </summary>
        ''' <remarks></remarks>
        NORMAL_SEARCH = 1
        ''' <summary>
        ''' AND条件検索
        ''' </summary>
        ''' <remarks></remarks>
        AND_SEARCH
        ''' <summary>
        ''' OR条件検索
        ''' </summary>
        ''' <remarks></remarks>
        OR_SEARCH
    End Enum

    ''' <summary>
    ''' タブページ種類
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ENUM_TAB_TYPE As Byte
        ''' <summary>
        ''' The disposal handler stores this value when tearing the control down.
        ''' </summary>
        NOT_TAB
        ''' <summary>
        ''' 全てのタブページに対してクリアを行う
        ''' </summary>
        ''' <remarks></remarks>
        ALL_TAB

        ''' <summary>
        ''' ページ固有のクリア（主にコードの自動取得処理で使用）
        ''' </summary>
        ''' <remarks></remarks>
        ONE_TAB
    End Enum

    ''' <summary>
    ''' Chooses the padding setLeaveText applies: ICD10 fills to six characters with Z, and ICD9CM
    ''' fills to five with 9.
    ''' </summary>
    Protected Enum ENUM_LEAVE_TEXT As Byte
        ICD10
        ICD9CM
    End Enum

#End Region

#Region "メンバー変数"

    ''' <summary>
    ''' Display title of the panel. getSearchInfo passes it into the clsInfo of every result it
    ''' builds.
    ''' </summary>
    Private _ctlText As String = Nothing
    Private _tabType As ENUM_TAB_TYPE = ENUM_TAB_TYPE.ALL_TAB
    ''' <summary>
    ''' Names of the radio buttons that setControl checks on every load or clear pass. A radio
    ''' button whose name is not listed is not set by the reset.
    ''' </summary>
    Private _initRadioBtn As String() = {}

    ''' <summary>
    ''' Starts empty. Every BT_MultiComboBox met during an ENUM_LOAD pass is added here, so the
    ''' disposal handler can release the DataTable bound to each one.
    ''' </summary>
    Private _ctlCombo As ArrayList = New ArrayList(New TELREMEX.BT_MultiComboBox() {})



    '更新イベントキャンセルフラグ
    Protected EventCancel As Boolean = False

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' コントロール名称
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("コントロールの日本語名タイトルを設定します。")> _
    Public Property ctlText() As String
        Get
            Return Me._ctlText
        End Get
        Set(ByVal value As String)
            Me._ctlText = value
        End Set
    End Property

    ''' <summary>
    ''' タブページ/スタンダード
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("タブ種類を設定します。")> _
    Public Property TabType() As ENUM_TAB_TYPE
        Get
            Return Me._tabType
        End Get
        Set(ByVal value As ENUM_TAB_TYPE)
            Me._tabType = value
        End Set
    End Property

    ''' <summary>
    ''' ラジオボタン初期設定ボタン
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("ラジオボタンの初期値を設定します。")> _
    Public Property InitRadioBtn() As String()
        Get
            Return Me._initRadioBtn
        End Get
        Set(ByVal value As String())
            Me._initRadioBtn = value
        End Set
    End Property

    ''' <summary>
    ''' 検索条件コントロールリスト
    ''' </summary>
    ''' <remarks></remarks>
    Protected SearchControls As New ArrayList

#End Region

    ''' <summary>
    ''' Runs once the control is disposed. The Finally block releases the fields, empties
    ''' SearchControls and disposes the table behind each combo registered in the load pass. After
    ''' this, SearchControls, _ctlCombo and _initRadioBtn are Nothing.
    ''' </summary>
    Private Sub MSR000C010_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        '画面にログ出力
        If Not Me.TopLevelControl Is Nothing Then
            ' The log call is skipped when the control is no longer on a form, because
            ' TopLevelControl is then Nothing.
            DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "MSR000C010_Disposed", "コントロール廃棄　START")
        End If

        Try

        Catch ex As Exception
            Throw
        Finally
            _ctlText = Nothing
            _tabType = ENUM_TAB_TYPE.NOT_TAB
            _initRadioBtn = Nothing
            SearchControls.Clear()
            SearchControls = Nothing

            '-------------------------------------------
            '更新対象セレクトコントロール
            '-------------------------------------------
            For Each ctl As TELREMEX.BT_MultiComboBox In _ctlCombo
                ' Each combo's DataSource is cast to DataTable, so every combo registered in the
                ' load pass must be bound to a DataTable or to nothing. The binding is removed
                ' after disposal so the combo no longer refers to the released table.
                With ctl
                    If Not .DataSource Is Nothing Then
                        DirectCast(.DataSource, DataTable).Dispose()

                        .DataSource = Nothing
                    End If
                End With
            Next

            _ctlCombo.Clear()
            _ctlCombo = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' コマンドキー処理
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="KeyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "ProcessCmdKey", "コマンドキー処理 START")

        ' Returning True marks the key as handled and stops further processing. Returning False
        ' without calling the base lets the focused control handle the key as usual. Any case that
        ' does not return falls through to the base handler at the end.
        Try
            If msg.Msg = WM_KEYDOWN OrElse _
               msg.Msg = WM_SYSKEYDOWN Then

                Dim retKeys As Keys = (KeyData And Not Keys.Modifiers)

                ' Select Case True runs the first Case whose test holds. KeyData.Equals compares
                ' the whole key including modifiers, so, for example, Shift+F1 or Ctrl+Enter
                ' matches none of these cases and goes to the base handler.
                Select Case True
                    Case KeyData.Equals(Keys.F1)
                        ' F1 on a staff combo that accepts input opens the staff search.
                        ' StaffFormProc always returns False, so the key is not marked handled. On
                        ' any other control the overridable F1KeyProc decides, and it returns
                        ' False by default.
                        If TypeOf Me.ActiveControl Is TELREMEX.BT_MultiComboBox AndAlso _
                           DirectCast(Me.ActiveControl, TELREMEX.BT_MultiComboBox).StaffCombo AndAlso _
                           DirectCast(Me.ActiveControl, TELREMEX.BT_MultiComboBox).CanInput Then
                            'F1処理（担当職員検索）
                            Return StaffFormProc()
                        Else
                            'F1処理
                            Return F1KeyProc()
                        End If
                    ' Alt+F4 turns off automatic validation of this control and then, with no
                    ' Return, continues to the base handler at the end.
                    Case KeyData.Equals(Keys.F4 Or Keys.Alt)
                        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
                    ' The overridable F10KeyProc decides. Its False default is returned as is,
                    ' without calling the base handler.
                    Case KeyData.Equals(Keys.F10)
                        'F10処理
                        Return F10KeyProc()
                    ' Enter moves focus forward. On a grid the result is forced to True, and on a
                    ' multi-combo the top-level form is also repainted after the move. Plain and
                    ' BT buttons return False so Enter reaches the button, and any other control
                    ' returns whatever EnterProc gives.
                    Case KeyData.Equals(Keys.Enter)

                        Select Case True
                            Case TypeOf Me.ActiveControl Is DataGridView
                                Me.EnterProc()

                                ' Returning True keeps the grid from also receiving Enter after
                                ' focus has already left it.
                                Return True
                            Case TypeOf Me.ActiveControl Is TELREMEX.BT_MultiComboBox
                                Me.EnterProc()
                                Me.TopLevelControl.Refresh()
                                Return True
                            Case TypeOf Me.ActiveControl Is Button
                                ' False without the base call lets the focused button receive
                                ' Enter itself instead of having focus moved.
                                Return False
                            Case TypeOf Me.ActiveControl Is TELREMEX.BT_Button
                                Return False
                            Case Else
                                ' For text boxes and other inputs the result of the overridable
                                ' EnterProc is returned. It is True by default, so the key is
                                ' consumed once focus has moved.
                                Return Me.EnterProc()
                        End Select
                    ' Shift+Enter follows the Enter case but moves focus backward. The multi-combo
                    ' case here does no repaint.
                    Case KeyData.Equals(Keys.Enter Or Keys.Shift)

                        Select Case True
                            Case TypeOf Me.ActiveControl Is DataGridView
                                Me.ShiftEnterProc()
                                Return True
                            Case TypeOf Me.ActiveControl Is TELREMEX.BT_MultiComboBox
                                Me.ShiftEnterProc()
                                Return True
                            Case TypeOf Me.ActiveControl Is Button
                                Return False
                            Case TypeOf Me.ActiveControl Is TELREMEX.BT_Button
                                Return False
                            Case Else
                                Return Me.ShiftEnterProc()
                        End Select
                End Select

            End If
        Catch ex As Exception
            ' An exception is passed to the host form's error handler and goes no further. The key
            ' then still reaches the base handler.
            DirectCast(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try

        ' Reached for messages that are not key-downs, for keys matched by no case, for Alt+F4,
        ' and after a caught exception.
        Return MyBase.ProcessCmdKey(msg, KeyData)

    End Function

    ''' <summary>
    ''' ENTERキー処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function EnterProc() As Boolean

        Try

            ' The flags are forward, tab stops only, nested controls included, and wrap. Focus
            ' therefore moves to the next tab stop inside this control and wraps from the last one
            ' back to the first, and the method always reports True.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Shift+ENTERキー処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function ShiftEnterProc() As Boolean

        Try

            ' Same walk as EnterProc in reverse tab order, wrapping from the first tab stop to the
            ' last.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' F1キー処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function F1KeyProc() As Boolean
        ' ProcessCmdKey returns this False default as is, so F1 is not marked handled. Subclasses
        ' override this method to act on the key.
        Return False
    End Function

    ''' <summary>
    ''' F10キー処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function F10KeyProc() As Boolean
        ' Same default for F10: False is returned to ProcessCmdKey unchanged, and subclasses
        ' override to act on the key.
        Return False
    End Function

    ''' <summary>
    ''' コントロールの初期化/クリア
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <remarks></remarks>
    Protected Sub setControl(ByVal ctl As Control, Optional ByVal type As ENUM_SET_CONTROL = ENUM_SET_CONTROL.ENUM_CLEAR)

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "setControl", "コントロールの設定（再帰） START")

        Try

            ' Walks the direct children of ctl. A child that has children of its own is reset
            ' recursively before its own Case runs, so inputs nested inside group boxes, panels or
            ' tab pages are reached at any depth.
            For Each c As Control In ctl.Controls

                '子コントロールが存在する場合再帰
                If c.HasChildren Then
                    setControl(c, type)
                End If

                ' The first matching Case wins, so a type listed earlier is handled that way even
                ' when it also derives from a type listed later. Buttons, labels, group boxes, tab
                ' pages and list boxes are left untouched, while any container not listed, such as
                ' a panel, has its Text cleared by Case Else.
                Select Case True
                    Case TypeOf c Is Button
                    Case TypeOf c Is Label
                    Case TypeOf c Is GroupBox
                    Case TypeOf c Is TabPage
                    Case TypeOf c Is ListBox
                    Case TypeOf c Is CheckBox
                        ' The handler is attached only in the load pass so repeated clears do not
                        ' attach it again. Running ENUM_LOAD twice on the same control would
                        ' attach it twice and register each combo twice.
                        With DirectCast(c, CheckBox)
                            If type = ENUM_SET_CONTROL.ENUM_LOAD Then
                                AddHandler .CheckedChanged, AddressOf CheckBox_CheckedChanged
                            End If
                            ' Unchecking a box that was checked raises CheckedChanged, so in the
                            ' load pass the handler attached just above already runs for that box.
                            .Checked = False
                        End With
                    Case TypeOf c Is TELREMEX.BT_Like
                        ' BroadMatch is the reset matching mode for every BT_Like.
                        DirectCast(c, TELREMEX.BT_Like).MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.BroadMatch
                    Case TypeOf c Is System.Windows.Forms.RadioButton
                        With DirectCast(c, System.Windows.Forms.RadioButton)
                            ' Array.IndexOf returns -1 when the name is absent, so only buttons
                            ' named in InitRadioBtn are checked. For example, with InitRadioBtn =
                            ' {"rbAll"} only the radio button named rbAll is set.
                            If Array.IndexOf(_initRadioBtn, .Name) >= 0 Then
                                .Checked = True
                            End If
                        End With
                    Case TypeOf c Is TELREMEX.BT_Date
                        ' Date.MinValue serves as the empty date for BT_Date.
                        DirectCast(c, TELREMEX.BT_Date).DateValue = Date.MinValue
                    Case TypeOf c Is TELREMEX.BT_MultiComboBox
                        With DirectCast(c, TELREMEX.BT_MultiComboBox)
                            '初期化処理の場合
                            If type = ENUM_SET_CONTROL.ENUM_LOAD Then
                                ' Combos are added to the disposal list only here, in the load
                                ' pass, which is what lets the Disposed handler release their
                                ' tables.
                                _ctlCombo.Add(c)

                                'ドロップダウンの幅を設定する
                                .setDropDownWidth()
                            End If
                            'ドロップダウンリストスタイルの場合
                            If DirectCast(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList Then
                                If Not DirectCast(c, ComboBox).DataSource Is Nothing Then
                                    '行が存在する場合は先頭行選択
                                    If CType(DirectCast(c, ComboBox).DataSource, DataTable).Rows.Count > 0 Then
                                        DirectCast(c, ComboBox).SelectedIndex = 0
                                    Else
                                        .Text = Nothing
                                    End If
                                Else
                                    .Text = Nothing
                                End If
                            Else
                                ' Editable combos have their text cleared, and staff combos take
                                ' the same path.
                                .Text = Nothing

                                '担当職員ｺﾝﾎﾞの場合
                                If DirectCast(c, TELREMEX.BT_MultiComboBox).StaffCombo Then
                                    .Text = Nothing
                                End If
                            End If
                        End With
                    Case TypeOf c Is TELREMEX.BT_NumericUpDown
                        With DirectCast(c, TELREMEX.BT_NumericUpDown)
                            ' Minimum is always inside the control's range, so this reset cannot
                            ' fail on range checks. The text is cleared after it, so the box shows
                            ' nothing while Value holds Minimum.
                            .Value = .Minimum
                        End With
                        c.Text = Nothing
                    Case Else
                        c.Text = ""                 'Mono's MaskedTextBox throws on Nothing
                End Select
            Next c

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' コントロールが検索条件を持つかをチェックする
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkChecked(ByVal ctl As Control) As Boolean

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "chkChecked", "コントロール内の検索条件有無チェック（再帰） START")

        ' Assigning the function name sets the default result. The explicit Return statements
        ' below replace it.
        chkChecked = False

        Try

            ' A control that has children is searched rather than tested itself. Only childless
            ' BT_CheckBox controls that are checked count, and the scan stops at the first one
            ' found. For example, a checked box inside a GroupBox inside a TabPage returns True
            ' after two levels of recursion.
            For Each c As Control In ctl.Controls

                '子コントロールが存在する場合再帰
                If c.Controls.Count > 0 Then
                    ' A nested True returns at once, while a nested False lets the scan go on with
                    ' the next sibling.
                    If chkChecked(c) Then
                        Return True
                    End If
                Else
                    If TypeOf c Is TELREMEX.BT_CheckBox AndAlso DirectCast(c, TELREMEX.BT_CheckBox).Checked Then
                        Return True
                    End If
                End If

            Next c

            Return False

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' コントロール名を元にコントロールを取得
    ''' </summary>
    ''' <param name="ctlName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function findControl(ByVal ctlName As String) As Control

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "findControl", "コントロール名よりコントロールを取得 START")

        Dim ctl() As Control

        Try

            ' Comparing a String to Nothing with = treats Nothing as an empty string, so both
            ' Nothing and "" return Nothing without searching.
            If ctlName = Nothing Then Return Nothing
            ' Searches every nested level below this control by Name. When several controls share
            ' a name, the first one in the returned array is used.
            ctl = Me.Controls.Find(ctlName, True)
            Try
                ' Find returns an empty array, not Nothing, when no control matches, so the length
                ' test covers the not-found case.
                If ctl.Length > 0 Then
                    Return ctl(0)
                End If
                Return Nothing
            Finally
                ctl = Nothing
            End Try

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' F1（担当職員検索）キー処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function StaffFormProc() As Boolean

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "StaffFormProc", "職員検索処理（F1） START")

        Try

            ' Returns False at once when focus is not on a multi-combo. The staff form is opened
            ' only for a staff combo, and the result is False in every case, so ProcessCmdKey
            ' never marks F1 as handled on this path.
            If Not TypeOf Me.ActiveControl Is TELREMEX.BT_MultiComboBox Then
                Return False
            End If

            If DirectCast(Me.ActiveControl, TELREMEX.BT_MultiComboBox).StaffCombo Then
                StaffFormProc(DirectCast(Me.ActiveControl, TELREMEX.BT_MultiComboBox))
            End If

            Return False

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ロストフォーカス時に値設定
    ''' </summary>
    ''' <param name="ctlText"></param>
    ''' <param name="type"></param>
    ''' <remarks></remarks>
    Protected Sub setLeaveText(ByVal ctlText As Control, ByVal type As ENUM_LEAVE_TEXT, Optional ByVal ChkText As String = Nothing)

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "setLeaveText", "ロストフォーカス時に値設定 START")

        Try

            ' A control that already holds text is left alone. Only an empty field gets a value
            ' filled in from ChkText.
            If Not String.IsNullOrEmpty(ctlText.Text) Then Return

            With ctlText
                Select Case type
                    Case ENUM_LEAVE_TEXT.ICD10
                        ' ChkText is padded and cut to six characters: "A01" becomes "A01ZZZZZZ"
                        ' and then "A01ZZZ". A ChkText of Nothing gives "ZZZZZZ", and one longer
                        ' than six characters is truncated to its first six.
                        ChkText = ChkText & "ZZZZZZ"
                        .Text = ChkText.Substring(0, 6)
                    Case ENUM_LEAVE_TEXT.ICD9CM
                        ' Same rule for ICD9CM with 9s and five characters: "12" becomes "1299999"
                        ' and then "12999".
                        ChkText = ChkText & "99999"
                        .Text = ChkText.Substring(0, 5)
                    Case Else
                        Return
                End Select
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検索条件をクリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub setSearchList()

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "setSearchList", "検索条件コントロールクリア処理 START")

        Try

            ' Empties the registered condition arrays. getSearchInfo then finds nothing to
            ' evaluate until setSearchList(SearchInput) is called again.
            SearchControls.Clear()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検索条件を検索項目にセットする
    ''' </summary>
    ''' <param name="SearchInput"></param>
    ''' <remarks></remarks>
    Protected Sub setSearchList(ByVal SearchInput As clsMSRSearchInp())

        Try

            ' The whole array is stored as one element. getSearchInfo walks the stored arrays in
            ' registration order, so the order of these calls decides the order in which the
            ' condition methods run.
            SearchControls.Add(SearchInput)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検索条件情報取得処理をメソッド名で実行するサブルーチン
    ''' </summary>
    ''' <remarks></remarks>
    Protected Function ExecuteFunction(ByVal cliInp As clsMSRSearchInp, ByRef cliRet As clsMSRSearchOut) As clsMSRSearchOut

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "ExecuteFunction", "検索条件情報取得処理をメソッド名で実行 START")

        Try

            ' A new clsMSRSearch is created on every call, so nothing carries over between
            ' condition rows except what travels in cliRet.
            Dim cliType As Type = GetType(clsMSRSearch)
            Dim cliVal As Object
            ' InvokeMember with CreateInstance and no arguments calls the parameterless
            ' constructor.
            cliVal = cliType.InvokeMember(Nothing, Reflection.BindingFlags.CreateInstance, Nothing, Nothing, Nothing)

            ' Calls the public instance method whose name is in cliInp.Func, passing this control,
            ' the row and the result built so far. A name with no matching method makes
            ' InvokeMember throw. cliRet travels inside the argument array, so the caller sees the
            ' method's work only through the returned object.
            Return cliType.InvokeMember(cliInp.Func, Reflection.BindingFlags.InvokeMethod, Nothing, cliVal, New Object() {Me, cliInp, cliRet})

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' タブページコンテナを検索
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function getParentTabPage(ByVal ctl As Control) As Control


        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "getParentTabPage", "タブページコンテナを検索 START")

        Try


            ' Walks up the Parent chain and returns the first TabPage, which may be ctl itself. A
            ' chain that ends without one yields Nothing, the function's default result.
            If ctl Is Nothing Then
                Return Nothing
            ElseIf TypeOf ctl Is TabPage Then
                Return ctl
            ElseIf Not ctl.Parent Is Nothing Then
                Return getParentTabPage(ctl.Parent)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' DataTableを取得
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="sql"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function getDatatable(ByRef db As TELREMEX.clsDB, ByVal sql As String) As DataTable

        Try
            ' A new table is filled on each call and belongs to the caller, who is responsible for
            ' disposing it. db is left holding the given SQL.
            Dim dt As New DataTable
            db.setSQLDa(sql, False)
            db.execQueryDa(dt)
            Return dt
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' SqlとDbParamを付与
    ''' </summary>
    ''' <param name="type"></param>
    ''' <param name="cliRet"></param>
    ''' <returns></returns>
    ''' <remarks>現状はどの画面も同じSQLとDbParamなので基底クラスで処理</remarks>
    Protected Function setSearchSql(ByVal type As ENUM_SEARCH_TYPE, ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut


        ' Three parts of the final statement: sqlstr(0) is the outer INSERT or DELETE chosen by
        ' type, sqlstr(1) holds the extra joins, and sqlstr(2) holds the WHERE conditions. Each
        ' starts as Nothing, which string concatenation treats as empty.
        Dim sqlstr(2) As String '検索文
        Dim sqlfrom As String = Nothing     'From句
        Dim sqlwhere As String = Nothing    'Where項
        sqlstr(0) = Nothing                 'Insert句
        sqlstr(1) = Nothing                 'From句

        sqlstr(2) = Nothing                 'Where句

        Try
            '　条件追加
            For Each tbl As clsMSRCOMMON.Enum_Tbl_CD In cliRet.TableList

                ' Reset for each table so that conditions of one table never leak into the next
                ' table's join.
                sqlwhere = Nothing

                For Each Item As clsMSRSearchOut.clsDbParam In cliRet.DbParam
                    If Item.TableCd = tbl AndAlso Not Item.Where Is Nothing Then
                        ' Each piece gets a leading " AND " so pieces can be appended without
                        ' tracking which one comes first. The leading one is trimmed later.
                        sqlwhere &= " AND " & Item.Where
                    End If
                Next
                ' The base, admission and chart tables are already in the FROM clause of the final
                ' SELECT, so their codes become plain conditions. Every other code becomes an
                ' INNER JOIN to a derived table filtered by the collected conditions.
                If Not sqlwhere Is Nothing Then
                    Select Case tbl
                        Case clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO           '1

                            '基本構造データテーブルの状態に合わせて退院後または入院中
                            sqlstr(2) += sqlwhere

                        ' Requiring a non-null LORRIRIA_HSP.PATIENT_NO drops the rows the left
                        ' join filled with nulls, so only patients with an admission row match.
                        ' The chart case below does the same for charts.
                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP            '2
                            '基本構造データテーブルの状態に合わせて入院中のみ
                            sqlstr(2) += " AND LORRIRIA_HSP.PATIENT_NO IS NOT NULL" & sqlwhere
                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH          '3
                            sqlstr(2) += " AND LORRIRIA_CH.PATIENT_NO IS NOT NULL" & sqlwhere

                        Case Else
                            Select Case tbl
                                ' This one joins on the patient only, against QUAVOTEC_BASICINFO, so it
                                ' matches every admission and chart of that patient.
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DEATH         '4
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO " & _
                                              " FROM LORRIRIA_DEATH" & _
                                              " WHERE {0}) AS DEATH" & _
                                              "	 ON QUAVOTEC_BASICINFO.PATIENT_NO     = DEATH.PATIENT_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_WARD          '5
                                    ' Chart-level templates join on patient, admission and chart
                                    ' numbers. {0} receives the collected conditions, and DISTINCT
                                    ' makes a chart appear once however many detail rows match it.
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_WARD" & _
                                              " WHERE {0}) AS WARD" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = WARD.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = WARD.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = WARD.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DOCTOR        '6
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_DOCTOR" & _
                                              " WHERE {0}) AS DOCTOR" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = DOCTOR.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = DOCTOR.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = DOCTOR.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST      '7
                                    ' This derived table has no DISTINCT, so each matching
                                    ' LORRIRIA_MED_COST row produces its own joined row for the
                                    ' chart.
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_MED_COST" & _
                                              " WHERE {0}) AS MED_COST" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = MED_COST.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = MED_COST.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = MED_COST.CH_NO"

                                ' Only CH_NO = 0 rows are matched, and only at admission level
                                ' against LORRIRIA_HSP. Code 7 and code 112 read the same table per
                                ' chart with no CH_NO filter.
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_H    '111
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO " & _
                                              " FROM LORRIRIA_MED_COST" & _
                                              " WHERE {0} " & _
                                              "  AND CH_NO = 0) AS MED_COST_H" & _
                                              "	 ON LORRIRIA_HSP.PATIENT_NO     = MED_COST_H.PATIENT_NO" & _
                                              "	AND LORRIRIA_HSP.HSP_HISTORY_NO = MED_COST_H.HSP_HISTORY_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST_C    '112
                                    ' Chart-level reading of LORRIRIA_MED_COST under its own
                                    ' alias, joined on all three keys.
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_MED_COST" & _
                                              " WHERE {0}) AS MED_COST_C" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = MED_COST_C.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = MED_COST_C.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = MED_COST_C.CH_NO"

                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OTHER_DEPT    '8
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_OTHER_DEPT" & _
                                              " WHERE {0}) AS OTHER_DEPT" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = OTHER_DEPT.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = OTHER_DEPT.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = OTHER_DEPT.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE       '9
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_DISEASE" & _
                                              " WHERE {0}) AS DISEASE" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = DISEASE.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = DISEASE.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = DISEASE.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE           '10
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_OPE" & _
                                              " WHERE {0}) AS OPE" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = OPE.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = OPE.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = OPE.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR    '11
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_OPE_DOCTOR" & _
                                              " WHERE {0}) AS OPE_DOCTOR" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = OPE_DOCTOR.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = OPE_DOCTOR.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = OPE_DOCTOR.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TEST          '12
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_TEST" & _
                                              " WHERE {0}) AS TEST" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = TEST.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = TEST.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = TEST.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE          '13
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_CARE" & _
                                              " WHERE {0}) AS CARE" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = CARE.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = CARE.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = CARE.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1         '14
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_ASST1" & _
                                              " WHERE {0}) AS ASST1" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = ASST1.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = ASST1.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = ASST1.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST2         '15
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_ASST2" & _
                                              " WHERE {0}) AS ASST2" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = ASST2.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = ASST2.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = ASST2.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_Emergency     '16
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_EMERGENCY" & _
                                              " WHERE {0}) AS EMERGENCY" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = EMERGENCY.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = EMERGENCY.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = EMERGENCY.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB            '17
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_CB" & _
                                              " WHERE {0}) AS CB" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = CB.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = CB.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = CB.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD      '18
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_CB_CHILD" & _
                                              " WHERE {0}) AS CB_CHILD" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = CB_CHILD.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = CB_CHILD.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = CB_CHILD.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_SB         '19
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_CB_SB" & _
                                              " WHERE {0}) AS CB_SB" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = CB_SB.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = CB_SB.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = CB_SB.CH_NO"

                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH          '22
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_PATH" & _
                                              " WHERE {0}) AS PATH" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = PATH.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = PATH.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = PATH.CH_NO"
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT       '23
                                    sqlfrom = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_INSPECT" & _
                                              " WHERE {0}) AS INSPECT" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = INSPECT.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = INSPECT.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = INSPECT.CH_NO"
                                ' This is a LEFT JOIN plus IS NULL, which keeps only charts with
                                ' no LORRIRIA_INSPECT row at all. The template has no {0}, so the
                                ' table's conditions only decide whether this filter is added, not
                                ' which rows count.
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT_SP    '113
                                    sqlfrom = " LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_INSPECT) AS INSPECT_SP" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = INSPECT_SP.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = INSPECT_SP.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = INSPECT_SP.CH_NO"
                                    ' The IS NULL test goes straight into the WHERE conditions,
                                    ' while the join itself is formatted into sqlstr(1) further
                                    ' down. It starts with " AND", so the trim made when the WHERE
                                    ' is prefixed still works if this is the first condition.
                                    sqlstr(2) &= " AND INSPECT_SP.PATIENT_NO IS NULL"

                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LENDITM    '20
                                    ' {1} receives the table code, so aliases such as LENDITM_C{1}
                                    ' stay distinct when several lending tables are joined in one
                                    ' statement.
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_LENDITM" & _
                                              " WHERE {0} " & _
                                              "  AND CH_NO > 0) AS LENDITM_C{1}" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = LENDITM_C{1}.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = LENDITM_C{1}.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = LENDITM_C{1}.CH_NO"

                                ' The five lending-item codes map to a lending item, and
                                ' getLendItemUnitCd's result picks the join level. A result of 2
                                ' joins patient-level rows, with admission and chart numbers both
                                ' 0, to the base table. A result of 1 joins admission-level rows,
                                ' with chart 0, to LORRIRIA_HSP. A result of 0 joins chart rows to
                                ' LORRIRIA_CH. Any other value leaves sqlfrom as Nothing.
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR,
                                     clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU,
                                     clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3,
                                     clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4,
                                     clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5

                                    Dim LendItm As TELREMEX.clsConst.Enum_Lenditem

                                    Select Case tbl
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.MedicalRecord
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.Summary
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.LendItem3
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.LendItem4
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.LendItem5
                                    End Select
                                    Select Case clsMSRCOMMON.getLendItemUnitCd(LendItm)
                                        Case 2      '退院後貸出
                                            sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO " & _
                                                      " FROM LORRIRIA_LENDITM" & _
                                                      " WHERE {0} " & _
                                                      "  AND HSP_HISTORY_NO = 0 " & _
                                                      "  AND CH_NO = 0) AS LENDITM_B{1}" & _
                                                      "	 ON QUAVOTEC_BASICINFO.PATIENT_NO = LENDITM_B{1}.PATIENT_NO"
                                        Case 1      '入院ごと貸出
                                            sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO " & _
                                                      " FROM LORRIRIA_LENDITM" & _
                                                      " WHERE {0} " & _
                                                      "  AND HSP_HISTORY_NO > 0 " & _
                                                      "  AND CH_NO = 0) AS LENDITM_H{1}" & _
                                                      "	 ON LORRIRIA_HSP.PATIENT_NO     = LENDITM_H{1}.PATIENT_NO" & _
                                                      "	AND LORRIRIA_HSP.HSP_HISTORY_NO = LENDITM_H{1}.HSP_HISTORY_NO"
                                        Case 0      'ﾁｬｰﾄごと貸出
                                            sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                                      " FROM LORRIRIA_LENDITM" & _
                                                      " WHERE {0} " & _
                                                      "  AND CH_NO > 0) AS LENDITM_C{1}" & _
                                                      "	 ON LORRIRIA_CH.PATIENT_NO     = LENDITM_C{1}.PATIENT_NO" & _
                                                      "	AND LORRIRIA_CH.HSP_HISTORY_NO = LENDITM_C{1}.HSP_HISTORY_NO" & _
                                                      "	AND LORRIRIA_CH.CH_NO          = LENDITM_C{1}.CH_NO"
                                        Case Else
                                            sqlfrom = Nothing
                                    End Select

                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND    '21
                                    sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                              " FROM LORRIRIA_LEND" & _
                                              " WHERE {0} " & _
                                              "  AND CH_NO > 0) AS LEND_C{1}" & _
                                              "	 ON LORRIRIA_CH.PATIENT_NO     = LEND_C{1}.PATIENT_NO" & _
                                              "	AND LORRIRIA_CH.HSP_HISTORY_NO = LEND_C{1}.HSP_HISTORY_NO" & _
                                              "	AND LORRIRIA_CH.CH_NO          = LEND_C{1}.CH_NO"


                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C,
                                     clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C,
                                     clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C,
                                     clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C,
                                     clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C

                                    ' The five codes ending in _C read LORRIRIA_LEND and narrow it
                                    ' to one lending item through a named parameter. For example,
                                    ' LORRIRIA_LEND_SU_C adds @LENDITEM_CD_SU holding the Summary
                                    ' item.
                                    Dim fieldname As String = Nothing
                                    Dim LendItm As TELREMEX.clsConst.Enum_Lenditem

                                    Select Case tbl
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_MR_C
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.MedicalRecord
                                            fieldname = "@LENDITEM_CD_MR"
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_SU_C
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.Summary
                                            fieldname = "@LENDITEM_CD_SU"
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I3_C
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.LendItem3
                                            fieldname = "@LENDITEM_CD_I3"
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I4_C
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.LendItem4
                                            fieldname = "@LENDITEM_CD_I4"
                                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND_I5_C
                                            LendItm = TELREMEX.clsConst.Enum_Lenditem.LendItem5
                                            fieldname = "@LENDITEM_CD_I5"
                                    End Select

                                    ' The new parameter has Nothing as its Where, so it supplies
                                    ' only the value. The condition that uses it is appended to
                                    ' sqlwhere just below, after the table's own conditions.
                                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(tbl, Nothing, fieldname, TELREMEX.clsDB.Enum_dbType.dbInt, LendItm))
                                    ' The filter is written against LORRIRIA_LEND inside the derived
                                    ' table, so every template below must read FROM LORRIRIA_LEND for
                                    ' the name to resolve.
                                    sqlwhere &= " AND " & String.Format("LORRIRIA_LEND.LENDITEM_CD = {0}", fieldname)
                                    ' The same three join levels as the LORRIRIA_LENDITM group,
                                    ' applied to LORRIRIA_LEND.
                                    Select Case clsMSRCOMMON.getLendItemUnitCd(LendItm)
                                        Case 2      '退院後貸出
                                            sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO " & _
                                                      " FROM LORRIRIA_LEND" & _
                                                      " WHERE {0} " & _
                                                      "  AND HSP_HISTORY_NO = 0 " & _
                                                      "  AND CH_NO = 0) AS LEND_B{1}" & _
                                                      "	 ON QUAVOTEC_BASICINFO.PATIENT_NO = LEND_B{1}.PATIENT_NO"
                                        Case 1      '入院
                                            sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO " & _
                                                      " FROM LORRIRIA_LEND" & _
                                                      " WHERE {0} " & _
                                                      "  AND HSP_HISTORY_NO > 0 " & _
                                                      "  AND CH_NO = 0) AS LEND_H{1}" & _
                                                      "	 ON LORRIRIA_HSP.PATIENT_NO     = LEND_H{1}.PATIENT_NO" & _
                                                      "	AND LORRIRIA_HSP.HSP_HISTORY_NO = LEND_H{1}.HSP_HISTORY_NO"
                                        Case 0      'ﾁｬｰﾄごと貸出
                                            sqlfrom = " INNER JOIN (SELECT DISTINCT PATIENT_NO,HSP_HISTORY_NO,CH_NO " & _
                                                      " FROM LORRIRIA_LEND" & _
                                                      " WHERE {0} " & _
                                                      "  AND CH_NO > 0) AS LEND_C{1}" & _
                                                      "	 ON LORRIRIA_CH.PATIENT_NO     = LEND_C{1}.PATIENT_NO" & _
                                                      "	AND LORRIRIA_CH.HSP_HISTORY_NO = LEND_C{1}.HSP_HISTORY_NO" & _
                                                      "	AND LORRIRIA_CH.CH_NO          = LEND_C{1}.CH_NO"
                                        Case Else
                                            sqlfrom = Nothing
                                    End Select
                            End Select
                            ' sqlwhere starts with " AND ". Substring(4) drops " AND" and keeps
                            ' the following space, so " AND A=1 AND B=2" becomes " A=1 AND B=2". A
                            ' list that is exactly " AND " becomes Nothing instead.
                            If Not sqlwhere.Equals(CST_SQL_AND) Then
                                sqlwhere = sqlwhere.Substring(CST_SQL_AND.Length - 1)
                            Else
                                sqlwhere = Nothing
                            End If
                            ' {0} takes the trimmed conditions and {1} the table code in decimal,
                            ' so a code of 20 yields the alias LENDITM_C20. The finished join is
                            ' appended to the join list in table order.
                            sqlstr(1) &= String.Format(sqlfrom, sqlwhere, CByte(tbl).ToString)
                    End Select

                End If
            Next


            ' NORMAL_SEARCH inserts every selected row. AND_SEARCH keeps the intersection with the
            ' saved result by deleting the rows of this user and search number that the new SELECT
            ' does not return. OR_SEARCH forms the union by inserting only selected rows not yet
            ' saved.
            Select Case type
                Case ENUM_SEARCH_TYPE.NORMAL_SEARCH
                    'INSERT
                    sqlstr(0) = _
                        "INSERT INTO MTT_SEARCH_RESULT" & _
                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                        " {0}"
                Case ENUM_SEARCH_TYPE.AND_SEARCH
                    'DELETE
                    '今の条件にない行を削除
                    sqlstr(0) = _
                        "DELETE FROM MTT_SEARCH_RESULT " & _
                        " FROM MTT_SEARCH_RESULT " & _
                        " LEFT JOIN ({0}) AS SEARCH " & _
                        "   ON MTT_SEARCH_RESULT.PATIENT_NO     = SEARCH.PATIENT_NO" & _
                        "   AND MTT_SEARCH_RESULT.HSP_HISTORY_NO = SEARCH.HSP_HISTORY_NO" & _
                        "   AND MTT_SEARCH_RESULT.CH_NO          = SEARCH.CH_NO" & _
                        " WHERE MTT_SEARCH_RESULT.USER_CD       = @USER_CD" & _
                        "   AND MTT_SEARCH_RESULT.SEARCH_NO     = @SEARCH_NO" & _
                        "   AND SEARCH.PATIENT_NO IS NULL"
                ' The LEFT JOIN with the IS NULL test leaves out rows already saved, so running
                ' the same OR search again adds no duplicate rows.
                Case ENUM_SEARCH_TYPE.OR_SEARCH
                    'INSERT
                    sqlstr(0) = _
                        "INSERT INTO MTT_SEARCH_RESULT" & _
                        "( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                        " SELECT SEARCH.USER_CD,SEARCH.SEARCH_NO,SEARCH.PATIENT_NO,SEARCH.HSP_HISTORY_NO,SEARCH.CH_NO,SEARCH.LASTUPDUSER_CD,@LASTUPD_DT " & _
                        " FROM ({0}) AS SEARCH " & _
                        " LEFT JOIN MTT_SEARCH_RESULT" & _
                        "    ON SEARCH.USER_CD        = MTT_SEARCH_RESULT.USER_CD" & _
                        "   AND SEARCH.SEARCH_NO      = MTT_SEARCH_RESULT.SEARCH_NO" & _
                        "   AND SEARCH.PATIENT_NO     = MTT_SEARCH_RESULT.PATIENT_NO" & _
                        "   AND SEARCH.HSP_HISTORY_NO = MTT_SEARCH_RESULT.HSP_HISTORY_NO" & _
                        "   AND SEARCH.CH_NO          = MTT_SEARCH_RESULT.CH_NO" & _
                        " WHERE MTT_SEARCH_RESULT.PATIENT_NO IS NULL"

            End Select
            ' Every condition piece starts with " AND". Cutting four characters and prefixing "
            ' WHERE " gives, for example, " WHERE  LORRIRIA_HSP.PATIENT_NO IS NOT NULL AND ...".
            ' When no condition was collected, the WHERE clause is left out.
            If Not sqlstr(2) Is Nothing Then
                sqlstr(2) = CST_SQL_WHERE & sqlstr(2).Substring(CST_SQL_AND.Length - 1)
            End If

            ' The inner SELECT yields one row per patient, admission and chart from
            ' QUAVOTEC_BASICINFO through left joins, and ISNULL turns a missing admission or chart
            ' number into 0. Its column order matches the INSERT column list. The joins and WHERE
            ' go in as {0}{1}, and the whole SELECT fills the outer template's {0}. @USER_CD,
            ' @SEARCH_NO and @LASTUPD_DT have to be bound when cliRet.Sql is executed.
            cliRet.Sql = String.Format(sqlstr(0), _
            String.Format(" SELECT @USER_CD    AS USER_CD" & _
                          ",@SEARCH_NO  AS SEARCH_NO" & _
                          ",QUAVOTEC_BASICINFO.PATIENT_NO" & _
                          ",ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)   AS HSP_HISTORY_NO" & _
                          ",ISNULL(LORRIRIA_CH.CH_NO,0)             AS CH_NO" & _
                          ",@USER_CD    AS LASTUPDUSER_CD" & _
                          ",@LASTUPD_DT AS LASTUPD_DT" & _
                          " FROM QUAVOTEC_BASICINFO  " & _
                          "    LEFT JOIN LORRIRIA_HSP" & _
                          " ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO" & _
                          "      LEFT JOIN LORRIRIA_CH" & _
                          "  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO" & _
                          "                       AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO" & _
                          "{0}{1}", sqlstr(1), sqlstr(2)))


            Return cliRet

        Catch ex As Exception
            Throw
        Finally
            sqlfrom = Nothing       'From句
            sqlwhere = Nothing    'Where項
            sqlstr = Nothing                 '検索文
        End Try

    End Function

    ''' <summary>
    ''' 初期フォーカス設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub setFocus()
    End Sub

    ''' <summary>
    ''' 必須入力チェック基底
    ''' </summary>
    ''' <param name="SearchNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function chkInput(ByVal SearchNo As Integer) As Boolean

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "ChkInput", "検索条件設定有無チェック START")

        Try
            ' Fails when no BT_CheckBox anywhere in the control is checked. Overrides can add
            ' further checks on top of this one.
            If chkChecked(Me) = False Then
                '検索処理条件が未指定です。
                DirectCast(Me.TopLevelControl, TELREMEX.frmBase).showMsg("E0003", New String() {"検索処理条件が未指定", "検索", Nothing})
                ' The host form shows message E0003, and the False result reports the missing
                ' condition to the caller.
                Return False
            End If
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検索条件をクリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub Clear(Optional ByVal Focus As Boolean = True)

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "Clear", "検索条件をすべてクリア START")

        Try

            'コントロールのクリア
            setControl(Me, ENUM_SET_CONTROL.ENUM_CLEAR)
            ' Passing False skips the focus step. setCondition does this so it can focus the first
            ' restored control itself.
            If Focus Then
                '初期フォーカス設定
                Me.setFocus()
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検索条件情報戻り値取得処理
    ''' </summary>
    ''' <returns>戻り値オブジェクト</returns>
    ''' <remarks></remarks>
    Public Overridable Function getSearchInfo(ByVal type As ENUM_SEARCH_TYPE) As clsMSRSearchOut

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "getSearchInfo", "検索処理 START")

        Dim cliRet As clsMSRSearchOut   'クラス化後。。

        Try
            ' A fresh result object is created for each call, so conditions from an earlier search
            ' never carry over.
            cliRet = New clsMSRSearchOut
            For i As Integer = 0 To SearchControls.Count - 1
                ' Each row names its checkbox in CheckBoxControl. A row whose checkbox is missing
                ' or unchecked is skipped. The control found is cast to BT_CheckBox, so the name
                ' must refer to one.
                For Each row As clsMSRSearchInp In SearchControls(i)
                    Dim c As Control = Me.findControl(row.CheckBoxControl)
                    If Not c Is Nothing AndAlso DirectCast(c, TELREMEX.BT_CheckBox).Checked Then
                        ' A row without DispName takes the checkbox caption, and this value stays
                        ' on the registered row for later calls.
                        If row.DispName Is Nothing Then
                            row.DispName = c.Text
                        End If
                        ' Each condition method receives the result built so far and returns it
                        ' extended, so all ticked rows add to one shared result in registration
                        ' order.
                        cliRet = Me.ExecuteFunction(row, cliRet)
                    End If
                Next
            Next

            ' An empty Condition list means no condition method added anything. The caller then
            ' gets Nothing instead of a result with SQL.
            If cliRet.Condition.Count = 0 Then
                Return Nothing
            End If


            ' The result is tagged with the chart table code and the panel title before the SQL is
            ' built.
            cliRet.Info = New clsMSRSearchOut.clsInfo(clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, ctlText)

            Return Me.setSearchSql(type, cliRet)

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local variable in Finally does not affect the value already being
            ' returned.
            cliRet = Nothing
        End Try

    End Function


    ''' <summary>
    ''' 検索条件を設定
    ''' </summary>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Public Overridable Function setCondition(ByVal SearhNo As Integer) As Boolean

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "setCondition", "検索条件値を画面に設定 START")


        Try
            ' EventCancel stays True for the whole restore and is reset in Finally even on
            ' failure, so subclass code that reads the flag can tell these programmatic changes
            ' from user input.
            EventCancel = True
            ' Everything is reset first without moving focus, so controls with no saved row keep
            ' their reset value.
            Me.Clear(False)

            Using dt As New DataTable
                ' The Using blocks dispose the database object and the table. The query runs
                ' before the inner block ends, and the filled table stays usable afterwards.
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    With db
                        ' Saved rows for this user and search number come back in SERIAL_NO order.
                        ' Values are applied in that order, and the order also decides which
                        ' control gets focus.
                        .setSQLDa("SELECT CTRL_CD,CTRL_VAL " & _
                                  " FROM MTT_SEARCH_CTRL " & _
                                  "WHERE USER_CD = @USER_CD" & _
                                  "   AND SEARCH_NO = @SEARCH_NO" & _
                                  " ORDER BY SERIAL_NO", False)
                        .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' The user id comes from the host form, so saved conditions are kept per
                        ' user.
                        .setValDa("@USER_CD", DirectCast(Me.TopLevelControl, TELREMEX.frmBase)._userID)
                        .setParamDa("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setValDa("@SEARCH_NO", SearhNo, False)

                        .execQueryDa(dt)
                    End With
                End Using

                ' With no saved rows the screen stays cleared and the method still returns True.
                If dt.Rows.Count > 0 Then
                    Dim ctlvalue As String = Nothing
                    Dim ctl As Control = Nothing
                    Dim ctlFocus As Control = Nothing

                    Try
                        For Each ctlrow As DataRow In dt.Rows
                            ' A saved control name that no longer exists on the panel is skipped,
                            ' as is an empty saved value.
                            ctl = Me.findControl(ctlrow("CTRL_CD").ToString)
                            If Not ctl Is Nothing Then
                                ctlvalue = ctlrow("CTRL_VAL").ToString
                                If String.IsNullOrEmpty(ctlvalue) Then
                                    Continue For
                                End If
                                'コントロール別にチェック入力
                                Select Case True
                                    Case TypeOf ctl Is TELREMEX.BT_CheckBox
                                        ' Checked states are stored as "-1", the text of CStr(-1).
                                        ' Any other value leaves the box unchecked from the
                                        ' earlier clear.
                                        If CStr(-1) = ctlvalue Then
                                            DirectCast(ctl, TELREMEX.BT_CheckBox).Checked = True
                                        End If
                                    Case TypeOf ctl Is RadioButton
                                        If CStr(-1) = ctlvalue Then
                                            DirectCast(ctl, RadioButton).Checked = True
                                        End If
                                    Case TypeOf ctl Is TELREMEX.BT_Like
                                        ' CInt, CDate and CDec throw on text they cannot convert.
                                        ' The exception leaves the method after EventCancel is
                                        ' reset.
                                        DirectCast(ctl, TELREMEX.BT_Like).MatchingCriteria = CInt(ctlvalue)
                                    Case TypeOf ctl Is TELREMEX.BT_Date
                                        DirectCast(ctl, TELREMEX.BT_Date).DateValue = CDate(ctlvalue)
                                    Case TypeOf ctl Is TELREMEX.BT_MultiComboBox
                                        ' The saved text is matched against the combo's item
                                        ' values to select an item.
                                        DirectCast(ctl, TELREMEX.BT_MultiComboBox).SelectedValue = ctlvalue
                                    Case TypeOf ctl Is TELREMEX.BT_NumericUpDown
                                        DirectCast(ctl, TELREMEX.BT_NumericUpDown).Value = CDec(ctlvalue)
                                    Case TypeOf ctl Is TELREMEX.BT_Number
                                        DirectCast(ctl, TELREMEX.BT_Number).Text = ctlvalue
                                    Case Else
                                        ctl.Text = ctlvalue
                                End Select
                                ' The first control that received a value is remembered for focus.
                                If ctlFocus Is Nothing Then
                                    ctlFocus = ctl
                                End If
                            End If
                        Next

                        If Not ctlFocus Is Nothing Then
                            ' The search starts at the control's parent. If a TabPage encloses the
                            ' control, the page's parent is cast to TabControl and that page is
                            ' shown first, because a control on a hidden page cannot take focus.
                            Dim ctlTab As Control = getParentTabPage(ctlFocus.Parent)
                            If Not ctlTab Is Nothing Then
                                DirectCast(ctlTab.Parent, TabControl).SelectedTab = ctlTab
                            End If
                            '設定したコントロールにフォーカスを設定
                            ctlFocus.Select()
                            If TypeOf ctlFocus Is TELREMEX.BT_CheckBox Then
                                ' For a checkbox, focus then moves to the first of its
                                ' LinkControls found anywhere under the checkbox's container.
                                ' Empty names and names that are not found are passed over.
                                For Each LinkName As String In DirectCast((DirectCast(ctlFocus, TELREMEX.BT_CheckBox)).LinkControls, String())
                                    If Not String.IsNullOrEmpty(LinkName) Then
                                        Dim ctls As Control() = ctlFocus.Parent.Controls.Find(LinkName, True)
                                        If ctls.Length > 0 Then
                                            ctls(0).Select()
                                            Exit For
                                        End If
                                    End If
                                Next

                            End If
                        End If
                    Finally
                        ctl = Nothing
                        ctlFocus = Nothing
                        ctlvalue = Nothing
                    End Try

                End If
            End Using


            Return True

        Catch ex As Exception
            Throw
        Finally
            EventCancel = False
        End Try

    End Function

    ''' <summary>
    ''' 検索条件項目のクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' 担当職員検索フォーム起動
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <remarks></remarks>
    Protected Overridable Function StaffFormProc(ByVal ctl As TELREMEX.BT_MultiComboBox) As Boolean

        '画面にログ出力
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "StaffFormProc", "職員検索処理 START")

        Try
            ' For a staff combo, the host form opens the staff search form in insert mode with the
            ' combo's name, linked control and doctor flag. The result is False either way.
            If ctl.StaffCombo Then
                With DirectCast(Me.TopLevelControl, TELREMEX.frmBase)
                    .nextForm(New BRIVIVEL.BRIVIVEL030F010(ctl.Name, ctl.LinkControl, BRIVIVEL.BRIVIVEL030F010.Enum_ExeMode.eIns, ctl.DoctorFlg))
                End With

                Return False
            End If

            Return False

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 各画面にてクリアを行う
    ''' </summary>
    Public Overridable Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
    End Sub

End Class
