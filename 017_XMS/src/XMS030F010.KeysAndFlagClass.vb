' Code-behind for a maintenance form that edits per-user permission flags and keeps its grid
' selection in step with the chosen code. Function-key handlers route to base-form behaviour plus
' update, delete, staff lookup and tab cycling. The nested class binds label and on/off
' radio-button pairs to function numbers and converts between those radios and a fixed-length
' string of "0"/"1" characters. setControl calls register the pairs, setDispCtl assigns function
' numbers and flag positions from a table, setFlag and setFlagMeisai load flags into radios, and
' getFlag and getFlagMeisai read them back.
Imports TELREMEX
Imports TELREMEX.clsDB
Imports XCM.clsCmn
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsXTM_USER
Imports TELREMEX.clsConst

Partial Public Class XMS030F010
    Inherits XMS000F010

    '===========================================================================================
    '   クラス変数宣言
    '===========================================================================================
    '戻ってきた時に値を保持


    Private Sub selGridRow(Optional ByVal SelRow As Integer = -9)
        ' Highlights a grid row. The default -9 means "find the row whose first cell matches the
        ' code box". Any other negative value does nothing.
        Call log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "グリッドのレコード選択処理 Start")
        Try
            '選択するレコードが指定されていない場合はカーソル行を選択
            With dgv214XMS030F010
                'レコード件数がゼロならば終了
                If .Rows.Count = 0 Then Exit Sub

                ' Example: if the first visible row is 10 and 5 rows are shown, rows 10 to 14 are
                ' visible. Row 16 scrolls so that it becomes the first displayed row, while row 12
                ' causes no scroll.
                If SelRow = -9 Then
                    Dim i As Integer = getGridRow()
                    If i > -1 Then
                        'レコードの位置を選択
                        .Rows(i).Selected = True
                        'レコードが表示される位置まで移動する
                        If Not ((i >= .FirstDisplayedScrollingRowIndex AndAlso i <= .FirstDisplayedScrollingRowIndex + .DisplayedRowCount(True) - 1)) Then
                            .FirstDisplayedScrollingRowIndex = i
                        End If
                    End If
                ElseIf SelRow >= 0 Then
                    ' A requested index past the end is clamped to the last row, so 8 with 5 rows
                    ' selects row 4.
                    If .RowCount <= SelRow Then
                        SelRow = .RowCount - 1
                    End If
                    '指定レコードの位置を選択
                    .Rows(SelRow).Selected = True
                    'レコードが表示される位置まで移動する
                    If Not ((SelRow >= .FirstDisplayedScrollingRowIndex AndAlso SelRow <= .FirstDisplayedScrollingRowIndex + .DisplayedRowCount(True) - 1)) Then
                        .FirstDisplayedScrollingRowIndex = SelRow
                    End If
                End If
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' グリッドの選択対象行の取得
    ''' </summary>
    ''' <returns>選択対象行位置</returns>
    Private Function getGridRow() As Integer
        ' Linear scan for the first row whose first cell equals the code box text.
        Call log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "グリッドの選択対象行の取得 Start")
        Try
            Dim dgv As DataGridView = dgv214XMS030F010
            Dim str As String = cmb002XMS030F010.Text
            With dgv
                For i As Integer = 0 To .RowCount - 1
                    ' String-to-Object comparison, so the cell value is converted for the test.
                    ' Only the first matching row is returned.
                    If str = .Rows(i).Cells(0).Value Then
                        '同一キーがあった場合
                        getGridRow = i
                        Exit Function
                    End If
                Next
            End With
            ' No match, or an empty grid, yields -1, which selGridRow treats as "select nothing".
            Return -1
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' ユーザー削除可能チェック
    ''' </summary>
    Private Function chkDeletableUser(ByVal pUserCd As String) As Boolean
        Call log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "削除可能ユーザーチェック START")
        Try
            ' Compares under the current culture while ignoring case, kana type and width.
            ' Upper-case or full-width spellings of the admin code therefore count as equal and
            ' make the user non-deletable.
            If Not System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(clsConst.CST_ADMIN_USER, pUserCd, System.Globalization.CompareOptions.IgnoreCase Or System.Globalization.CompareOptions.IgnoreKanaType Or System.Globalization.CompareOptions.IgnoreWidth) = 0 Then
                ' Every code other than the admin user may be deleted.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' タブ内コントロール活性・非活性変更処理
    ''' </summary>
    Private Sub setCtlEnable(ByVal Owner As System.Windows.Forms.Control, ByVal flg As Boolean)
        Call log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "タブ内コントロール活性・非活性変更処理 START")
        Try
            Dim itm As System.Windows.Forms.Control
            ' Depth-first walk. Children are handled before the container itself is tested.
            For Each itm In Owner.Controls
                If itm.HasChildren Then
                    ' Nested containers such as group boxes are entered, but only radio buttons at
                    ' any depth have their Enabled state changed.
                    setCtlEnable(itm, flg)
                End If
                Select Case True
                    Case TypeOf itm Is System.Windows.Forms.RadioButton
                        DirectCast(itm, System.Windows.Forms.RadioButton).Enabled = flg
                    Case Else
                        '何もしない
                End Select
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
#Region " キー押下処理 "


    ''' <summary>
    ''' Ｆ７キープロシージャ
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")
        Try
            ' Base handling runs first, then the update. Any exception propagates to the caller.
            MyBase.F7KeyProc()
            UpdProc()
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Ｆ５キープロシージャ
    ''' </summary>
    Public Overrides Function F5KeyProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "F5KeyProc", "Ｆ５キー押下 Start")
        Try
            ' Unlike F7, failures during delete are reported through ErrorProc rather than
            ' rethrown, so the key handler still returns True.
            MyBase.F5KeyProc()
            DelProc()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Enterキープロシージャ
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")
        Try
            ' Enter on the grid loads the current grid row into the input area.
            If (Me.ActiveControl.Name = dgv214XMS030F010.Name) Then
                ' A True result from setData stops the base Enter handling here. Otherwise Enter
                ' falls through to the base form.
                If setData(ENUM_DISP_TRIGGER.GRID) Then       '入力不備がある時
                    Return True
                End If
            End If
            Return MyBase.EnterProc()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ１キープロシージャ（メガボタンの入出力項目にカーソルがある場合のみ有効)
    ''' </summary>
    Public Overrides Function StaffFormProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "StaffFormProc", "Ｆ１キー押下による検索 Start")
        Dim clsStaff As BRIVIVEL.clsStaff
        Try
            clsStaff = New BRIVIVEL.clsStaff
            ' Requires the active control to be a BT_MultiComboBox. Any other active control makes
            ' DirectCast throw an InvalidCastException.
            With DirectCast(Me.ActiveControl, TELREMEX.BT_MultiComboBox)
                ' Opens the staff search in insert mode for that combo, passing its linked control
                ' and doctor flag.
                clsStaff.dspStaffForm(Me, .Name, .LinkControl, BRIVIVEL.clsStaff.Enum_DspMode.eIns, .DoctorFlg)
            End With
        Catch ex As Exception
            Throw
        Finally
            clsStaff = Nothing
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Ｆ１０キープロシージャ
    ''' </summary>
    Public Overrides Function F10KeyProc() As Boolean
        Call log(clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下処理 START")
        Try
            ' If any child control fails validation, the tab does not move, yet the key still
            ' counts as handled.
            If Not ValidateChildren() Then Return True

            'タブ順の繰り上げ
            If tab008XMS030F010.SelectedIndex >= tab008XMS030F010.TabPages.Count - 1 Then
                '選択状態が最後タブの場合、最初に戻る
                tab008XMS030F010.SelectedIndex = 0
            Else
                '選択を繰り上げる
                tab008XMS030F010.SelectedIndex += 1
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region " データ受け取り処理 "
    ''' <summary>
    ''' 遷移から戻ってきた時の処理
    ''' </summary>
    ''' <param name="ret">処理区分</param>
    ''' <param name="de">入力項目KEY</param>
    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        Call log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "遷移から戻ってくる処理 START")
        Try
            ' Only a return for the code combo is handled. Keys for other controls are ignored.
            Select Case de.Key
                Case cmb002XMS030F010.Name
                    ' Order matters: the data is loaded for the chosen code, the matching grid row
                    ' is then highlighted, and the code is remembered in BackKeyCd.
                    If ret = Enum_FormReturn.OK Then
                        setData(ENUM_DISP_TRIGGER.CD)
                        selGridRow()
                        BackKeyCd = Me.cmb002XMS030F010.Text
                    End If
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region


    Partial Private Class clsXMS030F010
        Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
        Implements IDisposable
        ''' <summary>
        ''' One entry per parent function row, in registration order. setDispCtl pairs table rows
        ''' with these entries by position.
        ''' </summary>
        Private ctlItems As New List(Of ctlItem)

        ''' <summary>
        ''' Product number fixed at construction. It selects the flag length and the merge behaviour
        ''' in getFlag.
        ''' </summary>
        Private _ProductNo As Integer

        ' IDisposable
        Public Overloads Sub Dispose(ByVal disposing As Boolean)
            ' Only the explicit path releases the form reference and disposes and clears the
            ' registered items.
            If disposing Then
                Me.OwnerForm = Nothing
                If Not Me.ctlItems Is Nothing AndAlso Me.ctlItems.Count > 0 Then
                    For Each itm As ctlItem In Me.ctlItems
                        itm.Dispose()
                    Next
                    Me.ctlItems.Clear()
                    Me.ctlItems = Nothing
                End If
            End If
        End Sub
        Public Overloads Sub Dispose() Implements IDisposable.Dispose
            ' Releases managed state, then runs Finalize directly and suppresses the later
            ' finalizer call.
            Me.Dispose(True)
            Me.Finalize()
            GC.SuppressFinalize(Me)
        End Sub
        ''' <summary>
        ''' 製品Noを返します。
        ''' </summary>
        Public ReadOnly Property ProductNo() As Integer
            Get
                Return _ProductNo
            End Get
        End Property

        Private Shared Function getLength(ByVal argProductNo As Integer)
            Try
                ' Flag length per product: product 21 uses 50 positions and every other product
                ' uses 20.
                Select Case argProductNo
                    Case 21
                        Return 50
                    Case Else
                        Return 20
                End Select
            Catch ex As Exception
                Throw
            End Try
        End Function

#Region " Const定義 "
        ''' <summary>
        ''' Character written for an enabled position in the flag string.
        ''' </summary>
        Public Const CST_FLG_ON As String = "1"
        ''' <summary>
        ''' Character written for a disabled position and used to fill blank flags.
        ''' </summary>
        Public Const CST_FLG_OFF As String = "0"
#End Region
        Private Function _getInitFlag() As String
            ' Builds a flag of FlagLength zero characters, for example 50 zeros for product 21.
            ' The string constant is converted to its single character.
            Return New String(CST_FLG_OFF, FlagLength)
        End Function
        Private Function getMeisaiGrantList(ByVal iFncNo As Integer) As ArrayList
            OwnerForm.log(clsSysMst.logLevel.DBG, "getMeisaiGrantList", "明細権限の一覧を取得 START")
            Try
                ' Only function 41 has detail permissions. Its list comes from the values of the
                ' matching enum, and any other function gets an empty list, so no children are
                ' positioned for it.
                Select Case iFncNo
                    Case 41
                        Return getEnums(GetType(Enum_PRD3_Touroku_Kasidasi_41))
                    Case Else
                        Return New ArrayList
                End Select
            Catch ex As Exception
                Throw
            End Try
        End Function

#Region " プロパティデータ配置(クラス内部) "

#End Region
        ''' <summary>
        ''' [Constructor]
        ''' </summary>
        Public Sub New(ByVal argForm As TELREMEX.frmBase, ByVal argProductNo As Integer)
            ' FlagLength is derived once here, so every flag built by this instance has the
            ' product's fixed length.
            Me.OwnerForm = argForm
            Me._ProductNo = argProductNo
            Me.FlagLength = getLength(argProductNo)
        End Sub

#Region " プロパティデータ配置(クラス外部) "
        ''' <summary>
        ''' 初期フラグを返します
        ''' </summary>
        Public Shared Function getInitFlag(Optional ByVal argProductNo As Integer = 0) As String
            ' Shared version for callers without an instance. The default product 0 gives 20
            ' zeros.
            Return New String(CST_FLG_OFF, getLength(argProductNo))
        End Function
#Region " 使用法区分No "
        ''' <summary>機能No（XTM_FUNCTION.FNC_NO）</summary>
        Public Enum RCNO
            ''' <summary>
            ''' Values match FNC_NO entries in the function table.
            ''' </summary>
            MedicalReferencePermission = 2     '参照（診療情報）
            TourokuPermission = 41              '登録／貸出（貸出管理）
        End Enum
#End Region
#End Region

        ''' <summary>
        ''' 画面コントロールとの関連付け
        ''' </summary>
        Public Sub setControl(ByVal argLabel As Label, ByVal argOn As RadioButton, ByVal argOff As RadioButton)
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "画面コントロールとの関連付け Start")
            Try
                ' Registration order must follow the order of rows later passed to setDispCtl.
                ctlItems.Add(New ctlItem(argLabel, argOn, argOff))
            Catch ex As Exception
                Throw
            End Try
        End Sub
        ''' <summary>
        ''' 画面コントロールとの関連付け（子供）
        ''' </summary>
        Public Sub setControlChildren(ByVal argParentLabel As Label, ByVal argLabel As Label, ByVal argOn As RadioButton, ByVal argOff As RadioButton)
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "画面コントロールとの関連付け（子供） Start")
            Try
                ' The parent is found by label name, and the first match wins. An unknown parent
                ' label silently adds nothing.
                For Each Item As ctlItem In ctlItems
                    If Item.lblLabel.Name = argParentLabel.Name Then
                        Item.Childrenadd(argLabel, argOn, argOff)
                        Exit For
                    End If
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' 機能№付画面コントロールとの関連付け
        ''' </summary>
        Public Sub setControl(ByVal argLabel As Label, ByVal argOn As RadioButton, ByVal argOff As RadioButton, ByVal argFucNo As Integer)
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "画面コントロールとの関連付け Start")
            Try
                ' Pre-assigns the function number. setDispCtl still overwrites it when that item
                ' is processed.
                ctlItems.Add(New ctlItem(argLabel, argOn, argOff, argFucNo))
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' 機能番号に紐付くコントロールを返します。
        ''' </summary>
        Public Function getControl(ByRef argFncNo As Integer, ByRef argOn As Boolean) As Control
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "画面コントロールの取得 Start")
            Try
                ' Returns the on or off radio of the first item with this function number. It
                ' returns Nothing when there is no match or that radio is missing. The ByRef
                ' arguments are not changed.
                For Each Item As ctlItem In ctlItems
                    If Item.FncNo = argFncNo Then
                        If argOn Then
                            If Item.rdoOn IsNot Nothing Then Return Item.rdoOn
                        Else
                            If Item.rdoOff IsNot Nothing Then Return Item.rdoOff
                        End If
                        Exit For
                    End If
                Next
                Return Nothing
            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Form used for logging and messages. Dispose clears it.
        ''' </summary>
        Private OwnerForm As TELREMEX.frmBase
        ''' <summary>
        ''' Length of every flag string this instance builds, set from the product number.
        ''' </summary>
        Private FlagLength As Integer
        ''' <summary>
        ''' Last flag loaded by setFlag. getFlag starts from it for product 21.
        ''' </summary>
        Private Flag As String = Nothing
#Region " 機能情報に基づき画面への配置を処理する。 "

        ''' <summary>
        ''' 機能情報と画面コントロールの関連付け
        ''' </summary>
        ''' <param name="dt">機能情報 Data</param>
        Public Sub setDispCtl(ByVal dt As DataTable)
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "機能情報と画面コントロールの関連付け Start")
            Try
                Dim CtlCnt As Integer = 0
                ' Rows beyond the number of registered items are ignored, and each row consumes
                ' one item whether or not that item is shown.
                For Each dr As DataRow In dt.Rows
                    If ctlItems.Count <= CtlCnt Then
                        Exit For
                    End If
                    Dim Itm As ctlItem = ctlItems(CtlCnt)
                    ' Only items whose on radio sits inside a GroupBox are bound and made visible.
                    ' Others keep a zero FlagPos and are skipped by setFlag and getFlag.
                    If Itm.rdoOn IsNot Nothing AndAlso Itm.rdoOn.Parent IsNot Nothing AndAlso TypeOf Itm.rdoOn.Parent Is GroupBox Then
                        '画面イベントによるデータのテーブル反映
                        Itm.FncNo = dr("FNC_NO")
                        Itm.lblLabel.Text = dr("FNC_NM").ToString
                        ' Strips the line-break marker stored in function names before showing
                        ' them.
                        Itm.lblLabel.Text = Itm.lblLabel.Text.Replace("'CRLF'", "")
                        Itm.lblLabel.Visible = True
                        Itm.rdoOn.Parent.Visible = True
                        ' Each bound item starts as off until setFlag loads real values.
                        Itm.rdoOff.Checked = True
                        ' Example: with FlagLength 20, function 41 maps to position 1, function 2
                        ' to position 2, and function 40 gives 0, which becomes 20. With length
                        ' 50, function 41 stays at 41.
                        Itm.FlagPos = Itm.FncNo Mod FlagLength
                        If Itm.FlagPos = 0 Then Itm.FlagPos = FlagLength
                        'テーブルに登録された機能№のフラグに従って機能の活性･非活性を選択する
                        Dim datalist As Object = getMeisaiGrantList(Itm.FncNo)
                        For Each iFncNo As Integer In datalist
                            ' Enum value n maps to child index n-1 and to position n in the detail
                            ' flag. Each child takes the parent's function number and starts as
                            ' off.
                            Dim Item As ctlItem = Itm.getChildren(iFncNo - 1)
                            Item.FncNo = dr("FNC_NO")
                            Item.FlagPos = iFncNo
                            Item.rdoOff.Checked = True
                            Item = Nothing
                        Next
                    End If
                    Itm = Nothing
                    CtlCnt += 1
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub

#End Region

#Region " フラグに基づき画面への配置を処理する。 "

        ''' <summary>
        ''' 初期化処理
        ''' </summary>
        Public Sub setFlag(Optional ByVal arg As String = Nothing)
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "フラグを元に画面コントロールに反映 Start")
            Try
                ' A missing flag loads as all zeros, which turns every bound item off.
                If arg Is Nothing Then
                    arg = _getInitFlag()
                End If
                ' Kept so getFlag can preserve unbound positions for product 21.
                Me.Flag = arg
                For Each Item As ctlItem In ctlItems
                    If Item.FlagPos > 0 Then
                        ' FlagPos is 1-based, so position 1 reads character index 0. Items never
                        ' bound have FlagPos 0 and are skipped. Children are not in this list, so
                        ' they are untouched here.
                        If arg.Substring(Item.FlagPos - 1, 1) = CST_FLG_ON Then
                            If Item.rdoOn IsNot Nothing Then
                                Item.rdoOn.Checked = True
                            End If
                        Else
                            If Item.rdoOff IsNot Nothing Then
                                Item.rdoOff.Checked = True
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub
        ''' <summary>
        ''' 初期化処理
        ''' </summary>
        Public Sub setFlagMeisai(ByVal argFncNo As Integer, Optional ByVal arg As String = Nothing)
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "フラグを元に画面コントロールに反映 Start")
            Try
                If arg Is Nothing Then
                    arg = _getInitFlag()
                End If
                For Each Item As ctlItem In ctlItems
                    ' Only the first item with this function number receives the detail flag.
                    If Item.FncNo = argFncNo Then
                        Item.FlagMeisai = arg
                        For I As Integer = 0 To Item.getChildrenSize - 1
                            Dim MeisaiItem As ctlItem = Item.getChildren(I)
                            ' Each child must have been positioned by setDispCtl first. A child
                            ' whose FlagPos is 0 would make Substring throw.
                            If arg.Substring(MeisaiItem.FlagPos - 1, 1) = CST_FLG_ON Then
                                If MeisaiItem.rdoOn IsNot Nothing Then
                                    MeisaiItem.rdoOn.Checked = True
                                End If
                            Else
                                If MeisaiItem.rdoOff IsNot Nothing Then
                                    MeisaiItem.rdoOff.Checked = True
                                End If
                            End If
                        Next
                        Exit For
                    End If
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub

#End Region

#Region " 画面コントロールからフラグを生成する。 "
        ''' <summary>
        ''' 戻り値を生成する
        ''' </summary>
        Public Function getFlag() As String
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "画面コントロールよりフラグを取得 Start")
            Try
                ' For products other than 21, the result starts as all zeros and only checked
                ' positions become "1".
                Dim RetStr As String = _getInitFlag()
                ' For product 21, the last loaded flag is the starting point, so positions with no
                ' bound item keep their stored values.
                If _ProductNo = 21 AndAlso Flag IsNot Nothing Then
                    RetStr = Flag
                End If
                For Each Item As ctlItem In ctlItems
                    If Item.FlagPos > 0 AndAlso Item.rdoOn IsNot Nothing AndAlso Item.rdoOn.Checked Then
                        ' Mid replaces one character in place at the 1-based position. Example:
                        ' with product 0, items at positions 1 and 2, and only the second on, the
                        ' result is "01" followed by 18 zeros.
                        Mid(RetStr, Item.FlagPos, 1) = CST_FLG_ON
                    Else
                        ' For product 21, bound positions that are not on are written as "0"
                        ' explicitly, overriding the stored flag.
                        If _ProductNo = 21 AndAlso Item.FlagPos > 0 Then
                            Mid(RetStr, Item.FlagPos, 1) = CST_FLG_OFF
                        End If
                    End If
                Next
                Return RetStr
            Catch ex As Exception
                Throw
            End Try
        End Function


        ''' <summary>
        ''' 権限明細情報登録
        ''' </summary>
        Public Sub updFlagMeisai(ByVal db As TELREMEX.clsDB)
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "明細権限情報登録 Start")
            Try
                Dim MeisaiFlag As String
                For Each Item As ctlItem In ctlItems
                    ' Only parent items with children are written. Each one gets a single
                    ' execution with its function number and its detail flag.
                    If Item.rdoOn IsNot Nothing AndAlso Item.getChildrenSize > 0 Then
                        MeisaiFlag = getFlagMeisai(Item.FncNo)
                        ' Parameters are declared and then valued for every item before each
                        ' execution on the caller's command.
                        db.setParam("@FNC_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        db.setParam("@ENABLED_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        db.setVal("@FNC_NO", Item.FncNo)
                        db.setVal("@ENABLED_FLG", MeisaiFlag)
                        db.execNonQuery(False)
                    End If
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' 機能№を指定して機能権限を全て無効に設定している場合、画面にメッセージを返す
        ''' </summary>
        Public Function chkFlagMeisai() As Boolean
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "明細権限情報登録 Start")
            Dim MeisaiFlag As String
            Try

                For Each Item As ctlItem In ctlItems
                    If Item.rdoOn IsNot Nothing AndAlso Item.getChildrenSize > 0 Then
                        MeisaiFlag = getFlagMeisai(Item.FncNo)

                        ' Rejects a parent that is switched on while all its detail children are
                        ' off. The message is shown and checking stops at the first offending
                        ' parent.
                        If MeisaiFlag = _getInitFlag() And Item.rdoOn.Checked = True Then
                            OwnerForm.showMsg("E0003", New String(2) {"明細登録～貸出更新のいずれか一つは必須登録の", "登録", Nothing})
                            Return False
                        End If

                    End If
                Next
            Catch ex As Exception
                Throw
            End Try
            ' True when every parent with children has at least one child on, or when no parent
            ' has children.
            Return True
        End Function

#End Region

#Region " 製品管理項目ﾁｪｯｸ "

        ''' <summary>
        ''' 画面コントロールより明細権限のフラグを取得
        ''' </summary>
        Public Function getFlagMeisai(ByVal pfncno As Integer) As String
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "画面コントロールよりフラグを取得（権限明細） Start")
            Try
                ' An unknown function number, or one with no children, returns all zeros.
                Dim RetStr As String = _getInitFlag()
                For Each Item As ctlItem In ctlItems
                    If Item.FncNo = pfncno Then
                        For I As Integer = 0 To Item.getChildrenSize - 1
                            Dim MeisaiItem As ctlItem = Item.getChildren(I)
                            ' Each child writes "1" at its own 1-based FlagPos, so the result
                            ' lines up with what setFlagMeisai reads.
                            If MeisaiItem.rdoOn IsNot Nothing AndAlso MeisaiItem.rdoOn.Checked Then
                                Mid(RetStr, MeisaiItem.FlagPos, 1) = CST_FLG_ON
                            End If
                            MeisaiItem = Nothing
                        Next
                        Exit For
                    End If
                Next
                Return RetStr
            Catch ex As Exception
                Throw
            End Try
        End Function

#End Region

#Region " 主メニューの画面反映に伴う処理 "

        ''' <summary>
        ''' 戻り値を生成する
        ''' </summary>
        Public Function setReWriteFlag(ByVal argFlag As String, ByVal argFncNo As Integer, ByRef argOn As Boolean) As String
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "指定機能№のフラグを変更 Start")
            Try
                For Each Item As ctlItem In ctlItems
                    ' Only the first item with this function number changes the copy passed in.
                    ' With no match, the flag is returned unchanged.
                    If Item.FncNo = argFncNo Then
                        If argOn Then
                            Mid(argFlag, Item.FlagPos, 1) = CST_FLG_ON
                        Else
                            Mid(argFlag, Item.FlagPos, 1) = CST_FLG_OFF
                        End If
                        Exit For
                    End If
                Next
                Return argFlag
            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' 追加の場合にメイン画面に追加情報を反映する(設定)
        ''' </summary>
        Public Function getDispFlag(ByRef argFncNo As Integer) As Boolean
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "指定機能№の画面コントロール設定値を取得 Start")
            Try
                For Each Item As ctlItem In ctlItems
                    If Item.FncNo = argFncNo Then
                        ' True only when a matching item exists and its on radio is checked. A
                        ' missing item or missing radio yields False.
                        If Item.rdoOn IsNot Nothing AndAlso Item.rdoOn.Checked Then
                            Return True
                        End If
                        Exit For
                    End If
                Next
                Return False
            Catch ex As Exception
                Throw
            End Try
        End Function
        ''' <summary>
        ''' 削除の場合にメイン画面に追加情報を反映する(解除)
        ''' </summary>
        Public Sub setDispFlag(ByRef argFncNo As Integer, ByRef argOn As Boolean)
            OwnerForm.log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "指定機能№の画面コントロールを設定 Start")
            Try
                For Each Item As ctlItem In ctlItems
                    ' The first matching item gets its on or off radio checked. A missing radio,
                    ' or no match, leaves the screen as it is.
                    If Item.FncNo = argFncNo Then
                        If argOn Then
                            If Item.rdoOn IsNot Nothing Then
                                Item.rdoOn.Checked = True
                            End If
                        Else
                            If Item.rdoOff IsNot Nothing Then
                                Item.rdoOff.Checked = True
                            End If
                        End If
                        Exit For
                    End If
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub

#End Region

    End Class

End Class
