' Builds the text lines of report detail sections from database rows, covering delivered children,
' emergency care, two sets of supplementary items and inspection results. Each setDetail_ method
' reads detail rows with getDetailData, and sometimes item-definition rows with getMstData. It
' prepares a datMRP050R110 row with InitDetail, adds a title and the formatted lines to
' row.DETAILS through addDetail, and hands the finished row to setDetailData. The child and
' emergency methods merge consecutive rows that share patient, history number and CH_NO into one
' stored row, while the other three store one row per detail row. getStrData is the shared item
' formatter, and cnvZipCd inserts a hyphen into a postal code.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst

Partial Public Class MRP050R110
    Inherits MRP050R000

    ''' <summary>　明細データ編集（分娩子情報）</summary>
    ''' <param name="db">DBオブジェクト</param>
    Private Sub setDetail_Cb_Child(ByVal db As clsDB)

        ' Writes a debug log entry at the start of the method; each method in this class opens the
        ' same way.
        logEx(logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setDetail_CB_Child", "診療情報管理", CST_LOG_CLASS, "明細データ編集（分娩子情報）START")


        Dim row As datMRP050R110 = Nothing
        ' Working text for the line being built: items are appended to it with &= and then passed
        ' to addDetail.
        Dim w_str As String = Nothing
        ' Running child number inside the current patient/history/CH_NO group; it restarts
        ' whenever a new group begins.
        Dim num As Integer = 0
        Try

            Using mstDt As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_CB_CHILD)

                Dim dt As DataRow = Nothing

                ' Prepares row before any data row is read, so that the first key comparison and
                ' the final setDetailData call both have a row to work with.
                InitDetail(row, dt, ENUM_DPC_DETAIL_SQL.UPD_CB_CHILD)

                For Each dt In mstDt.Rows

                    ' Rows must arrive sorted by patient, history number and CH_NO. A key change
                    ' stores the row built so far and starts a new one with its own title, so
                    ' interleaved keys would split one group into several stored rows.
                    If dt("PATIENT_NO") <> row.PATIENT_NO OrElse _
                       dt("HSP_HISTORY_NO") <> row.HSP_HISTORY_NO OrElse _
                       dt("CH_NO") <> row.CH_NO Then

                        ' Stores the previous group before row is replaced by the InitDetail call
                        ' below; swapping these two calls would lose that group.
                        setDetailData(db, row)
                        InitDetail(row, dt, ENUM_DPC_DETAIL_SQL.UPD_CB_CHILD)
                        addDetail(row.DETAILS, CST_TITLE_CHD_CB, 0, True)
                        num = 0

                    End If


                    num = num + 1
                    ' The child number is right-aligned in two characters, e.g. 3 becomes " 3" and
                    ' 12 stays "12", so the columns line up for up to 99 children.
                    w_str &= String.Format("{0}", num).PadLeft(2)
                    ' The birth date and time pass through getByteStr with widths 10 and 5 before
                    ' going into the CST_CHD_CB_DT pattern.
                    w_str &= String.Format(CST_CHD_CB_DT, getByteStr(dt("CHD_CB_DT").ToString, 10, False, False), getByteStr(dt("CHD_CB_TIME").ToString, 5, False, False))
                    w_str &= getStrData(CST_GENDER_NM, dt("GENDER_NM").ToString)
                    w_str &= getStrData("身長[{0}]cm", dt("NEWBORN_STATURE").ToString)
                    w_str &= getStrData(CST_NEWBORN_WEIGHT, String.Format(CST_FORMAT_NUMBER, dt("NEWBORN_WEIGHT")))
                    w_str &= getStrData(CST_BLOODTYPE_NM, dt("BLOODTYPE_NM").ToString & dt("RH_NM").ToString)

                    ' The Apgar item is added when at least one of the two scores has a value;
                    ' with both empty it is left out entirely. A Nothing format makes getStrData
                    ' use "{0}".
                    If Not String.IsNullOrEmpty(dt("APGARSCORE1").ToString) OrElse _
                       Not String.IsNullOrEmpty(dt("APGARSCORE5").ToString) Then

                        w_str &= getStrData(Nothing, String.Format(CST_APGARSCORE, dt("APGARSCORE1").ToString, dt("APGARSCORE5").ToString))


                    End If

                    w_str &= getStrData(CST_IMMATURE, dt("IMMATURE_NM").ToString)
                    w_str &= getStrData(CST_DEFORMITY, dt("DEFORMITY_NM").ToString)
                    ' getStrData returns Nothing for an empty value when no default size is given,
                    ' so each of these items disappears from the line instead of showing empty
                    ' brackets.
                    w_str &= getStrData(CST_STILLBIRTH, dt("STILLBIRTH_NM").ToString)
                    ''1行目
                    addDetail(row.DETAILS, w_str, 0, False)

                    '２行目
                    w_str &= getStrData(CST_NEWBORN_NO, dt("NEWBORN_NO").ToString)
                    ' The second line starts with the newborn number and the child patient number,
                    ' then takes the checked items below.
                    w_str &= getStrData(CST_CHD_PATIENT_NO, dt("CHD_PATIENT_NO").ToString)

                    Dim i As Integer = 1
                    Do

                        ' Runs for i = 1 through 5, reading CHD_CB_CHK1_NM to CHD_CB_CHK5_NM with
                        ' labels from CB_CHK_ITM_NM1 to 5. Only slots with a value add
                        ' "label[value]" after a full-width space.
                        If Not String.IsNullOrEmpty(dt(String.Format("CHD_CB_CHK{0}_NM", i)).ToString) Then
                            w_str &= "　" & String.Format("{0}[{1}]", _
                                                      dt(String.Format("CB_CHK_ITM_NM{0}", i)).ToString, _
                                                      dt(String.Format("CHD_CB_CHK{0}_NM", i)).ToString)
                        End If


                        i = i + 1
                    Loop While i <= 5

                    addDetail(row.DETAILS, w_str, 2, True)


                    i = 1

                    Do
                        ' Same pattern for four slots: CNT_NM1 to CNT_NM4, labelled by
                        ' CB_DIV_ITM_NM1 to 4; empty slots are skipped.
                        If Not String.IsNullOrEmpty(dt(String.Format("CNT_NM{0}", i)).ToString) Then
                            w_str &= "　" & String.Format("{0}[{1}]", _
                                                        dt(String.Format("CB_DIV_ITM_NM{0}", i)).ToString, _
                                                        dt(String.Format("CNT_NM{0}", i)).ToString)
                        End If
                        i = i + 1
                    Loop While i <= 4

                    addDetail(row.DETAILS, w_str, 2, True)


                    ' The remarks item is omitted when CHD_REMARKS is empty, as with every
                    ' getStrData item without a default size.
                    w_str &= getStrData("備考[{0}]", dt("CHD_REMARKS").ToString)
                    addDetail(row.DETAILS, w_str, 2, True)

                    '３行目(死産が-1(>0)の時のみ)
                    If dt("STILLBIRTH") = clsConst.Enum_CheckBox_Flg.CheckOn Then

                        ' Assignment rather than append: the stillbirth line always begins with
                        ' CST_TITLE_SB, whatever w_str held before.
                        w_str = CST_TITLE_SB

                        ' The stillbirth date and time are shown together, and only when SB_DT has
                        ' a value. An empty SB_TIME alone does not suppress the item.
                        If Not String.IsNullOrEmpty(dt("SB_DT").ToString) Then
                            w_str &= getStrData(Nothing, String.Format(CST_SB_DT, dt("SB_DT").ToString, dt("SB_TIME").ToString))
                        End If


                        w_str &= getStrData(CST_SB_NO, dt("SB_NO").ToString)
                        w_str &= getStrData(CST_SB_WEEK_COUNT, dt("WEEK_COUNT").ToString)
                        w_str &= getStrData(CST_SB_LCT, dt("SB_LCT_RNM").ToString)
                        w_str &= getStrData(CST_SB_AUTOPSY_CHK, dt("AUTOPSY_CHK_NM").ToString)
                        w_str &= getStrData("剖検番号[{0}]", dt("AUTOPSY_NO").ToString)
                        w_str &= getStrData(CST_SB_INDUCED_CHK, dt("INDUCED_ABORTION_CHK_NM").ToString)
                        w_str &= getStrData(CST_SB_MOTHER_CHK, dt("MOTHER_CMPC_CHK_NM").ToString)
                        w_str &= getStrData("コメント[{0}]", dt("REMARKS").ToString)

                        addDetail(row.DETAILS, w_str, 2, True)

                    End If

                Next

                ' Stores the last group, which no later key change would flush. This call is made
                ' even when the query returned no rows, using the row prepared before the loop.
                setDetailData(db, row)

            End Using

        Catch ex As Exception

            Throw

        Finally

            If row IsNot Nothing Then
                row = Nothing
            End If

        End Try

    End Sub

    ''' <summary>　明細データ編集（救命救急情報）</summary>
    ''' <param name="db">DBオブジェクト</param>
    Private Sub setDetail_Emergency(ByVal db As clsDB)

        logEx(logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setDetail_Emergency", "診療情報管理", CST_LOG_CLASS, "明細データ編集（救命救急情報）START")


        Dim row As datMRP050R110 = Nothing
        Dim w_str As String = Nothing
        Dim num As Integer = 0

        Try

            Using mstDt As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_EMERGENCY)

                Dim dt As DataRow = Nothing

                InitDetail(row, dt, ENUM_DPC_DETAIL_SQL.UPD_EMERGENCY)


                For Each dt In mstDt.Rows

                    ' Same grouping rule as the child section: the input must be ordered by
                    ' patient, history number and CH_NO, and each change stores the previous row
                    ' and starts a new titled one.
                    If dt("PATIENT_NO") <> row.PATIENT_NO OrElse _
                       dt("HSP_HISTORY_NO") <> row.HSP_HISTORY_NO OrElse _
                       dt("CH_NO") <> row.CH_NO Then


                        setDetailData(db, row)

                        InitDetail(row, dt, ENUM_DPC_DETAIL_SQL.UPD_EMERGENCY)

                        addDetail(row.DETAILS, CST_TITLE_EMERGENCY, 0, True)

                        num = 0

                    End If

                    ' Numbers the emergency entries within the group, right-aligned in two
                    ' characters.
                    num = num + 1
                    w_str &= String.Format("{0}", num).PadLeft(2)
                    ' ENUM_SPACE_SIZE.NONE puts no leading space before the arrival method, so it
                    ' directly follows the number.
                    w_str &= getStrData(CST_IN_METHOD_RNM, dt("IN_METHOD_RNM").ToString, ENUM_SPACE_SIZE.NONE)

                    ' The arrival date, time and age are added only when ENTERING_DT is present;
                    ' without it the line goes straight to severity.
                    If Not String.IsNullOrEmpty(dt("ENTERING_DT").ToString) Then

                        w_str &= getStrData(Nothing, String.Format(CST_ENTERING_DT, dt("ENTERING_DT").ToString, dt("ENTERING_TIME").ToString))

                        ' The years/months form is used when either age value is non-null and
                        ' non-zero. For example, 0 years and 0 months, or both null, falls through
                        ' to the age in days; 0 years and 5 months uses the years/months pattern.
                        If (Not IsDBNull(dt("ENTERING_AGE")) AndAlso dt("ENTERING_AGE") <> 0) OrElse _
                           (Not IsDBNull(dt("ENTERING_MONTH_AGE")) AndAlso dt("ENTERING_MONTH_AGE") <> 0) Then
                            w_str &= getStrData(Nothing, String.Format(CST_ENTERING_AGE, dt("ENTERING_AGE").ToString, dt("ENTERING_MONTH_AGE").ToString))
                        Else
                            w_str &= getStrData(CST_ENTERING_AGE_DAY, dt("ENTERING_DAY_AGE").ToString)
                        End If


                    End If


                    w_str &= getStrData(CST_SEVERE_DIV_NM, dt("SEVERE_DIV_NM").ToString)


                    addDetail(row.DETAILS, w_str, 0, False)

                    w_str &= getStrData(CST_OUT_METHOD_RNM, dt("OUT_METHOD_RNM").ToString)

                    ' The leaving block mirrors the arrival block. The days in the room are added
                    ' only inside it, so they are not printed without a leaving date.
                    If Not String.IsNullOrEmpty(dt("LEAVING_DT").ToString) Then
                        w_str &= getStrData(Nothing, String.Format(CST_LEAVING_DT, dt("LEAVING_DT").ToString, dt("LEAVING_TIME").ToString))

                        If (Not IsDBNull(dt("LEAVING_AGE")) AndAlso dt("LEAVING_AGE") <> 0) OrElse _
                           (Not IsDBNull(dt("LEAVING_MONTH_AGE")) AndAlso dt("LEAVING_MONTH_AGE") <> 0) Then
                            w_str &= getStrData(Nothing, String.Format(CST_LEAVING_AGE, dt("LEAVING_AGE").ToString, dt("LEAVING_MONTH_AGE").ToString))
                        Else
                            w_str &= getStrData(CST_LEAVING_AGE_DAY, dt("LEAVING_DAY_AGE").ToString)
                        End If

                        w_str &= getStrData(CST_IN_ROOM_DAYS, dt("IN_ROOM_DAYS").ToString)

                    End If

                    ' The required time is appended whether or not a leaving date exists.
                    w_str &= getStrData("所要時間[{0}]", dt("MED_REQUIRED_TIME").ToString)

                    addDetail(row.DETAILS, w_str, 2, True)

                Next

                setDetailData(db, row)

            End Using

        Catch ex As Exception

            Throw

        Finally

            If row IsNot Nothing Then
                row = Nothing
            End If

        End Try

    End Sub


    ''' <summary>　明細データ編集（補足項目１情報）</summary>
    ''' <param name="db">DBオブジェクト</param>
    Private Sub setDetail_Asst1(ByVal db As clsDB)

        logEx(logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setDetail_Asst1", "診療情報管理", CST_LOG_CLASS, "明細データ編集（補足項目１情報）START")


        Dim row As datMRP050R110 = Nothing
        Dim w_str As String = Nothing
        Dim num As Integer = 0

        Try

            Using mstDt As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_ASST1)

                Using dtmDt As DataTable = getMstData(db, ENUM_DPC_DETAIL_SQL.UPD_ASST1, True)

                    Dim dt As DataRow = Nothing

                    For Each dt In mstDt.Rows

                        ' This section has no grouping: every detail row gets a fresh row, a title
                        ' and its own setDetailData call at the end of the loop body.
                        InitDetail(row, dt, ENUM_DPC_DETAIL_SQL.UPD_ASST1)

                        addDetail(row.DETAILS, CST_TITLE_ASST1, 0, True)

                        num = 0
                        Dim dr As DataRow

                        ' Walks every item definition from the master table. The detail column
                        ' read for each item is named from its ITEM_CD, e.g. ITEM_CD 3 reads
                        ' ASST_ITM_NM3, so a code with no matching column makes the DataRow
                        ' indexer throw.
                        For Each dr In dtmDt.Rows

                            ' Group code and item name are passed through getByteStr with widths
                            ' 16 and 26, and each item is followed by a full-width space.
                            w_str &= String.Format(CST_ASST1, _
                                               getByteStr(dr("GRP_CD").ToString, 16, False, False), _
                                               getByteStr(dr("ITEM_NM").ToString, 26, False, False), _
                                               dt(String.Format("ASST_ITM_NM{0}", dr("ITEM_CD").ToString).ToString)) _
                               & "　"


                            num = num + 1

                            ' Items are printed two per line. With five definitions, lines are
                            ' added after items 2 and 4, and item 5 is left for the check below.
                            If num >= 2 Then
                                addDetail(row.DETAILS, w_str, 2, False)
                                num = 0
                            End If


                        Next

                        ' Adds the unpaired last item when the count of definitions is odd; with
                        ' an even count, num is already 0 and nothing is added twice.
                        If num > 0 Then
                            addDetail(row.DETAILS, w_str, 2, False)
                        End If

                        ' Each detail row is stored on its own, right after its lines are built.
                        setDetailData(db, row)

                    Next

                End Using

            End Using

        Catch ex As Exception

            Throw

        Finally

            If row IsNot Nothing Then
                row = Nothing
            End If

        End Try

    End Sub

    ''' <summary>　明細データ編集（補足項目２情報）</summary>
    ''' <param name="db">DBオブジェクト</param>
    Private Sub setDetail_Asst2(ByVal db As clsDB)

        logEx(logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setDetail_Asst2", "診療情報管理", CST_LOG_CLASS, "明細データ編集（補足項目２情報）START")


        Dim row As datMRP050R110 = Nothing
        Dim w_str As String = Nothing
        Dim drs() As DataRow = Nothing
        Dim w_CodeNM As String = Nothing
        Dim num As Integer = 0

        Try

            Using mstDt As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_ASST2)

                Using dtm1Dt As DataTable = getMstData(db, ENUM_DPC_DETAIL_SQL.UPD_ASST2, True)
                    Using dtm2Dt As DataTable = getMstData(db, ENUM_DPC_DETAIL_SQL.UPD_ASST2, False)


                        Dim dt As DataRow = Nothing

                        For Each dt In mstDt.Rows

                            InitDetail(row, dt, ENUM_DPC_DETAIL_SQL.UPD_ASST2)

                            addDetail(row.DETAILS, CST_TITLE_ASST2, 0, True)

                            num = 0
                            Dim dr As DataRow

                            ' Walks the item definitions from the first master query. SPT_FIELD_NM
                            ' names the detail column that holds each item's value.
                            For Each dr In dtm1Dt.Rows

                                ' Items with no value are skipped before num is incremented, so
                                ' only printed items count toward the two-per-line pairing.
                                If String.IsNullOrEmpty(dt(dr("SPT_FIELD_NM").ToString).ToString) Then Continue For


                                Select Case dr("ITEM_TYPE")
                                    Case Enum_Asst2Type.cmb_type
                                        ' For combo items, the stored value is a code. The second
                                        ' master table is filtered on ITEM_CD and that code.
                                        drs = dtm2Dt.Select(String.Format("ITEM_CD = '{0}' AND CNT_CD = '{1}'", dr("ITEM_CD").ToString, dt(dr("SPT_FIELD_NM").ToString).ToString))
                                        If drs IsNot Nothing AndAlso drs.Length > 0 Then
                                            ' The display name is the third column of the first
                                            ' matching row; if nothing matches, w_CodeNM is
                                            ' Nothing and the item still prints with its label.
                                            w_CodeNM = drs(0)(2).ToString
                                        Else
                                            w_CodeNM = Nothing
                                        End If

                                    Case Else
                                        ' Other item types print the stored value as it is.
                                        w_CodeNM = dt(dr("SPT_FIELD_NM").ToString).ToString
                                End Select

                                ' Label and value pass through getByteStr with widths 20 and 24,
                                ' giving "label[value]" followed by a full-width space.
                                w_str &= String.Format("{0}[{1}]", _
                                                   getByteStr(dr("ITEM_NM").ToString, 20, False, False), _
                                                   getByteStr(w_CodeNM, 24, False, False)) _
                                   & "　"


                                num = num + 1

                                If num >= 2 Then
                                    addDetail(row.DETAILS, w_str, 2, False)
                                    num = 0
                                End If


                            Next

                            ' Adds the final single item when an odd number of items were printed
                            ' for this row.
                            If num > 0 Then
                                addDetail(row.DETAILS, w_str, 2, False)
                            End If

                            setDetailData(db, row)

                        Next

                    End Using
                End Using
            End Using

        Catch ex As Exception

            Throw

        Finally
            If drs IsNot Nothing Then
                drs = Nothing
            End If
            If row IsNot Nothing Then
                row = Nothing
            End If

        End Try

    End Sub

    ''' <summary>　明細データ編集（監査情報）</summary>
    ''' <param name="db">DBオブジェクト</param>
    Private Sub setDetail_Inspect(ByVal db As clsDB)

        logEx(logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setDetail_Inspect", "診療情報管理", CST_LOG_CLASS, "明細データ編集（監査情報）START")


        Dim row As datMRP050R110 = Nothing
        Dim w_str As String = Nothing


        Try

            Using mstDt As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_INSPECT)

                Using dtm_wk1Dt As DataTable = getMstData(db, ENUM_DPC_DETAIL_SQL.UPD_INSPECT, True)

                    Using dtm_DT As DataTable = getMstData(db, ENUM_DPC_DETAIL_SQL.UPD_INSPECT, False)

                        Dim dt As DataRow = Nothing

                        For Each dt In mstDt.Rows

                            InitDetail(row, dt, ENUM_DPC_DETAIL_SQL.UPD_INSPECT)

                            addDetail(row.DETAILS, CST_TITLE_INSPECT, 0, True)


                            ' The three inspection dates pass through getByteStr with width 10
                            ' each, then fill the CST_INSPECT_DT pattern as one item.
                            w_str &= getStrData(Nothing, String.Format(CST_INSPECT_DT, getByteStr(dt("INSPECT1_DT").ToString, 10, False, False), getByteStr(dt("INSPECT2_DT").ToString, 10, False, False), getByteStr(dt("INSPECT3_DT").ToString, 10, False, False)))
                            w_str &= getStrData(CST_FINISHING, dt("FINISHING_FLG_NM").ToString)
                            w_str &= getStrData(CST_FINISHING_DT, dt("INSPECT_FINISHING_DT").ToString)
                            w_str &= getStrData(CST_AUDITOR, dt("STAFF_NM").ToString)


                            ' The header line ends with the completion flag, the completion date
                            ' and the staff name; any of these that are empty are left out.
                            addDetail(row.DETAILS, w_str, 2, True)

                            '３行目
                            Dim dr As DataRow
                            Dim i As Integer

                            ' Builds one line per inspection definition: "[group][item]", with
                            ' getByteStr widths 12 and 20, followed by three result slots and an
                            ' optional doctor item.
                            For Each dr In dtm_wk1Dt.Rows

                                w_str &= String.Format("[{0}][{1}]", _
                                                    getByteStr(dr("GRP_NM").ToString, 12, False, False), _
                                                    getByteStr(dr("ITEM_NM").ToString, 20, False, False))

                                ' Slot i is filled from column INSPECT{INSPECT_CD}_{i}_NM only
                                ' while i does not exceed CHKCOUNT. For example, CHKCOUNT 2 with
                                ' INSPECT_CD A reads INSPECT_A_1_NM and INSPECT_A_2_NM, and leaves
                                ' the third slot blank.
                                For i = 1 To 3


                                    If dr("CHKCOUNT") >= i Then
                                        ' With no leading space and a default size of 2, an empty
                                        ' result still prints as "[" plus two spaces plus "]".
                                        ' That is four characters, matching the four spaces used
                                        ' for slots beyond CHKCOUNT.
                                        w_str &= getStrData("[{0}]", dt(String.Format("INSPECT{0}_{1}_NM", _
                                                                          dr("INSPECT_CD").ToString, _
                                                                          i)).ToString, ENUM_SPACE_SIZE.NONE, 2)
                                    Else
                                        ' Blank filler for slots beyond CHKCOUNT, four characters
                                        ' wide.
                                        w_str &= Space(4)
                                    End If


                                Next

                                ' The doctor item is added only when the definition has a
                                ' DOCTOR_NM label. Its value comes from clsMRPCOMMON.getDtItem,
                                ' looked up in the second master table with the code in
                                ' DOCTOR{INSPECT_CD}_CD.
                                If Not String.IsNullOrEmpty(dr("DOCTOR_NM").ToString) Then
                                    w_str &= String.Format("[{0}][{1}]", _
                                                           dr("DOCTOR_NM").ToString, _
                                                           clsMRPCOMMON.getDtItem(dtm_DT, dt(String.Format("DOCTOR{0}_CD", dr("INSPECT_CD").ToString).ToString)))

                                End If


                                addDetail(row.DETAILS, w_str, 2, True)

                            Next

                            ' Each detail row is stored once, after all of its definition lines
                            ' have been added.
                            setDetailData(db, row)

                        Next

                    End Using

                End Using

            End Using

        Catch ex As Exception

            Throw

        Finally

            If row IsNot Nothing Then
                row = Nothing
            End If

        End Try

    End Sub

    ''' <summary>　郵便番号変換　000-0000</summary>
    ''' <param name="ZipCd">郵便番号</param>
    Private Function cnvZipCd(ByVal ZipCd As String) As String

        logEx(logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "cnvZipCd", "診療情報管理", CST_LOG_CLASS, "郵便番号変換 START")

        Try


            ' A hyphen is inserted only when the code is longer than three characters and has none
            ' yet. For example, "1234567" becomes "123-4567", while "12" and "123-4567" are
            ' returned unchanged.
            If Not String.IsNullOrEmpty(ZipCd.ToString) AndAlso _
               ZipCd.Length > 3 AndAlso Not ZipCd.Contains("-") Then

                ' The first three characters, a hyphen, then everything after them; the total
                ' length is not checked.
                Return ZipCd.Substring(0, 3) & "-" & ZipCd.Substring(3)


            End If

            Return ZipCd


        Catch ex As Exception

            Throw

        End Try


    End Function


    ''' <summary>　明細データ編集文字列取得</summary>
    Private Function getStrData(ByVal pFormat As String, ByVal pData As String, Optional ByVal pForeSize As ENUM_SPACE_SIZE = ENUM_SPACE_SIZE.WIDE, Optional ByVal pDefSize As Integer = 0) As String

        logEx(logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getStrData", "診療情報管理", CST_LOG_CLASS, "明細文字編集 START")

        Dim strRet As String = Nothing

        Try

            ' An empty format falls back to "{0}", so callers can pass Nothing and get the bare
            ' value.
            If String.IsNullOrEmpty(pFormat) Then pFormat = "{0}"

            ' With an empty value and no default size, strRet stays Nothing and the caller's &=
            ' appends nothing. With a default size, the pattern is filled with that many spaces,
            ' e.g. "[{0}]" with 2 gives "[" plus two spaces plus "]".
            If String.IsNullOrEmpty(pData) Then
                If pDefSize > 0 Then
                    strRet = String.Format(pFormat, Space(pDefSize))
                End If
            Else
                ' Non-empty data is placed into the pattern, e.g. "備考[{0}]" with "abc" gives
                ' "備考[abc]".
                strRet = String.Format(pFormat, pData)
            End If

            ' The separator is added only to non-empty results, so omitted items leave no stray
            ' spaces. The default WIDE gives a full-width space, HALF gives one ASCII space, and
            ' NONE adds nothing.
            If Not String.IsNullOrEmpty(strRet) Then
                Select Case pForeSize
                    Case ENUM_SPACE_SIZE.HALF
                        strRet = Space(1) & strRet
                    Case ENUM_SPACE_SIZE.WIDE
                        strRet = "　" & strRet
                End Select
            End If

            ' Returns Nothing when the item was left out; every caller in this class appends the
            ' result with &=.
            Return strRet

        Catch ex As Exception

            Throw

        End Try

    End Function


End Class
