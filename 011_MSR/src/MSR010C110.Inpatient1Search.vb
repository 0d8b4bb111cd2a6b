' Part of the MSR010C110 search screen: it relabels a field when a radio button on the sixth tab
' is chosen, reports whether any masked input on the fourth tab's panel has a value, and builds
' the first tab's search request. getSearchInfo_1 works only through the clsMSRSearchOut passed by
' reference. It adds bound parameters and condition lines, adds work-table settings for two ward
' options, and finally stores an INSERT ... SELECT into MTT_SEARCH_RESULT as cliRet.Sql. The
' SELECT is either one fixed query (the rdo008 option) or a UNION ALL of one subquery per ticked
' checkbox, grouped so each PATIENT_NO, HSP_HISTORY_NO, CH_NO triple is inserted once. Parameter
' WHERE fragments must already be in cliRet.DbParam when the final assembly runs, so the order of
' additions matters.
Imports TELREMEX

''' <summary>
''' MSR010C110 - 検索
''' </summary>
''' <remarks></remarks>
Partial Public Class MSR010C110
    Inherits MSR000C020

#Region " タブ用定数定義 "
#Region " タブ１ "

#End Region
#End Region

    ''' <summary>
    ''' ６タブ　ラジオボタン選択時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo248MSR010C110_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo250MSR010C110.CheckedChanged, rdo249MSR010C110.CheckedChanged, rdo248MSR010C110.CheckedChanged
        ' One handler serves all three radio buttons. CheckedChanged also fires on the button
        ' being cleared, so leaving here means the body runs once per switch, for the newly
        ' checked button only.
        If Not DirectCast(sender, RadioButton).Checked Then Exit Sub
        DirectCast(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "６タブ　ラジオボタン選択 START")
        Try
            ' Comparing True with each Checked property is the same as testing Checked directly.
            ' The first match in the If/ElseIf order decides the label.
            Dim CST_IDX As Boolean = True

#Region " 【オプション　退院あり】Or【オプション　状態のみ】"
            If CST_IDX = rdo248MSR010C110.Checked Then
                ' ENV_00026 drives the label for rdo248: "2" gives CST_6_END, "1" gives CST_6_OUT,
                ' and any other value clears the label.
                Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00026)
                    Case CStr(2) : lbl252MSR010C110.Text = CST_6_END
                    Case CStr(1) : lbl252MSR010C110.Text = CST_6_OUT
                    Case Else : lbl252MSR010C110.Text = String.Empty
                End Select
#End Region

            ElseIf CST_IDX = rdo249MSR010C110.Checked OrElse CST_IDX = rdo250MSR010C110.Checked Then
                ' rdo249 and rdo250 share one rule read from ENV_00027, where "1" and "3" both map
                ' to CST_6_OUT. For example, ENV_00027 = "3" shows CST_6_OUT, while "4" leaves the
                ' label empty.
                Dim iOPT As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00027)
#Region " 【オプション　退院あり】 "
                If iOPT = CStr(2) Then
                    lbl252MSR010C110.Text = CST_6_END
#End Region

#Region " 【オプション　入院あり】"
                ElseIf iOPT = CStr(1) OrElse iOPT = CStr(3) Then
                    lbl252MSR010C110.Text = CST_6_OUT
#End Region

                Else : lbl252MSR010C110.Text = String.Empty
                End If
            End If

            ' Focus moves to num256MSR010C110 once the label is set. This step is skipped if
            ' reading the setting throws.
            num256MSR010C110.Select()

        Catch ex As Exception
            ' Exceptions do not leave the handler: they go to ErrorProc on the top-level form,
            ' which is cast to frmBase just as the logging call above does.
            DirectCast(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 入力チェック（４　タブ）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function _chkInput_4() As Boolean
        ' Returns True as soon as one BT_Mask directly inside pnl176MSR010C110 is not empty. It
        ' returns False when none are filled or the panel holds no BT_Mask. Other control types,
        ' and masks inside nested containers, are never examined because only the panel's own
        ' Controls collection is walked.
        Const CST_METHOD_NAME As String = "_chkInput_4"
        DirectCast(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, CST_METHOD_NAME, "入力チェック START")

        'ユーザーコントロールEnumerator取得
        Try
            For Each cTmp As Control In pnl176MSR010C110.Controls

                If TypeOf cTmp Is BT_Mask Then
                    If Not DirectCast(cTmp, BT_Mask).IsNullOrEmpty() Then
                        Return True
                    End If
                End If

            Next

            Return False

        Catch ex As Exception
            ' Rethrows with the original stack, leaving error handling to the caller.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検索用情報取得
    ''' </summary>
    ''' <param name="cliRet"></param>
    ''' <remarks></remarks>
    Private Sub getSearchInfo_1(ByRef cliRet As clsMSRSearchOut)

        ' Builds the first tab's search into cliRet, which is ByRef because ExecuteFunction
        ' returns an object that replaces it. The reference date parameter and its condition line
        ' come first. Then one radio branch runs: rdo008 writes a complete query into sqlWork,
        ' while rdo009 and rdo023 collect one SELECT template per ticked checkbox into alHaving4.
        ' The closing steps merge parameter WHERE fragments into those templates, wrap them in a
        ' grouped SELECT, and set cliRet.Info and cliRet.Sql.
        Const CST_METHOD_NAME As String = "getSearchInfo_1"
        DirectCast(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, CST_METHOD_NAME, "タブ１検索処理 START")

        Dim clsSearch As clsMSRSearch = Nothing
        Dim sqlWork As String = Nothing
        Dim sqlWhere As String = Nothing

        ' Holds one SELECT template per ticked checkbox. Each template ends in a {0} placeholder
        ' that is later filled with the AND-joined parameter WHERE fragments, so the same filters
        ' reach every subquery.
        Dim alHaving4 As List(Of String) = Nothing

        Try

            ' clsSearch is used only to read dte007MSR010C110's value and condition text. It is
            ' disposed in Finally whatever the outcome.
            clsSearch = New clsMSRSearch()
            alHaving4 = New List(Of String)


            '(1) 基準日

            '基準日はＷＨＥＲＥ句へ設定
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, , "@STANDARD_DATE", clsDB.Enum_dbType.dbDateTime, clsSearch.getValue(dte007MSR010C110)))
            ' Records the reference date as a condition line, labelled with lbl003MSR010C110's
            ' text.
            cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, , , lbl003MSR010C110.Text, clsSearch.getCndText(dte007MSR010C110, False, Nothing), Nothing))

            'ラジオボタンの制御のため変数化
            Dim CST_IDX As Boolean = True

            '(2) ラジオ選択

            '■■入院者　ラジオボタン条件
            If CST_IDX = rdo008MSR010C110.Checked Then

#Region "入院者であるか確認"
                ' Setting sqlWork here skips the later block that applies the DbParam WHERE
                ' fragments, so this option is filtered only by the reference date. The join keeps
                ' one LORRIRIA_CH row per admission: the highest CH_NO whose period covers the date.
                ' The IS NOT NULL test then drops admissions that have no such row.
                sqlWork = " SELECT @USER_CD   AS USER_CD," +
                                   "@SEARCH_NO AS SEARCH_NO," +
                                   "QUAVOTEC_BASICINFO.PATIENT_NO," +
                                   "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO," +
                                   "ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO," +
                                   "@USER_CD   AS LASTUPDUSER_CD" +
                                    " FROM QUAVOTEC_BASICINFO" +
            "      LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO" +
            "      LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO" +
                            "                       AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO " +
           " AND (SELECT MAX(c.CH_NO) " +
                " FROM LORRIRIA_CH AS c" +
                " WHERE c.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO  " +
                " AND c.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO  " +
                " AND c.START_DT      <= @STANDARD_DATE  " +
                " AND ( c.END_DT IS NULL OR c.END_DT >= @STANDARD_DATE) ) = LORRIRIA_CH.CH_NO" +
                        " WHERE  " +
                              " LORRIRIA_HSP.HSP_DT <= @STANDARD_DATE  " +
                              " AND ( LORRIRIA_HSP.OUT_HSP_DT IS NULL OR LORRIRIA_HSP.OUT_HSP_DT > @STANDARD_DATE)  " +
                              " AND LORRIRIA_CH.PATIENT_NO IS NOT NULL"

                '必須値なしは、ＷＨＥＲＥ句追加しない
                'この場合、SQLの基となる情報を追加する必要はない。
#End Region

                ' The radio option's text is the only condition line this option adds.
                cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, , , , rdo008MSR010C110.Text, Nothing))

                '■■入院患者　ラジオボタン条件
            ElseIf CST_IDX = rdo009MSR010C110.Checked Then

                '検索情報取得：入院患者/退院患者/入院経過
                For Each cliWk As clsMSRSearchInp In TAB_1_2
                    ' Each TAB_1_2 entry is labelled with rdo044's text before going to
                    ' ExecuteFunction, and the returned object replaces cliRet. Any DbParam
                    ' entries it leaves there are picked up later when WHERE fragments are merged
                    ' into the subqueries.
                    cliWk.DispName = rdo044MSR010C110.Text
                    cliRet = ExecuteFunction(cliWk, cliRet)
                Next

                ' The array is typed as Control, but the loop variable is BT_CheckBox, so each
                ' element is cast on entry. chk017 and chk022 have no Case of their own. Ticking
                ' them only adds their text as a condition and switches the chk016 and chk021
                ' queries to a narrower form.
                For Each cCheck As BT_CheckBox In New Control() {chk012MSR010C110, chk014MSR010C110, chk016MSR010C110, chk017MSR010C110, chk019MSR010C110, chk021MSR010C110, chk022MSR010C110}

                    ' A box must be both ticked and enabled to count. A ticked but disabled box
                    ' adds neither a subquery nor a condition line.
                    If cCheck.Checked AndAlso cCheck.Enabled Then
                        Select Case cCheck.Name

#Region "入院しているか確認"
                            Case chk012MSR010C110.Name
                                ' Patients in hospital on the reference date. The admission must
                                ' span the date (discharge date after it or empty). The CH row is
                                ' the highest CH_NO whose period covers the date, and the ward row
                                ' is the highest WARD_SERIAL_NO whose ward dates, each open-ended
                                ' when null, cover the date. The INNER JOINs drop admissions
                                ' lacking either row.
                                alHaving4.Add("SELECT " +
                                              "LORRIRIA_CH.PATIENT_NO," +
                                              "LORRIRIA_CH.HSP_HISTORY_NO," +
                                              "LORRIRIA_CH.CH_NO " +
                                                " FROM LORRIRIA_HSP    " +
                                                  " INNER JOIN LORRIRIA_CH  " +
                                                    " ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " +
                                                   "                        AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " +
                                                   " AND (SELECT MAX(c.CH_NO) " +
                                                       " FROM LORRIRIA_CH AS c" +
                                                      " WHERE c.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO  " +
                                                      " AND c.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO  " +
                                                      " AND c.START_DT      <= @STANDARD_DATE  " +
                                                      " AND ( c.END_DT IS NULL OR c.END_DT >= @STANDARD_DATE) ) = LORRIRIA_CH.CH_NO" +
                                                    "     INNER JOIN LORRIRIA_WARD" +
                                                      " ON LORRIRIA_CH.PATIENT_NO      = LORRIRIA_WARD.PATIENT_NO " +
                                                       "                        AND LORRIRIA_CH.HSP_HISTORY_NO  = LORRIRIA_WARD.HSP_HISTORY_NO " +
                                                       "                        AND LORRIRIA_CH.CH_NO           = LORRIRIA_WARD.CH_NO" +
             "  AND (SELECT MAX(w.WARD_SERIAL_NO) " +
                 " FROM LORRIRIA_WARD AS w" +
                " WHERE w.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO  " +
                " AND w.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO  " +
                " AND w.CH_NO          = LORRIRIA_CH.CH_NO  " +
                " AND ( w.WARD_START_DT IS NULL OR w.WARD_START_DT <= @STANDARD_DATE)  " +
                " AND ( w.WARD_END_DT   IS NULL OR w.WARD_END_DT   >= @STANDARD_DATE) ) = LORRIRIA_WARD.WARD_SERIAL_NO" +
                                               " WHERE  " +
                                               " LORRIRIA_HSP.HSP_DT  <= @STANDARD_DATE  " +
                                               " AND ( LORRIRIA_HSP.OUT_HSP_DT IS NULL OR LORRIRIA_HSP.OUT_HSP_DT > @STANDARD_DATE)  " +
                                               " AND  " +
                                               " LORRIRIA_CH.START_DT <= @STANDARD_DATE" + _
                                                "{0}")
#End Region

#Region "退院しているか確認"
                            Case chk014MSR010C110.Name
                                ' CH rows with OUT_HSP_FLG equal to @FLG_ON, joined to that
                                ' CH_NO's highest ward serial, keeping those whose ward end date
                                ' equals the reference date. Unlike chk012, there is no admission
                                ' or CH date-range test.
                                alHaving4.Add("SELECT " +
                                            "LORRIRIA_CH.PATIENT_NO," +
                                            "LORRIRIA_CH.HSP_HISTORY_NO," +
                                            "LORRIRIA_CH.CH_NO " +
                                              " FROM LORRIRIA_HSP    " +
                                                " INNER JOIN LORRIRIA_CH  " +
                                                  " ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " +
                                                 "                        AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " +
                                                  "    INNER JOIN LORRIRIA_WARD" +
                                                  " ON LORRIRIA_CH.PATIENT_NO      = LORRIRIA_WARD.PATIENT_NO " +
                                                   "                        AND LORRIRIA_CH.HSP_HISTORY_NO  = LORRIRIA_WARD.HSP_HISTORY_NO " +
                                                   "                        AND LORRIRIA_CH.CH_NO           = LORRIRIA_WARD.CH_NO" +
           "  AND (SELECT MAX(w.WARD_SERIAL_NO) " +
               " FROM LORRIRIA_WARD AS w" +
              " WHERE w.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO  " +
              " AND w.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO  " +
              " AND w.CH_NO          = LORRIRIA_CH.CH_NO ) = LORRIRIA_WARD.WARD_SERIAL_NO" +
                                            " WHERE" +
                                            " LORRIRIA_CH.OUT_HSP_FLG   = @FLG_ON " +
                                            "  AND LORRIRIA_WARD.WARD_END_DT = @STANDARD_DATE" + _
                                                "{0}")
#End Region

#Region "退院見込み病床か確認"
                            Case chk016MSR010C110.Name

                                ' When chk017 is ticked, the template also requires
                                ' EACH_WARD_SERIAL_NO = 1. This test is appended after the {0}
                                ' placeholder, so parameter fragments still land between the fixed
                                ' tests.
                                If chk017MSR010C110.Checked Then
                                    ' Reads MTW_SEARCH_SPECIAL_WARD rows whose HOST_NM matches
                                    ' @HOST_NM, whose ward ends on the reference date, and whose
                                    ' OUT_HSP_WARD_FLG is @FLG_OFF, returning OUT_HSP_CH_NO as
                                    ' CH_NO. The LORRIRIA_WARD alias lets parameter fragments that
                                    ' name LORRIRIA_WARD columns resolve against this table.
                                    alHaving4.Add("SELECT " +
                                            "PATIENT_NO," +
                                            "HSP_HISTORY_NO," +
                                            "OUT_HSP_CH_NO AS CH_NO " +
                                             " FROM " +
                                           "MTW_SEARCH_SPECIAL_WARD AS LORRIRIA_WARD " +
                                           "WHERE HOST_NM          = @HOST_NM  " +
                                           " AND WARD_END_DT      = @STANDARD_DATE  " +
                                           " AND OUT_HSP_WARD_FLG = @FLG_OFF" + _
                                                "{0}" +
                                           "   AND EACH_WARD_SERIAL_NO = 1")
                                Else
                                    ' Same query without the EACH_WARD_SERIAL_NO test, used when
                                    ' chk017 is clear.
                                    alHaving4.Add("SELECT " +
                                            "PATIENT_NO," +
                                            "HSP_HISTORY_NO," +
                                            "OUT_HSP_CH_NO AS CH_NO " +
                                             " FROM " +
                                           "MTW_SEARCH_SPECIAL_WARD AS LORRIRIA_WARD " +
                                           "WHERE HOST_NM          = @HOST_NM  " +
                                           " AND WARD_END_DT      = @STANDARD_DATE  " +
                                           " AND OUT_HSP_WARD_FLG = @FLG_OFF" + _
                                                "{0}")
                                End If


#End Region

#Region "入院見込み病床か確認"
                            Case chk019MSR010C110.Name
                                ' CH rows with HSP_FLG equal to @FLG_ON, joined to that CH_NO's
                                ' lowest WARD_SERIAL_NO, keeping those whose ward start date
                                ' equals the reference date.
                                alHaving4.Add("SELECT " +
                                              "LORRIRIA_CH.PATIENT_NO," +
                                              "LORRIRIA_CH.HSP_HISTORY_NO," +
                                              "LORRIRIA_CH.CH_NO " +
                                                " FROM LORRIRIA_HSP    " +
                                                  " INNER JOIN LORRIRIA_CH  " +
                                                    " ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " +
                                                   "                        AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " +
                                                    "    INNER JOIN LORRIRIA_WARD" +
                                                      " ON LORRIRIA_CH.PATIENT_NO      = LORRIRIA_WARD.PATIENT_NO " +
                                                       "                        AND LORRIRIA_CH.HSP_HISTORY_NO  = LORRIRIA_WARD.HSP_HISTORY_NO " +
                                                       "                        AND LORRIRIA_CH.CH_NO           = LORRIRIA_WARD.CH_NO" +
             "  AND (SELECT MIN(w.WARD_SERIAL_NO) " +
                 " FROM LORRIRIA_WARD AS w" +
                " WHERE w.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO  " +
                " AND w.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO  " +
                " AND w.CH_NO          = LORRIRIA_CH.CH_NO ) = LORRIRIA_WARD.WARD_SERIAL_NO" +
                                                   " WHERE" +
                                                   " LORRIRIA_CH.HSP_FLG         = @FLG_ON " +
                                                   "  AND LORRIRIA_WARD.WARD_START_DT = @STANDARD_DATE" + _
                                                "{0}")
#End Region

#Region "入院予定日に入院する病床か確認"

                            Case chk021MSR010C110.Name
                                ' chk022 narrows chk021's query the same way chk017 narrows
                                ' chk016's, adding EACH_WARD_SERIAL_NO = 1 after the placeholder.
                                If chk022MSR010C110.Checked Then
                                    ' MTW_SEARCH_SPECIAL_WARD rows for @HOST_NM whose ward starts
                                    ' on the reference date, excluding WARD_SERIAL_NO 1, with
                                    ' HSP_CH_NO returned as CH_NO.
                                    alHaving4.Add("SELECT " +
                                                  "PATIENT_NO," +
                                                  "HSP_HISTORY_NO," +
                                                  "HSP_CH_NO AS CH_NO " +
                                                " FROM MTW_SEARCH_SPECIAL_WARD AS LORRIRIA_WARD" +
                                                " WHERE HOST_NM          = @HOST_NM  " +
                                                  " AND WARD_START_DT    = @STANDARD_DATE  " +
                                                 " AND WARD_SERIAL_NO   <> 1" + _
                                                   " {0}" +
                                                  "   AND EACH_WARD_SERIAL_NO = 1")
                                Else
                                    alHaving4.Add("SELECT " +
                                                  "PATIENT_NO," +
                                                  "HSP_HISTORY_NO," +
                                                  "HSP_CH_NO AS CH_NO " +
                                                " FROM MTW_SEARCH_SPECIAL_WARD AS LORRIRIA_WARD" +
                                                " WHERE HOST_NM          = @HOST_NM  " +
                                                  " AND WARD_START_DT    = @STANDARD_DATE  " +
                                                 " AND WARD_SERIAL_NO   <> 1" + _
                                                   " {0}")
                                End If
#End Region

                        End Select
                        ' Every box that passes the test above, chk017 and chk022 included, adds
                        ' its own text as a condition line, in array order.
                        cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, , , , DirectCast(cCheck, CheckBox).Text, Nothing))
                    End If


                Next

                'ワーク結合用フラグ
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, , "@FLG_OFF", clsDB.Enum_dbType.dbInt, CStr(0)))
                ' Both flags are bound for every rdo009 search, whether or not any box is ticked:
                ' @FLG_OFF is 0 and @FLG_ON is -1. They are added before the WorkParam copy below.
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, , "@FLG_ON", clsDB.Enum_dbType.dbInt, CStr(-1)))

                ' If either option reading MTW_SEARCH_SPECIAL_WARD is ticked, cliRet is marked for
                ' the MSR010C0110_WARD work step. It then gets its own parameter list and WHERE
                ' text, built from the DbParam entries present at this point.
                If chk016MSR010C110.Checked OrElse chk021MSR010C110.Checked Then
                    cliRet.MakeWork = clsMSRSearchOut.ENUM_MAKE_WORK.MSR010C0110_WARD
                    ' Copies the current DbParam entries into WorkParam. @HOST_NM is added only
                    ' after this copy.
                    cliRet.WorkParam.AddRange(cliRet.DbParam)

                    ' WorkSql becomes the Where fragments joined with CST_SQL_AND. For example,
                    ' fragments A and B give CST_SQL_AND + A + CST_SQL_AND + B.
                    For Each cliParam In cliRet.WorkParam
                        If cliParam.Where IsNot Nothing Then
                            sqlWhere += CST_SQL_AND + cliParam.Where
                        End If
                    Next
                    cliRet.WorkSql = sqlWhere
                    ' The final assembly appends to sqlWhere again. Without this reset, every
                    ' fragment would appear twice in the subqueries.
                    sqlWhere = Nothing
                    ' @HOST_NM is bound only when a subquery reading MTW_SEARCH_SPECIAL_WARD is
                    ' present.
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, , "@HOST_NM", clsDB.Enum_dbType.dbNVarChar, clsConst.CST_HOST_NM))
                End If
                '■■入院経過　ラジオボタン条件
            ElseIf CST_IDX = rdo023MSR010C110.Checked Then

                '検索情報取得：入院/入院経過/退院経過
                For Each cliWk As clsMSRSearchInp In TAB_1_3
                    ' As in the rdo009 branch, TAB_1_3 entries are labelled with rdo047's text and
                    ' passed through ExecuteFunction, whose result replaces cliRet.
                    cliWk.DispName = rdo047MSR010C110.Text
                    cliRet = ExecuteFunction(cliWk, cliRet)
                Next

                ' These five checkboxes act as alternatives, because their subqueries are later
                ' joined by UNION ALL.
                For Each cCheck As BT_CheckBox In New Control() {chk026MSR010C110, chk028MSR010C110, chk030MSR010C110, chk032MSR010C110, chk034MSR010C110}


                    ' Only Checked is tested here, so Enabled does not affect these five boxes.
                    If cCheck.Checked Then
                        Select Case cCheck.Name

#Region "入院した"
                            Case chk026MSR010C110.Name
                                ' In hospital on the date, using the same admission and
                                ' highest-covering-CH rules as chk012, but without the ward join
                                ' or the CH start-date test.
                                alHaving4.Add("SELECT " +
                                             "LORRIRIA_CH.PATIENT_NO," +
                                             "LORRIRIA_CH.HSP_HISTORY_NO," +
                                             "LORRIRIA_CH.CH_NO " +
                                                " FROM LORRIRIA_HSP    " +
                                                  " INNER JOIN LORRIRIA_CH  " +
                                                    " ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " +
                                                   "                        AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " +
                                                   " AND (SELECT MAX(c.CH_NO) " +
                                                       " FROM LORRIRIA_CH AS c" +
                                                      " WHERE c.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO  " +
                                                      " AND c.HSP_HISTORY_NO = LORRIRIA_HSP.HSP_HISTORY_NO  " +
                                                      " AND c.START_DT      <= @STANDARD_DATE  " +
                                                      " AND ( c.END_DT IS NULL OR c.END_DT >= @STANDARD_DATE) ) = LORRIRIA_CH.CH_NO" + _
                                                    " WHERE  " + _
                                                          " LORRIRIA_HSP.HSP_DT  <= @STANDARD_DATE  " + _
                                                           " AND ( LORRIRIA_HSP.OUT_HSP_DT IS NULL OR LORRIRIA_HSP.OUT_HSP_DT > @STANDARD_DATE)" + _
                                             "{0}")
#End Region

#Region "退院した"
                            Case chk028MSR010C110.Name
                                ' CH rows with OUT_HSP_FLG equal to @FLG_ON whose CH end date is
                                ' the reference date.
                                alHaving4.Add("SELECT " +
                                              "LORRIRIA_CH.PATIENT_NO," +
                                              "LORRIRIA_CH.HSP_HISTORY_NO," +
                                              "LORRIRIA_CH.CH_NO " +
                                               " FROM LORRIRIA_HSP    " +
                                                 " INNER JOIN LORRIRIA_CH  " +
                                                  " ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " +
                                                  "                        AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" + _
                       " WHERE LORRIRIA_CH.OUT_HSP_FLG   = @FLG_ON " +
                                                "  AND LORRIRIA_CH.END_DT        = @STANDARD_DATE" + _
                                             "{0}"
                                                      )
#End Region

#Region "転院した"
                            Case chk030MSR010C110.Name
                                ' CH rows ending on the reference date whose END_CNL_CD maps to an
                                ' MTM_OUT_HSP_CNL row with FIXED_CD equal to @OUT_FIXED_CD.
                                alHaving4.Add("SELECT " +
                                              "LORRIRIA_CH.PATIENT_NO," +
                                              "LORRIRIA_CH.HSP_HISTORY_NO," +
                                              "LORRIRIA_CH.CH_NO " +
                                               " FROM LORRIRIA_HSP    " +
                                                 " INNER JOIN LORRIRIA_CH  " +
                                                  " ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " +
                                                  "                        AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " +
                                                        "    INNER JOIN MTM_OUT_HSP_CNL " +
                                                        "                        ON LORRIRIA_CH.END_CNL_CD      = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" +
                         " WHERE LORRIRIA_CH.END_DT        = @STANDARD_DATE " +
                         "  AND MTM_OUT_HSP_CNL.FIXED_CD = @OUT_FIXED_CD" + _
                                             "{0}"
                                )
                                ' @OUT_FIXED_CD ("1") is bound only when this box is ticked; no
                                ' other subquery here uses it.
                                cliRet.AddDBParam(
                                    New clsMSRSearchOut.clsDbParam(, , "@OUT_FIXED_CD", clsDB.Enum_dbType.dbNVarChar, CStr(1))
                                    )

#End Region

#Region "入院予定者が入院した"
                            Case chk032MSR010C110.Name
                                ' CH rows with HSP_FLG equal to @FLG_ON that start on the
                                ' reference date.
                                alHaving4.Add("SELECT " +
                                            "LORRIRIA_CH.PATIENT_NO," +
                                            "LORRIRIA_CH.HSP_HISTORY_NO," +
                                            "LORRIRIA_CH.CH_NO " +
                                             " FROM LORRIRIA_HSP    " +
                                               " INNER JOIN LORRIRIA_CH  " +
                                                " ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " +
                                                "                        AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO" +
                                              " WHERE" +
                                              " LORRIRIA_CH.HSP_FLG       = @FLG_ON" +
                                              "   AND LORRIRIA_CH.START_DT      = @STANDARD_DATE" + _
                                             "{0}"
                                )
#End Region
#Region "入院予定者が転院して入院した"
                            Case chk034MSR010C110.Name
                                ' CH rows starting on the reference date whose START_CNL_CD maps
                                ' to an MTM_HSP_CNL row with FIXED_CD equal to @IN_FIXED_CD.
                                alHaving4.Add("SELECT " +
                                              "LORRIRIA_CH.PATIENT_NO," +
                                              "LORRIRIA_CH.HSP_HISTORY_NO," +
                                              "LORRIRIA_CH.CH_NO " +
                                               " FROM LORRIRIA_HSP    " +
                                               " INNER JOIN LORRIRIA_CH  " +
                                                " ON LORRIRIA_HSP.PATIENT_NO     = LORRIRIA_CH.PATIENT_NO " +
                                                "                        AND LORRIRIA_HSP.HSP_HISTORY_NO = LORRIRIA_CH.HSP_HISTORY_NO " +
                                                      "    INNER JOIN MTM_HSP_CNL " +
                                                     "                        ON LORRIRIA_CH.START_CNL_CD    = MTM_HSP_CNL.HSP_CNL_CD" +
                                                " WHERE" +
                                                " LORRIRIA_CH.START_DT      = @STANDARD_DATE " +
                                                "  AND MTM_HSP_CNL.FIXED_CD = @IN_FIXED_CD" + _
                                             "{0}"
                                      )
                                ' As with @OUT_FIXED_CD, this parameter is bound only with its own
                                ' box.
                                cliRet.AddDBParam(
                                      New clsMSRSearchOut.clsDbParam(, , "@IN_FIXED_CD", clsDB.Enum_dbType.dbNVarChar, CStr(1))
                                      )
#End Region
                        End Select
                        ' One condition line per ticked box, in array order.
                        cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, , , , DirectCast(cCheck, CheckBox).Text, Nothing))
                    End If
                Next
                ' This branch binds only @FLG_ON, since none of its subqueries refers to @FLG_OFF.
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, , "@FLG_ON", clsDB.Enum_dbType.dbInt, CStr(-1)))

            End If

            '4タブ検索処理　退避前処理（START）
            If sqlWork Is Nothing Then

                ' This block is reached for rdo009 and rdo023, because rdo008 has already filled
                ' sqlWork. The Where fragment of every DbParam, including those left by
                ' ExecuteFunction, is AND-joined into one string.
                For Each cliWorkParam In cliRet.DbParam
                    If cliWorkParam.Where IsNot Nothing Then
                        sqlWhere += CST_SQL_AND + cliWorkParam.Where
                    End If
                Next


                ' Each template's {0} receives that string, so every subquery gets the same extra
                ' filters. If no parameter has a fragment, sqlWhere stays Nothing and the
                ' placeholder becomes empty.
                For i As Integer = 0 To alHaving4.Count - 1
                    alHaving4(i) = String.Format(alHaving4(i), sqlWhere)
                Next

                ' UNION ALL stacks the subqueries and GROUP BY collapses repeats, so several
                ' ticked boxes mean "any of these". For example, a triple (P, 1, 2) matching both
                ' chk026 and chk032 gives two union rows but one result row. @USER_CD and
                ' @SEARCH_NO are selected as constants, so every inserted row carries them.
                sqlWork = String.Format(" SELECT @USER_CD   AS USER_CD," +
                                   "@SEARCH_NO AS SEARCH_NO," +
                                   "r.PATIENT_NO," +
                                   "r.HSP_HISTORY_NO," +
                                   "r.CH_NO," +
                                   "@USER_CD   AS LASTUPDUSER_CD" +
                                   " FROM ({0}) AS r" +
                                  " GROUP BY r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO", String.Join(" UNION ALL ", alHaving4))

            End If
            '4タブ検索処理　退避前処理（END）

            '対象項目設定（入院中の病床）
            cliRet.Info = New clsMSRSearchOut.clsInfo(clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, Me.ctlText & Environment.NewLine & lbl002MSR010C110.Text)

            '本検索処理結果取得SQL
            cliRet.Sql = String.Format("INSERT INTO MTT_SEARCH_RESULT" +
                                  "( USER_CD," +
                                  "SEARCH_NO," +
                                  "PATIENT_NO," +
                                  "HSP_HISTORY_NO," +
                                  "CH_NO," +
                                  "LASTUPDUSER_CD){0}{1}{2}{3}",
                                  sqlWork, Nothing, Nothing, Nothing)

        Catch ex As Exception
            ' Rethrows unchanged. cliRet may already hold parameters and conditions added before
            ' the failure.
            Throw

        Finally
            ' Cleanup runs on success and failure alike: clsSearch is disposed, and the template
            ' list is emptied and released.
            If clsSearch IsNot Nothing Then
                clsSearch.Dispose()
                clsSearch = Nothing
            End If
            sqlWork = Nothing

            If alHaving4 IsNot Nothing Then
                alHaving4.Clear()
                alHaving4 = Nothing
            End If

        End Try

    End Sub

End Class
