' Round-trips a form's control values through the QUAVOTEC_LASTVALUE table. On save,
' getControlValue turns each control into a string DictionaryEntry pair, and setLastValue deletes
' the old rows and inserts the new ones in one transaction. On load, getLastValue reads the rows
' back and folds them into pairs, and loadLastValue writes each value into the control it finds
' anywhere on the form. A name with one stored row is keyed by its plain name, and a name with
' several rows is keyed by a nested DictionaryEntry of (position, name), which setLastValue turns
' back into SERIAL_NO. The overloads that take SpecialItems map a stored OBJECT_NM to a control
' name. The three getLastValueIcd/Mdfr functions skip the folding and return raw rows for fixed
' screens and names.
Option Explicit On

Imports System.Data.SqlClient

''' <summary>
''' Saves and restores control values of one form in QUAVOTEC_LASTVALUE. Rows are keyed by the login
''' user, the form's Name as FNC_CD and the caller's screen code as PREFNC_CD, so renaming a form or
''' passing another prefnccd reads and writes a separate set of values.
''' </summary>
Public NotInheritable Class clsQUAVOTEC_LASTVALUE
	'------------------------------------------------------------------------------
	'機能：フィールド定義
	'------------------------------------------------------------------------------
	Private MyForm As Form

	'----------------------------------------------------------------
    '機能：コンストラクタ
    '引数：ARG1 - フォームハンドル
    '戻値：なし
    '機能：
    '備考：
    '----------------------------------------------------------------
    Public Sub New(ByVal frmTarget As Form)
        ''フォームのオブジェクトを変数に格納
        MyForm = frmTarget
    End Sub

	'----------------------------------------------------------------
    '機能：前回値の読込と設定
    '引数：ARG1 - 処理するフィールド一覧
    '      ARG2 - 前画面の機能CD
    '戻値：なし
    '機能：
    '備考：
    '----------------------------------------------------------------
    Public Sub loadLastValue(ByVal fields As String(), ByVal prefnccd As String)
        ' Restores only controls whose Name is in fields, using an exact, case-sensitive
        ' Array.IndexOf match. Rows for other names are read but ignored. Entries are applied in
        ' list order, so when a name has several rows each one is written to the same control and
        ' the last position wins.
        Dim arData As ArrayList
        Try
            ''メニュー項目を取得
            arData = getLastValue(MyForm.Name, prefnccd)
            ''項目ごとの処理
            Dim CtrlValueIndex As New DictionaryEntry
            Dim ctlKey As String
            Dim ctlControl() As Control
            For i As Integer = 0 To arData.Count - 1
                Dim menu As DictionaryEntry = CType(arData.Item(i), DictionaryEntry)
                ctlKey = ""
                ' A multi-row name arrives with a nested (position, name) key, and only the inner
                ' name is used to find the control. Calling ToString on the nested struct would
                ' give its type name instead.
                If TypeOf (menu.Key) Is DictionaryEntry Then
                    CtrlValueIndex = menu.Key
                    ctlKey = CtrlValueIndex.Value.ToString
                Else
                    ctlKey = menu.Key.ToString
                End If
                ' Find with True searches nested containers as well, and only the first element of
                ' the result is used, so two controls sharing a Name resolve to whichever Find
                ' lists first.
                ctlControl = MyForm.Controls.Find(ctlKey, True)

                If ctlControl.Length > 0 Then
                    If Array.IndexOf(fields, ctlControl(0).Name) >= 0 Then
                        ' Select Case True takes the first TypeOf branch that matches, so branch
                        ' order decides how a control that matches more than one listed type is
                        ' handled.
                        Select Case True
                            ' Only a stored value that parses to -1 checks the box, and any other
                            ' number unchecks it. Text that CDbl cannot parse, such as an empty
                            ' string, throws and leaves the method through the Catch below.
                            Case TypeOf ctlControl(0) Is CheckBox
                                ''チェックボックスの場合
                                CType(ctlControl(0), CheckBox).Checked = IIf(CDbl(menu.Value.ToString) = -1, True, False)
                            ' Same -1 rule as the check box; each radio button is restored on its
                            ' own row.
                            Case TypeOf ctlControl(0) Is RadioButton
                                ''ラジオボタン
                                CType(ctlControl(0), RadioButton).Checked = IIf(CDbl(menu.Value.ToString) = -1, True, False)
                            ' The negated condition selects the stored index only when it is
                            ' non-empty, numeric and between 0 and TabCount - 1; otherwise the
                            ' first tab is chosen. With three tabs, "2" selects the third tab,
                            ' while "3", "-1" or "abc" select tab 0. AndAlso stops CInt from
                            ' running on text that is not numeric.
                            Case TypeOf ctlControl(0) Is TabControl
                                ''タブコントロール
                                ''20110621 Modify Start
                                If (String.IsNullOrEmpty(menu.Value.ToString) = False _
                                    AndAlso IsNumeric(menu.Value.ToString) = True _
                                    AndAlso CType(ctlControl(0), TabControl).TabCount > CInt(menu.Value.ToString) _
                                    AndAlso CInt(menu.Value.ToString) >= 0) = False Then
                                    '　数値でない場合・範囲外の場合必ず先頭の画面を選択
                                    CType(ctlControl(0), TabControl).SelectedIndex = 0
                                Else
                                    CType(ctlControl(0), TabControl).SelectedIndex = CInt(menu.Value.ToString)
                                End If
                                ''20110621 Modify End
                            Case TypeOf ctlControl(0) Is BT_Date
                                ''日付の操作
                                If String.IsNullOrEmpty(menu.Value) = True OrElse _
                                   CType(ctlControl(0), BT_Date).chkData() = -1 Then
                                    '合致しない場合空白を設定
                                    CType(ctlControl(0), BT_Date).DateValue = Date.MinValue
                                Else
                                    ' An empty value or a chkData result of -1 leaves the date
                                    ' blank as Date.MinValue. Otherwise the stored text, which
                                    ' getControlValue took from DisplayText, is parsed by CDate
                                    ' under the current culture. OrElse skips chkData when the
                                    ' value is empty.
                                    CType(ctlControl(0), BT_Date).DateValue = CDate(menu.Value.ToString())
                                End If
                            ' The text is restored only when FindStringExact finds an item that
                            ' matches it exactly. A saved value that is no longer in the list
                            ' clears Text instead of leaving stale free text.
                            Case TypeOf ctlControl(0) Is BT_MultiComboBox
                                ''コンボボックスの場合
                                If CType(ctlControl(0), BT_MultiComboBox).FindStringExact(menu.Value.ToString()) <= -1 Then
                                    ''合致しない場合空白を設定
                                    CType(ctlControl(0), BT_MultiComboBox).Text = Nothing
                                Else
                                    CType(ctlControl(0), BT_MultiComboBox).Text = menu.Value.ToString()
                                End If

                                ''After 2011/04/11 add start ----------------------------->>>>
                            Case TypeOf ctlControl(0) Is BT_Like
                                ''前方一致処理
                                Select Case menu.Value.ToString()
                                    ' Only the exact strings "1" to "4" are converted and
                                    ' assigned. Anything else, including an empty value, falls
                                    ' back to NoSelected.
                                    Case "1", "2", "3", "4"
                                        CType(ctlControl(0), BT_Like).MatchingCriteria = CInt(menu.Value.ToString())
                                    Case Else
                                        CType(ctlControl(0), BT_Like).MatchingCriteria = BT_Like.Enum_MatchingCriteria.NoSelected
                                End Select
                                ''After 2011/04/11 add end   <<<<-----------------------------

                            Case Else
                                ''その他(テキストボックスなど)の場合
                                If String.IsNullOrEmpty(menu.Value) Then
                                    ' An empty stored value clears the control. getControlValue
                                    ' writes empty text as "", so an empty control reloads as
                                    ' empty.
                                    ctlControl(0).Text = Nothing
                                Else
                                    ctlControl(0).Text = menu.Value.ToString()
                                End If
                        End Select
                    End If
                End If
            Next
            Return
        Catch ex As System.Exception
            ' Throw without an argument rethrows with the original stack trace, and the Finally
            ' still releases arData.
            Throw
        Finally
            ''オブジェクトの開放
            arData = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Each SpecialItems entry must be a DictionaryEntry whose Key is the stored OBJECT_NM and
    ''' whose Value is the control Name. Unlike the fields overload, there is no further name
    ''' filter, because getLastValue has already limited the query to these keys. An item that is
    ''' not a DictionaryEntry fails the For Each cast.
    ''' </summary>
    Public Sub loadLastValue(ByVal SpecialItems As ArrayList, ByVal prefnccd As String)
        Dim arData As ArrayList
        Try
            ''メニュー項目を取得
            arData = getLastValue(MyForm.Name, prefnccd, SpecialItems)
            ''項目ごとの処理
            Dim CtrlValue As New DictionaryEntry
            Dim ctlKey As String
            Dim ctlControl() As Control
            For i As Integer = 0 To arData.Count - 1
                Dim ValueSet As DictionaryEntry = CType(arData.Item(i), DictionaryEntry)
                ctlKey = ""
                ' storedKey starts as the plain key and is replaced by the inner name for a
                ' multi-row entry, so both shapes compare against SpecialItems keys as plain
                ' names.
                Dim storedKey As String = ValueSet.Key.ToString()
                If TypeOf (ValueSet.Key) Is DictionaryEntry Then
                    storedKey = CType(ValueSet.Key, DictionaryEntry).Value.ToString
                End If
                ' Linear search for the stored name, where the first matching entry wins, so a key
                ' listed twice maps to its first control. If nothing matches, ctlKey stays empty
                ' and the row is skipped.
                For Each CtrlValue In SpecialItems
                    If storedKey = CtrlValue.Key.ToString() Then
                        ctlKey = CtrlValue.Value.ToString
                        Exit For
                    End If
                Next
                If ctlKey <> "" Then
                    ctlControl = MyForm.Controls.Find(ctlKey, True)
                Else
                    ' An empty array lets the Length check below skip an unmapped row without
                    ' calling Find with an empty key.
                    ctlControl = New Control() {}
                End If

                If ctlControl.Length > 0 Then
                    ' Same per-type rules as the fields overload: -1 for check state, a
                    ' range-checked tab index, the list-only combo and BT_Like values 1 to 4.
                    Select Case True
                        Case TypeOf ctlControl(0) Is CheckBox
                            ''チェックボックスの場合
                            CType(ctlControl(0), CheckBox).Checked = IIf(CDbl(ValueSet.Value.ToString) = -1, True, False)
                        Case TypeOf ctlControl(0) Is RadioButton
                            ''ラジオボタン
                            CType(ctlControl(0), RadioButton).Checked = IIf(CDbl(ValueSet.Value.ToString) = -1, True, False)
                        Case TypeOf ctlControl(0) Is TabControl
                            ''タブコントロール
                            ''20110621 Modify Start
                            If (String.IsNullOrEmpty(ValueSet.Value.ToString) = False _
                                AndAlso IsNumeric(ValueSet.Value.ToString) = True _
                                AndAlso CType(ctlControl(0), TabControl).TabCount > CInt(ValueSet.Value.ToString) _
                                AndAlso CInt(ValueSet.Value.ToString) >= 0) = False Then
                                '　数値でない場合・範囲外の場合必ず先頭の画面を選択
                                CType(ctlControl(0), TabControl).SelectedIndex = 0
                            Else
                                CType(ctlControl(0), TabControl).SelectedIndex = CInt(ValueSet.Value.ToString)
                            End If
                            ''20110621 Modify End
                        Case TypeOf ctlControl(0) Is BT_Date
                            ''日付の操作
                            If String.IsNullOrEmpty(ValueSet.Value) = True OrElse _
                               CType(ctlControl(0), BT_Date).chkData() = -1 Then
                                '合致しない場合空白を設定
                                CType(ctlControl(0), BT_Date).DateValue = Date.MinValue
                            Else
                                CType(ctlControl(0), BT_Date).DateValue = CDate(ValueSet.Value.ToString())
                            End If
                        Case TypeOf ctlControl(0) Is BT_MultiComboBox
                            ''コンボボックスの場合
                            If CType(ctlControl(0), BT_MultiComboBox).FindStringExact(ValueSet.Value.ToString()) <= -1 Then
                                ''合致しない場合空白を設定
                                CType(ctlControl(0), BT_MultiComboBox).Text = Nothing
                            Else
                                CType(ctlControl(0), BT_MultiComboBox).Text = ValueSet.Value.ToString()
                            End If

                            ''After 2011/04/11 add start ----------------------------->>>>
                        Case TypeOf ctlControl(0) Is BT_Like
                            ''前方一致処理
                            Select Case ValueSet.Value.ToString()
                                Case "1", "2", "3", "4"
                                    CType(ctlControl(0), BT_Like).MatchingCriteria = CInt(ValueSet.Value.ToString())
                                Case Else
                                    CType(ctlControl(0), BT_Like).MatchingCriteria = BT_Like.Enum_MatchingCriteria.NoSelected
                            End Select
                            ''After 2011/04/11 add end   <<<<-----------------------------

                        Case Else
                            ''その他(テキストボックスなど)の場合
                            If String.IsNullOrEmpty(ValueSet.Value) Then
                                ctlControl(0).Text = Nothing
                            Else
                                ctlControl(0).Text = ValueSet.Value.ToString()
                            End If
                    End Select
                End If
            Next
            Return
        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            arData = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 画面項目をハッシュテーブルにセットする。
    ''' </summary>
    ''' <param name="SpecialItems">処理するフィールド一覧</param>
    ''' <param name="prefnccd">前画面の機能CD</param>
    ''' <returns>ハッシュテーブル</returns>
    ''' <remarks></remarks>
    Public Function getloadLastValue(ByVal SpecialItems As ArrayList, ByVal prefnccd As String) As Hashtable
        ''メニュー項目を取得
        Dim arData As ArrayList = Nothing
        ' Returns the stored values as a Hashtable instead of writing them into controls. Keys
        ' keep getLastValue's shapes: a single-row item is keyed by its OBJECT_NM string, and a
        ' multi-row item by a DictionaryEntry of an Integer position and the name. To read the
        ' second row of "X", a caller looks up New DictionaryEntry(2, "X").
        Dim myhash As Hashtable = Nothing
        Try
            ''項目ごとの処理

            myhash = New Hashtable
            arData = getLastValue(MyForm.Name, prefnccd, SpecialItems)
            For i As Integer = 0 To arData.Count - 1
                Dim ValueSet As DictionaryEntry = CType(arData.Item(i), DictionaryEntry)
                ' Hashtable.Add throws ArgumentException if a key repeats, and the Catch rethrows
                ' it.
                myhash.Add(ValueSet.Key, ValueSet.Value)
            Next

        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            arData = Nothing
        End Try

        Return myhash

    End Function

	'----------------------------------------------------------------
	'機能：コントロールから定義値を取り出しstring型dataに格納する
	'引数：value - 定義値を取り出すコントロール
	'      arData　-　dataを格納するArrayList
	'戻値：なし
	'機能：コントロールの定義値をdataに格納する
	'備考：
	'----------------------------------------------------------------
    Private Sub getControlValue(ByVal ctl As Control, _
                                ByVal arData As ArrayList)
        ' Appends one (ctl.Name, text) pair to arData. A control with an empty Name is skipped,
        ' because the name is what loadLastValue later finds it by. Every value is stored as a
        ' string.
        Try
            If String.IsNullOrEmpty(ctl.Name) = False Then
                ''オブジェクト型ごとに操作を分ける
                Select Case True
                    ' The check state is saved as the clsConst.Enum_CheckBox_Flg value turned into
                    ' a string. On reload, only a value that reads as -1 checks the box.
                    Case TypeOf ctl Is CheckBox
                        ''チェックボックスの場合
                        Dim data As String = IIf(CType(ctl, CheckBox).Checked, clsConst.Enum_CheckBox_Flg.CheckOn, clsConst.Enum_CheckBox_Flg.CheckOff)

                        arData.Add(New DictionaryEntry(ctl.Name, data.ToString))
                    Case TypeOf ctl Is RadioButton
                        ''ラジオボタン
                        Dim data As String = IIf(CType(ctl, RadioButton).Checked, clsConst.Enum_CheckBox_Flg.CheckOn, clsConst.Enum_CheckBox_Flg.CheckOff)
                        arData.Add(New DictionaryEntry(ctl.Name, data.ToString))
                    Case TypeOf ctl Is TabControl
                        ''タブコントロール
                        Dim data As String = CType(ctl, TabControl).SelectedIndex
                        ' SelectedIndex is converted implicitly to its decimal text. -1, meaning
                        ' no tab is selected, is saved as is, and loadLastValue maps it back to
                        ' tab 0.
                        arData.Add(New DictionaryEntry(ctl.Name, data.ToString))

                    ' DisplayText is saved exactly as shown, so the stored format is whatever the
                    ' control displays. An empty display is stored as "", which reloads as
                    ' Date.MinValue.
                    Case TypeOf ctl Is BT_Date
                        ''日付の操作
                        If String.IsNullOrEmpty(CType(ctl, BT_Date).DisplayText) Then
                            arData.Add(New DictionaryEntry(ctl.Name, ""))
                        Else
                            arData.Add(New DictionaryEntry(ctl.Name, CType(ctl, BT_Date).DisplayText))
                        End If

                    ' Text is saved when an item is selected or when the typed text exactly
                    ' matches an item. Free text that matches no item is stored as "", so only
                    ' list values persist.
                    Case TypeOf ctl Is BT_MultiComboBox

                        ''コンボボックスの場合
                        If CType(ctl, BT_MultiComboBox).SelectedIndex > -1 OrElse _
                            CType(ctl, BT_MultiComboBox).FindStringExact(CType(ctl, BT_MultiComboBox).Text) > -1 Then
                            ''文字の変更があっても、選択が変わっていなければそのまま
                            arData.Add(New DictionaryEntry(ctl.Name, CType(ctl, BT_MultiComboBox).Text))
                        Else
                            arData.Add(New DictionaryEntry(ctl.Name, ""))
                        End If


                    ' MatchingCriteria is saved as its Integer value. On reload only 1 to 4 are
                    ' restored, and any other number becomes NoSelected.
                    Case TypeOf ctl Is BT_Like
                        ''前方一致検索
                        Dim data As String = CInt(CType(ctl, BT_Like).MatchingCriteria)
                        arData.Add(New DictionaryEntry(ctl.Name, data.ToString))

                    ' Any other control saves its Text. A Nothing or empty Text is stored as "",
                    ' so this branch never adds Nothing.
                    Case Else
                        ''その他(テキストボックスなど)の場合
                        If String.IsNullOrEmpty(ctl.Text) Then
                            arData.Add(New DictionaryEntry(ctl.Name, ""))
                        Else
                            arData.Add(New DictionaryEntry(ctl.Name, ctl.Text))
                        End If
                End Select
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 画面項目を配列にセットする。
    ''' </summary>
    ''' <param name="ctlKey">コントロールのキー</param>
    ''' <param name="ctl">コントロール</param>
    ''' <param name="arData">配列</param>
    ''' <remarks></remarks>
    Private Sub getControlValue(ByVal ctlKey As String, ByVal ctl As Control, _
                                ByVal arData As ArrayList)
        Try
            ' Captures values by the same per-type rules as the other overload, but keys the pair
            ' by ctlKey, the stored OBJECT_NM from a SpecialItems entry, instead of by the
            ' control's Name. The emptiness check still tests ctl.Name, so an unnamed control is
            ' skipped even when a key is supplied.
            If String.IsNullOrEmpty(ctl.Name) = False Then
                ''オブジェクト型ごとに操作を分ける
                Select Case True
                    Case TypeOf ctl Is CheckBox
                        ''チェックボックスの場合
                        Dim data As String = IIf(CType(ctl, CheckBox).Checked, clsConst.Enum_CheckBox_Flg.CheckOn, clsConst.Enum_CheckBox_Flg.CheckOff)

                        arData.Add(New DictionaryEntry(ctlKey, data.ToString))

                    Case TypeOf ctl Is RadioButton
                        ''ラジオボタン
                        Dim data As String = IIf(CType(ctl, RadioButton).Checked, clsConst.Enum_CheckBox_Flg.CheckOn, clsConst.Enum_CheckBox_Flg.CheckOff)
                        arData.Add(New DictionaryEntry(ctlKey, data.ToString))

                    Case TypeOf ctl Is TabControl
                        ''タブコントロール
                        Dim data As String = CType(ctl, TabControl).SelectedIndex
                        arData.Add(New DictionaryEntry(ctlKey, data.ToString))

                    Case TypeOf ctl Is BT_Date
                        ''日付の操作
                        If String.IsNullOrEmpty(CType(ctl, BT_Date).DisplayText) Then
                            arData.Add(New DictionaryEntry(ctlKey, ""))
                        Else
                            arData.Add(New DictionaryEntry(ctlKey, CType(ctl, BT_Date).DisplayText))
                        End If

                    Case TypeOf ctl Is BT_MultiComboBox

                        ''コンボボックスの場合
                        If CType(ctl, BT_MultiComboBox).SelectedIndex > -1 OrElse _
                            CType(ctl, BT_MultiComboBox).FindStringExact(CType(ctl, BT_MultiComboBox).Text) > -1 Then
                            ''文字の変更があっても、選択が変わっていなければそのまま
                            arData.Add(New DictionaryEntry(ctlKey, CType(ctl, BT_MultiComboBox).Text))
                        Else
                            arData.Add(New DictionaryEntry(ctlKey, ""))
                        End If


                    Case TypeOf ctl Is BT_Like
                        ''前方一致検索
                        Dim data As String = CInt(CType(ctl, BT_Like).MatchingCriteria)
                        arData.Add(New DictionaryEntry(ctlKey, data.ToString))

                    Case Else
                        ''その他(テキストボックスなど)の場合
                        If String.IsNullOrEmpty(ctl.Text) Then
                            arData.Add(New DictionaryEntry(ctlKey, ""))
                        Else
                            arData.Add(New DictionaryEntry(ctlKey, ctl.Text))
                        End If

                End Select
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' QUAVOTEC_LASTVALUEから最終の設定値を取得する。
    ''' </summary>
    ''' <param name="strOBJ_NM">機能CD</param>
    ''' <param name="strPREOBJ_NM">前画面の機能CD</param>
    ''' <returns>Key:画面項目名/Value:画面項目の値</returns>
    ''' <remarks></remarks>
    Private Function getLastValue(ByVal strOBJ_NM As String, ByVal strPREOBJ_NM As String) As ArrayList
        ''DBから定義値の取得値
        Dim arData As ArrayList = Nothing
        ' Reads every row for the login user, this FNC_CD and PREFNC_CD, and folds them into
        ' DictionaryEntry pairs. The ORDER BY on OBJECT_NM and SERIAL_NO is required, because the
        ' fold only treats rows with the same name as one group when they are adjacent.
        Dim arReturn As ArrayList = Nothing
        Try
            ''項目ごとの処理
            arReturn = New ArrayList
            arData = New ArrayList
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT OBJECT_NM, SERIAL_NO, LASTVALUE FROM QUAVOTEC_LASTVALUE WHERE USER_CD=@USER_CD AND FNC_CD=@FNC_CD AND PREFNC_CD = @PREFNC_CD" _
                        & " ORDER BY OBJECT_NM, SERIAL_NO", False)

                db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@USER_CD", clsSysMst.getLoginId)
                db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@FNC_CD", strOBJ_NM)
                db.setParam("@PREFNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@PREFNC_CD", strPREOBJ_NM)
                ' arData is filled with datQUAVOTEC_LASTVALUE rows. The return value is treated as
                ' a row count, and at zero nothing is built, so callers get an empty list rather
                ' than Nothing.
                Dim result As Long = db.execQuery(GetType(datQUAVOTEC_LASTVALUE), arData, True)

                ' Walks the rows while holding one pending value. A row with the same name emits
                ' the pending value keyed (position, name) and bumps the position. A row with a
                ' new name emits it keyed (position, name) if the group had more than one row, or
                ' by the plain name if it had one. Example: rows A/1/x, A/2/y, B/1/z give
                ' ((1,A),x), ((2,A),y), then (B,z) from the final flush.
                If result > 0 Then
                    Dim strOBJ As String = CType(arData(0), datQUAVOTEC_LASTVALUE).OBJECT_NM
                    Dim strLASTVALUE As String = CType(arData(0), datQUAVOTEC_LASTVALUE).LASTVALUE
                    ' The position counts rows within a name group from 1 and is not read from
                    ' SERIAL_NO. Stored numbers 3 and 7 for one name come back as positions 1 and
                    ' 2.
                    Dim shoSERIAL_NO As Integer = 1
                    For i As Integer = 1 To (arData.Count - 1)
                        With CType(arData(i), datQUAVOTEC_LASTVALUE)
                            If strOBJ = .OBJECT_NM Then
                                arReturn.Add(New DictionaryEntry(New DictionaryEntry(shoSERIAL_NO, strOBJ), strLASTVALUE))
                                strLASTVALUE = .LASTVALUE
                                shoSERIAL_NO += 1
                            Else
                                If shoSERIAL_NO > 1 Then
                                    arReturn.Add(New DictionaryEntry(New DictionaryEntry(shoSERIAL_NO, strOBJ), strLASTVALUE))
                                    strOBJ = .OBJECT_NM
                                    strLASTVALUE = .LASTVALUE
                                    shoSERIAL_NO = 1
                                Else
                                    arReturn.Add(New DictionaryEntry(strOBJ, strLASTVALUE))
                                    strOBJ = .OBJECT_NM
                                    strLASTVALUE = .LASTVALUE
                                    shoSERIAL_NO = 1
                                End If
                            End If
                        End With
                    Next
                    ' Flushes the last pending value, which the loop never emits. A group that
                    ' ended at position 1 gets a plain key, and a longer group gets a nested one.
                    If shoSERIAL_NO = 1 Then
                        arReturn.Add(New DictionaryEntry(strOBJ, strLASTVALUE))
                    Else
                        arReturn.Add(New DictionaryEntry(New DictionaryEntry(shoSERIAL_NO, strOBJ), strLASTVALUE))
                    End If
                End If
            End Using
        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            arData = Nothing
        End Try
        Return arReturn
    End Function

    ''' <summary>
    ''' QUAVOTEC_LASTVALUEから最終の設定値を取得する。
    ''' </summary>
    ''' <param name="strOBJ_NM">機能CD</param>
    ''' <param name="strPREOBJ_NM">前画面の機能CD</param>
    ''' <param name="SpecialItems">取得する項目</param>
    ''' <returns>Key:画面項目名/Value:画面項目の値</returns>
    ''' <remarks></remarks>
    Private Function getLastValue(ByVal strOBJ_NM As String, ByVal strPREOBJ_NM As String, ByVal SpecialItems As ArrayList) As ArrayList
        ''DBから定義値の取得値
        Dim arData As ArrayList = Nothing
        ' Uses the same fold as the two-argument overload, but limited to the OBJECT_NM values in
        ' the Keys of SpecialItems. The Values, which are control names, are not used here.
        Dim arReturn As ArrayList = Nothing
        '取得項目を抽出するためのSql where 文
        Dim sqlWhere As String = " AND OBJECT_NM"
        '取得項目名（パラメータ値）
        Dim objNames As New ArrayList
        Try
            ''項目ごとの処理
            arReturn = New ArrayList
            arData = New ArrayList
            ' Builds the IN list with one numbered placeholder per item, in item order. With two
            ' items the clause becomes " AND OBJECT_NM IN (@OBJECT_NM1 ,@OBJECT_NM2) ". Only
            ' placeholder names go into the SQL text; the item names are bound as parameters
            ' below.
            For Each SpecialRow As DictionaryEntry In SpecialItems
                objNames.Add(SpecialRow.Key.ToString)
                If sqlWhere = " AND OBJECT_NM" Then
                    sqlWhere = sqlWhere & " IN (@OBJECT_NM" & objNames.Count.ToString
                Else
                    sqlWhere = sqlWhere & " ,@OBJECT_NM" & objNames.Count.ToString
                End If
            Next
            ' If SpecialItems is empty, the marker never grew, so the filter is dropped and every
            ' stored row for the screen is returned instead of none.
            If sqlWhere = " AND OBJECT_NM" Then
                sqlWhere = ""
            Else
                sqlWhere = sqlWhere & ") "
            End If

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' #JOUKEN# is replaced with the clause built above, or with an empty string,
                ' before the statement is set.
                db.setSQL(("SELECT OBJECT_NM, SERIAL_NO, LASTVALUE FROM QUAVOTEC_LASTVALUE WHERE USER_CD=@USER_CD AND FNC_CD=@FNC_CD AND PREFNC_CD = @PREFNC_CD#JOUKEN#" _
                        & " ORDER BY OBJECT_NM, SERIAL_NO").Replace("#JOUKEN#", sqlWhere), False)

                db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@USER_CD", clsSysMst.getLoginId)
                db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@FNC_CD", strOBJ_NM)
                db.setParam("@PREFNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@PREFNC_CD", strPREOBJ_NM)
                ' The number j + 1 matches objNames.Count at the time each placeholder was
                ' appended, so @OBJECT_NM1 binds the first item's key.
                For j As Integer = 0 To objNames.Count - 1
                    db.setParam("@OBJECT_NM" & (j + 1).ToString, clsDB.Enum_dbType.dbNVarChar) : db.setVal("@OBJECT_NM" & (j + 1).ToString, objNames(j))
                Next
                Dim result As Long = db.execQuery(GetType(datQUAVOTEC_LASTVALUE), arData, True)

                ' From here the grouping, the position numbering and the final flush work exactly
                ' as in the two-argument overload.
                If result > 0 Then
                    Dim strOBJ As String = CType(arData(0), datQUAVOTEC_LASTVALUE).OBJECT_NM
                    Dim strLASTVALUE As String = CType(arData(0), datQUAVOTEC_LASTVALUE).LASTVALUE
                    Dim shoSERIAL_NO As Integer = 1
                    For i As Integer = 1 To (arData.Count - 1)
                        With CType(arData(i), datQUAVOTEC_LASTVALUE)
                            If strOBJ = .OBJECT_NM Then
                                arReturn.Add(New DictionaryEntry(New DictionaryEntry(shoSERIAL_NO, strOBJ), strLASTVALUE))
                                strLASTVALUE = .LASTVALUE
                                shoSERIAL_NO += 1
                            Else
                                If shoSERIAL_NO > 1 Then
                                    arReturn.Add(New DictionaryEntry(New DictionaryEntry(shoSERIAL_NO, strOBJ), strLASTVALUE))
                                    strOBJ = .OBJECT_NM
                                    strLASTVALUE = .LASTVALUE
                                    shoSERIAL_NO = 1
                                Else
                                    arReturn.Add(New DictionaryEntry(strOBJ, strLASTVALUE))
                                    strOBJ = .OBJECT_NM
                                    strLASTVALUE = .LASTVALUE
                                    shoSERIAL_NO = 1
                                End If
                            End If
                        End With
                    Next
                    If shoSERIAL_NO = 1 Then
                        arReturn.Add(New DictionaryEntry(strOBJ, strLASTVALUE))
                    Else
                        arReturn.Add(New DictionaryEntry(New DictionaryEntry(shoSERIAL_NO, strOBJ), strLASTVALUE))
                    End If
                End If
            End Using
        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            arData = Nothing
            sqlWhere = Nothing
        End Try
        Return arReturn
    End Function

    ''' <summary>
    ''' QUAVOTEC_LASTVALUEからICD10の最終の設定値を取得する。
    ''' </summary>
    ''' <param name="strPREOBJ_NM">前画面の機能CD</param>
    ''' <returns>前回値の一覧（該当なしの場合Nothing）</returns>
    ''' <remarks></remarks>
    Public Function getLastValueIcd10(ByVal strPREOBJ_NM As String) As ArrayList
        ''DBから定義値の取得値
        Dim arData As ArrayList = Nothing
        ' Returns the raw datQUAVOTEC_LASTVALUE rows for the fixed screen CST_BRIVIVEL110F010_ID and the
        ' eight listed names, ungrouped and in OBJECT_NM, SERIAL_NO order. It returns Nothing when
        ' no row matches.
        Try
            arData = New ArrayList
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT OBJECT_NM, SERIAL_NO, LASTVALUE FROM QUAVOTEC_LASTVALUE WHERE USER_CD=@USER_CD AND FNC_CD=@FNC_CD AND PREFNC_CD = @PREFNC_CD" _
                        & " AND OBJECT_NM IN(@JKN1,@JKN2,@JKN3,@JKN4,@JKN5,@JKN6,@JKN7,@JKN8) ORDER BY OBJECT_NM, SERIAL_NO", False)

                db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@USER_CD", clsSysMst.getLoginId)
                ' FNC_CD is a constant rather than MyForm.Name, so the rows read are the ones
                ' saved under that screen, whichever form owns this instance.
                db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@FNC_CD", clsConst.CST_BRIVIVEL110F010_ID)
                db.setParam("@PREFNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@PREFNC_CD", strPREOBJ_NM)
                db.setParam("@JKN1", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN1", clsConst.CST_MNGSIGN_F)
                db.setParam("@JKN2", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN2", clsConst.CST_MNGSIGN_U)
                db.setParam("@JKN3", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN3", clsConst.CST_MNGSIGN_A)
                db.setParam("@JKN4", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN4", clsConst.CST_DSP_GRP1_FLG)
                db.setParam("@JKN5", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN5", clsConst.CST_DSP_GRP2_FLG)
                db.setParam("@JKN6", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN6", clsConst.CST_DSP_GRP3_FLG)
                db.setParam("@JKN7", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN7", clsConst.CST_DSP_GRP4_FLG)
                db.setParam("@JKN8", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN8", clsConst.CST_DSP_GRP5_FLG)
                Dim result As Long = db.execQuery(GetType(datQUAVOTEC_LASTVALUE), arData, True)
                If result > 0 Then
                    ' Clone makes a separate shallow list before the Finally block clears arData,
                    ' so the returned list still holds the rows after cleanup.
                    Return CType(arData.Clone, ArrayList)
                End If
                Return Nothing
            End Using
        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            If arData IsNot Nothing Then
                ' Runs after the return value has been produced, and only empties the original
                ' list, not the clone.
                arData.Clear()
            End If
            arData = Nothing
        End Try
    End Function

    ''' <summary>
    ''' QUAVOTEC_LASTVALUEからICD9の最終の設定値を取得する。
    ''' </summary>
    ''' <param name="strPREOBJ_NM">前画面の機能CD</param>
    ''' <returns>前回値の一覧（該当なしの場合Nothing）</returns>
    ''' <remarks></remarks>
    Public Function getLastValueIcd9Cm(ByVal strPREOBJ_NM As String) As ArrayList
        ''DBから定義値の取得値
        Dim arData As ArrayList = Nothing
        ' This follows getLastValueIcd10, but for the fixed screen CST_BRIVIVEL140F010_ID.
        Try
            arData = New ArrayList
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT OBJECT_NM, SERIAL_NO, LASTVALUE FROM QUAVOTEC_LASTVALUE WHERE USER_CD=@USER_CD AND FNC_CD=@FNC_CD AND PREFNC_CD = @PREFNC_CD" _
                        & " AND OBJECT_NM IN(@JKN1,@JKN2,@JKN3,@JKN4,@JKN5,@JKN6,@JKN7,@JKN8) ORDER BY OBJECT_NM, SERIAL_NO", False)

                db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@USER_CD", clsSysMst.getLoginId)
                ' FNC_CD is again a fixed constant, independent of MyForm; the eight name
                ' parameters are the same ones bound in getLastValueIcd10.
                db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@FNC_CD", clsConst.CST_BRIVIVEL140F010_ID)
                db.setParam("@PREFNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@PREFNC_CD", strPREOBJ_NM)
                db.setParam("@JKN1", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN1", clsConst.CST_MNGSIGN_F)
                db.setParam("@JKN2", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN2", clsConst.CST_MNGSIGN_U)
                db.setParam("@JKN3", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN3", clsConst.CST_MNGSIGN_A)
                db.setParam("@JKN4", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN4", clsConst.CST_DSP_GRP1_FLG)
                db.setParam("@JKN5", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN5", clsConst.CST_DSP_GRP2_FLG)
                db.setParam("@JKN6", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN6", clsConst.CST_DSP_GRP3_FLG)
                db.setParam("@JKN7", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN7", clsConst.CST_DSP_GRP4_FLG)
                db.setParam("@JKN8", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN8", clsConst.CST_DSP_GRP5_FLG)
                Dim result As Long = db.execQuery(GetType(datQUAVOTEC_LASTVALUE), arData, True)
                If result > 0 Then
                    ' The rows reach the caller only through this clone, because the Finally block
                    ' empties arData.
                    Return CType(arData.Clone, ArrayList)
                End If
                Return Nothing
            End Using
        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            If arData IsNot Nothing Then
                arData.Clear()
            End If
            arData = Nothing
        End Try
    End Function

    ''' <summary>
    ''' QUAVOTEC_LASTVALUEから修飾語の最終の設定値を取得する。
    ''' </summary>
    ''' <param name="strPREOBJ_NM">前画面の機能CD</param>
    ''' <returns>前回値の一覧（該当なしの場合Nothing）</returns>
    ''' <remarks></remarks>
    Public Function getLastValueMdfr(ByVal strPREOBJ_NM As String) As ArrayList
        ''DBから定義値の取得値
        Dim arData As ArrayList = Nothing
        ' This follows the same pattern for screen CST_BRIVIVEL190F010_ID with sixteen names, and
        ' returns Nothing when none match.
        Try
            arData = New ArrayList
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Sixteen placeholders are bound below: eight button names, then eight
                ' composition-division names. The IN list and the setParam calls must stay in
                ' step.
                db.setSQL("SELECT OBJECT_NM, SERIAL_NO, LASTVALUE FROM QUAVOTEC_LASTVALUE WHERE USER_CD=@USER_CD AND FNC_CD=@FNC_CD AND PREFNC_CD = @PREFNC_CD" _
                        & " AND OBJECT_NM IN(@JKN1,@JKN2,@JKN3,@JKN4,@JKN5,@JKN6,@JKN7,@JKN8,@JKN9,@JKN10,@JKN11,@JKN12,@JKN13,@JKN14,@JKN15,@JKN16) ORDER BY OBJECT_NM, SERIAL_NO", False)

                db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@USER_CD", clsSysMst.getLoginId)
                db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@FNC_CD", clsConst.CST_BRIVIVEL190F010_ID)
                db.setParam("@PREFNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@PREFNC_CD", strPREOBJ_NM)
                db.setParam("@JKN1", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN1", clsConst.CST_MDFR1_BTN)
                db.setParam("@JKN2", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN2", clsConst.CST_MDFR2_BTN)
                db.setParam("@JKN3", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN3", clsConst.CST_MDFR3_BTN)
                db.setParam("@JKN4", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN4", clsConst.CST_MDFR4_BTN)
                db.setParam("@JKN5", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN5", clsConst.CST_MDFR5_BTN)
                db.setParam("@JKN6", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN6", clsConst.CST_MDFR6_BTN)
                db.setParam("@JKN7", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN7", clsConst.CST_MDFR7_BTN)
                db.setParam("@JKN8", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN8", clsConst.CST_MDFR8_BTN)
                db.setParam("@JKN9", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN9", clsConst.CST_MDFR1_CONPOSIDIV)
                db.setParam("@JKN10", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN10", clsConst.CST_MDFR2_CONPOSIDIV)
                db.setParam("@JKN11", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN11", clsConst.CST_MDFR3_CONPOSIDIV)
                db.setParam("@JKN12", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN12", clsConst.CST_MDFR4_CONPOSIDIV)
                db.setParam("@JKN13", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN13", clsConst.CST_MDFR5_CONPOSIDIV)
                db.setParam("@JKN14", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN14", clsConst.CST_MDFR6_CONPOSIDIV)
                db.setParam("@JKN15", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN15", clsConst.CST_MDFR7_CONPOSIDIV)
                db.setParam("@JKN16", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@JKN16", clsConst.CST_MDFR8_CONPOSIDIV)
                Dim result As Long = db.execQuery(GetType(datQUAVOTEC_LASTVALUE), arData, True)
                If result > 0 Then
                    ' Cloned for the same reason as in the other fixed-screen readers: the Finally
                    ' block clears the original list.
                    Return CType(arData.Clone, ArrayList)
                End If
                Return Nothing
            End Using
        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            If arData IsNot Nothing Then
                arData.Clear()
            End If
            arData = Nothing
        End Try
    End Function

	'----------------------------------------------------------------------------------------------
	'機能：画面項目の値を配列数分XTI_LASTVALUEに挿入する
	'引数：ARG1 - 処理するフィールド一覧
	'　　　ARG2 - 前画面の機能CD
	'戻値：True - 正常終了
	'機能：
	'備考：
	'----------------------------------------------------------------------------------------------
    Public Function saveLastValue(ByVal fields As String(), ByVal prefnccd As String) As Boolean
        ''データ保存用の配列
        Dim arData As ArrayList = Nothing
        ' Collects values for the listed field names and replaces this form's stored rows with
        ' them. setLastValue first deletes every row for the user, form and prefnccd, so a field
        ' left out of fields loses its saved value. A name that matches no control is skipped
        ' without error.
        Try
            arData = New ArrayList
            Dim ctlName As String
            Dim ctlControls() As Control
            For Each ctlName In fields
                ' Find searches nested containers, and only the first control with the name is
                ' read.
                ctlControls = MyForm.Controls.Find(ctlName, True)
                If ctlControls.Length > 0 Then
                    ''値の取得
                    Call getControlValue(ctlControls(0), arData)
                End If
            Next
            ''前回情報の設定
            Return setLastValue(MyForm.Name, arData, prefnccd)
        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            arData = Nothing
        End Try

    End Function

    ''' <summary>
    ''' With valueFlg False, each SpecialItems entry maps a stored OBJECT_NM (Key) to a control Name
    ''' (Value), and the control's current value is saved under the Key. With valueFlg True no
    ''' control is read: each Key is saved as given with its Value's text, so a caller can pass a
    ''' nested (position, name) Key to write several SERIAL_NO rows for one name.
    ''' </summary>
    Public Function saveLastValue(ByVal SpecialItems As ArrayList, ByVal prefnccd As String, Optional ByVal valueFlg As Boolean = False) As Boolean
        ''データ保存用の配列
        Dim arData As New ArrayList
        Try
            Dim Ctrlvalue As New DictionaryEntry
            Dim CtrlValueIndex As New DictionaryEntry
            Dim ctlControls() As Control
            If valueFlg = False Then
                For Each Ctrlvalue In SpecialItems
                    ' An entry whose control is not found adds no pair, so setLastValue's delete
                    ' removes any value stored earlier under that OBJECT_NM.
                    ctlControls = MyForm.Controls.Find(Ctrlvalue.Value.ToString, True)
                    If ctlControls.Length > 0 Then
                        ''値の取得
                        Call getControlValue(Ctrlvalue.Key.ToString, ctlControls(0), arData)
                    End If
                Next
            Else
                For Each CtrlValueIndex In SpecialItems
                    ' The Key is kept as the original object, so setLastValue can still tell a
                    ' nested key from a plain one. Value.ToString needs a Value that is not
                    ' Nothing.
                    arData.Add(New DictionaryEntry(CtrlValueIndex.Key, CtrlValueIndex.Value.ToString))
                Next
            End If
            ''前回情報の設定
            Return setLastValue(MyForm.Name, arData, prefnccd)
        Catch ex As System.Exception
            Throw
        Finally
            ''オブジェクトの開放
            arData = Nothing
        End Try

    End Function

	'----------------------------------------------------------------
	'機能：dataをXTI_LASTVALUEへ挿入する
	'引数：ARG1 - 機能ID
	'　　　ARG2 - 格納するデータArrayList
	'　　　ARG3 - 前画面の機能CD
	'戻値：True - 正常終了
	'機能：
	'備考：
	'----------------------------------------------------------------
    Private Function setLastValue(ByVal strOBJ_NM As String, _
                                  ByVal arData As ArrayList, _
                                  ByVal strPREOBJ_NM As String) As Boolean
        ' Replaces the stored set for the login user, FNC_CD and PREFNC_CD inside one transaction:
        ' it deletes the existing rows, then inserts one row per pair. If any step throws, the
        ' rollback also undoes the delete, so the previous values survive. It returns True on
        ' success and throws on failure.
        Dim rowNo As Integer
        Dim result1 As Integer
        Dim strOBJ As String
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            ''トランザクション開始
            db.ctlTran(clsDB.Enum_TranMode.Begin, False)
            Try
                '該当機能・ユーザの設定を削除
                db.setSQL("DELETE FROM QUAVOTEC_LASTVALUE WHERE USER_CD = @USER_CD AND FNC_CD = @FNC_CD AND PREFNC_CD = @PREFNC_CD", False)

                db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@USER_CD", clsSysMst.getLoginId)
                db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@FNC_CD", strOBJ_NM)
                db.setParam("@PREFNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@PREFNC_CD", strPREOBJ_NM)
                ' When arData is empty, only the delete is committed, so saving an empty list
                ' clears the stored values.
                result1 = db.execNonQuery(False)

                For i As Integer = 0 To (arData.Count - 1)
                    Dim ctlValue As DictionaryEntry = CType(arData(i), DictionaryEntry)
                    ' A nested key supplies SERIAL_NO from its inner Key and OBJECT_NM from its
                    ' inner Value, which matches what getLastValue produces. A plain key is stored
                    ' with SERIAL_NO 1. The inner Key must convert to Integer, or CType throws and
                    ' the whole save rolls back.
                    If TypeOf (ctlValue.Key) Is DictionaryEntry Then
                        strOBJ = CType(ctlValue.Key, DictionaryEntry).Value.ToString
                        rowNo = CType(CType(ctlValue.Key, DictionaryEntry).Key, Integer)
                    Else
                        strOBJ = ctlValue.Key.ToString
                        rowNo = 1
                    End If
                    ' The statement text and every parameter are set again on each pass before the
                    ' insert runs.
                    db.setSQL("INSERT INTO QUAVOTEC_LASTVALUE ( USER_CD, FNC_CD, PREFNC_CD, OBJECT_NM, SERIAL_NO, LASTVALUE, LASTUPDUSER_CD, LASTUPD_DT ) VALUES (@USER_CD,@FNC_CD,@PREFNC_CD,@OBJECT_NM,@SERIAL_NO,@LASTVALUE,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

                    db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@USER_CD", clsSysMst.getLoginId)
                    db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@FNC_CD", strOBJ_NM)
                    db.setParam("@PREFNC_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@PREFNC_CD", strPREOBJ_NM)
                    db.setParam("@OBJECT_NM", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@OBJECT_NM", strOBJ)
                    db.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt) : db.setVal("@SERIAL_NO", rowNo)
                    db.setParam("@LASTVALUE", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@LASTVALUE", ctlValue.Value.ToString, IIf(ctlValue.Value.ToString() Is Nothing, True, False))
                    db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar) : db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                    ' DateTime.Now is read at each insert, so the rows of one save carry their own
                    ' local timestamps.
                    db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime) : db.setVal("@LASTUPD_DT", System.DateTime.Now)

                    ' SQL Server error 2627 is a primary key or unique constraint violation. Such
                    ' a row is skipped and the loop goes on, so when two pairs collide on the key,
                    ' the one inserted first is kept. Any other SqlException goes to the outer
                    ' Catch and is rolled back.
                    Try
                        result1 = db.execNonQuery(False)
                    Catch ex As SqlException
                        ''主キーの重複の可能性
                        If (ex.Number <> 2627) Then
                            Throw ex
                        Else
                            '' 何もしない
                        End If
                    Catch ex As System.Exception
                        Throw
                    End Try
                Next
                ''コミット
                db.ctlTran(clsDB.Enum_TranMode.Commit, False)

            Catch ex As System.Exception
                ''ロールバック
                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                ' Rethrown after the rollback, so callers see a failed save as an exception rather
                ' than a False result.
                Throw ex
            End Try
        End Using
        Return True
    End Function

End Class
