' Builds the SQL and bind parameters for two tabs of an inpatient search, filling the
' clsMSRSearchOut passed by reference. getSearchInfo_2 binds a date range, then uses the checked
' radio button to choose one of three overlap filters: stay period, ward or department. It appends
' that filter to a fixed INSERT ... SELECT into MTT_SEARCH_RESULT. getSearchInfo_3 picks
' LORRIRIA_HSP or LORRIRIA_CH as the counting table and turns each checked control into parameters
' and conditions through ExecuteFunction. It merges tab 1's output into one OR group, then sends
' each table's fragments either straight into the WHERE or into a grouped LEFT JOIN tested with IS
' NOT NULL. Both SQL strings use @USER_CD and @SEARCH_NO, but neither method adds those
' parameters.
Imports XCM.clsUtility
Imports TELREMEX.clsConst
Imports TELREMEX.clsDB
Imports BRIVIVEL.clsCom
Imports MSR.clsMSRCOMMON
Imports MSR.clsMSRCOMMON.clsUtility

Partial Public Class MSR010C110
    Inherits MSR.MSR000C020

#Region "タブ制御に関する変数"

    '2012/01/15 ADD Start

    '2012/01/15 ADD End

#End Region

#Region "検索条件作成処理"

    ''' <summary>
    ''' タブ２検索処理
    ''' </summary>
    ''' <param name="cliRet"></param>
    ''' <remarks></remarks>
    Private Sub getSearchInfo_2(ByRef cliRet As clsMSRSearchOut)
        ' DirectCast throws if this control is not hosted in an TELREMEX.frmBase.
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "getSearchInfo_2", "タブ２検索処理 START")

        ' Receives the range from getFromToValue as a two-element array: index 0 is bound to
        ' @DATE_FR and index 1 to @DATE_TO.
        Dim ArrayDayForm As String()
        Dim cliMSR As clsMSRSearch = Nothing
        Dim strSql As String = Nothing
        Try
            ' Created only to read control values and condition text, and disposed in the Finally
            ' block.
            cliMSR = New clsMSRSearch

            ''--共通項目--
            '退院日/退院科　期間条件
            ArrayDayForm = New BRIVIVEL.clsCom().getFromToValue( _
                            cliMSR.getValue(dte039MSR010C110), _
                            cliMSR.getValue(dte041MSR010C110))

            'パラメータをセット
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(Enum_Tbl_CD.NONE, Nothing, "@DATE_FR", clsDB.Enum_dbType.dbNVarChar, _
                ArrayDayForm(0)))
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(Enum_Tbl_CD.NONE, Nothing, "@DATE_TO", clsDB.Enum_dbType.dbNVarChar, _
                ArrayDayForm(1)))
            ' The display condition shows the label with both ends of the range joined by " ～ ",
            ' in the same order as the two parameters.
            cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Enum_Tbl_CD.NONE, Nothing, Nothing, _
                lbl038MSR010C110.Text, cliMSR.getCndText(dte039MSR010C110, False, Nothing) & " ～ " & cliMSR.getCndText(dte041MSR010C110, False, Nothing), Nothing))

            ' The first checked radio wins. If none is checked, strSql stays Nothing and renders
            ' as empty in String.Format, so the SELECT gets no filter at all.
            Select Case True
                Case rdo043MSR010C110.Checked
                    ' A stay matches if it starts or ends inside the range, spans the whole range,
                    ' or started before the range and is still open. For a range of day 10 to day
                    ' 20: a stay from day 5 to day 25 matches the third test, a stay from day 5
                    ' with a NULL end matches the fourth, and a stay from day 21 matches none.
                    strSql = " WHERE (    LORRIRIA_CH.START_DT BETWEEN @DATE_FR AND @DATE_TO OR LORRIRIA_CH.END_DT   BETWEEN @DATE_FR AND @DATE_TO OR ( LORRIRIA_CH.START_DT < @DATE_FR AND LORRIRIA_CH.END_DT > @DATE_TO ) OR ( LORRIRIA_CH.START_DT < @DATE_FR AND LORRIRIA_CH.END_DT Is NULL ))"

                Case rdo044MSR010C110.Checked               '退院病棟
                    ' Applies the same overlap test to ward periods, but as an INNER JOIN, so only
                    ' CH rows with a matching ward period survive. Grouping on the three keys
                    ' gives a CH with several matching ward periods one row, so it is inserted
                    ' once.
                    strSql = " INNER JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO FROM LORRIRIA_WARD WHERE WARD_CD = @WARD_CD   AND (       WARD_START_DT BETWEEN @DATE_FR AND @DATE_TO    OR WARD_END_DT   BETWEEN @DATE_FR AND @DATE_TO    OR ( WARD_START_DT < @DATE_FR AND WARD_END_DT > @DATE_TO )    OR ( WARD_START_DT < @DATE_FR AND WARD_END_DT Is NULL )      ) GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS w1         ON LORRIRIA_CH.PATIENT_NO     = w1.PATIENT_NO        AND LORRIRIA_CH.HSP_HISTORY_NO = w1.HSP_HISTORY_NO        AND LORRIRIA_CH.CH_NO          = w1.CH_NO"
                    ' @WARD_CD is added only in this branch, which is the only branch whose SQL
                    ' refers to it.
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(Enum_Tbl_CD.NONE, Nothing, "@WARD_CD", clsDB.Enum_dbType.dbNVarChar, _
                        cliMSR.getValue(cmb045MSR010C110)))
                    cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Enum_Tbl_CD.NONE, Nothing, Nothing, _
                        rdo044MSR010C110.Text, cliMSR.getCndText(cmb045MSR010C110, False, Nothing), Nothing))

                Case rdo047MSR010C110.Checked               '退院科
                    ' Same overlap test as the first branch, narrowed to one department through
                    ' @DEPT_CD.
                    strSql = " WHERE (    LORRIRIA_CH.START_DT BETWEEN @DATE_FR AND @DATE_TO OR LORRIRIA_CH.END_DT   BETWEEN @DATE_FR AND @DATE_TO OR ( LORRIRIA_CH.START_DT < @DATE_FR AND LORRIRIA_CH.END_DT > @DATE_TO ) OR ( LORRIRIA_CH.START_DT < @DATE_FR AND LORRIRIA_CH.END_DT Is NULL )) AND LORRIRIA_CH.DEPT_CD = @DEPT_CD"
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(Enum_Tbl_CD.NONE, Nothing, "@DEPT_CD", clsDB.Enum_dbType.dbNVarChar, _
                        cliMSR.getValue(cmb048MSR010C110)))
                    cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Enum_Tbl_CD.NONE, Nothing, Nothing, _
                        rdo047MSR010C110.Text, cliMSR.getCndText(cmb048MSR010C110, False, Nothing), Nothing))

            End Select

            '2012/02/28 MOD Start CHG
            cliRet.Info = New clsMSRSearchOut.clsInfo(Enum_Tbl_CD.LORRIRIA_CH, Me.ctlText & Environment.NewLine & Me.lbl036MSR010C110.Text)
            ' The LEFT JOINs with ISNULL give a patient with no stay a row with 0 for history and
            ' CH numbers. Any WHERE on LORRIRIA_CH columns excludes such rows, because comparisons with
            ' NULL are not true. Placeholders {2} and {3} receive Nothing and render empty.
            cliRet.Sql = String.Format("INSERT INTO MTT_SEARCH_RESULT( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD){0}{1}{2}{3}", _
                        " SELECT @USER_CD   AS USER_CD,@SEARCH_NO AS SEARCH_NO,QUAVOTEC_BASICINFO.PATIENT_NO,ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO,ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO,@USER_CD   AS LASTUPDUSER_CD FROM QUAVOTEC_BASICINFO      LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO      LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO                       AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO", _
                        strSql, _
                        Nothing, _
                        Nothing)
            '2012/02/28 MOD End CHG


        Catch ex As Exception
            ' A bare Throw keeps the original stack trace. The Finally block still disposes
            ' cliMSR.
            Throw
        Finally
            ' Runs on success and on failure, so the helper is always released.
            If cliMSR IsNot Nothing Then
                cliMSR.Dispose()
                cliMSR = Nothing
            End If
            strSql = Nothing
            ArrayDayForm = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' タブ3の検索情報　を生成します 
    ''' </summary>
    ''' <param name="cliRet"></param>    ''' 
    ''' <remarks></remarks>
    Private Sub getSearchInfo_3(ByRef cliRet As clsMSRSearchOut)
        ' Same DirectCast as tab 2: this throws unless the top-level control is a
        ' TELREMEX.frmBase.
        DirectCast(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "getSearchInfo_3", "タブ３検索処理 START")


        ' Two-by-three table of column expressions, indexed by count mode and checkbox.
        Dim strCndSqlCH(,) As String = Nothing
        Dim cliMSR As clsMSRSearchOut = Nothing

#Region "変数定義"

        ' If neither radio below is checked, iCntFlg stays 0, tblInfo keeps its default value and
        ' Decision stays Nothing.
        Dim iCntFlg As Integer = 0              'Summary件数Flg
        Dim strCntTxtItem As String() = Nothing 'Summary文字列
        Dim tblInfo As Enum_Tbl_CD              '対象テーブル
        Dim Decision As String = Nothing        '判定項目
        Dim strWhereItem As String = Nothing

#End Region

        Try
            ' Row index is iCntFlg (0 for LORRIRIA_HSP, 1 for LORRIRIA_CH). Columns 0, 1 and 2 belong to
            ' chk055, chk065 and chk075 in that order.
            strCndSqlCH = {{"LORRIRIA_HSP.HSP_AGE/SEPARATOR/LORRIRIA_HSP.HSP_MONTH_AGE", "LORRIRIA_HSP.OUT_HSP_AGE/SEPARATOR/LORRIRIA_HSP.OUT_HSP_MONTH_AGE", "LORRIRIA_HSP.HSP_CNL_CD"}, _
                           {"LORRIRIA_CH.START_AGE/SEPARATOR/LORRIRIA_CH.START_MONTH_AGE", "LORRIRIA_CH.END_AGE/SEPARATOR/LORRIRIA_CH.END_MONTH_AGE", "LORRIRIA_CH.START_CNL_CD"}}

            ' Collects tab 1's output apart from cliRet, so that it can be combined into one OR
            ' group before it is merged.
            cliMSR = New clsMSRSearchOut

            '生成するWHERE,SELECT文を保持する配列
            strCntTxtItem = New String(1) {}
            ' Element 0 collects LEFT JOIN text and element 1 collects WHERE alternatives. Each
            ' alternative is prefixed by OR, and the first prefix is stripped at the end.
            strCntTxtItem(0) = Nothing
            strCntTxtItem(1) = Nothing


            Select Case True
                Case rdo053MSR010C110.Checked                       '該当退院延べ数
                    ' Discharge count (rdo053) reads LORRIRIA_HSP; patient count (rdo054) reads LORRIRIA_CH.
                    iCntFlg = 0
                    tblInfo = Enum_Tbl_CD.LORRIRIA_HSP
                    Decision = Me.rdo053MSR010C110.Text

                Case rdo054MSR010C110.Checked                       '該当患者数
                    iCntFlg = 1
                    tblInfo = Enum_Tbl_CD.LORRIRIA_CH
                    Decision = Me.rdo054MSR010C110.Text

            End Select

            ''--タブ共通部分解析処理--
            setSearchList()
            setSearchList(TAB_4_1)
            setSearchList(TAB_4_2)
            setSearchList(TAB_4_3)

            ' Walks SearchControls by tab index. Index 1 is routed into cliMSR, and every other
            ' index goes straight into cliRet.
            For intTab As Integer = 0 To Me.SearchControls.Count - 1

                '----------------------------------------------------
                'コントロールの値を検索情報に変換します
                '----------------------------------------------------
                For Each cliInfo As clsMSRSearchInp In SearchControls(intTab)

                    ' A control name that findControl cannot resolve is skipped, the same as an
                    ' unchecked box.
                    Dim chkControl As Control = findControl(cliInfo.CheckBoxControl)

                    ' CType throws if the found control is not a TELREMEX.BT_CheckBox.
                    If chkControl IsNot Nothing AndAlso CType(chkControl, TELREMEX.BT_CheckBox).Checked Then


                        ' A display name that is already set is kept. Only a missing one falls
                        ' back to the checkbox text.
                        If cliInfo.DispName Is Nothing Then
                            cliInfo.DispName = chkControl.Text  '表示名
                        End If

                        '2012/02/16 Txt→Cnd MODIFY Start ------------------------------------------------
                        Select Case cliInfo.CheckBoxControl
                            ' These three boxes take their column from the count mode. For
                            ' example, with rdo054 checked, iCntFlg is 1, so chk065 maps to
                            ' "LORRIRIA_CH.END_AGE/SEPARATOR/LORRIRIA_CH.END_MONTH_AGE" and its
                            ' table code is LORRIRIA_CH.
                            Case "chk055MSR010C110"
                                cliInfo.TableCd = tblInfo                       'テーブルコード
                                cliInfo.ItemName = strCndSqlCH(iCntFlg, 0)    '検索項目

                            Case "chk065MSR010C110"
                                cliInfo.TableCd = tblInfo                       'テーブルコード
                                cliInfo.ItemName = strCndSqlCH(iCntFlg, 1)    '検索項目

                            Case "chk075MSR010C110"
                                cliInfo.TableCd = tblInfo                       'テーブルコード
                                cliInfo.ItemName = strCndSqlCH(iCntFlg, 2)    '検索項目
                        End Select
                        '2012/02/16 Txt→Cnd MODIFY End -----------------------------------------------

                        If intTab = 1 Then
                            ' ExecuteFunction returns the accumulator, which is reassigned, so
                            ' each checked control adds to the same object.
                            cliMSR = ExecuteFunction(cliInfo, cliMSR)

                        Else
                            cliRet = ExecuteFunction(cliInfo, cliRet)

                        End If

                    End If

                Next

                '--条件式選択有の場合--
                If intTab = 1 AndAlso cliMSR.DbParam.Count > 0 Then

                    ' Combines tab 1 only when it produced at least one parameter. strWhereHSP
                    ' gathers parameter Where text and strWhereCH gathers condition SqlSnt text,
                    ' both across all tables.
                    Dim strWhereHSP As String = Nothing
                    Dim strWhereCH As String = Nothing

                    ' For each table, that table's fragments are joined with AND, and the tables
                    ' are then joined with OR. For example, LORRIRIA_HSP fragments a1, a2 and LORRIRIA_CH
                    ' fragment b1 give "(a1 AND a2) OR (b1)" once the leading OR is stripped at
                    ' 248.
                    For Each cliTLCd As Enum_Tbl_CD In cliMSR.TableList
                        ' Reset for each table, so one table's fragments never leak into another's
                        ' group.
                        strWhereItem = Nothing

                        For Each cliPrm As clsMSRSearchOut.clsDbParam In cliMSR.DbParam
                            If cliPrm.TableCd = cliTLCd AndAlso cliPrm.Where IsNot Nothing Then
                                ' Each fragment is prefixed with CST_SQL_AND. Substring of that
                                ' constant's length then removes the first prefix, so the group
                                ' does not start with AND.
                                strWhereItem &= CST_SQL_AND & cliPrm.Where
                            End If
                        Next

                        If strWhereItem IsNot Nothing Then
                            ' Each table's group is parenthesised and prefixed by OR, so the
                            ' tables become alternatives to each other.
                            strWhereHSP &= " OR (" & strWhereItem.Substring(CST_SQL_AND.Length) & ")"
                        End If

                        strWhereItem = Nothing

                        For Each cliCnd As clsMSRSearchOut.clsCondition In cliMSR.Condition
                            If cliCnd.TableCd = cliTLCd AndAlso cliCnd.SqlSnt IsNot Nothing Then
                                strWhereItem &= CST_SQL_AND & cliCnd.SqlSnt
                            End If
                        Next

                        If strWhereItem IsNot Nothing Then
                            ' Condition text is grouped by the same rules as the parameter text,
                            ' keeping the shown criteria in step with the SQL.
                            strWhereCH &= " OR (" & strWhereItem.Substring(CST_SQL_AND.Length) & ")"
                        End If

                    Next

                    If strWhereHSP IsNot Nothing Then
                        ' Removes the leading OR prefix, so both strings begin with the first
                        ' table's parenthesised group.
                        strWhereHSP = strWhereHSP.Substring(CST_SQL_OR.Length)
                        strWhereCH = strWhereCH.Substring(CST_SQL_OR.Length)

                        ' With NotMatch selected, NOT wraps the whole OR block, so the tab-1
                        ' criteria are negated as one unit rather than fragment by fragment.
                        If cmb103MSR010C110.SelectedValue = Enum_NotMatch.NotMatch Then
                            strWhereHSP = String.Format("NOT ({0})", strWhereHSP)
                            strWhereCH = String.Format("NOT ({0})", strWhereCH)
                        End If

                        ' Every tab-1 parameter is retagged as LORRIRIA_DISEASE, but only the first one
                        ' carries the combined Where. The loop at 290 uses only parameters with a
                        ' Where, so the group is emitted once while the other parameters still get
                        ' bound.
                        For intDBCnt As Integer = 0 To cliMSR.DbParam.Count - 1
                            ' Retagging puts the whole tab-1 group under LORRIRIA_DISEASE, so the
                            ' table loop below emits it through the DISEASE join.
                            cliMSR.DbParam(intDBCnt).TableCd = Enum_Tbl_CD.LORRIRIA_DISEASE

                            If (intDBCnt = 0) Then
                                cliMSR.DbParam(intDBCnt).Where = strWhereHSP
                            Else
                                cliMSR.DbParam(intDBCnt).Where = Nothing
                            End If

                            ' Every parameter is added to cliRet, even those whose Where was
                            ' cleared, so that every placeholder in the combined text still has a
                            ' bound value.
                            cliRet.AddDBParam(cliMSR.DbParam(intDBCnt))
                        Next

                        For intCndCnt As Integer = 0 To cliMSR.Condition.Count - 1
                            ' Conditions are retagged and collapsed the same way as parameters, so
                            ' only the first shows the combined text.
                            cliMSR.Condition(intCndCnt).TableCd = Enum_Tbl_CD.LORRIRIA_DISEASE

                            If (intCndCnt = 0) Then
                                cliMSR.Condition(intCndCnt).SqlSnt = strWhereCH
                                If cmb103MSR010C110.SelectedValue = Enum_NotMatch.NotMatch Then
                                    ' SqlPlus is set only on the first condition, and only when
                                    ' the group is negated, so the combo's text appears once
                                    ' beside the negated criteria.
                                    cliMSR.Condition(intCndCnt).SqlPlus = cmb103MSR010C110.Text
                                End If
                            Else
                                cliMSR.Condition(intCndCnt).SqlSnt = Nothing
                            End If

                            cliRet.AddCondition(cliMSR.Condition(intCndCnt))
                        Next

                        ' Copies tab 1's control list, so cliRet also holds the controls behind
                        ' the merged criteria.
                        cliRet.Control.AddRange(cliMSR.Control)
                    End If

                End If

            Next

            ' LORRIRIA_HSP fragments, and LORRIRIA_CH fragments when counting by LORRIRIA_CH, go straight into
            ' the WHERE. Every other table becomes a grouped LEFT JOIN tested with IS NOT NULL.
            ' Each table therefore stays an OR alternative, and the grouping keeps one joined row
            ' per key so that inserted rows are not repeated.
            For Each cliTLCd As Enum_Tbl_CD In cliRet.TableList
                ' Reset for each table. A table with no Where fragments is skipped below and gets
                ' no join.
                strWhereItem = Nothing

                For Each cliPrm As clsMSRSearchOut.clsDbParam In cliRet.DbParam
                    If cliPrm.TableCd = cliTLCd AndAlso cliPrm.Where IsNot Nothing Then
                        ' For two LORRIRIA_WARD fragments w1 and w2 this builds " OR (w1) OR
                        ' (w2)". Inside a subquery, Substring of CST_SQL_OR's length removes the
                        ' first OR, leaving "(w1) OR (w2)".
                        strWhereItem &= " OR (" & cliPrm.Where & ")"
                    End If
                Next

                If strWhereItem Is Nothing Then
                    Continue For
                End If

                Select Case cliTLCd

                    Case Enum_Tbl_CD.LORRIRIA_HSP
                        ' LORRIRIA_HSP is always joined in the base SELECT, so its alternatives go
                        ' straight into the WHERE list.
                        strCntTxtItem(1) &= strWhereItem

                    Case Enum_Tbl_CD.LORRIRIA_CH

                        ' When counting by LORRIRIA_CH, LORRIRIA_CH is already joined in the main SELECT, so
                        ' its fragments can go straight into the WHERE.
                        If Enum_Tbl_CD.LORRIRIA_CH = tblInfo Then
                            strCntTxtItem(1) &= strWhereItem
                        Else
                            ' In LORRIRIA_HSP mode, LORRIRIA_CH fragments are tested per stay.
                            ' Grouping on patient and history number gives each stay at most one
                            ' joined row.
                            strCntTxtItem(0) &= String.Format("  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO  FROM LORRIRIA_CH WHERE {0} GROUP BY PATIENT_NO,HSP_HISTORY_NO) AS CH" & vbTab & " ON LORRIRIA_HSP.PATIENT_NO     = CH.PATIENT_NO" & vbTab & "AND LORRIRIA_HSP.HSP_HISTORY_NO = CH.HSP_HISTORY_NO", strWhereItem.Substring(CST_SQL_OR.Length))
                            ' A stay passes this alternative when at least one of its CH rows met
                            ' the fragments.
                            strCntTxtItem(1) &= vbTab & "OR CH.PATIENT_NO IS NOT NULL"
                        End If

                    Case Enum_Tbl_CD.LORRIRIA_DISEASE

                        If Enum_Tbl_CD.LORRIRIA_CH = tblInfo Then
                            ' The DISEASE join key follows the count mode: three keys on LORRIRIA_CH,
                            ' or two keys on LORRIRIA_HSP.
                            strCntTxtItem(0) &= String.Format("  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO  FROM LORRIRIA_DISEASE WHERE {0} GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS DISEASE" & vbTab & " ON LORRIRIA_CH.PATIENT_NO     = DISEASE.PATIENT_NO" & vbTab & "AND LORRIRIA_CH.HSP_HISTORY_NO = DISEASE.HSP_HISTORY_NO" & vbTab & "AND LORRIRIA_CH.CH_NO          = DISEASE.CH_NO", strWhereItem.Substring(CST_SQL_OR.Length))
                        Else
                            strCntTxtItem(0) &= String.Format("  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO  FROM LORRIRIA_DISEASE WHERE {0} GROUP BY PATIENT_NO,HSP_HISTORY_NO) AS DISEASE" & vbTab & " ON LORRIRIA_HSP.PATIENT_NO     = DISEASE.PATIENT_NO" & vbTab & "AND LORRIRIA_HSP.HSP_HISTORY_NO = DISEASE.HSP_HISTORY_NO", strWhereItem.Substring(CST_SQL_OR.Length))
                        End If

                        ' Whichever key set was used for the join, the DISEASE alternative is the
                        ' same existence test.
                        strCntTxtItem(1) &= vbTab & "OR DISEASE.PATIENT_NO IS NOT NULL"

                    Case Enum_Tbl_CD.LORRIRIA_WARD

                        If Enum_Tbl_CD.LORRIRIA_CH = tblInfo Then
                            strCntTxtItem(0) &= String.Format("  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO  FROM LORRIRIA_WARD WHERE {0} GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS WARD" & vbTab & " ON LORRIRIA_CH.PATIENT_NO     = WARD.PATIENT_NO" & vbTab & "AND LORRIRIA_CH.HSP_HISTORY_NO = WARD.HSP_HISTORY_NO" & vbTab & "AND LORRIRIA_CH.CH_NO          = WARD.CH_NO", strWhereItem.Substring(CST_SQL_OR.Length))
                        Else
                            ' In LORRIRIA_HSP mode, ward periods are grouped to one row per stay
                            ' and joined on two keys only.
                            strCntTxtItem(0) &= String.Format("  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO  FROM LORRIRIA_WARD WHERE {0} GROUP BY PATIENT_NO,HSP_HISTORY_NO) AS WARD" & vbTab & " ON LORRIRIA_HSP.PATIENT_NO     = WARD.PATIENT_NO" & vbTab & "AND LORRIRIA_HSP.HSP_HISTORY_NO = WARD.HSP_HISTORY_NO", strWhereItem.Substring(CST_SQL_OR.Length))
                        End If

                        ' A matched ward period makes the row pass, alongside any other OR
                        ' alternatives.
                        strCntTxtItem(1) &= vbTab & "OR WARD.PATIENT_NO IS NOT NULL"

                    Case Enum_Tbl_CD.LORRIRIA_LENDITM

                        If Enum_Tbl_CD.LORRIRIA_CH = tblInfo Then
                            ' In LORRIRIA_CH mode only rows with CH_NO > 0 are joined, on all three
                            ' keys.
                            strCntTxtItem(0) &= String.Format("  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO  FROM LORRIRIA_LENDITM WHERE CH_NO > 0   AND ( {0} ) GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS LENDITM" & vbTab & " ON LORRIRIA_CH.PATIENT_NO     = LENDITM.PATIENT_NO" & vbTab & "AND LORRIRIA_CH.HSP_HISTORY_NO = LENDITM.HSP_HISTORY_NO" & vbTab & "AND LORRIRIA_CH.CH_NO          = LENDITM.CH_NO", strWhereItem.Substring(CST_SQL_OR.Length))
                        Else
                            ' In LORRIRIA_HSP mode only rows with a positive history number and
                            ' CH_NO = 0 are joined. Because CH_NO is fixed at 0, grouping on three
                            ' keys still yields one row per patient and stay.
                            strCntTxtItem(0) &= String.Format("  LEFT JOIN (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO  FROM LORRIRIA_LENDITM WHERE HSP_HISTORY_NO > 0   AND CH_NO = 0   AND ( {0} ) GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS LENDITM" & vbTab & " ON LORRIRIA_HSP.PATIENT_NO     = LENDITM.PATIENT_NO" & vbTab & "AND LORRIRIA_HSP.HSP_HISTORY_NO = LENDITM.HSP_HISTORY_NO", strWhereItem.Substring(CST_SQL_OR.Length))
                        End If

                        ' As with the other joined tables, only the existence of a matching
                        ' grouped row is tested.
                        strCntTxtItem(1) &= vbTab & "OR LENDITM.PATIENT_NO IS NOT NULL"

                End Select

            Next

            ' Every condition, including the merged tab-1 conditions, is labelled with the chosen
            ' count mode's radio text.
            For Each cliCnd As clsMSRSearchOut.clsCondition In cliRet.Condition
                cliCnd.TabName = Decision
            Next

            ' The Info table code follows the count mode, unlike tab 2, which always uses
            ' LORRIRIA_CH.
            cliRet.Info = New clsMSRSearchOut.clsInfo(tblInfo, Me.ctlText & Environment.NewLine & Me.lbl051MSR010C110.Text)

            ' When nothing was collected, no WHERE is added, and every row of the base SELECT is
            ' inserted.
            If strCntTxtItem(1) IsNot Nothing Then
                ' Removes the first OR and prefixes CST_SQL_WHERE. For example, " OR (a) OR (b)"
                ' becomes a WHERE over "(a) OR (b)".
                strCntTxtItem(1) = CST_SQL_WHERE & strCntTxtItem(1).Substring(CST_SQL_OR.Length)
            End If

            '2012/02/28 MOD Start CHG
            cliRet.Sql = String.Format("INSERT INTO MTT_SEARCH_RESULT( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD){0}{1}{2}{3}", _
                        " SELECT @USER_CD   AS USER_CD,@SEARCH_NO AS SEARCH_NO,QUAVOTEC_BASICINFO.PATIENT_NO,ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO,ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO,@USER_CD   AS LASTUPDUSER_CD FROM QUAVOTEC_BASICINFO      LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO      LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO                       AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO", _
                       strCntTxtItem(0), _
                       strCntTxtItem(1), _
                        Nothing)
            '2012/02/28 MOD End CHG

        Catch ex As Exception
            ' Rethrows unchanged. The Finally block below still releases cliMSR.
            Throw
        Finally
            strCntTxtItem = Nothing
            strWhereItem = Nothing
            Decision = Nothing
            strCndSqlCH = Nothing

            ' cliMSR is always created early in the Try, but this check also covers a failure
            ' before that assignment.
            If Not cliMSR Is Nothing Then
                cliMSR.Dispose()
                cliMSR = Nothing
            End If

        End Try

    End Sub

#End Region

End Class
