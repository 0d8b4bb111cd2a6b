' Builds the search SQL and display conditions for tabs 4 to 7 of the screen, writing everything
' into the clsMSRSearchOut passed in by reference. Each tab handler reads its radio buttons and
' inputs, adds DB parameters and display conditions, sets Info to the level at which results are
' recorded, and sets Sql to an INSERT into MTT_SEARCH_RESULT. That INSERT selects from
' QUAVOTEC_BASICINFO with LEFT JOINs to LORRIRIA_HSP and LORRIRIA_CH, so each matched patient
' gives one row per admission and treatment. @USER_CD and @SEARCH_NO appear in that SQL but none
' of these methods adds them. Tabs 6 and 7 first pass criteria through ExecuteFunction and then
' fold each parameter's Where fragment into their SQL, so that loop must run before the fragments
' are read. Tabs 4 to 6 can return early and leave Sql unset; any exception is rethrown.
Partial Public Class MSR010C110
    Inherits MSR000C020

#Region "検索処理"
#Region "タブ４検索処理"
    ''' <summary>
    ''' タブ４検索処理
    ''' </summary>
    ''' <param name="cliRet">検索クラス</param>
    ''' <remarks></remarks>
    Private Sub getSearchInfo_4(ByRef cliRet As clsMSRSearchOut)
        ' This control must sit on an TELREMEX.frmBase form; CType throws an InvalidCastException
        ' otherwise. The same holds for the other tab handlers.
        CType(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "getSearchInfo_4", "タブ４検索処理 START")
        ' Collects the IN-list as ",@name" pieces, each with a leading comma that Substring(1)
        ' strips later; if it stays Nothing, no value was supplied and the method ends before any
        ' SQL is set.
        Dim strItemName As String = Nothing                         '項目名（SQL用）
        Try
            '画面項目に入力が存在するか判定
            Select Case True
                ' Manual entry mode: each non-empty masked box becomes its own NVarChar parameter
                ' named after the control, so the SQL text never contains the typed numbers.
                Case CType(rdo177MSR010C110, RadioButton).Checked
                    Dim strFilter As String = Nothing
                    ' Upper bound 49 gives 50 slots, filled in screen order msk178 to msk227; this
                    ' order decides how entries are grouped into display lines.
                    Dim ctlFilters(49) As Control
                    ' Counts the values in the current display line; it goes back to 0 after every
                    ' fourth value.
                    Dim intFilterNm As Integer                          '患者番号※表示用
                    ctlFilters(00) = msk178MSR010C110
                    ctlFilters(01) = msk179MSR010C110
                    ctlFilters(02) = msk180MSR010C110
                    ctlFilters(03) = msk181MSR010C110
                    ctlFilters(04) = msk182MSR010C110
                    ctlFilters(05) = msk183MSR010C110
                    ctlFilters(06) = msk184MSR010C110
                    ctlFilters(07) = msk185MSR010C110
                    ctlFilters(08) = msk186MSR010C110
                    ctlFilters(09) = msk187MSR010C110
                    ctlFilters(10) = msk188MSR010C110
                    ctlFilters(11) = msk189MSR010C110
                    ctlFilters(12) = msk190MSR010C110
                    ctlFilters(13) = msk191MSR010C110
                    ctlFilters(14) = msk192MSR010C110
                    ctlFilters(15) = msk193MSR010C110
                    ctlFilters(16) = msk194MSR010C110
                    ctlFilters(17) = msk195MSR010C110
                    ctlFilters(18) = msk196MSR010C110
                    ctlFilters(19) = msk197MSR010C110
                    ctlFilters(20) = msk198MSR010C110
                    ctlFilters(21) = msk199MSR010C110
                    ctlFilters(22) = msk200MSR010C110
                    ctlFilters(23) = msk201MSR010C110
                    ctlFilters(24) = msk202MSR010C110
                    ctlFilters(25) = msk203MSR010C110
                    ctlFilters(26) = msk204MSR010C110
                    ctlFilters(27) = msk205MSR010C110
                    ctlFilters(28) = msk206MSR010C110
                    ctlFilters(29) = msk207MSR010C110
                    ctlFilters(30) = msk208MSR010C110
                    ctlFilters(31) = msk209MSR010C110
                    ctlFilters(32) = msk210MSR010C110
                    ctlFilters(33) = msk211MSR010C110
                    ctlFilters(34) = msk212MSR010C110
                    ctlFilters(35) = msk213MSR010C110
                    ctlFilters(36) = msk214MSR010C110
                    ctlFilters(37) = msk215MSR010C110
                    ctlFilters(38) = msk216MSR010C110
                    ctlFilters(39) = msk217MSR010C110
                    ctlFilters(40) = msk218MSR010C110
                    ctlFilters(41) = msk219MSR010C110
                    ctlFilters(42) = msk220MSR010C110
                    ctlFilters(43) = msk221MSR010C110
                    ctlFilters(44) = msk222MSR010C110
                    ctlFilters(45) = msk223MSR010C110
                    ctlFilters(46) = msk224MSR010C110
                    ctlFilters(47) = msk225MSR010C110
                    ctlFilters(48) = msk226MSR010C110
                    ctlFilters(49) = msk227MSR010C110
                    For Each ctlChk As Control In ctlFilters
                        ' Slots that are not BT_Mask, including empty slots, fail the TypeOf test,
                        ' and blank masks fail IsNullOrEmpty, so gaps between filled boxes are
                        ' allowed.
                        If TypeOf ctlChk Is TELREMEX.BT_Mask Then
                            If Not CType(ctlChk, TELREMEX.BT_Mask).IsNullOrEmpty Then
                                '項目名（SQL用）
                                strItemName &= "," & "@" & ctlChk.Name
                                'パラメータセット
                                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, Nothing, "@" & ctlChk.Name, TELREMEX.clsDB.Enum_dbType.dbNVarChar, ctlChk.Text))
                                ' Each value gets a leading space; TrimStart removes the first one
                                ' when the line is emitted.
                                strFilter &= Space(1) & ctlChk.Text
                                intFilterNm += 1
                                ' A display condition holds four numbers: with six filled boxes A
                                ' to F, the conditions read "A B C D" here and then "E F" from the
                                ' check after the loop.
                                If intFilterNm = 4 Then
                                    cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, Nothing, Nothing, "患者番号", strFilter.TrimStart, Nothing))
                                    intFilterNm = 0
                                    strFilter = Nothing
                                End If
                            End If
                        End If
                    Next
                    ' Emits the last partial group. When the number of values is a multiple of
                    ' four, strFilter was already reset to Nothing and nothing more is added.
                    If strFilter IsNot Nothing Then cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, Nothing, Nothing, "患者番号", strFilter.TrimStart, Nothing))
                ' File mode: the patient numbers come from PatientNo, and the condition shows the
                ' file name text rather than the numbers themselves.
                Case CType(rdo228MSR010C110, RadioButton).Checked
                    Dim lngIdx As Long

                    ' Parameters are numbered from 0, so three entries give @PATIENTNO0,
                    ' @PATIENTNO1 and @PATIENTNO2. An empty list runs no iteration and leaves
                    ' strItemName Nothing, so the method ends at the check below, while the file
                    ' condition from the next step is still recorded.
                    For lngIdx = 0 To PatientNo.Count - 1
                        '項目名（SQL用）
                        strItemName &= ",@PATIENTNO" & CStr(lngIdx)
                        'パラメータセット
                        cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, Nothing, "@PATIENTNO" & CStr(lngIdx), TELREMEX.clsDB.Enum_dbType.dbNVarChar, PatientNo.Item(CInt(lngIdx))))
                    Next
                    cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, Nothing, Nothing, "ファイル指定", txt229MSR010C110.Text, Nothing))
                Case Else
                    Exit Sub
            End Select
            ' This is Nothing when no box was filled or the list was empty; Info and Sql are then
            ' left as they were.
            If strItemName Is Nothing Then Exit Sub

            ' The result is recorded at patient level (QUAVOTEC_BASICINFO), while the rows still carry
            ' each admission and treatment of the matched patients.
            cliRet.Info = New clsMSRSearchOut.clsInfo(clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, ctlText & System.Environment.NewLine & lbl175MSR010C110.Text)
            ' Placeholders {2} and {3} get Nothing, which formats as empty text. Substring(1)
            ' drops the leading comma, so ",@msk178MSR010C110,@msk180MSR010C110" becomes IN
            ' (@msk178MSR010C110,@msk180MSR010C110). ISNULL turns a missing admission or treatment
            ' into 0, so a patient with neither still gives one row with 0 in both numbers.
            cliRet.Sql = String.Format("INSERT INTO MTT_SEARCH_RESULT( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD){0}{1}{2}{3}", _
                                       " SELECT @USER_CD   AS USER_CD," & _
                                       "@SEARCH_NO AS SEARCH_NO," & _
                                       "QUAVOTEC_BASICINFO.PATIENT_NO," & _
                                       "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO," & _
                                       "ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO," & _
                                       "@USER_CD   AS LASTUPDUSER_CD " & _
                                       "FROM QUAVOTEC_BASICINFO     " & _
                                       " LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO     " & _
                                       " LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO                      " & _
                                       " AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO", _
                                       String.Format(" WHERE QUAVOTEC_BASICINFO.PATIENT_NO IN ({0})", strItemName.Substring(1)), Nothing, Nothing)
        Catch ex As Exception
            ' Throw without an argument rethrows with the original stack trace; Finally still
            ' runs.
            Throw
        Finally
            strItemName = Nothing
        End Try
    End Sub
#End Region

#Region "タブ５検索処理"
    ''' <summary>
    ''' タブ５検索処理
    ''' </summary>
    ''' <param name="cliRet">検索クラス</param>
    ''' <remarks></remarks>
    Private Sub getSearchInfo_5(ByRef cliRet As clsMSRSearchOut)
        CType(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "getSearchInfo_5", "タブ５検索処理 START")
        ' strText(0) holds the classification label and strText(1) the kind label; both go into a
        ' single display condition.
        Dim strText() As String = Nothing
        ' Used only to format the ward combo for display; Finally disposes it on every path,
        ' including the early Exit Sub returns inside Try.
        Dim clsMSRTmpTerm As clsMSRSearch = Nothing                 '汎用クラス（日付関連）
        Dim strWardJoin As String = Nothing
        Try
            Dim enmTblCd As clsMSRCOMMON.Enum_Tbl_CD

            ReDim strText(1)
            clsMSRTmpTerm = New clsMSRSearch

            '分類区分
            Select Case True
                ' This choice sets the result level: admissions (LORRIRIA_HSP) or treatments (LORRIRIA_CH).
                ' The ward SQL below depends on it.
                Case rdo234MSR010C110.Checked
                    strText(0) = rdo234MSR010C110.Text
                    enmTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP
                Case rdo235MSR010C110.Checked
                    strText(0) = rdo235MSR010C110.Text
                    enmTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH
                Case Else
                    Exit Sub
            End Select
            '区分
            Select Case True
                ' Ward at any point: filters the joined admission or treatment row directly on its
                ' own WARD_CD column.
                Case rdo238MSR010C110.Checked
                    strText(1) = rdo238MSR010C110.Text
                    Select Case True
                        Case rdo234MSR010C110.Checked
                            strWardJoin = " WHERE LORRIRIA_HSP.WARD_CD = @WARD_CD"
                        Case rdo235MSR010C110.Checked
                            strWardJoin = " WHERE LORRIRIA_CH.WARD_CD = @WARD_CD"
                    End Select
                ' First ward: for each treatment, only the LORRIRIA_WARD row with the lowest
                ' WARD_SERIAL_NO is compared with @WARD_CD.
                Case rdo239MSR010C110.Checked
                    strText(1) = rdo239MSR010C110.Text
                    Select Case True
                        Case rdo234MSR010C110.Checked
                            ' Admission level: only treatments whose HSP_FLG equals @FLG_ON are
                            ' considered. Their first-ward rows that match the ward are grouped up
                            ' to (PATIENT_NO, HSP_HISTORY_NO), so an admission qualifies when at
                            ' least one such treatment has a matching first ward. With ward
                            ' serials 1 and 3 on a flagged treatment, only serial 1 is compared.
                            strWardJoin = " INNER JOIN (SELECT w1.PATIENT_NO,w1.HSP_HISTORY_NO" & _
                                          " FROM LORRIRIA_WARD AS w1" & _
                                          " INNER JOIN (SELECT w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO,MIN(w2.WARD_SERIAL_NO) AS SERIAL_NO " & _
                                          " FROM LORRIRIA_CH AS c2" & _
                                          " INNER JOIN LORRIRIA_WARD AS w2" & _
                                          "    ON c2.PATIENT_NO     = w2.PATIENT_NO" & _
                                          "   AND c2.HSP_HISTORY_NO = w2.HSP_HISTORY_NO" & _
                                          "   AND c2.CH_NO          = w2.CH_NO" & _
                                          " WHERE c2.HSP_FLG        = @FLG_ON" & _
                                          " GROUP BY w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO" & _
                                          " ) AS w3" & _
                                          "         ON w1.PATIENT_NO     = w3.PATIENT_NO" & _
                                          "        AND w1.HSP_HISTORY_NO = w3.HSP_HISTORY_NO" & _
                                          "        AND w1.CH_NO          = w3.CH_NO" & _
                                          "        AND w1.WARD_SERIAL_NO = w3.SERIAL_NO" & _
                                          " WHERE w1.WARD_CD             = @WARD_CD" & _
                                          " GROUP BY w1.PATIENT_NO,w1.HSP_HISTORY_NO) AS r" & _
                                          "         ON LORRIRIA_HSP.PATIENT_NO     = r.PATIENT_NO" & _
                                          "        AND LORRIRIA_HSP.HSP_HISTORY_NO = r.HSP_HISTORY_NO"
                        Case rdo235MSR010C110.Checked
                            ' Treatment level: no HSP_FLG filter is applied; each treatment's
                            ' lowest-serial ward row is matched and joined back on all three
                            ' LORRIRIA_CH keys.
                            strWardJoin = " INNER JOIN (SELECT w1.PATIENT_NO,w1.HSP_HISTORY_NO,w1.CH_NO" & _
                                          " FROM LORRIRIA_WARD AS w1" & _
                                          " INNER JOIN (SELECT w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO,MIN(w2.WARD_SERIAL_NO) AS SERIAL_NO " & _
                                          " FROM LORRIRIA_WARD AS w2" & _
                                          " GROUP BY w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO" & _
                                          " ) AS w3" & _
                                          "         ON w1.PATIENT_NO     = w3.PATIENT_NO" & _
                                          "        AND w1.HSP_HISTORY_NO = w3.HSP_HISTORY_NO" & _
                                          "        AND w1.CH_NO          = w3.CH_NO" & _
                                          "        AND w1.WARD_SERIAL_NO = w3.SERIAL_NO" & _
                                          " WHERE w1.WARD_CD             = @WARD_CD" & _
                                          " GROUP BY w1.PATIENT_NO,w1.HSP_HISTORY_NO,w1.CH_NO) AS r" & _
                                          "         ON LORRIRIA_CH.PATIENT_NO     = r.PATIENT_NO" & _
                                          "        AND LORRIRIA_CH.HSP_HISTORY_NO = r.HSP_HISTORY_NO" & _
                                          "        AND LORRIRIA_CH.CH_NO          = r.CH_NO"
                    End Select
                ' Last ward: same shape as the first-ward case, but MAX(WARD_SERIAL_NO) picks the
                ' highest-serial row.
                Case rdo240MSR010C110.Checked
                    strText(1) = rdo240MSR010C110.Text
                    Select Case True
                        Case rdo234MSR010C110.Checked
                            ' Admission level keeps only treatments whose OUT_HSP_FLG equals
                            ' @FLG_ON, then compares each one's highest-serial ward row; with
                            ' serials 1 and 3, only serial 3 is compared.
                            strWardJoin = " INNER JOIN (SELECT w1.PATIENT_NO,w1.HSP_HISTORY_NO" & _
                                          " FROM LORRIRIA_WARD AS w1" & _
                                          " INNER JOIN (SELECT w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO,MAX(w2.WARD_SERIAL_NO) AS SERIAL_NO " & _
                                          " FROM LORRIRIA_CH AS c2" & _
                                          " INNER JOIN LORRIRIA_WARD AS w2" & _
                                          "    ON c2.PATIENT_NO     = w2.PATIENT_NO" & _
                                          "   AND c2.HSP_HISTORY_NO = w2.HSP_HISTORY_NO" & _
                                          "   AND c2.CH_NO          = w2.CH_NO" & _
                                          " WHERE c2.OUT_HSP_FLG    = @FLG_ON" & _
                                          " GROUP BY w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO" & _
                                          " ) AS w3" & _
                                          "         ON w1.PATIENT_NO     = w3.PATIENT_NO" & _
                                          "        AND w1.HSP_HISTORY_NO = w3.HSP_HISTORY_NO" & _
                                          "        AND w1.CH_NO          = w3.CH_NO" & _
                                          "        AND w1.WARD_SERIAL_NO = w3.SERIAL_NO" & _
                                          " WHERE w1.WARD_CD             = @WARD_CD" & _
                                          " GROUP BY w1.PATIENT_NO,w1.HSP_HISTORY_NO) AS r" & _
                                          "         ON LORRIRIA_HSP.PATIENT_NO     = r.PATIENT_NO" & _
                                          "        AND LORRIRIA_HSP.HSP_HISTORY_NO = r.HSP_HISTORY_NO"
                        Case rdo235MSR010C110.Checked
                            ' Treatment level takes every treatment's highest-serial ward row,
                            ' with no flag filter.
                            strWardJoin = " INNER JOIN (SELECT w1.PATIENT_NO,w1.HSP_HISTORY_NO,w1.CH_NO" & _
                                          " FROM LORRIRIA_WARD AS w1" & _
                                          " INNER JOIN (SELECT w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO,MAX(w2.WARD_SERIAL_NO) AS SERIAL_NO " & _
                                          " FROM LORRIRIA_WARD AS w2" & _
                                          " GROUP BY w2.PATIENT_NO,w2.HSP_HISTORY_NO,w2.CH_NO" & _
                                          " ) AS w3" & _
                                          "         ON w1.PATIENT_NO     = w3.PATIENT_NO" & _
                                          "        AND w1.HSP_HISTORY_NO = w3.HSP_HISTORY_NO" & _
                                          "        AND w1.CH_NO          = w3.CH_NO" & _
                                          "        AND w1.WARD_SERIAL_NO = w3.SERIAL_NO" & _
                                          " WHERE w1.WARD_CD             = @WARD_CD" & _
                                          " GROUP BY w1.PATIENT_NO,w1.HSP_HISTORY_NO,w1.CH_NO) AS r" & _
                                          "         ON LORRIRIA_CH.PATIENT_NO     = r.PATIENT_NO" & _
                                          "        AND LORRIRIA_CH.HSP_HISTORY_NO = r.HSP_HISTORY_NO" & _
                                          "        AND LORRIRIA_CH.CH_NO          = r.CH_NO"
                    End Select
                Case Else
                    Exit Sub
            End Select
            ' The ward code is the combo's text as shown, whether typed or selected, and it is
            ' used by every kind choice above.
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, Nothing, "@WARD_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar, cmb242MSR010C110.Text))
            ' Passed as the text "-1" with an Int type. It is added in every branch, including
            ' those whose SQL has no @FLG_ON.
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, Nothing, "@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt, CStr(-1)))
            ' getCndText formats the ward combo for the condition list; the clsMSRSearch instance
            ' exists only for this call.
            cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, Nothing, strText(0), strText(1), clsMSRTmpTerm.getCndText(cmb242MSR010C110, False, Nothing), Nothing))
            ' The level follows the classification radio: admission rows for LORRIRIA_HSP,
            ' treatment rows for LORRIRIA_CH.
            cliRet.Info = New clsMSRSearchOut.clsInfo(enmTblCd, ctlText & System.Environment.NewLine & lbl232MSR010C110.Text)
            ' strWardJoin is either a WHERE clause or an INNER JOIN on LORRIRIA_HSP or LORRIRIA_CH columns.
            ' In both forms, patients whose LEFT JOIN found no matching admission or treatment are
            ' dropped, so only matching rows are stored.
            cliRet.Sql = String.Format("INSERT INTO MTT_SEARCH_RESULT( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD){0}{1}{2}{3}", _
                                       " SELECT @USER_CD   AS USER_CD," & _
                                       "@SEARCH_NO AS SEARCH_NO," & _
                                       "QUAVOTEC_BASICINFO.PATIENT_NO," & _
                                       "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO," & _
                                       "ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO," & _
                                       "@USER_CD   AS LASTUPDUSER_CD " & _
                                       "FROM QUAVOTEC_BASICINFO     " & _
                                       " LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO     " & _
                                       " LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO                      " & _
                                       " AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO", _
                                       strWardJoin, Nothing, Nothing)
        Catch ex As Exception
            Throw
        Finally
            strWardJoin = Nothing
            strText = Nothing
            ' Finally also runs after the Exit Sub returns in Try, so the helper is disposed on
            ' every path.
            If clsMSRTmpTerm IsNot Nothing Then
                clsMSRTmpTerm.Dispose()
                clsMSRTmpTerm = Nothing
            End If
        End Try
    End Sub
#End Region

#Region "タブ６検索処理"
    ''' <summary>
    ''' タブ６検索処理
    ''' </summary>
    ''' <param name="cliRet">検索クラス</param>
    ''' <remarks></remarks>
    Private Sub getSearchInfo_6(ByRef cliRet As clsMSRSearchOut)
        CType(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "getSearchInfo_6", "タブ６検索処理 START")
        Dim strText() As String = Nothing
        Dim strDate() As String = Nothing

        ' Defaults to Summary; only the recorded-receipt choice switches it. The item kind decides
        ' the unit through getLendItemUnitCd.
        Dim uniLendItem As TELREMEX.clsConst.Enum_Lenditem = TELREMEX.clsConst.Enum_Lenditem.Summary
        Dim enmTblCd As clsMSRCOMMON.Enum_Tbl_CD
        Try
            ReDim strText(3)
            ReDim strDate(1)

            Dim clsMSRSearchConst As clsMSRSearchInp                 '検索条件クラス
            ' Picks the item's date column (strText(2)) and the title (strText(0)) from the three
            ' item choices.
            Select Case True
                Case rdo248MSR010C110.Checked
                    'タイトル名セット
                    '①退院サマリ受領予定日→退院後経過日数
                    strText(0) = rdo248MSR010C110.Text
                    ' The item date column; DATEDIFF below measures from the base date to this
                    ' column.
                    strText(2) = "LORRIRIA_LENDITM.RECORD_RECEIPT_DT"
                    uniLendItem = TELREMEX.clsConst.Enum_Lenditem.MedicalRecord

                Case rdo249MSR010C110.Checked
                    'タイトル名セット
                    '②退院サマリ受領日→退院後経過日数
                    strText(0) = rdo249MSR010C110.Text
                    strText(2) = "LORRIRIA_LENDITM.SUMMARY_RECEIPT_DT"

                Case rdo250MSR010C110.Checked
                    'タイトル名セット
                    '③退院サマリ承認日→退院後経過日数
                    strText(0) = rdo250MSR010C110.Text
                    strText(2) = "LORRIRIA_LENDITM.SUMMARY_APPROVAL_DT"
            End Select
            ' The item's unit code is compared with the enum's numeric text, as produced by CStr.
            ' The unit decides how LORRIRIA_LENDITM rows are keyed: patient-level rows use 0 for both
            ' history and treatment number, and admission-level rows use 0 for the treatment
            ' number.
            Select Case clsMSRCOMMON.getLendItemUnitCd(uniLendItem)
                Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Patient)
                    '患者
                    enmTblCd = clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO
                    ' The ON text begins with spaces because it is placed directly after " INNER
                    ' JOIN LORRIRIA_LENDITM" in the final SQL.
                    strDate(0) = "    ON QUAVOTEC_BASICINFO.PATIENT_NO" & _
                                     " = LORRIRIA_LENDITM.PATIENT_NO" & _
                                 "   AND 0                        = LORRIRIA_LENDITM.HSP_HISTORY_NO" & _
                                 "   AND 0                        = LORRIRIA_LENDITM.CH_NO"
                Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Hosp)
                    '入院
                    enmTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP
                    ' Admission-level item rows are matched per admission, and their treatment
                    ' number must be 0.
                    strDate(0) = "    ON LORRIRIA_HSP.PATIENT_NO       = LORRIRIA_LENDITM.PATIENT_NO" & _
                                 "   AND LORRIRIA_HSP.HSP_HISTORY_NO   = LORRIRIA_LENDITM.HSP_HISTORY_NO" & _
                                 "   AND 0                        = LORRIRIA_LENDITM.CH_NO"
                Case CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Dept)
                    '診療
                    enmTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH
                    strDate(0) = "    ON LORRIRIA_CH.PATIENT_NO        = LORRIRIA_LENDITM.PATIENT_NO" & _
                                 "   AND LORRIRIA_CH.HSP_HISTORY_NO    = LORRIRIA_LENDITM.HSP_HISTORY_NO" & _
                                 "   AND LORRIRIA_CH.CH_NO             = LORRIRIA_LENDITM.CH_NO"
                Case Else
                    ' An unknown unit code sets the caller's object to Nothing through ByRef, so
                    ' the caller gets no search object at all rather than an empty one.
                    cliRet = Nothing
                    Exit Sub
            End Select
            'タイトル名セット
            '退院後経過日数
            strText(1) = lbl252MSR010C110.Text
            '経過起点項目のカラム名セット
            Select Case strText(1)
                '退院後経過日数
                Case CST_6_OUT
                    ' strDate(1) opens the WHERE clause that later parameter fragments are ANDed
                    ' onto, so it must start with WHERE. Because LORRIRIA_HSP is LEFT JOINed, IS
                    ' NOT NULL also drops patients with no admission.
                    strText(3) = "LORRIRIA_HSP.OUT_HSP_DT"
                    strDate(1) = " WHERE LORRIRIA_HSP.OUT_HSP_DT IS NOT NULL"
                    ' The discharge date lives on LORRIRIA_HSP, so the result level is forced to
                    ' admissions whatever the unit chose above.
                    enmTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP
                ' Treatment end date as the base. The IS NOT NULL test drops treatment rows
                ' without END_DT and patients with no treatment row at all.
                Case CST_6_END
                    strText(3) = "LORRIRIA_CH.END_DT"
                    strDate(1) = " WHERE LORRIRIA_CH.END_DT IS NOT NULL"
                    ' Treatment end dates need treatment rows, so a patient-level unit is raised
                    ' to LORRIRIA_CH. Admission and treatment levels stay as set.
                    If enmTblCd = clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO Then enmTblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH
                ' Any other label ends the method before Info and Sql are set.
                Case Else
                    Exit Sub

            End Select

            ' Each TAB_6 entry gets the same display name and computed column. ExecuteFunction
            ' returns the object that replaces cliRet, so each entry builds on what the previous
            ' one returned.
            For Each clsMSRSearchConst In TAB_6
                clsMSRSearchConst.DispName = String.Concat(strText(0), "－", strText(1))
                ' Arguments are swapped on purpose: {1} is the base date and {0} the item date, so
                ' the result counts days from base to item. An item dated 10 days after discharge
                ' gives 10, and one dated 3 days before gives -3.
                clsMSRSearchConst.ItemName = String.Format("DATEDIFF(day,{1},{0})", strText(2), strText(3))
                cliRet = ExecuteFunction(clsMSRSearchConst, cliRet)

            Next clsMSRSearchConst

            ' Set after the loop, on the object ExecuteFunction last returned.
            cliRet.Info = New clsMSRSearchOut.clsInfo(enmTblCd, ctlText & System.Environment.NewLine & lbl246MSR010C110.Text)

            Dim clsParams As clsMSRSearchOut.clsDbParam
            ' Every parameter with a Where fragment is ANDed onto the WHERE clause, including any
            ' added to cliRet before this method; parameters without one only supply values.
            For Each clsParams In cliRet.DbParam
                If clsParams.Where IsNot Nothing Then strDate(1) &= CST_SQL_AND & clsParams.Where
            Next clsParams

            ' The INNER JOIN to LORRIRIA_LENDITM keeps only rows that have the chosen item record.
            ' strDate(0) supplies the ON clause that fits the item's unit.
            cliRet.Sql = String.Format("INSERT INTO MTT_SEARCH_RESULT( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD){0}{1}{2}{3}", _
                                       " SELECT @USER_CD   AS USER_CD," & _
                                       "@SEARCH_NO AS SEARCH_NO," & _
                                       "QUAVOTEC_BASICINFO.PATIENT_NO," & _
                                       "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO," & _
                                       "ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO," & _
                                       "@USER_CD   AS LASTUPDUSER_CD " & _
                                       "FROM QUAVOTEC_BASICINFO     " & _
                                       " LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO     " & _
                                       " LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO                      " & _
                                       " AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO", _
                                       " INNER JOIN LORRIRIA_LENDITM", _
                                       strDate(0), _
                                       strDate(1))
        Catch ex As Exception
            ' Rethrown unchanged; Finally still clears the locals.
            Throw
        Finally
            strText = Nothing
            strDate = Nothing
            uniLendItem = Nothing
            enmTblCd = Nothing
        End Try
    End Sub
#End Region

#Region "タブ７検索処理"
    ''' <summary>
    ''' タブ７検索処理
    ''' </summary>
    ''' <param name="cliRet">検索クラス</param>
    ''' <remarks></remarks>
    Private Sub getSearchInfo_7(ByRef cliRet As clsMSRSearchOut)
        CType(TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "getSearchInfo_7", "タブ７検索処理 START")
        Dim strJoinQuery As String = Nothing                       'JOINクエリ
        ' Holds the base date first and, after AddYears, the earlier cut-off date.
        Dim dtmBaseDate As Date
        Try
            Select Case True
                Case CType(rdo263MSR010C110, RadioButton).Checked
                    dtmBaseDate = dte264MSR010C110.DateValue
                    ' Only the date part is passed, converted to text by CStr using the current
                    ' culture.
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, Nothing, "@STANDARD_DATE", TELREMEX.clsDB.Enum_dbType.dbDateTime, CStr(dtmBaseDate.Date)))
                    ' Moves the base date back by the entered years: DblValue 5 gives
                    ' AddYears(-5). CInt rounds halves to even, so 2.5 becomes -2.
                    dtmBaseDate = dtmBaseDate.AddYears(CInt(num266MSR010C110.DblValue * -1))
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(, Nothing, "@STANDARD_DATE_PLUS", TELREMEX.clsDB.Enum_dbType.dbDateTime, CStr(dtmBaseDate.Date)))
                    ' h1 and h2 find each patient's latest admission discharged on or before
                    ' @STANDARD_DATE. h5 keeps only patients whose latest admission overall has a
                    ' discharge date. The patient qualifies when that h2 discharge is on or before
                    ' @STANDARD_DATE_PLUS, the date N years earlier. With N = 5, a patient
                    ' discharged 6 years before the base date qualifies, and one discharged 4
                    ' years before does not.
                    strJoinQuery = " INNER JOIN (SELECT h1.PATIENT_NO " & _
                                   " FROM ( SELECT PATIENT_NO,MAX(HSP_HISTORY_NO) AS MAX_HSP_NO " & _
                                   " FROM LORRIRIA_HSP WHERE OUT_HSP_DT <= @STANDARD_DATE" & _
                                   " GROUP BY PATIENT_NO) AS h1" & _
                                   " INNER JOIN LORRIRIA_HSP AS h2" & _
                                   "         ON h1.PATIENT_NO     = h2.PATIENT_NO" & _
                                   "        AND h1.MAX_HSP_NO     = h2.HSP_HISTORY_NO" & _
                                   " INNER JOIN (" & _
                                   " SELECT h3.PATIENT_NO" & _
                                   " FROM (SELECT PATIENT_NO,MAX(HSP_HISTORY_NO) AS MAX_HSP_NO " & _
                                   " FROM LORRIRIA_HSP GROUP BY PATIENT_NO) AS h3" & _
                                   " INNER JOIN LORRIRIA_HSP AS h4" & _
                                   "         ON h3.PATIENT_NO     = h4.PATIENT_NO" & _
                                   "        AND h3.MAX_HSP_NO     = h4.HSP_HISTORY_NO" & _
                                   " WHERE h4.OUT_HSP_DT          Is Not Null" & _
                                   " ) AS h5" & _
                                   "         ON h2.PATIENT_NO     = h5.PATIENT_NO" & _
                                   " WHERE h2.OUT_HSP_DT <= @STANDARD_DATE_PLUS" & _
                                   " GROUP BY h1.PATIENT_NO) AS r "
                Case CType(rdo269MSR010C110, RadioButton).Checked
                    ' TAB_7_2 criteria go through ExecuteFunction first, because the next loop
                    ' reads their Where fragments from cliRet.DbParam.
                    For Each clsSearchConst As clsMSRSearchInp In TAB_7_2
                        cliRet = ExecuteFunction(clsSearchConst, cliRet)
                    Next

                    Dim clsParams As clsMSRSearchOut.clsDbParam
                    For Each clsParams In cliRet.DbParam
                        ' strJoinQuery starts as Nothing, so the collected text begins with
                        ' CST_SQL_AND and fits after the IS NOT NULL test in the WHERE below.
                        If clsParams.Where IsNot Nothing Then strJoinQuery &= CST_SQL_AND & clsParams.Where
                    Next
                    ' Only each patient's highest-numbered admission is tested, and it must have a
                    ' discharge date; the collected fragments then filter that admission row.
                    ' GROUP BY makes each patient appear once in r.
                    strJoinQuery = String.Format(" INNER JOIN (SELECT h1.PATIENT_NO " & _
                                                 " FROM LORRIRIA_HSP INNER JOIN (SELECT PATIENT_NO,MAX(HSP_HISTORY_NO) AS MAX_HSP_NO " & _
                                                 " FROM LORRIRIA_HSP GROUP BY PATIENT_NO) AS h1" & _
                                                 "         ON LORRIRIA_HSP.PATIENT_NO     = h1.PATIENT_NO" & _
                                                 "        AND LORRIRIA_HSP.HSP_HISTORY_NO = h1.MAX_HSP_NO" & _
                                                 " WHERE LORRIRIA_HSP.OUT_HSP_DT Is Not Null {0} " & _
                                                 "GROUP BY h1.PATIENT_NO) AS r ", strJoinQuery)
            End Select

            Select Case True
                Case CType(rdo263MSR010C110, RadioButton).Checked
                    ' lbl265's text is split after its third character: the first three follow the
                    ' base date and the rest precede the year count. The label must have at least
                    ' three characters, or Substring throws.
                    cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, Nothing, Nothing, Nothing, dte264MSR010C110.DisplayText & lbl265MSR010C110.Text.Substring(0, 3), Nothing))
                    cliRet.AddCondition(New clsMSRSearchOut.clsCondition(, Nothing, Nothing, Nothing, lbl265MSR010C110.Text.Substring(3) & num266MSR010C110.Text & lbl267MSR010C110.Text, Nothing))
                ' The criteria mode adds no display condition here.
                Case CType(rdo269MSR010C110, RadioButton).Checked
            End Select

            ' Patient level, as in tab 4; the join on r selects patients, while the rows still
            ' list each of their admissions and treatments.
            cliRet.Info = New clsMSRSearchOut.clsInfo(clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, ctlText & System.Environment.NewLine & lbl261MSR010C110.Text)
            ' {1} is the derived table r and {2} is its ON clause; the INNER JOIN keeps only
            ' patients that r returns.
            cliRet.Sql = String.Format("INSERT INTO MTT_SEARCH_RESULT( USER_CD,SEARCH_NO,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LASTUPDUSER_CD){0}{1}{2}{3}", _
                                       " SELECT @USER_CD   AS USER_CD," & _
                                       "@SEARCH_NO AS SEARCH_NO," & _
                                       "QUAVOTEC_BASICINFO.PATIENT_NO," & _
                                       "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)  AS HSP_HISTORY_NO," & _
                                       "ISNULL(LORRIRIA_CH.CH_NO,0)            AS CH_NO," & _
                                       "@USER_CD   AS LASTUPDUSER_CD " & _
                                       "FROM QUAVOTEC_BASICINFO     " & _
                                       " LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO     " & _
                                       " LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO                      " & _
                                       " AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO", _
                                       strJoinQuery, "  ON QUAVOTEC_BASICINFO.PATIENT_NO   = r.PATIENT_NO", Nothing)
        Catch ex As Exception
            Throw
        Finally
            strJoinQuery = Nothing
        End Try
    End Sub
#End Region
#End Region
End Class
