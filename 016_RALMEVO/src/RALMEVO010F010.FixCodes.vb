Imports TELREMEX

Partial Public Class RALMEVO010F010
    Inherits RALMEVO000F010

    ''' <summary>
    ''' 固定コード取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getCode()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "コードを処理前に読込 Start")
        Try
            ' Without this Clear, a second load would throw ArgumentException on the first
            ' fixCode.Add, because Dictionary.Add rejects an existing key.
            fixCode.Clear()
            ' lendItmUnit and lendItmHsp1Rec1StartDt are refilled with Add by the loop at the end
            ' of this method, so clearing them first lets a second call succeed instead of failing
            ' on the first item code already present. Both are cleared before the connection
            ' opens, so if that fails, they are left empty rather than holding stale entries.
            Me.lendItmUnit.Clear()
            ' Clearing both lend maps together keeps them in step, because the loop below always
            ' adds to both with the same key.
            Me.lendItmHsp1Rec1StartDt.Clear()
            ' One clsDB instance serves every query in this method. The Using block disposes it
            ' after the last query, and also when an exception leaves the block early.
            Using clsDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                ' The _ALL entries join every matching code as "@code@" with nothing between them.
                ' For example, codes 3 and 31 give "@3@@31@". Because each code carries its own
                ' delimiters on both sides, fixCodeContainsCode can search for "@31@" without also
                ' matching "@3@" or "@131@". An empty result leaves String.Empty, and every later
                ' check against it returns False.
                Dim regStatusImpNonUpd_ALL As String = String.Empty
                ' This group filters MTM_REG_STATUS on FIXED_CD2. regStatusHsp and
                ' regStatusDisccharge below filter the same table on FIXED_CD1, so the same number
                ' can select different rows.
                clsDB.setSQLDa(" SELECT REG_STATUS_CD FROM MTM_REG_STATUS WHERE FIXED_CD2 = @FIXED_CD2", False)
                ' Every lookup repeats the same sequence: setSQLDa sets the statement, setParamDa
                ' declares each parameter by name, setValDa assigns its value, and execQueryDa
                ' fills a DataTable. The parameter name must be spelled the same in all three
                ' calls and in the SQL text.
                clsDB.setParamDa("@FIXED_CD2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The value 9 chooses which rows of MTM_REG_STATUS make up this group. Every row
                ' with that FIXED_CD2 value contributes a code.
                clsDB.setValDa("@FIXED_CD2", 9)
                Using dt As New DataTable
                    ' Each lookup fills its own new DataTable, which the Using block disposes once
                    ' the codes have been copied out as strings.
                    clsDB.execQueryDa(dt)
                    ' The query has no ORDER BY, so codes are joined in whatever order the
                    ' database returns them. fixCodeContainsCode only searches for a whole
                    ' "@code@" token, so the order does not affect its result.
                    For Each dr As DataRow In dt.Rows
                        ' A NULL code becomes an empty string here and is stored as "@@".
                        regStatusImpNonUpd_ALL &= "@" & dr("REG_STATUS_CD").ToString & "@"
                    Next
                End Using
                ' Each Enum_CODE key is added exactly once in this method, so a second Add for the
                ' same key would throw.
                fixCode.Add(Enum_CODE.regStatusImpNonUpd_ALL, regStatusImpNonUpd_ALL)

                Dim opeCalcRefrection_ALL As String = String.Empty
                ' This filters on FIXED_CD2. opeDivMainOpe and opeDivNextInitDisplay below filter
                ' on FIXED_CD, so value 1 here and value 1 there are separate conditions.
                clsDB.setSQLDa(" SELECT OPE_DIV_CD FROM MTM_OPE_DIV WHERE FIXED_CD2 = @FIXED_CD2", False)
                clsDB.setParamDa("@FIXED_CD2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' With FIXED_CD2 = 1, every matching OPE_DIV_CD is joined into
                ' opeCalcRefrection_ALL. For example, codes 2 and 5 give "@2@@5@".
                clsDB.setValDa("@FIXED_CD2", 1)
                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    For Each dr As DataRow In dt.Rows
                        opeCalcRefrection_ALL &= "@" & dr("OPE_DIV_CD").ToString & "@"
                    Next
                End Using
                ' This stores the joined list even when it is String.Empty, so the key exists
                ' whether or not any row matched.
                fixCode.Add(Enum_CODE.opeCalcRefrection_ALL, opeCalcRefrection_ALL)

                Dim hspChannelChangeDept_ALL As String = String.Empty
                ' The SQL compares column FIXED_CD with a parameter named @FIXED_CD1. Only the
                ' parameter name has to match the setParamDa and setValDa calls, not the column
                ' name.
                clsDB.setSQLDa(" SELECT HSP_CNL_CD FROM MTM_HSP_CNL WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Value 1 collects the full list here. The same filter is run again for
                ' hspChannelChangeDept, which keeps only the first code, and value 9 on this table
                ' gives hspChannelHoldDept.
                clsDB.setValDa("@FIXED_CD1", 1)
                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    For Each dr As DataRow In dt.Rows
                        hspChannelChangeDept_ALL &= "@" & dr("HSP_CNL_CD").ToString & "@"
                    Next
                End Using
                ' A code returned more than once is stored more than once, for example "@4@@4@".
                ' This does not change the result of a contains check.
                fixCode.Add(Enum_CODE.hspChannelChangeDept_ALL, hspChannelChangeDept_ALL)

                Dim DiscchargeCannelChangeDept_ALL As String = String.Empty
                ' MTM_OUT_HSP_CNL is queried four times in this method: with value 1 here and for
                ' DiscchargeCannelChangeDept, and with value 3 for both the Decease list and the
                ' single Decease entry.
                clsDB.setSQLDa(" SELECT OUT_HSP_CNL_CD FROM MTM_OUT_HSP_CNL WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 1)
                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    For Each dr As DataRow In dt.Rows
                        DiscchargeCannelChangeDept_ALL &= "@" & dr("OUT_HSP_CNL_CD").ToString & "@"
                    Next
                End Using
                ' Callers check whether a code is in this list through fixCodeContainsCode with
                ' Enum_CODE.DiscchargeCannelChangeDept_ALL.
                fixCode.Add(Enum_CODE.DiscchargeCannelChangeDept_ALL, DiscchargeCannelChangeDept_ALL)

                Dim DiscchargeOutcomeDecease_ALL As String = String.Empty
                clsDB.setSQLDa(" SELECT OUT_HSP_OUTCOME_CD FROM MTM_OUT_HSP_OUTCOME WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Value 3 on MTM_OUT_HSP_OUTCOME selects the group stored under
                ' DiscchargeOutcomeDecease_ALL. The same value is used again further down for the
                ' single-code entry.
                clsDB.setValDa("@FIXED_CD1", 3)
                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    For Each dr As DataRow In dt.Rows
                        DiscchargeOutcomeDecease_ALL &= "@" & dr("OUT_HSP_OUTCOME_CD").ToString & "@"
                    Next
                End Using
                ' This list and the single DiscchargeOutcomeDecease entry come from the same
                ' filter. If rows come back as 7 then 8, they hold "@7@@8@" and "7" respectively.
                fixCode.Add(Enum_CODE.DiscchargeOutcomeDecease_ALL, DiscchargeOutcomeDecease_ALL)

                Dim DiscchargeCannelDecease_ALL As String = String.Empty
                clsDB.setSQLDa(" SELECT OUT_HSP_CNL_CD FROM MTM_OUT_HSP_CNL WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' This is the same table and statement as DiscchargeCannelChangeDept_ALL, but with
                ' value 3 instead of 1, so it selects a different set of rows.
                clsDB.setValDa("@FIXED_CD1", 3)
                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    For Each dr As DataRow In dt.Rows
                        DiscchargeCannelDecease_ALL &= "@" & dr("OUT_HSP_CNL_CD").ToString & "@"
                    Next
                End Using
                ' This is the last "@"-joined entry. Every key added after this point holds at
                ' most one code.
                fixCode.Add(Enum_CODE.DiscchargeCannelDecease_ALL, DiscchargeCannelDecease_ALL)

                ' The entries from here on hold a single bare code without "@" delimiters, so
                ' fixCodeContainsCode cannot match them. Compare them with the code directly
                ' instead.
                Dim diseaseDivMainDisease As String = String.Empty
                clsDB.setSQLDa(" SELECT DISEASE_DIV_CD FROM MTM_DISEASE_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' FIXED_CD = 1 on MTM_DISEASE_DIV gives diseaseDivMainDisease, and FIXED_CD = 9 on
                ' the same table gives diseaseDivNextInitDisplay.
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    ' Only the first returned row is kept, and any further rows are ignored. With
                    ' no rows, the entry is stored as String.Empty, so the key always exists once
                    ' this method finishes.
                    If dt.Rows.Count > 0 Then
                        ' If the first row's DISEASE_DIV_CD is NULL, ToString yields an empty
                        ' string. That result cannot be told apart from the case where no row
                        ' matched.
                        diseaseDivMainDisease = dt.Rows(0)("DISEASE_DIV_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.diseaseDivMainDisease, diseaseDivMainDisease)

                Dim diseaseDivNextInitDisplay As String = String.Empty
                clsDB.setSQLDa(" SELECT DISEASE_DIV_CD FROM MTM_DISEASE_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The statement is the same as the previous lookup. Only the value changes, from 1
                ' to 9, so the two keys can hold different codes from the same table.
                clsDB.setValDa("@FIXED_CD1", 9)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        diseaseDivNextInitDisplay = dt.Rows(0)("DISEASE_DIV_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.diseaseDivNextInitDisplay, diseaseDivNextInitDisplay)

                Dim clrRegStatusPlan As String = String.Empty
                ' This reads MTM_CNR_REG_STATUS, a separate table from MTM_REG_STATUS. The
                ' clrRegStatus entries are therefore unrelated to the regStatus entries, even when
                ' the numbers match.
                clsDB.setSQLDa(" SELECT REG_STATUS_CD FROM MTM_CNR_REG_STATUS WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        clrRegStatusPlan = dt.Rows(0)("REG_STATUS_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.clrRegStatusPlan, clrRegStatusPlan)

                Dim clrRegStatusNotExtract As String = String.Empty
                clsDB.setSQLDa(" SELECT REG_STATUS_CD FROM MTM_CNR_REG_STATUS WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' With value 9 on MTM_CNR_REG_STATUS, the first matching REG_STATUS_CD becomes
                ' clrRegStatusNotExtract. Value 1 above gave clrRegStatusPlan.
                clsDB.setValDa("@FIXED_CD1", 9)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        clrRegStatusNotExtract = dt.Rows(0)("REG_STATUS_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.clrRegStatusNotExtract, clrRegStatusNotExtract)

                Dim opeDivMainOpe As String = String.Empty
                clsDB.setSQLDa(" SELECT OPE_DIV_CD FROM MTM_OPE_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' FIXED_CD = 1 here gives one code for opeDivMainOpe, while FIXED_CD2 = 1 earlier
                ' gave a whole list for opeCalcRefrection_ALL from the same table.
                clsDB.setValDa("@FIXED_CD1", 1)
                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        opeDivMainOpe = dt.Rows(0)("OPE_DIV_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.opeDivMainOpe, opeDivMainOpe)

                Dim opeDivNextInitDisplay As String = String.Empty
                clsDB.setSQLDa(" SELECT OPE_DIV_CD FROM MTM_OPE_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 9)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        opeDivNextInitDisplay = dt.Rows(0)("OPE_DIV_CD").ToString
                    End If
                End Using
                ' When FIXED_CD = 9 matches nothing, opeDivNextInitDisplay is stored as
                ' String.Empty. A direct comparison with any non-empty code is then False.
                fixCode.Add(Enum_CODE.opeDivNextInitDisplay, opeDivNextInitDisplay)

                Dim testDivInitDisplay As String = String.Empty
                clsDB.setSQLDa(" SELECT TEST_DIV_CD FROM MTM_TEST_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' MTM_TEST_DIV and, below, MTM_CARE_DIV each contribute only the row with FIXED_CD
                ' = 1.
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        testDivInitDisplay = dt.Rows(0)("TEST_DIV_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.testDivInitDisplay, testDivInitDisplay)

                Dim careDivInitDisplay As String = String.Empty
                clsDB.setSQLDa(" SELECT CARE_DIV_CD FROM MTM_CARE_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        careDivInitDisplay = dt.Rows(0)("CARE_DIV_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.careDivInitDisplay, careDivInitDisplay)

                Dim DeceaseLctHsp As String = String.Empty
                ' MTM_DEATH_LCT is read once, with value 1, to produce DeceaseLctHsp.
                clsDB.setSQLDa(" SELECT DEATH_LCT_CD FROM MTM_DEATH_LCT WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        DeceaseLctHsp = dt.Rows(0)("DEATH_LCT_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.DeceaseLctHsp, DeceaseLctHsp)

                Dim DeceaseDivArrival As String = String.Empty
                clsDB.setSQLDa(" SELECT DEATH_DIV_CD FROM MTM_DEATH_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' MTM_DEATH_DIV is read three times, with values 1, 2 and 3, producing
                ' DeceaseDivArrival, DeceaseDivWithIn24 and DeceaseDivWithIn48. Each key holds the
                ' first code for its value.
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        DeceaseDivArrival = dt.Rows(0)("DEATH_DIV_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.DeceaseDivArrival, DeceaseDivArrival)

                Dim DeceaseDivWithIn24 As String = String.Empty
                clsDB.setSQLDa(" SELECT DEATH_DIV_CD FROM MTM_DEATH_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 2)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        DeceaseDivWithIn24 = dt.Rows(0)("DEATH_DIV_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.DeceaseDivWithIn24, DeceaseDivWithIn24)

                Dim DeceaseDivWithIn48 As String = String.Empty
                clsDB.setSQLDa(" SELECT DEATH_DIV_CD FROM MTM_DEATH_DIV WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Value 3 selects the third death division, stored as DeceaseDivWithIn48.
                clsDB.setValDa("@FIXED_CD1", 3)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        DeceaseDivWithIn48 = dt.Rows(0)("DEATH_DIV_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.DeceaseDivWithIn48, DeceaseDivWithIn48)

                ' Both LENDITEM_CD and FIXED_CD1 must match. The four lend-status entries below
                ' differ only in this pair of values: (1,1), (1,2), (2,1) and (2,2).
                Dim RecordLendStatHsp As String = String.Empty
                ' The statement is built by concatenating several literals into one string. Its
                ' two parameters are both declared again after setSQLDa, exactly as in the
                ' single-parameter lookups.
                clsDB.setSQLDa(" SELECT MNGSTATUS_CD FROM MTM_LENDITEM_MNGSTATUS " & _
                               " WHERE " & _
                               "         LENDITEM_CD = @LENDITEM_CD" & _
                               "     AND FIXED_CD1    = @FIXED_CD1", False _
                )
                clsDB.setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Item code 1 together with fixed code 1 gives RecordLendStatHsp. Item code 1 with
                ' fixed code 2 gives RecordLendStatDisccharge.
                clsDB.setValDa("@LENDITEM_CD", 1)
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        RecordLendStatHsp = dt.Rows(0)("MNGSTATUS_CD").ToString
                    End If
                    ' Unlike the other entries, this Add runs inside the Using block, before dt is
                    ' disposed. The result is the same, because the value has already been copied
                    ' into a string.
                    fixCode.Add(Enum_CODE.RecordLendStatHsp, RecordLendStatHsp)
                End Using

                Dim RecordLendStatDisccharge As String = String.Empty
                clsDB.setSQLDa(" SELECT MNGSTATUS_CD FROM MTM_LENDITEM_MNGSTATUS " & _
                               " WHERE " & _
                               "         LENDITEM_CD = @LENDITEM_CD" & _
                               "     AND FIXED_CD1    = @FIXED_CD1", False _
                )
                clsDB.setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@LENDITEM_CD", 1)
                ' This keeps LENDITEM_CD at 1 and changes FIXED_CD1 to 2, the (1,2) pair.
                clsDB.setValDa("@FIXED_CD1", 2)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        RecordLendStatDisccharge = dt.Rows(0)("MNGSTATUS_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.RecordLendStatDisccharge, RecordLendStatDisccharge)

                Dim SummaryLendStatHsp As String = String.Empty
                clsDB.setSQLDa(" SELECT MNGSTATUS_CD FROM MTM_LENDITEM_MNGSTATUS " & _
                               " WHERE " & _
                               "         LENDITEM_CD = @LENDITEM_CD" & _
                               "     AND FIXED_CD1    = @FIXED_CD1", False _
                )
                clsDB.setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@LENDITEM_CD", 2)
                ' LENDITEM_CD 2 with FIXED_CD1 1, the (2,1) pair, is stored as SummaryLendStatHsp.
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        SummaryLendStatHsp = dt.Rows(0)("MNGSTATUS_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.SummaryLendStatHsp, SummaryLendStatHsp)

                Dim SummaryLendStatDisccharge As String = String.Empty
                clsDB.setSQLDa(" SELECT MNGSTATUS_CD FROM MTM_LENDITEM_MNGSTATUS " & _
                               " WHERE " & _
                               "         LENDITEM_CD = @LENDITEM_CD" & _
                               "     AND FIXED_CD1    = @FIXED_CD1", False _
                )
                clsDB.setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@LENDITEM_CD", 2)
                ' The (2,2) pair completes the four lend-status combinations and is stored as
                ' SummaryLendStatDisccharge.
                clsDB.setValDa("@FIXED_CD1", 2)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        SummaryLendStatDisccharge = dt.Rows(0)("MNGSTATUS_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.SummaryLendStatDisccharge, SummaryLendStatDisccharge)

                ' This runs the same query as hspChannelChangeDept_ALL, but keeps only the first
                ' code rather than the whole "@"-joined list.
                Dim hspChannelChangeDept As String = String.Empty
                clsDB.setSQLDa(" SELECT HSP_CNL_CD FROM MTM_HSP_CNL WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        hspChannelChangeDept = dt.Rows(0)("HSP_CNL_CD").ToString
                    End If
                End Using

                ' If the _ALL entry for this filter is "@5@@7@", this key holds "5", the first row
                ' returned. Without an ORDER BY, which row comes first depends on the database.
                fixCode.Add(Enum_CODE.hspChannelChangeDept, hspChannelChangeDept)
                Dim regStatusHsp As String = String.Empty
                ' FIXED_CD1 = 1 on MTM_REG_STATUS gives regStatusHsp, and FIXED_CD1 = 2 below
                ' gives regStatusDisccharge.
                clsDB.setSQLDa(" SELECT REG_STATUS_CD FROM MTM_REG_STATUS WHERE FIXED_CD1 = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 1)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        regStatusHsp = dt.Rows(0)("REG_STATUS_CD").ToString
                    End If
                End Using

                ' regStatusHsp holds a bare code, so callers compare it directly and do not pass
                ' it to fixCodeContainsCode.
                fixCode.Add(Enum_CODE.regStatusHsp, regStatusHsp)
                ' This uses the same filter as DiscchargeOutcomeDecease_ALL, but stores only the
                ' first code. Both keys must stay in fixCode because they are read in different
                ' forms.
                Dim DiscchargeOutcomeDecease As String = String.Empty
                clsDB.setSQLDa(" SELECT OUT_HSP_OUTCOME_CD FROM MTM_OUT_HSP_OUTCOME WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 3)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        DiscchargeOutcomeDecease = dt.Rows(0)("OUT_HSP_OUTCOME_CD").ToString
                    End If
                End Using

                fixCode.Add(Enum_CODE.DiscchargeOutcomeDecease, DiscchargeOutcomeDecease)


                ' This is the single-code counterpart of DiscchargeCannelDecease_ALL. It uses the
                ' same table and the value 3, and keeps only the first OUT_HSP_CNL_CD returned.
                Dim DiscchargeCannelDecease As String = String.Empty
                clsDB.setSQLDa(" SELECT OUT_HSP_CNL_CD FROM MTM_OUT_HSP_CNL WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 3)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        DiscchargeCannelDecease = dt.Rows(0)("OUT_HSP_CNL_CD").ToString
                    End If
                End Using

                ' Like the other single-code keys, this one is stored even when empty, so a lookup
                ' of Enum_CODE.DiscchargeCannelDecease does not throw for a missing key.
                fixCode.Add(Enum_CODE.DiscchargeCannelDecease, DiscchargeCannelDecease)
                Dim regStatusDisccharge As String = String.Empty
                clsDB.setSQLDa(" SELECT REG_STATUS_CD FROM MTM_REG_STATUS WHERE FIXED_CD1 = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Value 2 selects the MTM_REG_STATUS row stored as regStatusDisccharge.
                clsDB.setValDa("@FIXED_CD1", 2)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        regStatusDisccharge = dt.Rows(0)("REG_STATUS_CD").ToString
                    End If
                End Using

                fixCode.Add(Enum_CODE.regStatusDisccharge, regStatusDisccharge)

                Dim hspChannelHoldDept As String = String.Empty
                clsDB.setSQLDa(" SELECT HSP_CNL_CD FROM MTM_HSP_CNL WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Value 9 on MTM_HSP_CNL gives hspChannelHoldDept. The same table with value 1
                ' gave both hspChannelChangeDept entries.
                clsDB.setValDa("@FIXED_CD1", 9)

                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        hspChannelHoldDept = dt.Rows(0)("HSP_CNL_CD").ToString
                    End If
                End Using
                fixCode.Add(Enum_CODE.hspChannelHoldDept, hspChannelHoldDept)

                ' This takes the first code of the same filter used for
                ' DiscchargeCannelChangeDept_ALL. Both keys are stored, one as a list and one as a
                ' single code.
                Dim DiscchargeCannelChangeDept As String = String.Empty
                clsDB.setSQLDa(" SELECT OUT_HSP_CNL_CD FROM MTM_OUT_HSP_CNL WHERE FIXED_CD = @FIXED_CD1", False)
                clsDB.setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                clsDB.setValDa("@FIXED_CD1", 1)
                Using dt As New DataTable
                    clsDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        DiscchargeCannelChangeDept = dt.Rows(0)("OUT_HSP_CNL_CD").ToString
                    End If
                End Using
                ' This is the last fixCode entry. Every Enum_CODE key filled by this method has
                ' been added once by this point.
                fixCode.Add(Enum_CODE.DiscchargeCannelChangeDept, DiscchargeCannelChangeDept)

                ' This reads every row of MTM_LENDITEM with no filter, building the item-to-unit
                ' and item-to-start-date maps used by the rest of the screen.
                clsDB.setSQLDa(" SELECT " & _
                               " LENDITEM_CD" & _
                               ",LENDITEM_NM" & _
                               ",LENDITEM_RNM" & _
                               ",UNIT_CD" & _
                               ",HSP1_RECORD1_START_DT" & _
                               ",COLOR_CD_R" & _
                               ",COLOR_CD_G" & _
                               ",COLOR_CD_B" & _
                               ",LASTUPDUSER_CD" & _
                               ",LASTUPD_DT" & _
                               " FROM MTM_LENDITEM", False)
                ' regStatTable holds the MTM_LENDITEM rows. Only LENDITEM_CD, UNIT_CD and
                ' HSP1_RECORD1_START_DT are read from it, although more columns are selected.
                Using regStatTable As New DataTable
                    clsDB.execQueryDa(regStatTable)

                    ' When MTM_LENDITEM has no rows, both lend maps stay empty, because they were
                    ' cleared at the start of the method.
                    If regStatTable.Rows.Count > 0 Then
                        For Each regStatRow As DataRow In regStatTable.Rows
                            ' A Dim without an initializer inside a loop does not reset on each
                            ' pass in Visual Basic. TryParse overwrites both variables on every
                            ' row, so no value carries over from the previous row.
                            Dim lendItmCd As Integer
                            Dim unit As Integer
                            ' If a value does not parse, TryParse sets it to 0 and raises no
                            ' error. Two rows whose codes both fail to parse, or two rows with the
                            ' same LENDITEM_CD, would both map to the same key, and the Add below
                            ' would then throw ArgumentException.
                            Integer.TryParse(regStatRow("LENDITEM_CD").ToString, lendItmCd)
                            ' For a row with LENDITEM_CD "3" and UNIT_CD "abc", this gives
                            ' lendItmCd 3 and unit 0, so item 3 maps to unit 0 in lendItmUnit.
                            Integer.TryParse(regStatRow("UNIT_CD").ToString, unit)

                            ' Both maps are keyed by the same parsed item code, so each item has
                            ' either an entry in both maps or in neither.
                            Me.lendItmUnit.Add(lendItmCd, unit)
                            ' The start date is stored as text. A NULL column becomes an empty
                            ' string, so callers must handle "" as well as a date.
                            Me.lendItmHsp1Rec1StartDt.Add(lendItmCd, regStatRow("HSP1_RECORD1_START_DT").ToString)
                        Next
                    End If
                End Using

            End Using
        Catch ex As Exception
            ' Any database or duplicate-key error propagates with its original stack trace.
            ' Entries added before the failure stay in fixCode and in the two lend maps.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 引数のコードが、固定コードに一致するコードに含まれるか判定する
    ''' </summary>
    ''' <param name="eCode">判定するコードに一致する引数</param>
    ''' <param name="code">判定コード</param>
    ''' <returns>True:含まれる False:含まれない</returns>
    ''' <remarks></remarks>
    Public Function fixCodeContainsCode(eCode As Enum_CODE, code As String) As Boolean
        ' This debug log line records the method name, taken by reflection, followed by a fixed
        ' message, on every call before any check runs.
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "固定コードに一致するコードに含まれるか判定 Start")
        Try
            ' An empty code would become "@@", and that appears at every join between two entries.
            ' For example, "@3@@31@" contains "@@" at index 2, so an empty input would wrongly be
            ' reported as contained.
            If String.IsNullOrEmpty(code) Then
                ' Nothing is also rejected here, so a null code returns False instead of building
                ' the search text "@@".
                Return False
            End If

            ' The code is wrapped in "@" so that only a whole code can match. In "@3@@31@", "31"
            ' is found at index 3, but "1" gives "@1@", which is not present. A key missing from
            ' fixCode throws here, and the exception is rethrown rather than returned as False.
            If fixCode.Item(eCode).IndexOf("@" & code & "@") > -1 Then
                ' The search is case-sensitive, so a code that differs only in letter case is not
                ' found.
                Return True
            End If
            ' False is also returned when the stored entry is String.Empty, because no "@code@"
            ' token can be found in an empty string.
            Return False
        Catch ex As Exception
            ' The exception is passed on unchanged, so callers get either True or False, or the
            ' original exception.
            Throw
        End Try
    End Function

End Class
