' Runs AND and OR searches for five numbered search slots, builds the SQL for this form's search
' tables, shows each slot's saved search information in fixed labels, and swaps the
' condition-entry panel. A search click takes the slot number from the clicked button's name,
' checks it with chkExist, then hands the search type and slot to SearchProc. setDispResult loads
' MTT_SEARCH_INFO rows through setSql and passes each column to setControlText, which maps a
' column and slot number to the matching labels. setSearchControl replaces the control held in the
' ctlMSR000C010 field inside pnl085MSR010F010 and tracks the highlighted menu button in btnOld.
' Both pieces of form state persist between calls.
Imports TELREMEX
Imports MST
Imports MEN
Imports MRP.MRPCOMMON
Imports MSR.MSRCOMMON

Partial Public Class MSR010F010
    Inherits MSR000F010

    ''' <summary>
    ''' ＡＮＤ検索ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub btnAndSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btn071MSR010F010.Click, btn074MSR010F010.Click, btn077MSR010F010.Click, _
        btn080MSR010F010.Click, btn083MSR010F010.Click
        ' One handler serves the AND button of all five slots; the buttons differ only in name.
        log(clsSysMst.logLevel.DBG, "btnAndSearch_Click", "ＡＮＤ検索ボタンクリック START")

        ' The wait cursor is restored in Finally, so it is reset even when the search throws.
        Me.Cursor = Cursors.WaitCursor

        Try
            ' sender is typed Object, so .name is resolved late-bound at run time; getSearchNo
            ' turns the clicked button's name into its slot number.
            Dim searchNo As Integer = getSearchNo(sender.name)
            ' The search runs only when chkExist returns True for this slot; otherwise the click
            ' does nothing further.
            If chkExist(searchNo, True, True) Then
                SearchProc(MSR000C010.ENUM_SEARCH_TYPE.AND_SEARCH, searchNo)
            End If

        Catch ex As Exception
            ' Errors are handed to ErrorProc instead of escaping the event handler, which would
            ' otherwise surface as an unhandled exception on the UI thread.
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' ＯＲ検索ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub btnOrSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btn072MSR010F010.Click, btn075MSR010F010.Click, btn078MSR010F010.Click, _
        btn081MSR010F010.Click, btn084MSR010F010.Click
        ' Mirrors btnAndSearch_Click for the five OR buttons; the only difference is the search
        ' type passed to SearchProc.
        log(clsSysMst.logLevel.DBG, "btnOrSearch_Click", "ＯＲ検索ボタンクリック START")

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim searchNo As Integer = getSearchNo(sender.name)
            If chkExist(searchNo, True, True) Then
                SearchProc(MSR000C010.ENUM_SEARCH_TYPE.OR_SEARCH, searchNo)
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' ＳＱＬ設定処理
    ''' </summary>
    ''' <param name="db">DBアクセスオブジェクト</param>
    ''' <param name="sqlType">実行する処理種別</param>
    ''' <param name="values">引数※Variant型のため、不明</param>
    Private Sub setSql(ByRef db As clsDB, ByVal sqlType As ENUM_SQL, ByVal ParamArray values() As Object)
        ' values is positional: values(0) is always a search number, and SEL_INFO also reads
        ' values(1) as the upper bound. SEL_INFO uses the Da variants (setSQLDa, setParamDa,
        ' setValDa), and setDispResult pairs it with execQueryDa. Every other type uses setSQL,
        ' setParam and setVal, so the executing call must match the variant used.
        log(clsSysMst.logLevel.NRM, "setSql", "ＳＱＬ設定 START")

        Try

            With db
                Select Case sqlType

                    Case ENUM_SQL.SEL_INFO
                        'SQL(取得開始№と終了№の取得)作成
                        .setSQLDa("SELECT SEARCH_NO,START_DT,PATIENT_NUM,HSP_HISTORY_NUM,CH_NUM,MAIN_TABLE_CD,CTRL_CD " & _
                                  " FROM MTT_SEARCH_INFO" & _
                                  " WHERE USER_CD = @USER_CD " & _
                                  "  AND SEARCH_NO BETWEEN @SEARCH_NO_FROM AND @SEARCH_NO_TO", False)
                        'パラメータ設定
                        .setParamDa("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                        ' Filtering on the current user's ID means each user sees only their own
                        ' numbered searches.
                        .setValDa("@USER_CD", _userID)
                        .setParamDa("@SEARCH_NO_FROM", clsDB.Enum_dbType.dbInt)
                        ' For example, setDispResult(2, 4) passes 2 and 4, so the query returns
                        ' the rows for search numbers 2, 3 and 4.
                        .setValDa("@SEARCH_NO_FROM", values(0))
                        .setParamDa("@SEARCH_NO_TO", clsDB.Enum_dbType.dbInt)
                        .setValDa("@SEARCH_NO_TO", values(1))

                    ' Returns three rows in IDX order. Row 1 counts distinct patients. Row 2
                    ' counts distinct patient and hospital-history pairs where HSP_HISTORY_NO > 0.
                    ' Row 3 counts distinct patient, history and CH triples where both numbers are
                    ' above zero. Rows with a null PATIENT_NO are excluded from all three, and
                    ' ORDER BY IDX lets callers read the counts by position.
                    Case ENUM_SQL.SEL_CNT
                        'SQL(患者数、入院歴数、CH数の件数情報取得SQL)作成
                        .setSQL("SELECT 1        AS IDX,COUNT(*) AS CNT  FROM ( SELECT PATIENT_NO  " & _
                                "FROM MTT_SEARCH_RESULT WHERE USER_CD    = @USER_CD " & _
                                "  AND SEARCH_NO  = @SEARCH_NO " & _
                                "  AND PATIENT_NO     IS NOT NULL GROUP BY PATIENT_NO " & _
                                ") AS B UNION ALL SELECT 2        AS IDX,COUNT(*) AS CNT " & _
                                " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO  FROM " & _
                                "MTT_SEARCH_RESULT WHERE USER_CD    = @USER_CD " & _
                                "  AND SEARCH_NO  = @SEARCH_NO " & _
                                "  AND PATIENT_NO     IS NOT NULL " & _
                                "  AND HSP_HISTORY_NO > 0  GROUP BY " & _
                                "PATIENT_NO,HSP_HISTORY_NO " & _
                                ") AS H UNION ALL SELECT 3        AS IDX,COUNT(*) AS CNT " & _
                                " FROM ( SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO  " & _
                                "FROM MTT_SEARCH_RESULT WHERE USER_CD    = @USER_CD " & _
                                "  AND SEARCH_NO  = @SEARCH_NO " & _
                                "  AND PATIENT_NO     IS NOT NULL " & _
                                "  AND HSP_HISTORY_NO > 0    AND CH_NO          > 0 " & _
                                " GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO ) AS C " & _
                                "ORDER BY IDX", False)

                        'パラメータ設定
                        .setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@USER_CD", _userID)
                        .setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@SEARCH_NO", values(0))

                    ' Every remaining type declares its own parameters in the inner Select, then
                    ' shares the user, search number and update-time parameters set below. The
                    ' type-specific parameters such as @SERIAL_NO get no value here.
                    Case Else
                        Select Case sqlType

                            ' This branch sets no statement text; it only adds @SEARCH_NO_MST with
                            ' the value 0 to whatever command db already holds, alongside the
                            ' common parameters.
                            Case ENUM_SQL.COPY_MST
                                .setParam("@SEARCH_NO_MST", clsDB.Enum_dbType.dbInt)
                                .setVal("@SEARCH_NO_MST", 0, False)

                            ' @USER_CD appears twice in VALUES, filling both USER_CD and
                            ' LASTUPDUSER_CD, so a single parameter covers both columns. INS_CND
                            ' and INS_INFO do the same.
                            Case ENUM_SQL.INS_CTRL
                                'SQL(検索制御テーブル登録SQL)作成
                                .setSQL("INSERT INTO MTT_SEARCH_CTRL( " & _
                                        "USER_CD,SEARCH_NO,SERIAL_NO,CTRL_CD,CTRL_VAL," & _
                                        "LASTUPDUSER_CD,LASTUPD_DT) VALUES " & _
                                        "( @USER_CD,@SEARCH_NO,@SERIAL_NO,@CTRL_CD,@CTRL_VAL," & _
                                        "@USER_CD,@LASTUPD_DT)", False)
                                'パラメータ設定
                                .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                                .setParam("@CTRL_CD", clsDB.Enum_dbType.dbNVarChar)
                                .setParam("@CTRL_VAL", clsDB.Enum_dbType.dbNVarChar)

                            Case ENUM_SQL.INS_CND
                                'SQL(検索条件テーブル登録)作成
                                .setSQL("INSERT INTO MTT_SEARCH_CND(" & _
                                        " USER_CD,SEARCH_NO,SERIAL_NO,TABLE_CD,SQL_SNT,TAB_NM,ITEM_NM," & _
                                        "SQL_NM,SQL_PLUS_NM,LASTUPDUSER_CD,LASTUPD_DT) VALUES ( " & _
                                        "@USER_CD,@SEARCH_NO,@SERIAL_NO,@TABLE_CD,@SQL_SNT,@TAB_NM," & _
                                        "@ITEM_NM,@SQL_NM,@SQL_PLUS_NM,@USER_CD," & _
                                        "@LASTUPD_DT)", False)
                                'パラメータ設定
                                .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                                .setParam("@TABLE_CD", clsDB.Enum_dbType.dbNVarChar)
                                .setParam("@SQL_SNT", clsDB.Enum_dbType.dbNVarChar)
                                .setParam("@TAB_NM", clsDB.Enum_dbType.dbNVarChar)
                                .setParam("@ITEM_NM", clsDB.Enum_dbType.dbNVarChar)
                                .setParam("@SQL_NM", clsDB.Enum_dbType.dbNVarChar)
                                .setParam("@SQL_PLUS_NM", clsDB.Enum_dbType.dbNVarChar)

                            ' The statement names its history-count parameter @HSP_NUM, not
                            ' @HSP_HISTORY_NUM, so any value must be set under @HSP_NUM.
                            Case ENUM_SQL.INS_INFO
                                'SQL(検索情報テーブル登録)作成
                                .setSQL("INSERT INTO MTT_SEARCH_INFO (" & _
                                        " USER_CD,SEARCH_NO,START_DT,END_DT," & _
                                        "PATIENT_NUM,HSP_HISTORY_NUM,CH_NUM,MAIN_TABLE_CD," & _
                                        "CND_NM,CTRL_CD,LASTUPDUSER_CD,LASTUPD_DT) VALUES ( " & _
                                        "@USER_CD,@SEARCH_NO,@START_DT,@END_DT,@PATIENT_NUM," & _
                                        "@HSP_NUM,@CH_NUM,@MAIN_TABLE_CD,@CND_NM,@CTRL_CD,@USER_CD," & _
                                        "@LASTUPD_DT)", False)
                                'パラメータ設定
                                .setParam("@START_DT", clsDB.Enum_dbType.dbDateTime)
                                .setParam("@END_DT", clsDB.Enum_dbType.dbDateTime)
                                .setParam("@PATIENT_NUM", clsDB.Enum_dbType.dbInt)
                                .setParam("@HSP_NUM", clsDB.Enum_dbType.dbInt)
                                .setParam("@CH_NUM", clsDB.Enum_dbType.dbInt)
                                .setParam("@MAIN_TABLE_CD", clsDB.Enum_dbType.dbInt)
                                .setParam("@CND_NM", clsDB.Enum_dbType.dbNVarChar)
                                .setParam("@CTRL_CD", clsDB.Enum_dbType.dbNVarChar)

                        End Select

                        'パラメータ共通設定
                        .setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                        ' The common parameters are added after the type-specific ones for every
                        ' type under Case Else, including COPY_MST.
                        .setVal("@USER_CD", _userID)

                        .setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                        .setVal("@SEARCH_NO", values(0), False)

                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                        ' The timestamp is taken when the SQL is prepared, not when it is
                        ' executed, so any delay between the two is not reflected.
                        .setVal("@LASTUPD_DT", Date.Now)

                End Select

            End With

        Catch ex As Exception
            ' Throw rethrows with the original stack trace, which leaves logging and reporting to
            ' the caller.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検索結果情報設定処理
    ''' </summary>
    ''' <param name="fIdx">開始インデックス№</param>
    ''' <param name="tIdx">終了インデックス№</param>
    Private Sub setDispResult(ByVal fIdx As Integer, Optional ByVal tIdx As Integer = 0)
        ' fIdx and tIdx give an inclusive range of slot numbers to refresh. Leaving tIdx at its
        ' default of 0 refreshes just the single slot fIdx.
        log(clsSysMst.logLevel.NRM, "setDispResult", "検索結果情報取得 START")

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' For example, setDispResult(3) sets tIdx to 3, so the query becomes SEARCH_NO
                ' BETWEEN 3 AND 3.
                If tIdx = 0 Then
                    tIdx = fIdx
                End If

                'SQL設定
                setSql(db, ENUM_SQL.SEL_INFO, fIdx, tIdx)

                Using dt As New DataTable
                    db.execQueryDa(dt)
                    ' When any slot in the range has no saved row, every slot in the range is
                    ' first cleared with Nothing, and the rows that exist are then written over
                    ' it. For example, with range 1–5 and rows only for 1, 2 and 4, the count is
                    ' 3, not 5, so slots 1–5 are cleared and then 1, 2 and 4 are refilled, leaving
                    ' 3 and 5 blank.
                    If dt.Rows.Count = 0 OrElse dt.Rows.Count <> (tIdx - fIdx + 1) Then

                        'ループ開始終了数分コントロール値を初期化する
                        For setCnt As Integer = fIdx To tIdx
                            ' SEARCH_NO identifies the slot rather than a displayed value, so it
                            ' is skipped; every other column is passed to setControlText.
                            For Each col As DataColumn In dt.Columns
                                If col.ColumnName = "SEARCH_NO" Then
                                Else
                                    '検索結果のコントロールの値を設定する、初期化
                                    setControlText(col.ColumnName, setCnt, Nothing)
                                End If
                            Next col
                        Next setCnt

                    End If

                    ' Each row's SEARCH_NO decides which slot's labels it fills, so row order does
                    ' not matter. A SEARCH_NO outside 1–5 matches no label in setControlText and
                    ' is ignored.
                    If dt.Rows.Count > 0 Then
                        For Each dr As DataRow In dt.Rows
                            Dim setCnt As Integer = CInt(dr.Item("SEARCH_NO"))
                            For Each col As DataColumn In dt.Columns
                                If col.ColumnName = "SEARCH_NO" Then
                                Else
                                    '検索結果のコントロールの値を設定する
                                    setControlText(col.ColumnName, setCnt, dr.Item(col.ColumnName))
                                End If
                            Next col
                        Next dr
                    End If

                End Using

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検索結果情報設定処理
    ''' </summary>
    Private Sub setControlText(ByVal colname As String, ByVal idx As Integer, ByVal value As Object)
        ' colname selects the kind of value and idx selects the slot, 1 to 5. Any other idx, or a
        ' column with no case such as CTRL_CD, changes nothing.
        log(clsSysMst.logLevel.NRM, "setControlText", "検索結果情報設定 START")

        Dim dispStr As String = Nothing

        Try
            Select Case colname
                ' One timestamp fills two labels per slot: the date part in one and the time part
                ' in the next. The "/" and ":" in these formats are replaced by the current
                ' culture's separators. A null or Nothing value blanks both labels.
                Case "START_DT"
                    If value Is Nothing OrElse IsDBNull(value) Then
                        dispStr = String.Empty
                    Else
                        dispStr = CDate(value).ToString("yyyy/MM/dd")
                    End If
                    Select Case idx
                        Case 1
                            lbl019MSR010F010.Text = dispStr
                        Case 2
                            lbl029MSR010F010.Text = dispStr
                        Case 3
                            lbl039MSR010F010.Text = dispStr
                        Case 4
                            lbl049MSR010F010.Text = dispStr
                        Case 5
                            lbl059MSR010F010.Text = dispStr
                    End Select

                    If value Is Nothing OrElse IsDBNull(value) Then
                        dispStr = String.Empty
                    Else
                        dispStr = CDate(value).ToString("HH:mm:ss")
                    End If
                    Select Case idx
                        Case 1
                            lbl020MSR010F010.Text = dispStr
                        Case 2
                            lbl030MSR010F010.Text = dispStr
                        Case 3
                            lbl040MSR010F010.Text = dispStr
                        Case 4
                            lbl050MSR010F010.Text = dispStr
                        Case 5
                            lbl060MSR010F010.Text = dispStr
                    End Select

                ' Colours the three count labels of the slot. Only the label for the main table
                ' named in value gets the active colour; the rest keep the inactive colour. For
                ' example, LORRIRIA_HSP in slot 2 highlights lbl032 and leaves lbl031 and lbl033
                ' inactive. A DBNull leaves all three inactive.
                Case "MAIN_TABLE_CD"
                    Dim colors() As Drawing.Color = { _
                        TELREMEX.clsConst.CST_INACTIVE_BACK_COLOR, _
                        TELREMEX.clsConst.CST_INACTIVE_BACK_COLOR, _
                        TELREMEX.clsConst.CST_INACTIVE_BACK_COLOR}
                    If Not IsDBNull(value) Then
                        ' value is an Object, so this comparison against the enum members is made
                        ' at run time; a value matching none of the three leaves all labels
                        ' inactive.
                        Select Case value
                            Case clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO
                                colors(0) = TELREMEX.clsConst.CST_SEARCH_ACTIVE_COLOR
                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP
                                colors(1) = TELREMEX.clsConst.CST_SEARCH_ACTIVE_COLOR
                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH
                                colors(2) = TELREMEX.clsConst.CST_SEARCH_ACTIVE_COLOR
                        End Select
                    End If
                    Select Case idx
                        Case 1
                            lbl021MSR010F010.BackColor = colors(0)
                            lbl022MSR010F010.BackColor = colors(1)
                            lbl023MSR010F010.BackColor = colors(2)
                        Case 2
                            lbl031MSR010F010.BackColor = colors(0)
                            lbl032MSR010F010.BackColor = colors(1)
                            lbl033MSR010F010.BackColor = colors(2)
                        Case 3
                            lbl041MSR010F010.BackColor = colors(0)
                            lbl042MSR010F010.BackColor = colors(1)
                            lbl043MSR010F010.BackColor = colors(2)
                        Case 4
                            lbl051MSR010F010.BackColor = colors(0)
                            lbl052MSR010F010.BackColor = colors(1)
                            lbl053MSR010F010.BackColor = colors(2)
                        Case 5
                            lbl061MSR010F010.BackColor = colors(0)
                            lbl062MSR010F010.BackColor = colors(1)
                            lbl063MSR010F010.BackColor = colors(2)
                    End Select

                ' A null or Nothing count shows "0", so cleared slots read zero rather than blank.
                ' Otherwise the count is grouped by thousands: 12345 shows as "12,345" under a
                ' culture that uses a comma.
                Case "PATIENT_NUM", "HSP_HISTORY_NUM", "CH_NUM"
                    If value Is Nothing OrElse IsDBNull(value) Then
                        dispStr = "0"
                    Else
                        dispStr = CInt(value).ToString("#,##0")
                    End If

                    ' PATIENT_NUM, HSP_HISTORY_NUM and CH_NUM write to the same three labels per
                    ' slot that MAIN_TABLE_CD colours, so the count and its highlight share one
                    ' label.
                    Select Case colname
                        Case "PATIENT_NUM"
                            Select Case idx
                                Case 1
                                    lbl021MSR010F010.Text = dispStr
                                Case 2
                                    lbl031MSR010F010.Text = dispStr
                                Case 3
                                    lbl041MSR010F010.Text = dispStr
                                Case 4
                                    lbl051MSR010F010.Text = dispStr
                                Case 5
                                    lbl061MSR010F010.Text = dispStr
                            End Select
                        Case "HSP_HISTORY_NUM"
                            Select Case idx
                                Case 1
                                    lbl022MSR010F010.Text = dispStr
                                Case 2
                                    lbl032MSR010F010.Text = dispStr
                                Case 3
                                    lbl042MSR010F010.Text = dispStr
                                Case 4
                                    lbl052MSR010F010.Text = dispStr
                                Case 5
                                    lbl062MSR010F010.Text = dispStr
                            End Select
                        Case "CH_NUM"
                            Select Case idx
                                Case 1
                                    lbl023MSR010F010.Text = dispStr
                                Case 2
                                    lbl033MSR010F010.Text = dispStr
                                Case 3
                                    lbl043MSR010F010.Text = dispStr
                                Case 4
                                    lbl053MSR010F010.Text = dispStr
                                Case 5
                                    lbl063MSR010F010.Text = dispStr
                            End Select
                    End Select

                Case Else

            End Select

        Catch ex As Exception
            Throw
        Finally
            dispStr = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 検索条件画面切り替え処理
    ''' </summary>
    ''' <param name="name">クリックされたボタンのname属性</param>
    Public Function setSearchControl(ByVal name As String) As Boolean
        ' name can be either a menu button's name or a condition control's name, so both clicks
        ' and code can switch panels. The function returns False when the name is unknown or
        ' chkSearchControl refuses the switch, and True after the new control is shown.
        log(clsSysMst.logLevel.NRM, "setSearchControl", "検索条件画面切り替え START")

        Dim ctlBtn As Button = Nothing
        ' The local ctlMSR000C010 shadows the form field of the same name. Unqualified uses mean
        ' the newly created control, and Me.ctlMSR000C010 means the one currently shown.
        Dim ctlMSR000C010 As MSR000C010
        Dim visibleBtn As Boolean = True

        Try

            Select Case name

                Case "btn001MSR010F010", "MSR010C010"
                    If Not chkSearchControl("MSR010C010") Then
                        Return False
                    End If
                    ctlBtn = Me.btn001MSR010F010
                    ctlMSR000C010 = New MSR010C010()

                Case "btn002MSR010F010", "MSR010C020"
                    If Not chkSearchControl("MSR010C020") Then
                        Return False
                    End If
                    ctlBtn = Me.btn002MSR010F010
                    ctlMSR000C010 = New MSR010C020()

                Case "btn003MSR010F010", "MSR010C030"
                    If Not chkSearchControl("MSR010C030") Then
                        Return False
                    End If
                    ctlBtn = Me.btn003MSR010F010
                    ctlMSR000C010 = New MSR010C030()

                Case "btn004MSR010F010", "MSR010C040"
                    If Not chkSearchControl("MSR010C040") Then
                        Return False
                    End If
                    ctlBtn = Me.btn004MSR010F010
                    ctlMSR000C010 = New MSR010C040()

                Case "btn005MSR010F010", "MSR010C050"
                    If Not chkSearchControl("MSR010C050") Then
                        Return False
                    End If
                    ctlBtn = Me.btn005MSR010F010
                    ctlMSR000C010 = New MSR010C050()

                Case "btn006MSR010F010", "MSR010C060"
                    ctlBtn = Me.btn006MSR010F010
                    If Not chkSearchControl("MSR010C060") Then
                        Return False
                    End If
                    ctlMSR000C010 = New MSR010C060()

                Case "btn007MSR010F010", "MSR010C070"
                    If Not chkSearchControl("MSR010C070") Then
                        Return False
                    End If
                    ctlBtn = Me.btn007MSR010F010
                    ctlMSR000C010 = New MSR010C070()

                Case "btn008MSR010F010", "MSR010C080"
                    If Not chkSearchControl("MSR010C080") Then
                        Return False
                    End If
                    ctlBtn = Me.btn008MSR010F010
                    ctlMSR000C010 = New MSR010C080()

                Case "btn009MSR010F010", "MSR010C090"
                    If Not chkSearchControl("MSR010C090") Then
                        Return False
                    End If
                    ctlBtn = Me.btn009MSR010F010
                    ctlMSR000C010 = New MSR010C090()

                Case "btn010MSR010F010", "MSR010C100"
                    If Not chkSearchControl("MSR010C100") Then
                        Return False
                    End If
                    ctlBtn = Me.btn010MSR010F010
                    ctlMSR000C010 = New MSR010C100()
                    ' The C100, C110 and C120 panels set visibleBtn to False, which hides all ten
                    ' AND and OR buttons below; every other panel shows them.
                    visibleBtn = False

                Case "btn011MSR010F010", "MSR010C110"
                    If Not chkSearchControl("MSR010C110") Then
                        Return False
                    End If
                    ctlBtn = Me.btn011MSR010F010
                    ctlMSR000C010 = New MSR010C110()
                    visibleBtn = False

                Case "btn012MSR010F010", "MSR010C120"
                    If Not chkSearchControl("MSR010C120") Then
                        Return False
                    End If
                    ctlBtn = Me.btn012MSR010F010
                    ctlMSR000C010 = New MSR010C120()
                    visibleBtn = False

                ' An unrecognised name forgets the highlighted button and returns without touching
                ' the panel or the current control.
                Case Else
                    btnOld = Nothing
                    Return False

            End Select

            '一旦、現在の表示コントロールを破棄
            Me.pnl085MSR010F010.SuspendLayout()
            ' The new control is added to the panel before the old one is disposed. Disposing a
            ' WinForms control removes it from its parent's Controls, so only the new control
            ' remains afterwards.
            ctlMSR000C010.SuspendLayout()
            ctlMSR000C010.Location = New Point(0, 0)
            Me.pnl085MSR010F010.Controls.Add(ctlMSR000C010)
            If Not Me.ctlMSR000C010 Is Nothing Then
                Me.ctlMSR000C010.SuspendLayout()
                Me.ctlMSR000C010.Dispose()
                Me.ctlMSR000C010 = Nothing
            End If
            ' The field now owns the new control, so a later call disposes it when switching
            ' again.
            Me.ctlMSR000C010 = ctlMSR000C010
            '前に押下されたボタンの文字色を黒にする
            If Not Me.btnOld Is Nothing Then
                Me.btnOld.ForeColor = SystemColors.ControlText
                ' Only the highlighted button keeps CausesValidation on, so the other menu buttons
                ' can be clicked without triggering validation on the current panel.
                Me.btnOld.CausesValidation = False
                '選択されたボタン以外はメッセージを削除
                Me.clearMsgBar()
            End If
            '新しく押下されたボタンの文字色を赤くする
            If Not ctlBtn Is Nothing Then
                ctlBtn.ForeColor = Color.Red
                ctlBtn.CausesValidation = True
            End If
            '押下されたボタンを退避
            Me.btnOld = ctlBtn

            With Me

                ' The same visibility applies to the AND and OR buttons of all five slots; there
                ' is no per-slot control.
                .btn071MSR010F010.Visible = visibleBtn
                .btn072MSR010F010.Visible = visibleBtn
                .btn074MSR010F010.Visible = visibleBtn
                .btn075MSR010F010.Visible = visibleBtn
                .btn077MSR010F010.Visible = visibleBtn
                .btn078MSR010F010.Visible = visibleBtn
                .btn080MSR010F010.Visible = visibleBtn
                .btn081MSR010F010.Visible = visibleBtn
                .btn083MSR010F010.Visible = visibleBtn
                .btn084MSR010F010.Visible = visibleBtn

            End With

            ' Moving focus into the new panel lets the user start entering conditions without
            ' clicking it first.
            Me.ctlMSR000C010.Select()

            Return True

        Catch ex As Exception
            Throw
        Finally
            ' Finally also runs on every early Return False, so it resumes layout on whichever
            ' panel is current at that point, if there is one.
            If Not Me.ctlMSR000C010 Is Nothing Then
                Me.ctlMSR000C010.ResumeLayout()
            End If
            Me.pnl085MSR010F010.ResumeLayout()
            ' Clearing the locals releases only these references; the new control stays referenced
            ' by the field and the panel.
            ctlBtn = Nothing
            ctlMSR000C010 = Nothing
        End Try

    End Function

End Class
