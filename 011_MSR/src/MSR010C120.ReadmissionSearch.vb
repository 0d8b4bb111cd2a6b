' Builds the readmission search for one tab of this search panel. It also checks the inputs of
' whichever tab is selected, and passes the search build to that tab's routine. getSearchInfo
' creates a clsMSRSearchOut, lets clsMSRSearch set the search type from the selected tab, and then
' hands the object to one getSearchInfo_n routine. getSearchInfo_4 fills it with SQL parameters,
' display conditions, header info and an INSERT ... SELECT into MTT_SEARCH_RESULT. Its SQL starts
' from rows that an earlier search stored in MTT_SEARCH_RESULT for the same user, chosen by
' @SEARCH_NO_1. chkInput reports problems through the top-level frmBase form and returns True only
' when that form's error count is zero.
Imports TELREMEX
Imports System.Data.SqlClient
Imports MSR.clsMSRCOMMON

Partial Public Class MSR010C120
    Inherits MSR.MSR000C020

#Region "列挙体"
    ''' <summary>
    ''' ビットマップ上のインデックス(ボタンタイプ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ENUM_BITMAP_IDX As Integer
        ''' <summary>
        ''' The values are positions in a bitmap, so each number must match the image order: four
        ''' button types for tab 1, two for tab 2 and two for tab 3, numbered 0 to 7 without gaps.
        ''' </summary>
        TAB1_AND = 0
        TAB1_OR = 1
        TAB1_NOT = 2
        TAB1_DIFF = 3
        TAB2_P = 4
        TAB2_H = 5
        TAB3_MAX = 6
        TAB3_MIN = 7
    End Enum
#End Region

#Region "タブボタン処理"

    ''' <summary>
    ''' タブ4検索処理
    ''' </summary>
    ''' <param name="cliRet">検索結果クラス</param>
    ''' <remarks></remarks>
    Private Sub getSearchInfo_4(ByRef cliRet As clsMSRSearchOut)

        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "getSearchInfo_4", "タブ４検索処理 START")

        ' strCond holds display text for the four choices: disease definition, admission
        ' definition, disease category and link rule. inStr holds SQL pieces: the final join, the
        ' current stay's disease codes, and the earlier-stay match that wraps the codes query.
        Dim strCond As String() = {Nothing, Nothing, Nothing, Nothing}
        Dim inStr As String() = {Nothing, Nothing, Nothing}

        Try
            ' If none of the five radios is checked, condVal keeps its default of 0, and that
            ' value is sent as @SEARCH_NO_1.
            Dim condVal As Integer
            '-----------------------------------------
            '①得られた疾患の定義
            '-----------------------------------------
            If rdo064MSR010C120.Checked = True Then
                strCond(0) = rdo064MSR010C120.Text
                condVal = 1
            ElseIf rdo065MSR010C120.Checked = True Then
                strCond(0) = rdo065MSR010C120.Text
                condVal = 2
            ElseIf rdo066MSR010C120.Checked = True Then
                strCond(0) = rdo066MSR010C120.Text
                condVal = 3
            ElseIf rdo067MSR010C120.Checked = True Then
                strCond(0) = rdo067MSR010C120.Text
                condVal = 4
            ElseIf rdo068MSR010C120.Checked = True Then
                strCond(0) = rdo068MSR010C120.Text
                condVal = 5
            End If
            ' @SEARCH_NO_1 is compared with MTT_SEARCH_RESULT.SEARCH_NO in every subquery below.
            ' The checked radio therefore picks which stored result set, 1 to 5 in radio order, is
            ' the base of the readmission check.
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, "@SEARCH_NO_1", clsDB.Enum_dbType.dbInt, condVal))

            '-----------------------------------------
            '②入院の定義
            '-----------------------------------------
            If rdo071MSR010C120.Checked = True Then
                strCond(1) = rdo071MSR010C120.Text

                ' Compares each stay with the stay just before it. The innermost query takes the
                ' largest HSP_HISTORY_NO below the current one, and the middle query reads that
                ' stay's OUT_HSP_DT. The outer filter keeps the current stay when its admission
                ' falls within @DATE_ADD days of that discharge. Example: discharge on day 10 with
                ' @DATE_ADD 30 keeps an admission on day 40 and drops one on day 41.
                inStr(0) = " INNER JOIN (SELECT r1.PATIENT_NO,r1.HSP_HISTORY_NO  " & _
                           "FROM ( SELECT r2.PATIENT_NO,r2.HSP_HISTORY_NO,h2.OUT_HSP_DT  " & _
                                  "FROM (SELECT r3.PATIENT_NO,r3.HSP_HISTORY_NO,MAX(h3.HSP_HISTORY_NO) AS MAX_HSP  " & _
                                        "FROM MTT_SEARCH_RESULT AS r3 INNER JOIN LORRIRIA_HSP AS h3 " & _
                                        "        ON r3.PATIENT_NO     = h3.PATIENT_NO " & _
                                        "       AND r3.HSP_HISTORY_NO > h3.HSP_HISTORY_NO " & _
                                        "WHERE r3.USER_CD      = @USER_CD " & _
                                        "  AND r3.SEARCH_NO    = @SEARCH_NO_1 " & _
                                        "GROUP BY r3.PATIENT_NO,r3.HSP_HISTORY_NO) AS r2 INNER JOIN LORRIRIA_HSP AS h2 " & _
                                   "        ON r2.PATIENT_NO     = h2.PATIENT_NO " & _
                                   "       AND r2.MAX_HSP        = h2.HSP_HISTORY_NO) AS r1 INNER JOIN LORRIRIA_HSP AS h1 " & _
                           "        ON r1.PATIENT_NO     = h1.PATIENT_NO " & _
                           "       AND r1.HSP_HISTORY_NO = h1.HSP_HISTORY_NO " & _
                           "WHERE h1.HSP_DT <= DATEADD(day, @DATE_ADD, r1.OUT_HSP_DT))"
            ElseIf rdo072MSR010C120.Checked = True Then
                strCond(1) = rdo072MSR010C120.Text
                ' Uses the current stay row's own LAST_OUT_HSP_DT column as the reference
                ' discharge, so no self-join is needed. GROUP BY collapses the stay to one row per
                ' patient and history number.
                inStr(0) = " INNER JOIN (SELECT r1.PATIENT_NO,r1.HSP_HISTORY_NO  " & _
                           "FROM MTT_SEARCH_RESULT AS r1 INNER JOIN LORRIRIA_HSP AS h1 " & _
                           "        ON r1.PATIENT_NO     = h1.PATIENT_NO " & _
                           "       AND r1.HSP_HISTORY_NO = h1.HSP_HISTORY_NO " & _
                           "WHERE r1.USER_CD      = @USER_CD " & _
                           "  AND r1.SEARCH_NO    = @SEARCH_NO_1 " & _
                           "  AND h1.HSP_DT      <= DATEADD(day, @DATE_ADD, h1.LAST_OUT_HSP_DT) " & _
                           "GROUP BY r1.PATIENT_NO,r1.HSP_HISTORY_NO)"
            ElseIf rdo073MSR010C120.Checked = True Then
                strCond(1) = rdo073MSR010C120.Text
                ' Same shape as the previous branch, but it measures from the stay row's
                ' SAME_DISEASE_LAST_HSP_DT column.
                inStr(0) = " INNER JOIN (SELECT r1.PATIENT_NO,r1.HSP_HISTORY_NO  " & _
                           "FROM MTT_SEARCH_RESULT AS r1 INNER JOIN LORRIRIA_HSP AS h1 " & _
                           "        ON r1.PATIENT_NO     = h1.PATIENT_NO " & _
                           "       AND r1.HSP_HISTORY_NO = h1.HSP_HISTORY_NO " & _
                           "WHERE r1.USER_CD      = @USER_CD " & _
                           "  AND r1.SEARCH_NO    = @SEARCH_NO_1 " & _
                           "  AND h1.HSP_DT      <= DATEADD(day, @DATE_ADD, h1.SAME_DISEASE_LAST_HSP_DT) " & _
                           "GROUP BY r1.PATIENT_NO,r1.HSP_HISTORY_NO)"
            ElseIf rdo074MSR010C120.Checked = True Then
                ' Disease-linked readmission. The current stay's ICD10 codes of a chosen category
                ' must reappear on some earlier stay of the same patient. That earlier stay's
                ' discharge, not only the immediately preceding one, is then the reference date.
                strCond(1) = rdo074MSR010C120.Text
                '-----------------------------------------
                '②の得られた疾患辞書区分
                '-----------------------------------------
                If rdo085MSR010C120.Checked = True Then                 '主傷病
                    strCond(2) = rdo085MSR010C120.Text
                    ' Main disease takes the codes from the stay's LORRIRIA_CH row whose
                    ' MAIN_DPM_FLG is on. The disease division must also map to FIXED_CD
                    ' @MAIN_DISEASE in MTM_DISEASE_DIV.
                    inStr(1) = "SELECT r3.PATIENT_NO,r3.HSP_HISTORY_NO,d3.ICD10_CD  " & _
                               "FROM MTT_SEARCH_RESULT AS r3 INNER JOIN LORRIRIA_CH AS c3 " & _
                               "        ON r3.PATIENT_NO     = c3.PATIENT_NO " & _
                               "       AND r3.HSP_HISTORY_NO = c3.HSP_HISTORY_NO " & _
                               "INNER JOIN LORRIRIA_DISEASE AS d3 " & _
                               "        ON c3.PATIENT_NO     = d3.PATIENT_NO " & _
                               "       AND c3.HSP_HISTORY_NO = d3.HSP_HISTORY_NO " & _
                               "       AND c3.CH_NO          = d3.CH_NO " & _
                               "WHERE r3.USER_CD      = @USER_CD " & _
                               "  AND r3.SEARCH_NO    = @SEARCH_NO_1 " & _
                               "  AND c3.MAIN_DPM_FLG = @FLG_ON " & _
                               "  AND d3.DISEASE_DIV IN (SELECT DISEASE_DIV_CD FROM MTM_DISEASE_DIV WHERE FIXED_CD =@MAIN_DISEASE) " & _
                               "GROUP BY r3.PATIENT_NO,r3.HSP_HISTORY_NO,d3.ICD10_CD"
                ElseIf rdo086MSR010C120.Checked = True Then             '入院時併存症
                    strCond(2) = rdo086MSR010C120.Text
                    ' Takes the codes flagged HSP_CHANCE_DISEASE_FLG on the current stay.
                    inStr(1) = "SELECT r3.PATIENT_NO,r3.HSP_HISTORY_NO,d3.ICD10_CD  " & _
                               "FROM MTT_SEARCH_RESULT AS r3 INNER JOIN LORRIRIA_DISEASE AS d3 " & _
                               "        ON r3.PATIENT_NO     = d3.PATIENT_NO " & _
                               "       AND r3.HSP_HISTORY_NO = d3.HSP_HISTORY_NO " & _
                               "WHERE r3.USER_CD      = @USER_CD " & _
                               "  AND r3.SEARCH_NO    = @SEARCH_NO_1 " & _
                               "  AND d3.HSP_CHANCE_DISEASE_FLG = @FLG_ON " & _
                               "GROUP BY r3.PATIENT_NO,r3.HSP_HISTORY_NO,d3.ICD10_CD"
                ElseIf rdo087MSR010C120.Checked = True Then             '医療資源疾患
                    strCond(2) = rdo087MSR010C120.Text
                    ' Takes the codes flagged DISEASE_MED_RES_FLG1 on the current stay.
                    inStr(1) = "SELECT r3.PATIENT_NO,r3.HSP_HISTORY_NO,d3.ICD10_CD  " & _
                               "FROM MTT_SEARCH_RESULT AS r3 INNER JOIN LORRIRIA_DISEASE AS d3 " & _
                               "        ON r3.PATIENT_NO     = d3.PATIENT_NO " & _
                               "       AND r3.HSP_HISTORY_NO = d3.HSP_HISTORY_NO " & _
                               "WHERE r3.USER_CD      = @USER_CD " & _
                               "  AND r3.SEARCH_NO    = @SEARCH_NO_1 " & _
                               "  AND d3.DISEASE_MED_RES_FLG1 = @FLG_ON " & _
                               "GROUP BY r3.PATIENT_NO,r3.HSP_HISTORY_NO,d3.ICD10_CD"
                End If
                '-----------------------------------------
                '②と①の紐付け条件
                '-----------------------------------------
                '検索A側と検索B側を同一の傷病名とする
                If rdo090MSR010C120.Checked = True Then                 '同一
                    strCond(3) = rdo090MSR010C120.Text
                    ' Placeholder {0} receives the codes query from inStr(1). The join keeps
                    ' earlier stays, with a smaller HSP_HISTORY_NO, that have the same ICD10 code
                    ' recorded as that stay's main disease. Each earlier stay is returned as
                    ' OLD_HSP_NO, so one current stay can yield several rows.
                    inStr(2) = "SELECT r2.PATIENT_NO,r2.HSP_HISTORY_NO,d2.HSP_HISTORY_NO AS OLD_HSP_NO" & _
                               " FROM ( {0} ) AS r2 INNER JOIN LORRIRIA_DISEASE AS d2 " & _
                               "        ON r2.PATIENT_NO     = d2.PATIENT_NO " & _
                               "       AND r2.HSP_HISTORY_NO > d2.HSP_HISTORY_NO " & _
                               "       AND r2.ICD10_CD       = d2.ICD10_CD " & _
                               "INNER JOIN LORRIRIA_CH AS c2 " & _
                               "        ON d2.PATIENT_NO     = c2.PATIENT_NO " & _
                               "       AND d2.HSP_HISTORY_NO = c2.HSP_HISTORY_NO " & _
                               "       AND d2.CH_NO          = c2.CH_NO " & _
                               "WHERE c2.MAIN_DPM_FLG = @FLG_ON " & _
                               "  AND d2.DISEASE_DIV IN (SELECT DISEASE_DIV_CD FROM MTM_DISEASE_DIV WHERE FIXED_CD =@MAIN_DISEASE) " & _
                               "GROUP BY r2.PATIENT_NO,r2.HSP_HISTORY_NO,d2.HSP_HISTORY_NO"
                ElseIf rdo091MSR010C120.Checked = True Then             '併存症
                    strCond(3) = rdo091MSR010C120.Text
                    ' The two remaining link rules differ only in which flag the earlier stay's
                    ' disease must carry. They skip LORRIRIA_CH and MTM_DISEASE_DIV.
                    inStr(2) = "SELECT r2.PATIENT_NO,r2.HSP_HISTORY_NO,d2.HSP_HISTORY_NO AS OLD_HSP_NO" & _
                               " FROM ( {0} ) AS r2 INNER JOIN LORRIRIA_DISEASE AS d2 " & _
                               "        ON r2.PATIENT_NO     = d2.PATIENT_NO " & _
                               "       AND r2.HSP_HISTORY_NO > d2.HSP_HISTORY_NO " & _
                               "       AND r2.ICD10_CD       = d2.ICD10_CD " & _
                               "WHERE d2.HSP_CHANCE_DISEASE_FLG = @FLG_ON " & _
                               "GROUP BY r2.PATIENT_NO,r2.HSP_HISTORY_NO,d2.HSP_HISTORY_NO"
                ElseIf rdo092MSR010C120.Checked = True Then             '医療資源
                    strCond(3) = rdo092MSR010C120.Text
                    inStr(2) = "SELECT r2.PATIENT_NO,r2.HSP_HISTORY_NO,d2.HSP_HISTORY_NO AS OLD_HSP_NO" & _
                               " FROM ( {0} ) AS r2 INNER JOIN LORRIRIA_DISEASE AS d2 " & _
                               "        ON r2.PATIENT_NO     = d2.PATIENT_NO " & _
                               "       AND r2.HSP_HISTORY_NO > d2.HSP_HISTORY_NO " & _
                               "       AND r2.ICD10_CD       = d2.ICD10_CD " & _
                               "WHERE d2.DISEASE_MED_RES_FLG1 = @FLG_ON " & _
                               "GROUP BY r2.PATIENT_NO,r2.HSP_HISTORY_NO,d2.HSP_HISTORY_NO"
                End If
                ' Formatting runs inside out. inStr(1) is placed into {0} of inStr(2), and that
                ' result into {0} of this join. The join then reads the current stay as h1_1 and
                ' the earlier one as h1_2. It keeps the current stay when its admission is within
                ' @DATE_ADD days of the earlier discharge.
                inStr(0) = String.Format(" INNER JOIN (SELECT r1.PATIENT_NO,r1.HSP_HISTORY_NO  " & _
                                         "FROM ( {0} ) AS r1 INNER JOIN LORRIRIA_HSP AS h1_1 " & _
                                         "        ON r1.PATIENT_NO     = h1_1.PATIENT_NO " & _
                                         "       AND r1.HSP_HISTORY_NO = h1_1.HSP_HISTORY_NO " & _
                                         "INNER JOIN LORRIRIA_HSP AS h1_2 " & _
                                         "        ON r1.PATIENT_NO     = h1_2.PATIENT_NO " & _
                                         "       AND r1.OLD_HSP_NO     = h1_2.HSP_HISTORY_NO " & _
                                         "WHERE h1_1.HSP_DT <= DATEADD(day, @DATE_ADD, h1_2.OUT_HSP_DT) " & _
                                         "GROUP BY r1.PATIENT_NO,r1.HSP_HISTORY_NO)", String.Format(inStr(2), inStr(1)))
                ' These two parameters are referenced only by the disease-linked SQL, so they are
                ' added only in this branch. @FLG_ON is -1, the value compared with the flag
                ' columns above.
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, "@FLG_ON", clsDB.Enum_dbType.dbInt, -1))
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, "@MAIN_DISEASE", clsDB.Enum_dbType.dbInt, 1))
            End If
            ' The day count goes to every admission branch as @DATE_ADD. DATEADD adds it to the
            ' reference discharge, so 0 means same-day readmission only.
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, "@DATE_ADD", clsDB.Enum_dbType.dbInt, num076MSR010C120.DblValue))

            ' The display conditions use the checked radios' captions. Condition ① is the disease
            ' caption followed by a fixed label, ② is the admission caption, and the supplement
            ' joins labels around the day count as typed.
            cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, Nothing, Nothing, strCond(0) & lbl069MSR010C120.Text, Nothing))    '条件①
            cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, Nothing, Nothing, strCond(1), Nothing))    '条件②
            cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, Nothing, Nothing, lbl075MSR010C120.Text & num076MSR010C120.Text & lbl077MSR010C120.Text & lbl078MSR010C120.Text, Nothing))    '条件②補足
            If strCond(2) IsNot Nothing Then
                ' Label lbl088 is split across two lines: its first character ends condition ③ and
                ' the rest starts condition ④. Both lines exist only when a disease category was
                ' chosen, which happens only in the disease-linked branch.
                cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, Nothing, Nothing, lbl083MSR010C120.Text & strCond(2) & lbl088MSR010C120.Text.Substring(0, 1), Nothing))    '条件③
                cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Enum_Tbl_CD.QUAVOTEC_FUNCTION, Nothing, Nothing, Nothing, lbl088MSR010C120.Text.Substring(1) & strCond(3) & lbl093MSR010C120.Text, Nothing))    '条件④
            End If
            ' The INSERT that follows writes one row per patient, stay and child record into
            ' MTT_SEARCH_RESULT. The inner join built in inStr(0), aliased r and tied to
            ' LORRIRIA_HSP by {1}, keeps only stays that passed the readmission test. ISNULL
            ' stores 0 for a stay with no LORRIRIA_CH row, and {2} is given Nothing, so it adds
            ' nothing.
            cliRet.Info = New clsMSRSearchOut.clsInfo(Enum_Tbl_CD.LORRIRIA_HSP, Me.ctlText & System.Environment.NewLine & lbl062MSR010C120.Text)

            ' インサートするSQL
            cliRet.Sql = String.Format("INSERT INTO MTT_SEARCH_RESULT( " & _
                                    "USER_CD," & _
                                    "SEARCH_NO," & _
                                    "PATIENT_NO," & _
                                    "HSP_HISTORY_NO," & _
                                    "CH_NO," & _
                                    "LASTUPDUSER_CD," & _
                                    "LASTUPD_DT) " & _
                                              "SELECT @USER_CD," & _
                                                     "@SEARCH_NO," & _
                                                     "QUAVOTEC_BASICINFO.PATIENT_NO," & _
                                                     "ISNULL(LORRIRIA_HSP.HSP_HISTORY_NO,0)," & _
                                                     "ISNULL(LORRIRIA_CH.CH_NO,0)," & _
                                                     "@USER_CD,@LASTUPD_DT " & _
                                              "FROM QUAVOTEC_BASICINFO " & _
                                                 "     LEFT JOIN LORRIRIA_HSP ON QUAVOTEC_BASICINFO.PATIENT_NO     = LORRIRIA_HSP.PATIENT_NO " & _
                                                 "     LEFT JOIN LORRIRIA_CH  ON LORRIRIA_HSP.PATIENT_NO           = LORRIRIA_CH.PATIENT_NO " & _
                                                 "                      AND LORRIRIA_HSP.HSP_HISTORY_NO       = LORRIRIA_CH.HSP_HISTORY_NO" & _
                                                           "{0} AS r " & _
                                                           "{1}" & _
                                                           "{2}", _
                                                           inStr(0), _
                                                           "  ON LORRIRIA_HSP.PATIENT_NO         = r.PATIENT_NO AND LORRIRIA_HSP.HSP_HISTORY_NO     = r.HSP_HISTORY_NO", _
                                                           Nothing)
        Catch ex As Exception
            ' Rethrows unchanged so the caller receives the original exception and stack trace.
            Throw
        Finally

        End Try

    End Sub

#End Region

#Region "検索処理"
    ''' <summary>
    ''' 検索条件設定チェック処理
    ''' </summary>
    ''' <param name="SearchNo">検索番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function chkInput(ByVal SearchNo As Integer) As Boolean

        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "ChkInput", "検索条件設定有無チェック START")
        Try

            ' Only the controls of the selected tab are checked. A tab name matching no Case adds
            ' no errors here.
            Select Case tab001MSR000C020.SelectedTab.Name
                Case tpg001MSR010C120.Name
                    ' Tab 1 shows one of two radio sets depending on pnl014's visibility. The
                    ' visible set decides which radios are passed to _chkInput.
                    If pnl014MSR010C120.Visible Then
                        ' In the visible-panel case, each radio from rdo015 to rdo019 is passed
                        ' together with its partner from rdo022 to rdo026. Each partner is then
                        ' passed again on its own.
                        _chkInput(rdo015MSR010C120, rdo022MSR010C120, SearchNo)
                        _chkInput(rdo016MSR010C120, rdo023MSR010C120, SearchNo)
                        _chkInput(rdo017MSR010C120, rdo024MSR010C120, SearchNo)
                        _chkInput(rdo018MSR010C120, rdo025MSR010C120, SearchNo)
                        _chkInput(rdo019MSR010C120, rdo026MSR010C120, SearchNo)
                        _chkInput(rdo022MSR010C120, Nothing, SearchNo)
                        _chkInput(rdo023MSR010C120, Nothing, SearchNo)
                        _chkInput(rdo024MSR010C120, Nothing, SearchNo)
                        _chkInput(rdo025MSR010C120, Nothing, SearchNo)
                        _chkInput(rdo026MSR010C120, Nothing, SearchNo)
                    Else
                        _chkInput(rdo029MSR010C120, Nothing, SearchNo)
                        _chkInput(rdo030MSR010C120, Nothing, SearchNo)
                        _chkInput(rdo031MSR010C120, Nothing, SearchNo)
                        _chkInput(rdo032MSR010C120, Nothing, SearchNo)
                        _chkInput(rdo033MSR010C120, Nothing, SearchNo)
                    End If
                ' Tabs 2, 3 and 4 each pass their own five radios to _chkInput one at a time with
                ' the same SearchNo.
                Case tpg034MSR010C120.Name
                    '-----------------------
                    'list_038
                    '-----------------------
                    _chkInput(rdo038MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo039MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo040MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo041MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo042MSR010C120, Nothing, SearchNo)
                Case tpg047MSR010C120.Name
                    '-----------------------
                    'list_051
                    '-----------------------
                    _chkInput(rdo051MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo052MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo053MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo054MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo055MSR010C120, Nothing, SearchNo)
                Case tpg061MSR010C120.Name
                    '-----------------------
                    'list_064
                    '-----------------------
                    _chkInput(rdo064MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo065MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo066MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo067MSR010C120, Nothing, SearchNo)
                    _chkInput(rdo068MSR010C120, Nothing, SearchNo)

                    '日数
                    With num076MSR010C120
                        ' The day count is required because getSearchInfo_4 sends it as @DATE_ADD.
                        ' An empty box adds error E0001 against the control's name.
                        If String.IsNullOrEmpty(.Text) Then
                            CType(Me.TopLevelControl, TELREMEX.frmBase).addErrList("E0001", .Name, "日数", Nothing)
                        End If
                    End With

                Case Else
            End Select


            ' The error count is read from the top-level form. It therefore includes whatever
            ' _chkInput and the day check added there.
            With CType(Me.TopLevelControl, TELREMEX.frmBase)
                If .getErrCount > 0 Then
                    '**********************************************************************
                    'エラーが存在する場合
                    '**********************************************************************
                    .nextErrForm()
                Else

                    ' When errors exist, nextErrForm is called and the function ends without
                    ' Return, so Visual Basic returns False.
                    Return True
                End If
            End With
        Catch ex As Exception
            Throw
        Finally

        End Try
    End Function

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <param name="type">検索処理タイプ</param>
    ''' <returns>検索情報クラス</returns>
    ''' <remarks></remarks>
    Public Overrides Function getSearchInfo(ByVal type As MSR000C010.ENUM_SEARCH_TYPE) As clsMSRSearchOut

        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "getSearchInfo", "検索処理 START")

        Dim cliRet As clsMSRSearchOut = Nothing
        Try
            Using cliSearch As New clsMSRSearch

#Region "タブ毎の検索タイプ設定"
                ' The result object is created before the tab dispatch because setSearchControl
                ' and the getSearchInfo_n routines all write into the same instance.
                cliRet = New clsMSRSearchOut
                '----------------------
                '検索タイプ設定
                '----------------------
                cliSearch.setSearchControl(tab001MSR000C020.SelectedTab, cliRet)

#End Region

                ' Dispatches on the selected tab's name. If no tab matches, the object returns
                ' with only what setSearchControl set.
                Select Case tab001MSR000C020.SelectedTab.Name
                    Case tpg001MSR010C120.Name
                        getSearchInfo_1(cliRet)
                    Case tpg034MSR010C120.Name
                        getSearchInfo_2(cliRet)
                    Case tpg047MSR010C120.Name
                        getSearchInfo_3(cliRet)
                    Case tpg061MSR010C120.Name
                        getSearchInfo_4(cliRet)
                End Select

                ' Returning from inside Using disposes cliSearch on the way out, and the value to
                ' return is fixed at this point.
                Return cliRet

            End Using
        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local here does not change the returned object, because Return has
            ' already taken its value before Finally runs.
            cliRet = Nothing
        End Try
    End Function

#End Region

End Class
