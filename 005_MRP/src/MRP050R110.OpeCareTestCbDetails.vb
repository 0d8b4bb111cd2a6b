' Builds text detail records for four kinds of data: surgery, treatment, test and childbirth. Each
' method fetches rows through getDetailData with an ENUM_DPC_DETAIL_SQL selector and fills a
' datMRP050R110 work record. InitDetail sets up the record, addDetail appends formatted lines to
' its DETAILS, and setDetailData receives the finished record along with the same db. The surgery,
' treatment and test methods merge consecutive rows that share PATIENT_NO, HSP_HISTORY_NO and
' CH_NO into one record. Surgery rows also pull matching doctor rows from a second table.
' Childbirth writes one record per row.
Option Explicit On

Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports TELREMEX.datEnv

Partial Public Class MRP050R110
    Inherits MRP050R000

    '----------------------------------------------------------------------
    '   定数
    '----------------------------------------------------------------------


    ''' <summary>
    ''' 明細データ編集（手術情報）
    ''' </summary>
    ''' <param name="db">DB制御クラス</param>
    ''' <remarks></remarks>
    Private Sub setDetail_Ope(ByVal db As TELREMEX.clsDB)

        ' Works through the surgery rows in table order, starting a new record whenever the key
        ' changes, and writes the last open record after the loop.
        Call clsSysMst.logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setDetail_Ope", "診療情報管理", CST_LOG_CLASS, "明細データ編集（手術情報）START")

        Dim strDetailLine As String
        Dim detailWk As datMRP050R110 = Nothing
        Dim intIndex As Integer = 0

        strDetailLine = Nothing

        Try
            ' Read once per call and used only as the suffix of the bleeding and transfusion
            ' labels below.
            Dim envUNT_PRC As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00203)

            ' Both tables are fetched before the loop, and the Using blocks dispose them even when
            ' an exception escapes. Doctors for each surgery are filtered from dtStaff in memory
            ' instead of being queried per row.
            Using dtOpe As Data.DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_OPE)

                Using dtStaff As Data.DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_OPE_DOCTOR)

                    ' A record built without a row is the first thing compared against. Unless the
                    ' first row's key matches its initial values, the first row triggers
                    ' setDetailData on this rowless record.
                    Call InitDetail(detailWk, Nothing, ENUM_DPC_DETAIL_SQL.UPD_OPE)

                    For Each drOpe As Data.DataRow In dtOpe.Rows

                        ' Only consecutive rows are merged. For keys A, A, B: both A rows go under
                        ' one title into one record, B flushes that record and starts a new one,
                        ' and B is written after the loop. The numeric key columns go through
                        ' ToString and CDbl, so a DBNull there gives an empty string that CDbl
                        ' rejects with InvalidCastException.
                        If drOpe("PATIENT_NO").ToString = detailWk.PATIENT_NO AndAlso _
                           CDbl(drOpe("HSP_HISTORY_NO").ToString) = detailWk.HSP_HISTORY_NO AndAlso _
                           CDbl(drOpe("CH_NO").ToString) = detailWk.CH_NO Then
                            '同一キー

                        Else

                            ' Hands the finished group to setDetailData before detailWk is
                            ' replaced by the next key's record.
                            Call setDetailData(db, detailWk)

                            Call InitDetail(detailWk, drOpe, ENUM_DPC_DETAIL_SQL.UPD_OPE)

                            ' Each group gets its title line once, ahead of the first surgery's
                            ' lines.
                            Call addDetail(detailWk.DETAILS, CST_TITLE_OPE, 0, True)

                        End If

                        ' Fields are bracketed and cut to byte widths (6, 7 and 78) by getByteStr.
                        ' strDetailLine is only appended to, so the next line begins with whatever
                        ' addDetail leaves in it.
                        strDetailLine &= getStrData("[{0}]", getByteStr(drOpe("OPE_DIV_RNM").ToString, 6, False, False), ENUM_SPACE_SIZE.HALF, 0)
                        strDetailLine &= getStrData("[{0}]", getByteStr(drOpe("ICD9CM_CD").ToString, 7, False, False), ENUM_SPACE_SIZE.HALF, 0)
                        strDetailLine &= getStrData("[{0}]", getByteStr(drOpe("OPE_NM").ToString, 78, False, False), ENUM_SPACE_SIZE.HALF, 0)
                        Call addDetail(detailWk.DETAILS, strDetailLine, 2, True)

                        'スコア
                        If String.IsNullOrEmpty(drOpe("SCORE_CD").ToString) = False Then
                            ' The blank filler in the Else branch uses width 15, which equals the
                            ' two brackets plus this 13-byte code, so the following fields start
                            ' in the same place whether or not a score exists.
                            strDetailLine &= getStrData("[{0}]", getByteStr(drOpe("SCORE_CD").ToString, 13, False, False), ENUM_SPACE_SIZE.WIDE, 0)

                        Else
                            strDetailLine &= getStrData(Nothing, Nothing, ENUM_SPACE_SIZE.WIDE, 15)

                        End If

                        '実施日時
                        strDetailLine &= getStrData(Nothing, _
                                                    String.Format(CST_OPE_DT, getByteStr(drOpe("OPE_DT").ToString, 10, False, False), getByteStr(drOpe("OPE_TIME").ToString, 5, False, False), getByteStr(drOpe("END_DT").ToString, 10, False, False), getByteStr(drOpe("END_TIME").ToString, 5, False, False)), _
                                                    ENUM_SPACE_SIZE.HALF, 0)

                        ' Required time is cut to 5 bytes, the same width as the start and end
                        ' times above.
                        strDetailLine &= getStrData("所要時間[{0}]", getByteStr(drOpe("OPE_REQUIRED_TIME").ToString, 5, False, False), ENUM_SPACE_SIZE.HALF, 0)

                        '手術時年齢　日数表示
                        If (IsDBNull(drOpe("OPE_AGE")) = False AndAlso drOpe("OPE_AGE") <> 0) OrElse _
                            (IsDBNull(drOpe("OPE_MONTH_AGE")) = False AndAlso drOpe("OPE_MONTH_AGE") <> 0) Then
                            '年齢
                            strDetailLine &= getStrData(Nothing, _
                                                        String.Format(CST_OPE_AGE, drOpe("OPE_AGE"), drOpe("OPE_MONTH_AGE")), _
                                                        ENUM_SPACE_SIZE.HALF, 0)

                        Else
                            ' Reached when year age and month age are each DBNull or zero, so only
                            ' the day age is shown. For example, age 0 and month age 0 with day
                            ' age 12 takes this branch. AndAlso ensures a DBNull is never compared
                            ' with 0.
                            strDetailLine &= getStrData(Nothing, _
                                                        String.Format(CST_OPE_DAY_AGE, drOpe("OPE_DAY_AGE")), _
                                                        ENUM_SPACE_SIZE.HALF, 0)

                        End If

                        ' This call passes False as its last argument, unlike the other lines in
                        ' this method.
                        Call addDetail(detailWk.DETAILS, strDetailLine, 3, False)

                        '予定緊急
                        strDetailLine &= getStrData(CST_OPE_PLAN_EMERGENCY, drOpe("PLAN_EMERGENCY_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '時間外
                        If drOpe("TIME_OUT_FLG") = Enum_CheckBox_Flg.CheckOn Then
                            ' The overtime text is appended only when the flag equals CheckOn;
                            ' otherwise nothing marks the field.
                            strDetailLine &= getStrData(Nothing, CST_OPE_TIME_OUT, ENUM_SPACE_SIZE.WIDE, 0)

                        End If

                        '手術回数
                        strDetailLine &= getStrData(CST_OPE_COUNT, drOpe("OPE_COUNT").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '手術側数
                        strDetailLine &= getStrData(CST_OPE_PART, drOpe("OPE_PART").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        'ASA-PS
                        strDetailLine &= getStrData(CST_ASA_PS_GRP_RNM, drOpe("ASA_PS_GRP_RNM").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '麻酔名
                        If String.IsNullOrEmpty(drOpe("ANESTHESIA_RNM1").ToString) = False _
                            OrElse String.IsNullOrEmpty(drOpe("ANESTHESIA_RNM2").ToString) = False _
                            OrElse String.IsNullOrEmpty(drOpe("ANESTHESIA_TIME").ToString) = False Then

                            ' The anesthesia text appears only if at least one of its three
                            ' columns has a value. When all three are empty, the field is left out
                            ' entirely, not shown as blank.
                            strDetailLine &= getStrData(Nothing, _
                                                        String.Format(CST_ANESTHESIA, drOpe("ANESTHESIA_RNM1").ToString(), drOpe("ANESTHESIA_RNM2").ToString(), drOpe("ANESTHESIA_TIME").ToString()), _
                                                        ENUM_SPACE_SIZE.WIDE, 0)

                        End If

                        '出血量
                        strDetailLine &= getStrData(String.Format("出血量[{{0}}]{0}", envUNT_PRC), _
                                                    String.Format(CST_FORMAT_NUMBER, drOpe("BLEEDING_VOLUME")), _
                                                    ENUM_SPACE_SIZE.WIDE, 0)


                        '輸血量
                        strDetailLine &= getStrData(String.Format(CST_BLOOD_TRAN_VOLUME, envUNT_PRC), _
                                                        String.Format(CST_FORMAT_NUMBER, drOpe("BLOOD_TRAN_VOLUME")), _
                                                        ENUM_SPACE_SIZE.WIDE, 0)

                        ' The bleeding label is built in two passes. Doubled braces survive
                        ' String.Format as a literal {0}, so a setting value U gives 出血量[{0}]U,
                        ' and getStrData then fills {0} with the volume formatted by
                        ' CST_FORMAT_NUMBER. The transfusion label is formatted from
                        ' CST_BLOOD_TRAN_VOLUME with the same setting.
                        Call addDetail(detailWk.DETAILS, strDetailLine, 21, True)


                        '術前日数
                        strDetailLine &= getStrData(CST_PRE_OPE_DAYS, drOpe("PRE_OPE_DAYS").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '術後日数
                        strDetailLine &= getStrData(CST_AFTER_OPE_DAYS, drOpe("AFTER_OPE_DAYS").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '術後合併症
                        strDetailLine &= getStrData(CST_AFTER_OPE_CMPC_CHK, drOpe("AFTER_OPE_CMPC_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '補助区分１
                        strDetailLine &= getStrData(CST_OPE_ASST_DIV_RNM1, drOpe("OPE_ASST_DIV_RNM1").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '補助区分2
                        strDetailLine &= getStrData(CST_OPE_ASST_DIV_RNM2, drOpe("OPE_ASST_DIV_RNM2").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '備考１
                        strDetailLine &= getStrData(CST_REMARKS1, drOpe("REMARKS1").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '備考２
                        strDetailLine &= getStrData(CST_REMARKS2, drOpe("REMARKS2").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        ' The pre- and post-operative days, complication, assistance divisions and
                        ' remarks form their own line.
                        Call addDetail(detailWk.DETAILS, strDetailLine, 21, True)

                        ' The supported-disease line is added only when either the ICD-10 code or
                        ' the name is present. The two parts are cut to 7 and 67 bytes.
                        If String.IsNullOrEmpty(drOpe("SPT_DISEASE_ICD10_CD").ToString) = False OrElse _
                            String.IsNullOrEmpty(drOpe("SPT_DISEASE_NM").ToString) = False Then

                            '対応病名
                            strDetailLine &= getStrData(CST_SPT_DISEASE, _
                                                        getStrData("[{0}]", getByteStr(drOpe("SPT_DISEASE_ICD10_CD").ToString, 7, False, False), ENUM_SPACE_SIZE.WIDE, 0) & _
                                                        getStrData("[{0}]", getByteStr(drOpe("SPT_DISEASE_NM").ToString, 67, False, False), ENUM_SPACE_SIZE.HALF, 0), _
                                                        ENUM_SPACE_SIZE.WIDE, 0)
                            Call addDetail(detailWk.DETAILS, strDetailLine, 11, True)

                        End If

                        '手術医師
                        intIndex = 0
                        ' Selects this surgery's doctors by all four keys, SERIAL_NO included.
                        ' PATIENT_NO is quoted in the filter as text, and the other keys are
                        ' written unquoted as numbers.
                        For Each drStaff As System.Data.DataRow In dtStaff.Select(String.Format("{0}='{1}' AND {2}={3} AND {4}={5} AND {6}={7}", _
                                                                                           "PATIENT_NO", drOpe("PATIENT_NO").ToString, _
                                                                                           "HSP_HISTORY_NO", drOpe("HSP_HISTORY_NO").ToString, _
                                                                                           "CH_NO", drOpe("CH_NO").ToString, _
                                                                                           "SERIAL_NO", drOpe("SERIAL_NO").ToString _
                                                                                           ))

                            ' Each doctor entry starts with a full-width space and shows the role
                            ' and name, cut to 8 and 14 bytes.
                            strDetailLine &= "　" & String.Format("[{0} {1}]", getByteStr(drStaff("OPE_DOCTOR_DIV_RNM").ToString, 8, False, False), getByteStr(drStaff("STAFF_NM").ToString, 14, False, False))

                            intIndex += 1
                            ' At most three doctors go on a line. With five doctors, the third
                            ' triggers a line of three, and the remaining two are written after
                            ' the loop.
                            If intIndex >= 3 Then
                                Call addDetail(detailWk.DETAILS, strDetailLine, 21, True)
                                intIndex = 0
                            End If
                        Next

                        ' Writes the remaining one or two doctors. With no matching doctors,
                        ' intIndex stays 0 and no doctor line is added.
                        If intIndex > 0 Then
                            Call addDetail(detailWk.DETAILS, strDetailLine, 21, True)
                        End If

                    Next

                    ' Writes the last open group. When dtOpe is empty, this is the only
                    ' setDetailData call, and it receives the rowless record from the initial
                    ' InitDetail.
                    Call setDetailData(db, detailWk)

                End Using

            End Using

        Catch ex As Exception
            ' The bare Throw passes the exception on with its original stack trace, after Finally
            ' has run.
            Throw

        Finally

            detailWk = Nothing


        End Try

    End Sub

    ''' <summary>
    ''' 明細データ編集（治療処置情報）
    ''' </summary>
    ''' <param name="db">DB制御クラス</param>
    ''' <remarks></remarks>
    Private Sub setDetail_Care(ByVal db As TELREMEX.clsDB)

        ' Uses the same key-grouping pattern as the surgery method, with two lines per treatment
        ' row.
        Call clsSysMst.logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setDetail_Care", "診療情報管理", CST_LOG_CLASS, "明細データ編集（治療処置情報）START")

        Dim strDetailLine As String
        Dim detailWk As datMRP050R110 = Nothing

        strDetailLine = Nothing

        Try

            Using dtCare As Data.DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_CARE)

                ' Gives the rowless starting record that the first row's key is compared against.
                Call InitDetail(detailWk, Nothing, ENUM_DPC_DETAIL_SQL.UPD_CARE)

                For Each drCare As Data.DataRow In dtCare.Rows

                    ' The columns are compared with the record's fields using late-bound <>
                    ' without conversion. Any difference in the three keys closes the current
                    ' record and opens a new one, so only consecutive rows with equal keys share a
                    ' record.
                    If drCare("PATIENT_NO") <> detailWk.PATIENT_NO OrElse _
                        drCare("HSP_HISTORY_NO") <> detailWk.HSP_HISTORY_NO OrElse _
                         drCare("CH_NO") <> detailWk.CH_NO Then

                        Call setDetailData(db, detailWk)

                        Call InitDetail(detailWk, drCare, ENUM_DPC_DETAIL_SQL.UPD_CARE)

                        Call addDetail(detailWk.DETAILS, CST_TITLE_CARE, 0, True)

                    End If

                    ' The name is cut to 60 bytes, and the date is added with ENUM_SPACE_SIZE.NONE
                    ' as the last field of the first line.
                    strDetailLine &= getStrData("[{0}]", getByteStr(drCare("CARE_DIV_RNM").ToString, 6, False, False), ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData("[{0}]", getByteStr(drCare("ICD9CM_CD").ToString, 7, False, False), ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData("[{0}]", getByteStr(drCare("CARE_NM").ToString, 60, False, False), ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData("実施日[{0}]", getByteStr(drCare("CARE_DT").ToString, 10, False, False), ENUM_SPACE_SIZE.NONE, 0)
                    Call addDetail(detailWk.DETAILS, strDetailLine, 2, True)

                    ' The assistance division is not passed through getByteStr, so its full text
                    ' is used.
                    strDetailLine &= getStrData("補助区分[{0}]", drCare("CARE_ASST_DIV_RNM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                    strDetailLine &= getStrData(CST_REMARKS1, drCare("REMARKS1").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                    strDetailLine &= getStrData(CST_REMARKS2, drCare("REMARKS2").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                    Call addDetail(detailWk.DETAILS, strDetailLine, 21, True)

                Next

                ' Writes the last group. For an empty table, it writes the rowless starting
                ' record.
                Call setDetailData(db, detailWk)

            End Using

        Catch ex As Exception
            Throw

        Finally

            detailWk = Nothing


        End Try

    End Sub

    ''' <summary>
    ''' 明細データ編集（検査情報）
    ''' </summary>
    ''' <param name="db">DB制御クラス</param>
    ''' <remarks></remarks>
    Private Sub setDetail_Test(ByVal db As TELREMEX.clsDB)

        ' Mirrors the treatment method field for field, using the test columns and the UPD_TEST
        ' query.
        Call clsSysMst.logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setDetail_Test", "診療情報管理", CST_LOG_CLASS, "明細データ編集（検査情報）START")

        Dim strDetailLine As String
        Dim detailWk As datMRP050R110 = Nothing

        strDetailLine = Nothing

        Try

            Using dtTest As Data.DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_TEST)

                ' Starting record compared against the first test row's key.
                Call InitDetail(detailWk, Nothing, ENUM_DPC_DETAIL_SQL.UPD_TEST)

                For Each drTest As Data.DataRow In dtTest.Rows

                    ' A key change flushes the current record and starts a new one under the test
                    ' title, so interleaved keys produce separate records.
                    If drTest("PATIENT_NO") <> detailWk.PATIENT_NO OrElse _
                        drTest("HSP_HISTORY_NO") <> detailWk.HSP_HISTORY_NO OrElse _
                         drTest("CH_NO") <> detailWk.CH_NO Then

                        Call setDetailData(db, detailWk)

                        Call InitDetail(detailWk, drTest, ENUM_DPC_DETAIL_SQL.UPD_TEST)

                        Call addDetail(detailWk.DETAILS, CST_TITLE_TEST, 0, True)

                    End If

                    ' The first line holds the division, ICD-9-CM code and test name, cut to 6, 7
                    ' and 60 bytes, followed by the date.
                    strDetailLine &= getStrData("[{0}]", getByteStr(drTest("TEST_DIV_RNM").ToString, 6, False, False), ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData("[{0}]", getByteStr(drTest("ICD9CM_CD").ToString, 7, False, False), ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData("[{0}]", getByteStr(drTest("TEST_NM").ToString, 60, False, False), ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData("実施日[{0}]", getByteStr(drTest("TEST_DT").ToString, 10, False, False), ENUM_SPACE_SIZE.NONE, 0)
                    Call addDetail(detailWk.DETAILS, strDetailLine, 2, True)

                    ' The second line holds the unshortened assistance division and both remarks.
                    strDetailLine &= getStrData("補助区分[{0}]", drTest("TEST_ASST_DIV_RNM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                    strDetailLine &= getStrData(CST_REMARKS1, drTest("REMARKS1").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                    strDetailLine &= getStrData(CST_REMARKS2, drTest("REMARKS2").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                    Call addDetail(detailWk.DETAILS, strDetailLine, 21, True)


                Next

                ' Writes the final test group, or the rowless record when no rows came back.
                Call setDetailData(db, detailWk)

            End Using

        Catch ex As Exception
            Throw

        Finally

            detailWk = Nothing


        End Try

    End Sub

    ''' <summary>
    ''' 明細データ編集（分娩情報）
    ''' </summary>
    ''' <param name="db">DB制御クラス</param>
    ''' <remarks></remarks>
    Private Sub setDetail_Cb(ByVal db As TELREMEX.clsDB)

        ' Writes one record per childbirth row with no grouping by key. Each record has a title
        ' and three lines.
        Call clsSysMst.logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setDetail_CB", "診療情報管理", CST_LOG_CLASS, "明細データ編集（分娩情報）START")

        Dim strDetailLine As String
        Dim detailWk As datMRP050R110 = Nothing

        strDetailLine = Nothing

        Try

            ' The same setting as in the surgery method, used here only for the bleeding label.
            Dim envUNT_PRC As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00203)

            Using dtCb As Data.DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_CB)

                For Each drCb As Data.DataRow In dtCb.Rows

                    ' A fresh record is built from every row. An empty table therefore leads to no
                    ' setDetailData call, unlike the three methods above.
                    Call InitDetail(detailWk, drCb, ENUM_DPC_DETAIL_SQL.UPD_CB)

                    Call addDetail(detailWk.DETAILS, CST_TITLE_CB, 0, True)

                    strDetailLine &= getStrData(CST_CB_DT, drCb("CB_DT").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                    ' The age and gestation texts come from format constants filled with two
                    ' columns each.
                    strDetailLine &= getStrData(Nothing, String.Format(CST_CB_AGE, drCb("CB_AGE").ToString, drCb("CB_MONTH_AGE").ToString), ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData(Nothing, String.Format(CST_GESTATIONAL, drCb("GESTATIONAL_WEEK_COUNT").ToString, drCb("GESTATIONAL_DAY_COUNT").ToString), ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData(CST_CHD_COUNT, drCb("CHD_COUNT").ToString, ENUM_SPACE_SIZE.HALF, 0)

                    ' Uses the same two-step label as surgery bleeding: the setting is the unit
                    ' suffix, and {0} receives the formatted volume.
                    strDetailLine &= getStrData(String.Format("出血量[{{0}}]{0}", envUNT_PRC), _
                                                    String.Format(CST_FORMAT_NUMBER, drCb("BLEEDING_VOLUME")), _
                                                    ENUM_SPACE_SIZE.HALF, 0)


                    strDetailLine &= getStrData(CST_PREMATURE_BIRTH, drCb("PREMATURE_BIRTH_NM").ToString, ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData(CST_MISCARRIAGE, drCb("MISCARRIAGE_NM").ToString, ENUM_SPACE_SIZE.HALF, 0)
                    strDetailLine &= getStrData(CST_CAESAREAN_OPE, drCb("CHK_NM").ToString, ENUM_SPACE_SIZE.HALF, 0)
                    Call addDetail(detailWk.DETAILS, strDetailLine, 2, True)

                    '集計項目
                    For cnt As Integer = 1 To 4
                        ' Only tally items with a non-empty count name are shown, as
                        ' "item[count]". If CNT_NM2 is empty but 1, 3 and 4 are set, three entries
                        ' are listed.
                        If String.IsNullOrEmpty(drCb(String.Format("CNT_NM{0}", cnt)).ToString) = False Then
                            strDetailLine &= " " & String.Format("{0}[{1}]", drCb(String.Format("CB_DIV_ITM_NM{0}", cnt)).ToString, drCb(String.Format("CNT_NM{0}", cnt)).ToString)
                        End If
                    Next
                    ' addDetail is called even when no tally item was appended.
                    Call addDetail(detailWk.DETAILS, strDetailLine, 2, True)


                    'チェック情報
                    For cnt As Integer = 1 To 3

                        ' The check columns are named CB_CHK{n}_NM, while their labels come from
                        ' CB_CHK_ITM_NM{n}. Entries are skipped when the check value is empty.
                        If String.IsNullOrEmpty(drCb(String.Format("CB_CHK{0}_NM", cnt)).ToString) = False Then
                            strDetailLine &= " " & String.Format("{0}[{1}]", drCb(String.Format("CB_CHK_ITM_NM{0}", cnt)).ToString, drCb(String.Format("CB_CHK{0}_NM", cnt)).ToString)
                        End If
                    Next
                    Call addDetail(detailWk.DETAILS, strDetailLine, 2, True)

                    ' Writes this birth's record before the next row replaces detailWk.
                    Call setDetailData(db, detailWk)

                Next

            End Using

        Catch ex As Exception
            ' Rethrows to the caller. Any records already passed to setDetailData for earlier rows
            ' are not revisited here.
            Throw

        Finally

            detailWk = Nothing

        End Try

    End Sub

End Class
