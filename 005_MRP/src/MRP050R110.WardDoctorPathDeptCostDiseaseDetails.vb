' Builds the text lines of six detail sections (ward, doctor, clinical path, consulted
' departments, medical costs and diseases) and stores the result for each record through
' setDetailData. Every section runs one query through getDetailData and keeps one datMRP050R110
' object per key of PATIENT_NO, HSP_HISTORY_NO and CH_NO, prepared by InitDetail. Text is built up
' in a local strMsg buffer and appended to the object's DETAILS with addDetail. The ward, doctor,
' path and disease sections group rows that share a key with a control break, which saves the
' previous object before starting the next. The department and cost sections give each detail row
' its own object and spread its columns out against a master table from getMstData.
Partial Public Class MRP050R110
    Inherits MRP050R000

#Region "コンスト項目"
    ''' <summary>
    ''' Format for cost amounts: thousands separators and no decimals, so 1234567 prints as
    ''' "1,234,567", 0 as "0" and -1500 as "-1,500".
    ''' </summary>
    Private Const CST_FORMAT_NUMBER As String = "{0:#,##0}"

#End Region

#Region "明細データ編集（病棟情報）"
    ''' <summary>
    ''' 明細データ編集（病棟情報）
    ''' </summary>
    ''' <param name="db">[in]DB接クラス</param>
    Private Sub setDetail_Ward(ByVal db As TELREMEX.clsDB)

        ' Ward entries are grouped three to an output line. A break fires on any change of
        ' PATIENT_NO, HSP_HISTORY_NO or CH_NO, so the query result must arrive in key order; rows
        ' of one key that are split apart by another key would be saved as separate objects.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "setDetail_Ward", "診療情報管理", CST_LOG_CLASS, "明細データ編集（病棟情報）START")

        Dim strMsg As String                            'メッセージ.
        ' Counts the entries in the current strMsg group and is reset whenever the group is handed
        ' to addDetail.
        Dim intMsgLine As Integer                      'メッセージの行数.
        ' Output object for the current key: built by InitDetail, filled through its DETAILS, and
        ' saved by setDetailData before the next break replaces it.
        Dim datOneMRP050R110 As datMRP050R110 = Nothing 'DPC出力用データクラス.

        strMsg = Nothing
        ' Before the first row the object comes from InitDetail with no row. When the first row's
        ' keys differ from it, the break passes that initial object to addDetail and setDetailData
        ' before the first real object is built.
        intMsgLine = 0

        Try

            'SQL実行、データテーブル取得.
            Using dtTarget As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_WARD)

                'DPC出力用データクラス初期化.
                InitDetail(datOneMRP050R110, Nothing, ENUM_DPC_DETAIL_SQL.UPD_WARD)

                '読込データ分、繰り返し.
                For Each drTarget As DataRow In dtTarget.Rows

                    'ブレイク時(ｷｰ項目の変化時).
                    If drTarget("PATIENT_NO") <> datOneMRP050R110.PATIENT_NO OrElse _
                       drTarget("HSP_HISTORY_NO") <> datOneMRP050R110.HSP_HISTORY_NO OrElse _
                       drTarget("CH_NO") <> datOneMRP050R110.CH_NO Then

                        'バッファデータを編集.
                        addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)

                        'データベース編集
                        setDetailData(db, datOneMRP050R110)

                        'DPC出力用データクラス初期化.
                        InitDetail(datOneMRP050R110, drTarget, ENUM_DPC_DETAIL_SQL.UPD_WARD)
                        ' Each new key's DETAILS starts with the section title, passed with 0 as
                        ' the third argument. The ward entries that follow use 2.
                        addDetail(datOneMRP050R110.DETAILS, CST_TITLE_WARD, 0, True)
                        ' The counter restarts with the new key because the break has already
                        ' handed the previous key's partial group to addDetail, whatever its count
                        ' was.
                        intMsgLine = 0

                    End If

                    '編集
                    strMsg &= String.Format(CST_WARD, _
                            getByteStr(drTarget("MAIN_WARD_FLG_NM").ToString(), 2, False, False), _
                            getByteStr(drTarget("WARD_RNM").ToString(), 6, False, False), _
                            drTarget("WARD_START_DT").ToString(), _
                            drTarget("WARD_END_DT").ToString())

                    ' Example: a key with seven ward rows gets a line after the third and the
                    ' sixth row. The seventh entry waits in strMsg until the next break, or the
                    ' check after the loop, passes it on.
                    intMsgLine += 1
                    If intMsgLine >= 3 Then

                        'バッファデータを編集.
                        addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)
                        ' strMsg is never cleared in this method, so what the buffer holds for the
                        ' next group depends on addDetail.
                        intMsgLine = 0

                    End If

                Next

                '最後のデータを登録.
                If intMsgLine > 0 Then
                    'バッファデータを編集.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)
                End If

                'データベース編集
                setDetailData(db, datOneMRP050R110)

            End Using

        Catch Exception As Exception
            ' A bare Throw rethrows the same exception with its original stack trace, so callers
            ' see a failure from getDetailData, addDetail or setDetailData unchanged.
            Throw

        Finally
            ' Only the local reference is dropped here. The DataTable has already been disposed by
            ' the Using block, whether the loop finished or threw.
            datOneMRP050R110 = Nothing
        End Try
    End Sub
#End Region

#Region "明細データ編集（医師情報）"
    ''' <summary>
    ''' 明細データ編集（医師情報）
    ''' </summary>
    ''' <param name="db">[in]DB接クラス</param>
    Private Sub setDetail_Doctor(ByVal db As TELREMEX.clsDB)

        ' Uses the same key break and three-entries-per-line grouping as the ward section, with
        ' the doctor query and title. Each entry shows the main-doctor flag name, the doctor
        ' division and the staff name at the widths 2, 10 and 16 passed to getByteStr.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "setDetail_Doctor", "診療情報管理", CST_LOG_CLASS, "明細データ編集（医師情報）START")

        Dim strMsg As String                            'メッセージ.
        Dim intMsgLine As Integer                      'メッセージの行数.
        Dim datOneMRP050R110 As datMRP050R110 = Nothing 'DPC出力用データクラス.

        strMsg = Nothing
        intMsgLine = 0

        Try

            'SQL実行、データテーブル取得.
            Using dtTarget As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_DOCTOR)

                'DPC出力用データクラス初期化.
                InitDetail(datOneMRP050R110, Nothing, ENUM_DPC_DETAIL_SQL.UPD_DOCTOR)

                '読込データ分、繰り返し.
                For Each drTarget As DataRow In dtTarget.Rows

                    'ブレイク時(ｷｰ項目の変化時).
                    If drTarget("PATIENT_NO") <> datOneMRP050R110.PATIENT_NO OrElse _
                       drTarget("HSP_HISTORY_NO") <> datOneMRP050R110.HSP_HISTORY_NO OrElse _
                       drTarget("CH_NO") <> datOneMRP050R110.CH_NO Then

                        'バッファデータを編集.
                        addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)

                        'データベース編集
                        setDetailData(db, datOneMRP050R110)

                        'DPC出力用データクラス初期化.
                        InitDetail(datOneMRP050R110, drTarget, ENUM_DPC_DETAIL_SQL.UPD_DOCTOR)
                        ' The title starts the new key's DETAILS before any doctor entry is
                        ' appended.
                        addDetail(datOneMRP050R110.DETAILS, CST_TITLE_DOCTOR, 0, True)
                        intMsgLine = 0

                    End If

                    '編集
                    strMsg &= String.Format(CST_DOCTOR, _
                            getByteStr(drTarget("MAIN_DOCTOR_FLG_NM").ToString(), 2, False, False), _
                            getByteStr(drTarget("DOCTOR_DIV_NM").ToString(), 10, False, False), _
                            getByteStr(drTarget("STAFF_NM").ToString(), 16, False, False))

                    intMsgLine += 1
                    ' A key with exactly three doctors is flushed here and leaves the counter at
                    ' 0, so the check after the loop adds nothing. A later break, though, still
                    ' passes strMsg to addDetail whatever the count.
                    If intMsgLine >= 3 Then

                        'バッファデータを編集.
                        addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)
                        intMsgLine = 0

                    End If

                Next

                '最後のデータを登録.
                If intMsgLine > 0 Then
                    'バッファデータを編集.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)
                End If

                'データベース編集
                setDetailData(db, datOneMRP050R110)

            End Using

        Catch Exception As Exception
            Throw

        Finally
            datOneMRP050R110 = Nothing
        End Try
    End Sub
#End Region

#Region "明細データ編集（パス情報）"
    ''' <summary>
    ''' 明細データ編集（パス情報）
    ''' </summary>
    ''' <param name="db">[in]DB接クラス</param>
    Private Sub setDetail_Path(ByVal db As TELREMEX.clsDB)

        ' Each path row writes its own lines at once, so the break saves the previous object
        ' without first flushing strMsg, unlike the ward and doctor sections. The key columns go
        ' through ToString before the comparison, so a DBNull key compares as an empty string.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "setDetail_Path", "診療情報管理", CST_LOG_CLASS, "明細データ編集（パス情報）START")

        Dim strMsg As String                            'メッセージ.
        Dim datOneMRP050R110 As datMRP050R110 = Nothing 'DPC出力用データクラス.
        Dim strTmp As String
        Dim intCnt As Integer

        strMsg = Nothing
        strTmp = Nothing

        Try

            'SQL実行、データテーブル取得.
            Using dtTarget As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_PATH)

                'DPC出力用データクラス初期化.
                InitDetail(datOneMRP050R110, Nothing, ENUM_DPC_DETAIL_SQL.UPD_PATH)

                '読込データ分、繰り返し.
                For Each drTarget As DataRow In dtTarget.Rows

                    'ブレイク時(ｷｰ項目の変化時).
                    If drTarget("PATIENT_NO").ToString <> datOneMRP050R110.PATIENT_NO OrElse _
                       drTarget("HSP_HISTORY_NO").ToString <> datOneMRP050R110.HSP_HISTORY_NO OrElse _
                       drTarget("CH_NO").ToString <> datOneMRP050R110.CH_NO Then

                        'データベース編集
                        setDetailData(db, datOneMRP050R110)

                        'DPC出力用データクラス初期化.
                        InitDetail(datOneMRP050R110, drTarget, ENUM_DPC_DETAIL_SQL.UPD_PATH)
                        ' The title is the first entry of every key's DETAILS, followed by the
                        ' lines of each path row under that key.
                        addDetail(datOneMRP050R110.DETAILS, CST_TITLE_PATH, 0, True)

                    End If

                    'パス情報
                    strMsg &= getStrData(Nothing, _
                                         String.Format("[{0}][{1}]", getByteStr(drTarget("PATH_CD").ToString(), 10, False, False), _
                                                                     drTarget("PATH_NM").ToString()), _
                                         ENUM_SPACE_SIZE.WIDE, 0)

                    ' The code-and-name line uses 2 as the third argument; every later line of the
                    ' same path uses 14.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)

                    'パス通用期間
                    If Not String.IsNullOrEmpty(drTarget("START_DT").ToString()) OrElse Not String.IsNullOrEmpty(drTarget("END_DT").ToString()) Then
                        ' The date range is written only when at least one of START_DT and END_DT
                        ' is present, and it is prefixed by an ideographic space (U+3000). With
                        ' both dates empty, the instructing doctor follows with no date text.
                        strMsg &= ChrW(&H3000) & String.Format(CST_PATH_DT, drTarget("START_DT").ToString(), drTarget("END_DT").ToString())
                    End If

                    '指示医
                    strMsg &= getStrData(CST_PATH_DOCTOR, drTarget("STAFF_NM").ToString(), ENUM_SPACE_SIZE.WIDE, 0)
                    ' Line holding the optional date range and the instructing doctor's name.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 14, True)

                    'バリアンス日
                    strMsg &= getStrData(CST_VARIANCE_DAY, drTarget("VARIANCE_DAY").ToString(), ENUM_SPACE_SIZE.WIDE, 0)

                    'バリアンス内容
                    strMsg &= getStrData(CST_VARIANCE, _
                                         getStrData("[{0}]", drTarget("VARIANCE_CHK_NM").ToString(), ENUM_SPACE_SIZE.NONE, 0) & _
                                         getStrData("[{0}]", drTarget("VARIANCE_TYPE_NM").ToString(), ENUM_SPACE_SIZE.NONE, 0), _
                                         ENUM_SPACE_SIZE.WIDE, 0)

                    ' The variance content joins the check name and the type name, each in its own
                    ' brackets, under one CST_VARIANCE label, on the same line as the variance
                    ' day.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 14, True)

                    'バリアンス理由
                    strTmp = Nothing
                    ' REASON_NM1 through REASON_NM4 are read by composed column names, so the
                    ' query must return all four columns or the DataRow indexer throws an
                    ' ArgumentException. Each reason is bracketed on its own, and the four are
                    ' joined before the label is applied.
                    For intCnt = 1 To 4
                        strTmp &= getStrData("[{0}]", drTarget(String.Format("REASON_NM{0}", intCnt)).ToString(), ENUM_SPACE_SIZE.NONE, 0)
                    Next
                    strMsg &= getStrData(CST_VARIANCE_REASON, strTmp, ENUM_SPACE_SIZE.WIDE, 0)
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 14, True)

                    'コメント
                    strMsg &= getStrData("コメント[{0}]", drTarget("REMARKS").ToString(), ENUM_SPACE_SIZE.WIDE, 0)
                    ' The comment line closes each path row. A key with two paths therefore gets
                    ' the title followed by two groups of five addDetail calls.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 14, True)

                Next

                'データベース編集
                setDetailData(db, datOneMRP050R110)

            End Using

        Catch Exception As Exception
            Throw

        Finally
            datOneMRP050R110 = Nothing
        End Try
    End Sub
#End Region

#Region "明細データ編集（対診科情報）"
    ''' <summary>
    ''' 明細データ編集（対診科情報）
    ''' </summary>
    ''' <param name="db">[in]DB接クラス</param>
    Private Sub setDetail_OtherDept(ByVal db As TELREMEX.clsDB)

        ' Each detail row gets its own object here: InitDetail and setDetailData run once per row,
        ' with no key comparison. The row carries one column per department, named OTHER_DEPT_NM
        ' followed by the master's OTHER_DEPT_CD, so the master table decides both which columns
        ' are read and in what order.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "setDetail_OtherDept", "診療情報管理", CST_LOG_CLASS, "明細データ編集（対診科情報）START")

        Dim strMsg As String                            'メッセージ.
        Dim intMsgLine As Integer                      'メッセージの行数.
        Dim datOneMRP050R110 As datMRP050R110 = Nothing 'DPC出力用データクラス.

        strMsg = Nothing
        intMsgLine = 0

        Try

            'SQL実行、データテーブル取得.
            Using dtTarget As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_OTHER_DEPT)

                ' The master rows are loaded once, before the loop, and reused for every detail
                ' row.
                Using dtMstTarget As DataTable = getMstData(db, ENUM_DPC_DETAIL_SQL.UPD_OTHER_DEPT, True)

                    '読込データ分、繰り返し.
                    For Each drTarget As DataRow In dtTarget.Rows

                        'DPC出力用データクラス初期化.
                        InitDetail(datOneMRP050R110, drTarget, ENUM_DPC_DETAIL_SQL.UPD_OTHER_DEPT)
                        addDetail(datOneMRP050R110.DETAILS, CST_TITLE_OTHER_DEPT, 0, True)
                        ' The counter is reset for each detail row, because every row starts a new
                        ' object and title.
                        intMsgLine = 0

                        'マスタデータ設定.
                        For Each drMstTarget As DataRow In dtMstTarget.Rows

                            'データ設定
                            strMsg &= ChrW(&H3000) & _
                                      String.Format(CST_OTHER_DEPT, _
                                                    drTarget(String.Format("OTHER_DEPT_NM{0}", drMstTarget("OTHER_DEPT_CD").ToString())).ToString(), _
                                                    getByteStr(drMstTarget("OTHER_DEPT_NM").ToString(), 10, False, False))
                            ' For a master code of 3, the value comes from column OTHER_DEPT_NM3
                            ' of the detail row and is paired with the master's department name. A
                            ' code with no matching column makes the indexer throw.
                            intMsgLine += 1

                            ' Six entries go on each line here. With 14 master departments, lines
                            ' are flushed after the 6th and the 12th entry, and the last 2 go out
                            ' through the check after the loop.
                            If intMsgLine >= 6 Then
                                'バッファデータを編集.
                                addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)
                                intMsgLine = 0
                            End If

                        Next

                        '最後のデータを登録.
                        If intMsgLine > 0 Then
                            'バッファデータを編集.
                            addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)
                        End If

                        'データベース編集
                        setDetailData(db, datOneMRP050R110)

                    Next

                End Using

            End Using

        Catch Exception As Exception
            Throw

        Finally
            datOneMRP050R110 = Nothing
        End Try
    End Sub
#End Region

#Region "明細データ編集（医療費情報）"
    ''' <summary>
    ''' 明細データ編集（医療費情報）
    ''' </summary>
    ''' <param name="db">[in]DB接クラス</param>
    Private Sub setDetail_MedCost(ByVal db As TELREMEX.clsDB)

        ' Same per-row structure as the consulted-department section, but it spreads out MED_COST
        ' columns by the master's MED_COST_CD and puts three amounts on each line.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "setDetail_MedCost", "診療情報管理", CST_LOG_CLASS, "明細データ編集（医療費情報）START")

        Dim strMsg As String                            'メッセージ.
        Dim intMsgLine As Integer                      'メッセージの行数.
        Dim datOneMRP050R110 As datMRP050R110 = Nothing 'DPC出力用データクラス.

        strMsg = Nothing
        intMsgLine = 0

        Try

            'SQL実行、データテーブル取得.
            Using dtTarget As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_MED_COST)

                ' The cost master is loaded once and drives the columns read from every detail
                ' row.
                Using dtMstTarget As DataTable = getMstData(db, ENUM_DPC_DETAIL_SQL.UPD_MED_COST, True)

                    '読込データ分、繰り返し.
                    For Each drTarget As DataRow In dtTarget.Rows

                        'DPC出力用データクラス初期化.
                        InitDetail(datOneMRP050R110, drTarget, ENUM_DPC_DETAIL_SQL.UPD_MED_COST)
                        addDetail(datOneMRP050R110.DETAILS, CST_TITLE_MED_COST, 0, True)
                        intMsgLine = 0

                        'マスタデータ設定.
                        For Each drMstTarget As DataRow In dtMstTarget.Rows

                            'データ設定
                            strMsg &= ChrW(&H3000) & _
                                      String.Format("[{0} {1}]", _
                                                    getByteStr(drMstTarget("MED_COST_NM").ToString(), 14, False, False), _
                                                    getByteStr(String.Format(CST_FORMAT_NUMBER, drTarget(String.Format("MED_COST{0}", drMstTarget("MED_COST_CD").ToString()))), 11, True, False))
                            ' Each entry pairs the master cost name with the value of column
                            ' MED_COST plus the code, formatted with CST_FORMAT_NUMBER. For code
                            ' 05 and a value of 23400, the entry reads column MED_COST05 and shows
                            ' "23,400" beside the name. True is passed as getByteStr's third
                            ' argument here, unlike for the name.
                            intMsgLine += 1

                            ' Three amounts per line, so eight master costs give lines after the
                            ' 3rd and 6th entries and a final line of two from the check after the
                            ' loop.
                            If intMsgLine >= 3 Then
                                'バッファデータを編集.
                                addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)
                                intMsgLine = 0
                            End If

                        Next

                        '最後のデータを登録.
                        If intMsgLine > 0 Then
                            'バッファデータを編集.
                            addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)
                        End If

                        'データベース編集
                        setDetailData(db, datOneMRP050R110)

                    Next

                End Using

            End Using

        Catch Exception As Exception
            Throw

        Finally
            datOneMRP050R110 = Nothing
        End Try
    End Sub
#End Region

#Region "明細データ編集（病名情報）"
    ''' <summary>
    ''' 明細データ編集（病名情報）
    ''' </summary>
    ''' <param name="db">[in]DB接クラス</param>
    Private Sub setDetail_Disease(ByVal db As TELREMEX.clsDB)

        ' Uses the same key break as the ward section, but each disease row writes its own lines,
        ' so the break needs no flush and the last key is saved by the call after the loop. A row
        ' gives between five and eight lines, depending on which optional codes are filled. The
        ' first line shows ICD10_CD when it is filled and otherwise ICD9_CD in the same bracketed
        ' slot.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "setDetail_Disease", "診療情報管理", CST_LOG_CLASS, "明細データ編集（病名情報）START")

        Dim strMsg As String                            'メッセージ.
        Dim datOneMRP050R110 As datMRP050R110 = Nothing 'DPC出力用データクラス.

        strMsg = Nothing

        Try

            'SQL実行、データテーブル取得.
            Using dtTarget As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_DISEASE)

                'DPC出力用データクラス初期化.
                InitDetail(datOneMRP050R110, Nothing, ENUM_DPC_DETAIL_SQL.UPD_DISEASE)

                '読込データ分、繰り返し.
                For Each drTarget As DataRow In dtTarget.Rows

                    'ブレイク時(ｷｰ項目の変化時).
                    If drTarget("PATIENT_NO") <> datOneMRP050R110.PATIENT_NO OrElse _
                       drTarget("HSP_HISTORY_NO") <> datOneMRP050R110.HSP_HISTORY_NO OrElse _
                       drTarget("CH_NO") <> datOneMRP050R110.CH_NO Then

                        'データベース編集
                        setDetailData(db, datOneMRP050R110)

                        'DPC出力用データクラス初期化.
                        InitDetail(datOneMRP050R110, drTarget, ENUM_DPC_DETAIL_SQL.UPD_DISEASE)
                        ' The title is written once per key, before that key's first disease.
                        addDetail(datOneMRP050R110.DETAILS, CST_TITLE_DISEASE, 0, True)

                    End If

                    '１行目の編集(病名(対応表参照)
                    '3、病名分類

                    strMsg &= getStrData("[{0}]", _
                            getByteStr(drTarget("DISEASE_DIV_RNM").ToString(), 6, False, False), ENUM_SPACE_SIZE.HALF, 0)


                    'DPC　ICD(10)、(9)
                    If Not String.IsNullOrEmpty(drTarget("ICD10_CD").ToString()) Then
                        '4、ICD(10)
                        strMsg &= getStrData("[{0}]", _
                                                 getByteStr(drTarget("ICD10_CD").ToString(), 7, False, False), _
                                                 ENUM_SPACE_SIZE.HALF, 0)
                    Else
                        '4、ICD(9)
                        strMsg &= getStrData("[{0}]", _
                                                 getByteStr(drTarget("ICD9_CD").ToString(), 7, False, False), _
                                                 ENUM_SPACE_SIZE.HALF, 0)
                    End If

                    '5、病名
                    strMsg &= getStrData("[{0}]", _
                                             getByteStr(drTarget("DISEASE").ToString(), 48, False, False), _
                                             ENUM_SPACE_SIZE.HALF, 0)
                    '6、転帰
                    strMsg &= getStrData("[{0}]", _
                                             getByteStr(drTarget("DISEASE_OUTCOME_RNM").ToString(), 6, False, False), _
                                             ENUM_SPACE_SIZE.HALF, 0)
                    ' The flag is compared late-bound against CheckOn. When it is off, spaces take
                    ' the label's place so that the later flag columns keep their position.
                    Dim chk = drTarget("HSP_CHANCE_DISEASE_FLG")
                    If chk = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn Then
                        '7、入院時
                        strMsg &= CST_HSP_CHANCE_DISEASE
                    Else
                        ' The padding counts Shift_JIS bytes, not characters: a full-width
                        ' character counts 2 and an ASCII bracket 1, so a label such as "[死因]" is
                        ' replaced by 6 spaces.
                        strMsg &= Space(System.Text.Encoding.GetEncoding("Shift_Jis").GetByteCount(CST_HSP_CHANCE_DISEASE))
                    End If

                    'フラグ「1」「2」
                    Dim flg As TELREMEX.clsConst.Enum_CheckBox_Flg = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn

                    ' FLG1 is tested before FLG2, so a row with both flags on shows only
                    ' CST_DISEASE_MED_RES1. The padding when neither is on is measured from the
                    ' RES1 label.
                    If flg = drTarget("DISEASE_MED_RES_FLG1") Then

                        strMsg &= CST_DISEASE_MED_RES1
                    ElseIf flg = drTarget("DISEASE_MED_RES_FLG2") Then

                        strMsg &= CST_DISEASE_MED_RES2
                    Else

                        strMsg &= Space(System.Text.Encoding.GetEncoding("Shift_Jis").GetByteCount(CST_DISEASE_MED_RES1))

                    End If

                    'フラグ「併」「続」
                    Dim flagOn As TELREMEX.clsConst.Enum_CheckBox_Flg = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn


                    ' HSP_DISEASE_FLG takes priority over AFTER_HSP_DISEASE_FLG in the same way.
                    ' The blank width is taken from CST_HSP_DISEASE.
                    If flagOn = drTarget("HSP_DISEASE_FLG") Then

                        strMsg &= CST_HSP_DISEASE
                    ElseIf flagOn = drTarget("AFTER_HSP_DISEASE_FLG") Then

                        strMsg &= CST_AFTER_HSP_DISEASE
                    Else

                        strMsg &= Space(System.Text.Encoding.GetEncoding("Shift_Jis").GetByteCount(CST_HSP_DISEASE))

                    End If

                    Dim death = drTarget("DEATH_DISEASE_FLG")

                    '死因
                    If death = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn Then

                        ' This literal label is also the one whose Shift_JIS byte count sets the
                        ' blank width in the Else branch.
                        strMsg &= "[死因]"
                    Else

                        strMsg &= Space(System.Text.Encoding.GetEncoding("Shift_Jis").GetByteCount("[死因]"))

                    End If


                    Dim flgDirectDeathDise = drTarget("DIRECT_DEATH_DISEASE_FLG")

                    '直接死因
                    If flgDirectDeathDise = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn Then

                        ' The direct-death label is the last flag slot on the first line; when the
                        ' flag is off, its byte width is filled with spaces.
                        strMsg &= CST_DIRECT_DEATH_DISE
                    Else

                        strMsg &= Space(System.Text.Encoding.GetEncoding("Shift_Jis").GetByteCount(CST_DIRECT_DEATH_DISE))

                    End If

                    ' The first line ends here with 2 as the third argument. The following date
                    ' line uses 21.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 2, True)

                    ' The plural group code and the onset, diagnosis and end dates share one line,
                    ' each date passed to getByteStr with width 10.
                    strMsg &= getStrData(CST_PLURAL_GRP_CD, _
                                getByteStr(drTarget("PLURAL_GRP_CD").ToString(), 7, False, False), _
                                ENUM_SPACE_SIZE.WIDE, 0)

                    '13、発症日
                    strMsg &= getStrData(CST_ONSET_DT, _
                                             getByteStr(drTarget("ONSET_DT").ToString(), 10, False, False), _
                                             ENUM_SPACE_SIZE.WIDE, 0)
                    '14、診断日
                    strMsg &= getStrData(CST_DIAGNOSIS_DT, _
                                             getByteStr(drTarget("DIAGNOSIS_DT").ToString(), 10, False, False), _
                                             ENUM_SPACE_SIZE.WIDE, 0)
                    '15、終了日
                    strMsg &= getStrData(CST_END_DT, _
                                             getByteStr(drTarget("END_DT").ToString(), 10, False, False), _
                                             ENUM_SPACE_SIZE.WIDE, 0)
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 21, True)

                    '16、周産期異常コード・名称　２行目
                    If Not String.IsNullOrEmpty(drTarget("CAUSE_GRP_CD").ToString()) Then
                        ' The perinatal line is built and added only when CAUSE_GRP_CD has a
                        ' value. The code and the name are bracketed separately.
                        strMsg &= getStrData("[{0}]", _
                                             getByteStr(drTarget("CAUSE_GRP_CD").ToString(), 7, False, False), _
                                             ENUM_SPACE_SIZE.HALF, 0)
                        strMsg &= getStrData("[{0}]", _
                                            getByteStr(drTarget("CAUSE_GRP_NM").ToString(), 70, False, False), _
                                            ENUM_SPACE_SIZE.HALF, 0)
                        Dim chk1 = drTarget("DEATH_CAUSE_FLG")
                        '死因
                        If chk1 = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn Then
                            strMsg &= getStrData(Nothing, _
                                                 "[死因]", _
                                                 ENUM_SPACE_SIZE.HALF, 0)
                        Else
                            ' When DEATH_CAUSE_FLG is off, eight spaces pass through getStrData in
                            ' place of the label, rather than a width counted from it.
                            strMsg &= getStrData(Nothing, _
                                                 Space(8), _
                                                 ENUM_SPACE_SIZE.HALF, 0)

                        End If
                        addDetail(datOneMRP050R110.DETAILS, strMsg, 11, True)
                    End If

                    '17,死因分類
                    If Not String.IsNullOrEmpty(drTarget("CAUSE_4DIGS_CD").ToString()) Then
                        strMsg &= getStrData("[{0}]", _
                                             getByteStr(drTarget("CAUSE_4DIGS_CD").ToString(), 7, False, False), _
                                             ENUM_SPACE_SIZE.HALF, 0)
                        strMsg &= getStrData("[{0}]", _
                                            getByteStr(drTarget("CAUSE_4GRP_NM").ToString(), 70, False, False), _
                                            ENUM_SPACE_SIZE.HALF, 0)
                    End If
                    ' This addDetail call runs whether or not CAUSE_4DIGS_CD was filled, unlike
                    ' the perinatal line above, whose call sits inside its If.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 11, True)

                    '18、備考１、19、備考２
                    strMsg &= getStrData(CST_REMARKS1, drTarget("REMARKS1").ToString(), ENUM_SPACE_SIZE.WIDE, 0)
                    strMsg &= getStrData(CST_REMARKS2, drTarget("REMARKS2").ToString(), ENUM_SPACE_SIZE.WIDE, 0)
                    ' Both remarks go on one line with 21 as the third argument. getStrData
                    ' receives each value unshortened, with no getByteStr width.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 21, True)

                    '20、形態
                    If Not String.IsNullOrEmpty(drTarget("ICDO_FORM_CD").ToString()) Then
                        strMsg &= getStrData("[{0}]", _
                                             getByteStr(drTarget("ICDO_FORM_CD").ToString(), 7, False, False), _
                                             ENUM_SPACE_SIZE.HALF, 0)
                        strMsg &= getStrData("[{0}]", _
                                            getByteStr(drTarget("ICDO_FORM_NM").ToString(), 70, False, False), _
                                            ENUM_SPACE_SIZE.HALF, 0)
                    End If

                    '21、標本番号
                    strMsg &= getStrData(CST_SPECIMEN_NO, drTarget("SPECIMEN_NO").ToString(), ENUM_SPACE_SIZE.WIDE, 0)
                    ' The form code and name are appended only when ICDO_FORM_CD is filled. The
                    ' specimen number is appended, and this line added, in every case.
                    addDetail(datOneMRP050R110.DETAILS, strMsg, 11, True)

                    '22、形態６桁
                    If Not String.IsNullOrEmpty(drTarget("ICDO_FORM_6DIGS_CD").ToString()) Then
                        strMsg &= getStrData("[{0}]", _
                                             getByteStr(drTarget("ICDO_FORM_6DIGS_CD").ToString(), 7, False, False), _
                                             ENUM_SPACE_SIZE.HALF, 0)
                        strMsg &= getStrData("[{0}]", _
                                             getByteStr(drTarget("FORM6_NM").ToString(), 70, False, False), _
                                             ENUM_SPACE_SIZE.HALF, 0)
                        ' The six-digit form line exists only when its code is filled, so rows
                        ' without it lose a line rather than getting a blank one.
                        addDetail(datOneMRP050R110.DETAILS, strMsg, 11, True)
                    End If


                    '23、がん登録状況、24	がん登録抽出日
                    If Not String.IsNullOrEmpty(drTarget("REG_STATUS_NM").ToString()) OrElse Not String.IsNullOrEmpty(drTarget("CNR_REG_EXTRACT_DT").ToString()) Then
                        ' The registration line appears when either the status or the extract date
                        ' is present, and both labels are written even if only one value is
                        ' filled.
                        strMsg &= getStrData(CST_REG_STATUS_NM, drTarget("REG_STATUS_NM").ToString(), ENUM_SPACE_SIZE.WIDE, 0)
                        strMsg &= getStrData(CST_CNR_REG_EXTRACT_DT, getByteStr(drTarget("CNR_REG_EXTRACT_DT").ToString(), 10, False, False), ENUM_SPACE_SIZE.WIDE, 0)
                        addDetail(datOneMRP050R110.DETAILS, strMsg, 21, True)

                    End If

                Next

                'データベース編集
                setDetailData(db, datOneMRP050R110)

            End Using

        Catch Exception As Exception
            ' Rethrows unchanged. Objects already passed to setDetailData for earlier keys are not
            ' undone by this method.
            Throw

        Finally
            ' The DataTable is disposed by the Using block; only the reference to the last object
            ' is dropped here.
            datOneMRP050R110 = Nothing
        End Try
    End Sub
#End Region

End Class
