' Builds one row of search-condition controls per definition row and later turns the checked rows
' back into a search request. setConditionControl walks the definition table in order and, for row
' index idx, configures the controls named at position idx of each CTL_LIST group: a check box, an
' optional negation combo, a comparison-sign combo and one input control chosen by CTL_TYPE. A
' row's check box is enabled only once its input control has been fully set up. getSearchInfo
' reads only visible, enabled, checked boxes and pairs each with the CndDt row of the same index,
' so CndDt must hold the rows in the order used when the controls were set up. Clear hides every
' non-ListBox control before the base reset, so rows stay hidden until they are shown again.
Partial Public Class MSR010C100
    Inherits MSR.MSR000C010

    ' =========================================================================================================================
    ' フィールド
    ' =========================================================================================================================
#Region "コントロール一覧のインデックス"
    ''' <summary>
    ''' Picks a group of control names in CTL_LIST; within a group the position is the condition
    ''' row, so CTL_LIST(group)(idx) names that kind of control for row idx.
    ''' </summary>
    Private Enum ENUM_CTL_IDX As Integer
        CHK
        BTN
        NOM
        SIN
        TXT
        MSK
        DTE
        NUM
        CMB
        LBL
    End Enum
#End Region
    Private Enum ENUM_SQL As Byte
        SEL_LIST = 1
        SEL_ITEM = 2
        INS_CTRL = 3
        INS_CND = 4
        INS_INFO = 5
        SEL_CNT = 6
        SEL_NOW = 7
    End Enum

    ' =========================================================================================================================
    ' コントロールの設定
    ' =========================================================================================================================
    Private Sub setConditionControl(ByVal dt As DataTable)
        ' The panel must be hosted on an TELREMEX.frmBase, or this cast fails before any setup.
        CType(Me.TopLevelControl, TELREMEX.frmBase). _
            log(TELREMEX.clsSysMst.logLevel.DBG, "setConditionControl", "コントロールの設定 START")

        Dim CTL As Control
        ' Holds the current row's check box for the whole loop body, because every input-control
        ' branch writes its LinkControls and the staff/doctor branch moves its caption.
        Dim chk As TELREMEX.BT_CheckBox

        ' Starts at -1 and is raised at the top of the loop, so the first row uses position 0 and
        ' a Continue For can never skip the increment.
        Dim idx = -1
        ' dtMatch is loaded once per call and disposed in Finally; dspDefault caches the negation
        ' text across rows.
        Dim dtMatch As DataTable = Nothing, dspDefault As String = Nothing
        Try
            dtMatch = TELREMEX.clsConst.getMatchingCriteria(True)
            For Each row As DataRow In dt.Rows
                idx += 1

                '------------------------------
                'チェックボックス設定
                CTL = Me.findControl(CTL_LIST(ENUM_CTL_IDX.CHK)(idx))
                ' A row with no check box is skipped entirely, and none of its other controls are
                ' touched.
                If CTL Is Nothing Then
                    Continue For
                End If
                chk = CTL
                With chk
                    .Text = row.Item("FIELDDSP_NM").ToString
                    .Visible = True
                    ' The box stays disabled until the end of the loop body, so every Continue For
                    ' below leaves the row disabled and getSearchInfo ignores it.
                    .Enabled = False
                    ' Cleared so links from an earlier setup do not survive; each successful
                    ' input-control branch assigns it again.
                    .LinkControls = Nothing
                End With

                '------------------------------
                '否定コンボボックス設定
                If row.Item("JUDGMENT") = TELREMEX.clsConst.Enum_NotMatch.NotMatch Then
                    ' Comparing a String with Nothing also matches an empty string, so an empty
                    ' lookup result is simply fetched again on the next such row.
                    If dspDefault = Nothing Then
                        dspDefault = clsMSRCOMMON.getDtItem(TELREMEX.clsConst.getNotMatch, TELREMEX.clsConst.Enum_NotMatch.NotMatch)
                    End If
                    CTL = Me.findControl(CTL_LIST(ENUM_CTL_IDX.NOM)(idx))
                    If CTL IsNot Nothing Then
                        CTL.Text = dspDefault
                        CTL.Visible = True
                    End If
                End If

                '------------------------------
                '不等号コンボボックス設定
                CTL = Me.findControl(CTL_LIST(ENUM_CTL_IDX.SIN)(idx))
                If CTL IsNot Nothing Then
                    ' SEARCH_METHOD 1 takes the text from the matching-criteria table by the
                    ' SEARCH_METHOD1 code, and 2 converts SEARCH_METHOD2 with getSignofInequality.
                    ' Any other value skips the row. If the sign combo does not exist, this whole
                    ' step is skipped and setup continues.
                    Select Case row.Item("SEARCH_METHOD")
                        Case 1
                            ' A non-numeric SEARCH_METHOD1 skips the row before the lookup,
                            ' leaving its check box disabled.
                            If Not IsNumeric(row.Item("SEARCH_METHOD1").ToString) Then
                                Continue For
                            End If
                            CTL.Text = clsMSRCOMMON.getDtItem(dtMatch, row.Item("SEARCH_METHOD1"))
                        Case 2
                            CTL.Text = getSignofInequality(row.Item("SEARCH_METHOD2").ToString)
                            ' Codes outside "1" to "6" give Nothing, which leaves the text empty,
                            ' so the row is skipped.
                            If String.IsNullOrEmpty(CTL.Text) Then
                                Continue For
                            End If
                        Case Else
                            Continue For
                    End Select
                    CTL.Visible = True
                End If

                '------------------------------
                'ユーザーコントロール設定
                Select Case row.Item("CTL_TYPE").ToString.ToLower
                    Case "txt"
                        CTL = Me.findControl(CTL_LIST(ENUM_CTL_IDX.TXT)(idx))
                        If CTL Is Nothing Then
                            Continue For
                        End If
                        With CType(CTL, TELREMEX.BT_TextBox)
                            .ImeMode = setImeMode(row.Item("CTL_SET1").ToString)
                            ' 32767 is kept unless CTL_SET2 gives a usable smaller length.
                            .MaxLength = 32767
                            If IsNumeric(row.Item("CTL_SET2").ToString) Then
                                ' The sign is dropped. For example, "-20" gives a MaxLength of 20,
                                ' while "0" or "40000" fail the range check and keep 32767. A
                                ' fractional value is rounded when assigned to MaxLength.
                                Dim intMaxLen = Math.Abs(Decimal.Parse(row.Item("CTL_SET2").ToString))
                                If intMaxLen > 0 And intMaxLen < 32767 Then
                                    .MaxLength = intMaxLen
                                End If
                            End If
                            .Visible = True
                            chk.LinkControls = {.Name}
                        End With
                    Case "msk"
                        CTL = Me.findControl(CTL_LIST(ENUM_CTL_IDX.MSK)(idx))
                        If CTL Is Nothing Then
                            Continue For
                        End If
                        With CType(CTL, TELREMEX.BT_Mask)
                            .ImeMode = Windows.Forms.ImeMode.Off
                            Dim flg As Boolean = False
                            ' Tries every MaskMode member. A numeric CTL_SET1 is compared with the
                            ' member's value; otherwise it matches only when the member name
                            ' equals the upper-cased setting exactly.
                            For Each Enm As TELREMEX.BT_Mask.Enm_MaskMode In System.Enum.GetValues(GetType(TELREMEX.BT_Mask.Enm_MaskMode))
                                If IsNumeric(row.Item("CTL_SET1").ToString) Then
                                    If Enm = row.Item("CTL_SET1").ToString Then
                                        .MaskMode = Enm
                                        flg = True
                                        Exit For
                                    End If
                                Else
                                    If Enm.ToString = row.Item("CTL_SET1").ToString.ToUpper Then
                                        .MaskMode = Enm
                                        flg = True
                                        Exit For
                                    End If
                                End If
                            Next
                            ' With no matching mode the row is skipped, so an unknown mask setting
                            ' leaves the condition unusable.
                            If flg = False Then
                                Continue For
                            End If
                            .Visible = True
                            chk.LinkControls = {.Name}
                        End With
                    Case "dte"
                        CTL = Me.findControl(CTL_LIST(ENUM_CTL_IDX.DTE)(idx))
                        If CTL Is Nothing Then
                            Continue For
                        End If
                        With CType(CTL, TELREMEX.BT_Date)
                            ' A numeric CTL_SET1 is used directly as the DateStyle value; any
                            ' other text falls back to Wst_Style.
                            If IsNumeric(row.Item("CTL_SET1").ToString) Then
                                .DateStyle = Int32.Parse(row.Item("CTL_SET1").ToString)
                            Else
                                .DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
                            End If
                            .Visible = True
                            chk.LinkControls = {.Name}
                        End With
                    Case "num"
                        CTL = Me.findControl(CTL_LIST(ENUM_CTL_IDX.NUM)(idx))
                        If CTL Is Nothing Then
                            Continue For
                        End If
                        With CType(CTL, TELREMEX.BT_Number)
                            ' CTL_SET1 acts as a sample number format. "9,999.99" turns on comma
                            ' formatting, gives 2 decimals and a MaxLength of 8 (its own length),
                            ' and "999" gives 0 decimals and a MaxLength of 3. A format ending in
                            ' a point makes getDecimalPlaces return -1, and the DecimalPlaces
                            ' value read back decides between the format length and 32767.
                            If IsNumeric(row.Item("CTL_SET1").ToString) Then
                                If row.Item("CTL_SET1").ToString.IndexOf(",") >= 0 Then
                                    .CommaFormat = True
                                Else
                                    .CommaFormat = False
                                End If
                                .DecimalPlaces = getDecimalPlaces(row.Item("CTL_SET1").ToString)
                                If .DecimalPlaces <> -1 Then
                                    .MaxLength = row.Item("CTL_SET1").ToString.Length
                                Else
                                    .MaxLength = 32767
                                End If
                            Else
                                ' A non-numeric format falls back to comma-formatted whole numbers
                                ' with no practical length limit.
                                .CommaFormat = True
                                .DecimalPlaces = 0
                                .MaxLength = 32767
                            End If
                            ' When CTL_SET2 or CTL_SET3 are not numeric, the range defaults to 0
                            ' through 99999999999.
                            If IsNumeric(row.Item("CTL_SET2").ToString) Then
                                .Minimum = Decimal.Parse(row.Item("CTL_SET2").ToString)
                            Else
                                .Minimum = 0
                            End If
                            If IsNumeric(row.Item("CTL_SET3").ToString) Then
                                .Maximum = Decimal.Parse(row.Item("CTL_SET3").ToString)
                            Else
                                .Maximum = 99999999999
                            End If
                            .Visible = True
                            chk.LinkControls = {.Name}
                        End With
                    Case "cmb", "stf", "doc"
                        CTL = findControl(CTL_LIST(ENUM_CTL_IDX.CMB)(idx))
                        If CTL Is Nothing Then
                            Continue For
                        End If
                        With CType(CTL, TELREMEX.BT_MultiComboBox)
                            ' The previously bound table is disposed and unbound first, so running
                            ' setup again does not keep the old table alive.
                            If .DataSource IsNot Nothing Then
                                CType(.DataSource, DataTable).Dispose()
                                .DataSource = Nothing
                            End If
                            ' If getDataSource returns Nothing, binding is skipped, but the row
                            ' still reaches the staff/doctor step and its check box is enabled.
                            Dim dtSource As DataTable = getDataSource(row.Item("CTL_SET1").ToString)
                            If dtSource IsNot Nothing Then
                                ' CTL_SET2 is "value,display[,extra]", for example "CD,NM,KANA".
                                ' Fewer than two names, or a name missing from the table, skips
                                ' the row with the combo unbound.
                                Dim arr() As String = Split(row.Item("CTL_SET2").ToString, ",")
                                If arr Is Nothing OrElse arr.Length < 2 Then
                                    Continue For
                                End If
                                If Not dtSource.Columns.Contains(arr(0)) Then
                                    Continue For
                                End If
                                If Not dtSource.Columns.Contains(arr(1)) Then
                                    Continue For
                                End If
                                .ValueMember = arr(0)
                                .DisplayMember = arr(1)
                                If arr.Length >= 3 AndAlso dtSource.Columns.Contains(arr(2)) Then
                                    .DisplayMemberEx = arr(2)
                                Else
                                    .DisplayMemberEx = Nothing
                                End If
                                ' Without an extra display column the combo only allows picking
                                ' from the list. With one, it accepts typed input and the row's
                                ' label control is shown.
                                If .DisplayMemberEx Is Nothing Then
                                    .DropDownStyle = ComboBoxStyle.DropDownList
                                Else
                                    .DropDownStyle = ComboBoxStyle.DropDown
                                    CTL = findControl(CTL_LIST(ENUM_CTL_IDX.LBL)(idx))
                                    If CTL IsNot Nothing Then
                                        CTL.Visible = True
                                    End If
                                End If
                                ' CTL_SET3 is a comma list of column widths, applied before the
                                ' table is bound.
                                arr = Split(row.Item("CTL_SET3").ToString, ",")
                                If arr Is Nothing OrElse arr.Length = 0 Then
                                    Continue For
                                End If
                                .ColWidths = arr
                                .setDropDownWidth()
                                .DataSource = dtSource
                                .Visible = True
                            End If
                            dtSource = Nothing
                            ' Staff and doctor combos move the check box caption onto the label
                            ' control and link both the combo and the label to the check box.
                            ' Plain combos link only the combo.
                            Select Case row.Item("CTL_TYPE").ToString.ToLower
                                Case "stf", "doc"
                                    .StaffCombo = True
                                    .DoctorFlg = (row.Item("CTL_TYPE").ToString.ToLower = "doc")
                                    Dim lbl As Control = findControl(CTL_LIST(ENUM_CTL_IDX.LBL)(idx))
                                    If lbl IsNot Nothing Then
                                        ' The caption is moved, not copied, so the check box
                                        ' itself ends up with no text.
                                        lbl.Text = chk.Text
                                        chk.Text = Nothing
                                        lbl.Visible = True
                                    End If
                                    chk.LinkControls = If(lbl IsNot Nothing, {.Name, lbl.Name}, {.Name})
                                Case Else
                                    chk.LinkControls = {.Name}
                            End Select
                        End With
                    Case Else
                        Continue For
                End Select
                ' This is reached only when every step for the row succeeded, and enabling the box
                ' is what makes getSearchInfo consider the row.
                chk.Enabled = True
            Next
        Catch
            Throw
        Finally
            chk = Nothing
            CTL = Nothing
            dspDefault = Nothing
            If dtMatch IsNot Nothing Then
                ' dtMatch is disposed here whether the loop finished or threw.
                dtMatch.Dispose()
                dtMatch = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Maps the codes "1" to "6" to SQL comparison operators, for example "2" gives "&lt;=" and "6"
    ''' gives "&lt;&gt;". Any other string returns Nothing, which the caller treats as a failed row.
    ''' </summary>
    Private Function getSignofInequality(ByVal param As String) As String
        Dim RtnString As String = Nothing
        Try
            Select Case param
                Case "1"
                    RtnString = "="
                Case "2"
                    RtnString = "<="
                Case "3"
                    RtnString = "<"
                Case "4"
                    RtnString = ">"
                Case "5"
                    RtnString = ">="
                Case "6"
                    RtnString = "<>"
            End Select
            Return RtnString
        Catch
            Throw
        End Try
    End Function
    ''' <summary>
    ''' A numeric string is taken as the ImeMode value itself. Names are matched case-insensitively,
    ''' and anything else gives Off.
    ''' </summary>
    Private Function setImeMode(ByVal param As String) As System.Windows.Forms.ImeMode
        Try
            If IsNumeric(param) Then
                Return Int32.Parse(param)
            End If
            Select Case param.ToLower
                Case "nocontrol"
                    Return Windows.Forms.ImeMode.NoControl
                Case "on"
                    Return Windows.Forms.ImeMode.On
                Case "off"
                    Return Windows.Forms.ImeMode.Off
                Case "disable"
                    Return Windows.Forms.ImeMode.Disable
                Case "hiragana"
                    Return Windows.Forms.ImeMode.Hiragana
                Case "katakana"
                    Return Windows.Forms.ImeMode.Katakana
                Case "katakanahalf"
                    Return Windows.Forms.ImeMode.KatakanaHalf
                Case "alphafull"
                    Return Windows.Forms.ImeMode.AlphaFull
                Case "alpha"
                    Return Windows.Forms.ImeMode.Alpha
                Case Else
                    Return Windows.Forms.ImeMode.Off
            End Select
        Catch
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Counts the digits after the first point, ignoring trailing spaces. "1,234.50 " gives 2,
    ''' "100" gives 0, and "100." gives -1, which tells the caller the format has a point but no
    ''' decimals.
    ''' </summary>
    Private Function getDecimalPlaces(ByVal param As String) As Integer
        Dim RtnInt As Integer
        Try
            param = param.TrimEnd
            RtnInt = param.IndexOf(".")
            If RtnInt = -1 Then
                Return 0
            End If
            If param.Substring(RtnInt + 1).Length > 0 Then
                Return param.Substring(RtnInt + 1).Length
            Else
                Return -1
            End If
        Catch
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Only "text", "date" and "integer" (any case) get their own database types. Every other
    ''' DATA_TYPE, including "double", "long" and unknown names, maps to dbFloat.
    ''' </summary>
    Private Function getDbType(ByVal param As String) As TELREMEX.clsDB.Enum_dbType
        Try
            Select Case param.ToLower
                Case "text"
                    Return TELREMEX.clsDB.Enum_dbType.dbNVarChar
                Case "date"
                    Return TELREMEX.clsDB.Enum_dbType.dbDateTime
                Case "integer"
                    Return TELREMEX.clsDB.Enum_dbType.dbInt
                Case "double"
                    Return TELREMEX.clsDB.Enum_dbType.dbFloat
                Case "long"
                    Return TELREMEX.clsDB.Enum_dbType.dbFloat
                Case Else
                    Return TELREMEX.clsDB.Enum_dbType.dbFloat
            End Select
        Catch
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Resolves a combo source descriptor. The cases are tested in order, so the more specific
    ''' "clsConst.*YseNo" pattern must stay ahead of "clsConst.*", which it also matches.
    ''' Unrecognised text returns Nothing.
    ''' </summary>
    Private Function getDataSource(ByVal param As String) As DataTable
        Try
            Select Case True
                Case param Like "clsConst.*YseNo"
                    Dim myType As Type = GetType(TELREMEX.clsConst)
                    ' Invokes the static clsConst method named after the prefix with the single
                    ' argument False. The next case invokes its method with no arguments.
                    Return CType(myType.InvokeMember(param.Substring("clsConst.".Length), Reflection.BindingFlags.InvokeMethod, Nothing, Nothing, {False}), DataTable)
                Case param Like "clsConst.*"
                    Dim myType As Type = GetType(TELREMEX.clsConst)
                    Return CType(myType.InvokeMember(param.Substring("clsConst.".Length), Reflection.BindingFlags.InvokeMethod, Nothing, Nothing, Nothing), DataTable)
                Case param Like "clsComboCom.Enum_ComboType.*"
                    Dim strEnum As String = param.Substring("clsComboCom.Enum_ComboType.".Length)
                    ' The enum member name must equal the text exactly; when none matches, the
                    ' loop ends and execution falls through to the final Return Nothing.
                    For Each Enm As BRIVIVEL.clsComboCom.Enum_ComboType In System.Enum.GetValues(GetType(BRIVIVEL.clsComboCom.Enum_ComboType))
                        If Enm.ToString = strEnum Then
                            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                                Dim cmbCom As New BRIVIVEL.clsComboCom
                                Try
                                    Return cmbCom.getCombo(db, Enm)
                                Finally
                                    cmbCom = Nothing
                                End Try
                            End Using
                        End If
                    Next
                ' A numeric descriptor is passed straight to getCombo as the combo type number.
                Case IsNumeric(param)
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        Dim comboCom As New BRIVIVEL.clsComboCom
                        Try
                            Return comboCom.getCombo(db, Int32.Parse(param))
                        Finally
                            comboCom = Nothing
                        End Try
                    End Using
                ' The descriptor is lower-cased only for the pattern test; the original text runs
                ' as the query.
                Case param.ToLower Like "select *"
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        db.setSQLDa(param, False)
                        Dim dtTable As New DataTable
                        db.execQueryDa(dtTable)
                        ' The filled table is returned while the Using block still disposes the
                        ' database object.
                        Return dtTable
                    End Using
                Case Else
                    Return Nothing
            End Select
            Return Nothing
        Catch
            Throw
        End Try
    End Function

    ' =========================================================================================================================
    ' 初期表示
    ' =========================================================================================================================
    Public Overrides Sub Clear(Optional ByVal Focus As Boolean = True)
        CType(Me.TopLevelControl, TELREMEX.frmBase). _
            log(TELREMEX.clsSysMst.logLevel.DBG, "Clear", "検索条件をすべてクリア START")

        Dim CTL As Control

        Try
            '----------------------------------------
            '個別コントロールの初期化
            For Each CTL In Me.Controls
                ' ListBox controls keep their visibility; every other control is hidden, so
                ' condition rows stay hidden until setConditionControl shows them again.
                If TypeOf CTL Is ListBox Then
                    Continue For
                End If
                '表示できないフィールドのコントロールを非表示
                CTL.Visible = False
            Next

            'ベースのClear処理が終わった後に実行
            MyBase.Clear(True)

            '個別コントロールの初期化
            With lst001MSR010C100
                ' Focus controls only whether the list selection is cleared; the list box receives
                ' focus in either case.
                If Focus Then
                    .SelectedIndex = -1
                End If
                .Select()
            End With

        Catch
            Throw
        End Try
    End Sub

    ' =========================================================================================================================
    ' 検索
    ' =========================================================================================================================
    Public Overrides Function getSearchInfo(ByVal type As MSR.MSR000C010.ENUM_SEARCH_TYPE) As MSR.clsMSRSearchOut
        CType(Me.TopLevelControl, TELREMEX.frmBase). _
            log(TELREMEX.clsSysMst.logLevel.DBG, "getSearchInfo", "検索処理 START")

        Dim objMSRSearch As clsMSRSearch = Nothing
        Dim MSRSearchOut As clsMSRSearchOut = Nothing
        Dim CTL As Control, CtlDct As Control
        Dim strColName As String = Nothing
        Dim strFieldNm As String
        Dim strSign As String, strNot As String
        Dim row As DataRow

        Try
            objMSRSearch = New clsMSRSearch
            MSRSearchOut = New clsMSRSearchOut

            ' Loops over every check box position rather than over CndDt, and the same tmpIdx
            ' addresses the matching CndDt row.
            For tmpIdx As Integer = 0 To CTL_LIST(ENUM_CTL_IDX.CHK).Length - 1
                CTL = Me.findControl(CTL_LIST(ENUM_CTL_IDX.CHK)(tmpIdx))
                If CTL Is Nothing Then
                    Continue For
                End If
                ' Only boxes that are visible, enabled and checked count; setConditionControl
                ' enables a box only when its row was fully configured.
                If Not (CTL.Visible AndAlso CTL.Enabled AndAlso CType(CTL, TELREMEX.BT_CheckBox).Checked) Then
                    Continue For
                End If
                row = CndDt.Rows(tmpIdx)

                ' strColName names this row's input control and is handed to Search_Original; an
                ' unknown CTL_TYPE skips the row.
                Select Case row.Item("CTL_TYPE").ToString.ToLower
                    Case "txt"
                        strColName = CTL_LIST(ENUM_CTL_IDX.TXT)(tmpIdx)
                    Case "msk"
                        strColName = CTL_LIST(ENUM_CTL_IDX.MSK)(tmpIdx)
                    Case "dte"
                        strColName = CTL_LIST(ENUM_CTL_IDX.DTE)(tmpIdx)
                    Case "num"
                        strColName = CTL_LIST(ENUM_CTL_IDX.NUM)(tmpIdx)
                    Case "cmb", "stf", "doc"
                        strColName = CTL_LIST(ENUM_CTL_IDX.CMB)(tmpIdx)
                    Case Else
                        Continue For
                End Select
                ' The negation text is passed only while its combo is visible, but the sign text
                ' is passed whenever the sign combo exists.
                CtlDct = Me.findControl(CTL_LIST(ENUM_CTL_IDX.NOM)(tmpIdx))
                If CtlDct IsNot Nothing AndAlso CtlDct.Visible Then
                    strNot = CtlDct.Text
                Else
                    strNot = Nothing
                End If
                CtlDct = Me.findControl(CTL_LIST(ENUM_CTL_IDX.SIN)(tmpIdx))
                If CtlDct IsNot Nothing Then
                    strSign = CtlDct.Text
                Else
                    strSign = Nothing
                End If
                strFieldNm = row.Item("FIELD_NM").ToString
                ' The field is qualified with the table name unless the field text already
                ' contains that name anywhere. For example, TABLE_NM "T1" with FIELD_NM " COL"
                ' gives "T1.COL", while "T1.COL" stays unchanged.
                If strFieldNm.IndexOf(row.Item("TABLE_NM").ToString) = -1 Then
                    strFieldNm = row.Item("TABLE_NM").ToString.TrimEnd + "." + strFieldNm.TrimStart
                End If

                'SQL部の作成
                MSRSearchOut = objMSRSearch.Search_Original(MSRSearchOut, Me, _
                                                            strColName, _
                                                            row.Item("FIELDDSP_NM").ToString, _
                                                            Int32.Parse(row.Item("TABLE_CD").ToString), _
                                                            strFieldNm, _
                                                            row.Item("SEARCH_METHOD").ToString, _
                                                            row.Item("SEARCH_METHOD1").ToString, _
                                                            row.Item("JUDGMENT").ToString, _
                                                            strSign, _
                                                            strNot, _
                                                            "@" + CTL.Name, _
                                                            getDbType(row.Item("DATA_TYPE").ToString))
            Next
            ' When no row was checked, the method returns Nothing and setSearchSql is never
            ' called.
            If MSRSearchOut.Condition.Count = 0 Then
                '検索条件が設定されていない場合には処理を終了
                Return Nothing
            End If
            ' The description joins ctlText and the list box text with a line break.
            MSRSearchOut.Info = New clsMSRSearchOut.clsInfo(clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, ctlText & Environment.NewLine & lst001MSR010C100.Text)
            'SQLを完成させる
            Return setSearchSql(type, MSRSearchOut)
        Catch
            Throw
        Finally
            ' The search helper is disposed here on both the success and the error path.
            If objMSRSearch IsNot Nothing Then
                objMSRSearch.Dispose()
                objMSRSearch = Nothing
            End If
            MSRSearchOut = Nothing
            CTL = Nothing
            CtlDct = Nothing
            row = Nothing
            strColName = Nothing
            strNot = Nothing
            strSign = Nothing
            strFieldNm = Nothing
        End Try
    End Function

End Class
