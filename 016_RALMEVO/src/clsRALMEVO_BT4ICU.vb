' Imports an emergency-care CSV file row by row into LORRIRIA_EMERGENCY, and writes one
' MTT_IMP_LOG_EMERGENCY log row for every CSV row, whether it passes or fails. runProc takes each
' row through a fixed chain. First the field count picks setV3Cls or setV4Cls, then chkCSV checks
' formats, setData checks the row against the database and works out derived values, and exeSQL
' inserts the row and updates the department-history count. When a step fails, the row is marked
' as an error and the later steps are skipped, but the loop goes on with the next row. Progress
' counts are posted to the RALMEVO010F010 form through a delegate, and the totals come back in a
' clsThread.
Imports TELREMEX
Imports BRIVIVEL
Imports RALMEVO.RALMEVO010F010
Imports RALMEVO.clsRALMEVO_LORRIRIA_CH
Imports System.Data.SqlClient
Imports RALMEVO.clsRALMEVO_BT4

''' <summary>
''' Helpers not defined here, such as dateCompare, getModCount, getDiffYearMonth, getDiffHspDays,
''' the chkCsv checks and the shared LORRIRIA_CH SQL builders, come from the base class or the
''' imported types. This class adds only the emergency layout, its checks and its SQL.
''' </summary>
Public Class clsRALMEVO_BT4ICU
    Inherits clsRALMEVO_BT4

    '--------------
    ' 宣言        
    '--------------
    Private Enum ENUM_CSV_CNT As Integer
        ''' <summary>
        ''' A V3 row has 11 fields. setV3Cls reads positions 0 to 8 and leaves both time fields
        ''' empty, so any time-based value comes out empty for V3 data.
        ''' </summary>
        V3 = 11
        ''' <summary>
        ''' A V4 row has 15 fields, and setV4Cls reads positions 0 to 10. runProc rejects any other
        ''' field count with E0026, so a row with 12, 13 or 14 fields never reaches either mapper.
        ''' </summary>
        V4 = 15
    End Enum

    ''' <summary>
    ''' The form and the file name go to the base class, and runProc then reaches them through the
    ''' inherited cliRALMEVO010F010 and csvFileName.
    ''' </summary>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
        MyBase.New(cliRALMEVO010F010, csvFileName)
    End Sub

    '--------------
    '　メイン処理
    '--------------
    Public Function runProc() As clsThread
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】連携処理 Start")

        ' Expected total row count, read from a label on the form. It only drives progress
        ' reporting. The loop itself runs until the parser reports end of data, so a file longer
        ' or shorter than this number is still read in full. Non-numeric label text makes CInt
        ' throw before any file or connection is opened.
        Dim iRecCnt As Long = 0                        ' レコード件数

        Dim CntSet_Delegate As RALMEVO010F010.CntSet_Delegate  'デリゲート先宣言
        Dim iNrCnt As Long = 0                      ' 正常件数
        Dim iErCnt As Long = 0                      ' エラー件数
        ' Counts every row read, including rows that fail to parse. It becomes the log SERIAL_NO,
        ' so log rows are numbered 1, 2, 3 in file order.
        Dim iProcCnt As Integer = 0                      ' 処理件数
        Dim Onedata() As String
        Dim Thread As clsThread

        Try
            '件数カウント用
            iRecCnt = CInt(cliRALMEVO010F010.lbl071RALMEVO010F010.Text)

            ' getModCount turns the expected total into the reporting interval used at the bottom
            ' of the loop. That interval is the divisor of a Mod there, so it has to come back
            ' non-zero.
            CST_MOD_CNT = getModCount(iRecCnt)

            ' Built once and reused for every progress report. BeginInvoke posts the counts to the
            ' form's own thread without waiting, so the import loop does not block on the UI.
            CntSet_Delegate = New RALMEVO010F010.CntSet_Delegate(AddressOf cliRALMEVO010F010.CntSet)

            ' Only carries the final counts back to the caller. No work runs on it inside this
            ' method.
            Thread = New clsThread
            ' One connection serves the whole run: the lookups, the per-row transactions in exeSQL
            ' and the log inserts. The nested Using blocks dispose the parser, CSV, record objects
            ' and connection in reverse order even when a row throws.
            Using oDb As New clsDB(clsSysMst.ctlConfigData, False)
                Using MTT_IMP_LOG_EMERGENCY As New clsRALMEVO_MTT_IMP_LOG_EMERGENCY
                    Using LORRIRIA_EMERGENCY As New clsRALMEVO_LORRIRIA_EMERGENCY
                        Using oCsv As New clsCSV(csvFileName)
                            Using oTfp = oCsv.getCSV()

                                ' Each pass handles exactly one physical CSV record. A bad row
                                ' never stops the loop unless an exception other than the caught
                                ' ones escapes.
                                While oTfp.EndOfData = False
                                    iProcCnt += 1

                                    ' Both record objects are reused across rows, so they are
                                    ' cleared first. Otherwise values from the previous row could
                                    ' leak into this row's checks, insert or log entry.
                                    MTT_IMP_LOG_EMERGENCY.clear()
                                    LORRIRIA_EMERGENCY.clear()

                                    ' 1行ずつ読みコンマから分割する    
                                    Try
                                        ' ReadFields throws MalformedLineException when the line
                                        ' cannot be split into fields. In that case Onedata is not
                                        ' assigned and the record keeps the values left by
                                        ' clear().
                                        Onedata = oTfp.ReadFields()
                                        ' The field count alone picks the layout. The values are
                                        ' not inspected until chkCSV runs.
                                        Select Case Onedata.Length()
                                            Case ENUM_CSV_CNT.V3
                                                'バージョンチェック　V3
                                                setV3Cls(Onedata, MTT_IMP_LOG_EMERGENCY)
                                            Case ENUM_CSV_CNT.V4
                                                'バージョンチェック　V4
                                                setV4Cls(Onedata, MTT_IMP_LOG_EMERGENCY)
                                            ' For an unknown layout no fields are copied, so the
                                            ' logged row carries only the serial number, error
                                            ' flag, code and message.
                                            Case Else
                                                '上記以外　エラー
                                                MTT_IMP_LOG_EMERGENCY.ERR_FLG = cstERR_FLG_ERR
                                                MTT_IMP_LOG_EMERGENCY.ERR_CD = "E0026"
                                                MTT_IMP_LOG_EMERGENCY.MESSAGE = cliClsMsg.getMessage(MTT_IMP_LOG_EMERGENCY.ERR_CD)
                                        End Select

                                    Catch ex As FileIO.MalformedLineException
                                        ' 1行を配列にすることが出来ない場合
                                        MTT_IMP_LOG_EMERGENCY.ERR_FLG = cstERR_FLG_ERR
                                        ' The message lookup gets one insert argument describing
                                        ' the failure as a data-format problem.
                                        MTT_IMP_LOG_EMERGENCY.ERR_CD = "E0035"
                                        MTT_IMP_LOG_EMERGENCY.MESSAGE = cliClsMsg.getMessage(MTT_IMP_LOG_EMERGENCY.ERR_CD, New String() {"データの形式"})
                                    End Try

                                    'CSVデータ退避
                                    MTT_IMP_LOG_EMERGENCY.SERIAL_NO = iProcCnt.ToString

                                    '　桁数等のチェック
                                    If MTT_IMP_LOG_EMERGENCY.ERR_FLG = cstERR_FLG_ERR Then
                                    Else
                                        'CSV内容チェック処理
                                        If chkCSV(MTT_IMP_LOG_EMERGENCY) = False Then
                                        Else
                                            ' CSV　と　DB内データの整合性チェック
                                            If setData(oDb, MTT_IMP_LOG_EMERGENCY, LORRIRIA_EMERGENCY) = False Then
                                            Else
                                                'DB更新処理
                                                If exeSQL(oDb, LORRIRIA_EMERGENCY) <> Enum_ExeReturnFlg.eExecute Then
                                                    ' Only ERR_FLG is set for a failed insert. exeSQL
                                                    ' has already rolled back and reported the
                                                    ' SqlException through ErrorProc. Other exceptions
                                                    ' never get here, because exeSQL rethrows them and
                                                    ' that ends the whole run.
                                                    MTT_IMP_LOG_EMERGENCY.ERR_FLG = cstERR_FLG_ERR
                                                End If
                                            End If
                                        End If
                                    End If

                                    ' Counting looks only at ERR_FLG, not at the return values of
                                    ' the steps. So any step that returns False must also have set
                                    ' ERR_FLG, or the row is counted as normal.
                                    If MTT_IMP_LOG_EMERGENCY.ERR_FLG = cstERR_FLG_CORRECT Then
                                        iNrCnt += 1
                                    Else
                                        iErCnt += 1
                                        ' MODULE_CD is stamped only on error rows, and it
                                        ' identifies the screen type that ran the import.
                                        MTT_IMP_LOG_EMERGENCY.MODULE_CD = GetType(RALMEVO010F010).Name
                                    End If

                                    ' Runs for every row, after exeSQL has already committed or
                                    ' rolled back. The log insert therefore sits outside the row's
                                    ' transaction, and an exception here ends the whole run.
                                    Call setSqlParam_MTT_IMP_LOG(oDb, MTT_IMP_LOG_EMERGENCY)


                                    '処理件数が通知間隔の倍数、またはレコード件数と一致した場合処理件数を渡す
                                    If ((iProcCnt Mod CST_MOD_CNT) = 0 OrElse iProcCnt = iRecCnt) Then
                                        ' Example: with an expected total of 250 and an interval
                                        ' of 100, the form is told at rows 100, 200 and 250. The
                                        ' last condition makes sure the final count is sent even
                                        ' when the total is not a multiple of the interval.
                                        cliRALMEVO010F010.BeginInvoke(CntSet_Delegate, Enum_RENKEI_SYORI.eEMERGENCY, False, iRecCnt, iNrCnt, iErCnt, iProcCnt)
                                    End If

                                End While
                                ' Written once after the loop, with the expected total, not the
                                ' number of rows actually read.
                                Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携", String.Format("救命救急，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", iRecCnt, iNrCnt, iErCnt))

                                ' The three counts are handed back as they stand. Rows read equals
                                ' normal plus error, because every row falls into exactly one of
                                ' the two branches above.
                                Thread.NormalCount = iNrCnt
                                Thread.ErrorCount = iErCnt
                                Thread.ProcessCount = iProcCnt
                            End Using
                        End Using
                    End Using
                End Using
            End Using

            ' The return sits inside the Try, so the Finally block still runs before the caller
            ' gets the object.
            Return Thread

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace. All Using blocks have already disposed
            ' their resources by the time the exception leaves.
            Throw
        Finally
            Onedata = Nothing
            CntSet_Delegate = Nothing
        End Try
    End Function

    'DB内データと整合性チェック
    Private Function setData(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_EMERGENCY, ByVal cliLORRIRIA_EMERGENCY As clsRALMEVO_LORRIRIA_EMERGENCY) As Boolean
        ' Returns False after setting ERR_FLG, ERR_CD and MESSAGE on the CSV record, and stops at
        ' the first failing check. It returns True once cliLORRIRIA_EMERGENCY is fully populated for
        ' insert. Check order: birth date against entering and leaving dates, department history
        ' exists, not finalized, entering date in range, then the serial number and derived
        ' values.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】DB内データと整合性チェック + 更新用領域にセット Start")
        ' Holds the patient's BIRTH_DT as text. It stays empty when no QUAVOTEC_BASICINFO row
        ' matches, and that empty value is what getDiffYearMonth then receives for both age
        ' calculations.
        Dim strPreMonthAge As String = String.Empty
        ' Set from the matched history row and passed to getDiffHspDays, which uses it when
        ' counting the days in the room.
        Dim flgOutHsp As Boolean = False
        Try
            '患者基本情報から生年月日を取得
            With pDb
                ' Many columns are selected, but only BIRTH_DT is read from the result.
                .setSQLDa(" SELECT " _
                & " PATIENT_NO" _
                & ",PATIENT_NM" _
                & ",PATIENT_KNM" _
                & ",PREVIOUS1_NM" _
                & ",PREVIOUS1_KNM" _
                & ",PREVIOUS2_NM" _
                & ",PREVIOUS2_KNM" _
                & ",GENDER_CD" _
                & ",BIRTH_DT" _
                & ",BLOODTYPE_CD" _
                & ",RH_CD" _
                & ",BLOOD_TRAN_CHK" _
                & ",RELATION_PATIENT_NO" _
                & ",SMOKING_CHK" _
                & ",SMOKING_START_AGE" _
                & ",SMOKING_END_AGE" _
                & ",SMOKING_COUNT" _
                & ",SMOKING_AGE" _
                & ",DRINKING_CHK" _
                & ",PREGNANCY_CHK" _
                & ",PREGNANCY_COUNT" _
                & ",CB_CHK" _
                & ",CB_COUNT" _
                & ",MENARCHE_AGE" _
                & ",MENOPAUSE_AGE" _
                & ",REMARKS" _
                & ",FIRSTHSPVST_DT" _
                & ",LASTHSPVST_DT" _
                & ",LASTDEPT_CD" _
                & ",LASTLEFTHSP_DT" _
                & ",NATIONALITY_CD" _
                & ",DOMICILE_ADDRESS_CD" _
                & ",DOMICILE_ADDRESS" _
                & ",CONTACT_PATIENT_NM" _
                & ",CONTACT_RELATION" _
                & ",CONTACT_ZIP_CD" _
                & ",CONTACT_TELNUMBER" _
                & ",CONTACT_ADDRESS" _
                & ",NEW_REG_DT" _
                & ",DATA_CAPTURE_DT" _
                & ",LASTUPDUSER_CD" _
                & ",LASTUPD_DT" _
                & " FROM " _
                & " QUAVOTEC_BASICINFO " _
                & " WHERE " _
                & "     PATIENT_NO      = @PATIENT_NO" _
                , False)
                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)


                Using oDa As New DataTable
                    .execQueryDa(oDa)

                    ' Only the first row is used. With no row, the birth-date checks below are
                    ' skipped, not failed.
                    If 0 < oDa.Rows.Count Then
                        strPreMonthAge = oDa.Rows(0)("BIRTH_DT").ToString
                    End If
                End Using
            End With

            ' A missing or non-date birth date skips both birth-date checks, and the row carries
            ' on to the history lookup.
            If String.IsNullOrEmpty(strPreMonthAge) = False AndAlso IsDate(strPreMonthAge) Then
                '生年月日よりも前の日時であれば、エラー
                If dateCompare(strPreMonthAge, cliOneCsvData.ENTERING_DT) > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入室日", "生年月日より過去の日付", Nothing})
                    Return False
                End If

                ' The same rule is applied to the leaving date, and this runs only when the
                ' entering date passed.
                If dateCompare(strPreMonthAge, cliOneCsvData.LEAVING_DT) > 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"退室日", "生年月日より過去の日付", Nothing})
                    Return False
                End If
            End If

            '現科歴情報が存在しない場合、エラー
            Using oDaHis As DataTable = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.HSP_DT, Nothing)
                ' The history is looked up by patient, DEPT_CD and HSP_DT from the CSV. When
                ' several rows match, only the first one decides the finalized check, the keys and
                ' flgOutHsp.
                If oDaHis.Rows.Count = 0 Then
                    '対象のレコードが存在しない場合
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                    Return False
                End If

                ' If the row's REG_STATUS_CD is in the fixed code set regStatusImpNonUpd_ALL, the
                ' history is treated as completed and gets no new emergency rows.
                If cliRALMEVO010F010.fixCodeContainsCode(Enum_CODE.regStatusImpNonUpd_ALL, oDaHis.Rows(0)("REG_STATUS_CD").ToString) Then
                    '完成済みの場合、更新不可
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                    Return False
                End If
                '院内で繰り返すKEY値を記憶
                cliLORRIRIA_EMERGENCY.HSP_HISTORY_NO = oDaHis.Rows(0)("HSP_HISTORY_NO").ToString
                ' HSP_HISTORY_NO and CH_NO from the matched history key the serial-number query,
                ' the insert and the LORRIRIA_CH count update.
                cliLORRIRIA_EMERGENCY.CH_NO = oDaHis.Rows(0)("CH_NO").ToString
                ' True only when OUT_HSP_FLG reads exactly "-1" as text. An empty value or any
                ' other value gives False.
                flgOutHsp = (oDaHis.Rows(0)("OUT_HSP_FLG").ToString = CStr(-1))
            End Using

            '入力された入室日は登録可能範囲かチェック
            If chkEnteringDate(cliOneCsvData.PATIENT_NO, cliLORRIRIA_EMERGENCY.HSP_HISTORY_NO, cliLORRIRIA_EMERGENCY.CH_NO, cliOneCsvData.ENTERING_DT) = False Then
                ' E0022 is raised when chkEnteringDate finds the entering date outside the allowed
                ' period of the matched history. A non-date entering date passes that check.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0022"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"入室日が登録可能", Nothing})
                Return False
            End If

            '救命救急連番取得処理（ユーザー指定の患者NO、院内履歴番号、科歴番号の最大救命救急連番+1）
            With pDb
                ' The next serial is the highest existing serial for this patient, history and
                ' history number plus one. ISNULL turns an empty set into 0, so the first row gets
                ' 1, and existing serials 1, 2 and 4 give 5. The insert in exeSQL relies on this
                ' value.
                .setSQLDa(" SELECT " _
                      & " ISNULL(MAX(EMERGENCY_SERIAL_NO),0) +1 " _
                & " FROM " _
                    & " LORRIRIA_EMERGENCY " _
                & " WHERE " _
                                    & "     PATIENT_NO      = @PATIENT_NO" _
                                & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                & " AND CH_NO           = @CH_NO" _
                    , False)

                ' The two history keys go in as numeric parameters, although the record holds them
                ' as strings taken from the DataTable.
                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                .setParamDa("@CH_NO", clsDB.Enum_dbType.dbNumeric)


                .setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                .setValDa("@HSP_HISTORY_NO", cliLORRIRIA_EMERGENCY.HSP_HISTORY_NO)
                .setValDa("@CH_NO", cliLORRIRIA_EMERGENCY.CH_NO)


                Using oDa As New DataTable
                    .execQueryDa(oDa)
                    '救命救急連番
                    cliLORRIRIA_EMERGENCY.EMERGENCY_SERIAL_NO = oDa.Rows(0)(0).ToString
                End Using
            End With

            '入室年齢算出
            Dim intPreYearAge As Integer = 0
            Dim intPreMonthAge As Integer = 0
            Dim intPreDayAge As Integer = 0
            ' Age in years, months and days at the entering date, worked out from the stored birth
            ' date. The three values are stored separately as text.
            Call getDiffYearMonth(strPreMonthAge, cliOneCsvData.ENTERING_DT, intPreYearAge, intPreMonthAge, intPreDayAge)
            cliLORRIRIA_EMERGENCY.ENTERING_AGE = intPreYearAge.ToString
            cliLORRIRIA_EMERGENCY.ENTERING_MONTH_AGE = intPreMonthAge.ToString
            cliLORRIRIA_EMERGENCY.ENTERING_DAY_AGE = intPreDayAge.ToString

            '退室年齢算出
            Dim intOutYearAge As Integer = 0
            Dim intOutMonthAge As Integer = 0
            Dim intOutDayAge As Integer = 0
            ' The same calculation at the leaving date, again from the stored birth date.
            Call getDiffYearMonth(strPreMonthAge, cliOneCsvData.LEAVING_DT, intOutYearAge, intOutMonthAge, intOutDayAge)
            cliLORRIRIA_EMERGENCY.LEAVING_AGE = intOutYearAge.ToString
            cliLORRIRIA_EMERGENCY.LEAVING_MONTH_AGE = intOutMonthAge.ToString
            cliLORRIRIA_EMERGENCY.LEAVING_DAY_AGE = intOutDayAge.ToString

            '在室日数
            cliLORRIRIA_EMERGENCY.IN_ROOM_DAYS = getDiffHspDays(cliOneCsvData.ENTERING_DT, cliOneCsvData.LEAVING_DT, flgOutHsp).ToString

            '入室日時、退室日時を基に所要時間を計算
            cliLORRIRIA_EMERGENCY.MED_REQUIRED_TIME = getDiffTime(cliOneCsvData.ENTERING_DT, cliOneCsvData.ENTERING_TIME, cliOneCsvData.LEAVING_DT, cliOneCsvData.LEAVING_TIME)

            ' The derived values above are computed from the raw CSV strings. For a V3 row both
            ' times are empty, so getDiffTime returned an empty MED_REQUIRED_TIME. The remaining
            ' fields are copied unchanged for the insert.
            cliLORRIRIA_EMERGENCY.PATIENT_NO = cliOneCsvData.PATIENT_NO
            cliLORRIRIA_EMERGENCY.IN_METHOD_CD = cliOneCsvData.IN_METHOD_CD
            cliLORRIRIA_EMERGENCY.OUT_METHOD_CD = cliOneCsvData.OUT_METHOD_CD
            cliLORRIRIA_EMERGENCY.ENTERING_DT = cliOneCsvData.ENTERING_DT
            cliLORRIRIA_EMERGENCY.ENTERING_TIME = cliOneCsvData.ENTERING_TIME
            cliLORRIRIA_EMERGENCY.LEAVING_DT = cliOneCsvData.LEAVING_DT
            cliLORRIRIA_EMERGENCY.LEAVING_TIME = cliOneCsvData.LEAVING_TIME
            cliLORRIRIA_EMERGENCY.SEVERE_CD = cliOneCsvData.SEVERE_CD

            ' Reached only when every check passed, and at that point all insert fields of
            ' cliLORRIRIA_EMERGENCY are filled.
            Return True

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local has no effect on the records, which already hold their values.
            strPreMonthAge = Nothing
        End Try
    End Function

    'CSV内容チェック処理
    Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_EMERGENCY) As Boolean
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】CSVチェック処理 Start")

        ' This single-character array is passed to chkCsvDATA_TYPE as its character argument.
        Dim halfwidthsingBYTE() As Char = {"A"c}
        ' Filled by setInputDisit and cleared in Finally.
        Dim intDisit As List(Of Integer) = Nothing 'xsiデータ桁数チェック用リスト
        Dim flgCHK As Boolean = False
        Dim intCsvCount As Integer = 0
        ' Positions: 0 DATA_TYPE, 1 PATIENT_NO, 2 DEPT_CD, 3 HSP_DT, 4 ENTERING_DT, 5
        ' ENTERING_TIME, 6 LEAVING_DT, 7 LEAVING_TIME, 8 IN_METHOD_CD, 9 OUT_METHOD_CD, 10
        ' SEVERE_CD. The Select Case indexes below depend on this order.
        Dim ListOneCSV As New List(Of String)

        Try

            '桁数チェック
            'CSVデータで処理がかえる項目の桁数をチェックする
            ListOneCSV.Add(cliOneCsvData.DATA_TYPE)
            ListOneCSV.Add(cliOneCsvData.PATIENT_NO)
            ListOneCSV.Add(cliOneCsvData.DEPT_CD)
            ListOneCSV.Add(cliOneCsvData.HSP_DT)
            ListOneCSV.Add(cliOneCsvData.ENTERING_DT)
            ListOneCSV.Add(cliOneCsvData.ENTERING_TIME)
            ListOneCSV.Add(cliOneCsvData.LEAVING_DT)
            ListOneCSV.Add(cliOneCsvData.LEAVING_TIME)
            ListOneCSV.Add(cliOneCsvData.IN_METHOD_CD)
            ListOneCSV.Add(cliOneCsvData.OUT_METHOD_CD)
            ListOneCSV.Add(cliOneCsvData.SEVERE_CD)


            ' The widths list is kept in the same order as the fields above. A field inserted here
            ' needs its width inserted at the same position in setInputDisit.
            intDisit = setInputDisit() '桁数設定

            ' Widths are checked for all fields before any required or format check. A width
            ' failure is therefore reported ahead of a missing value further along the row.
            If chkCsvDisit(ListOneCSV, intDisit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) = False Then
                '桁数エラーの場合
                Return False
            End If

            flgCHK = False
            ' Checks stop at the first failing field, so only one error code is recorded per row.
            For intCsvCount = 0 To ListOneCSV.Count - 1

                'フラグリセット
                flgCHK = False

                '必須項目チェック
                Select Case intCsvCount
                    '必須項目チェック
                    Case 0, 1, 4, 6
                        ' Required fields are DATA_TYPE, PATIENT_NO, ENTERING_DT and LEAVING_DT.
                        ' HSP_DT and both times may be empty as far as this check is concerned.
                        flgCHK = True
                    Case Else
                        flgCHK = False
                End Select

                If flgCHK = True Then
                    ' The required check runs before the format check for the same field, so an
                    ' empty required value is reported as missing rather than as a bad format.
                    If chkCsvRequiredItem(ListOneCSV.Item(intCsvCount), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                        Return False
                    End If
                End If

                Select Case intCsvCount
                    ' Only position 0 is checked against the character array.
                    Case 0
                        'データ区分		チェック
                        If chkCsvDATA_TYPE(ListOneCSV.Item(intCsvCount), halfwidthsingBYTE, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' The patient number gets its own format check on top of the width check.
                    Case 1
                        '患者ID	チェック
                        If chkCsvPATIENT_NO(ListOneCSV.Item(intCsvCount), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' HSP_DT is date-checked even though it is not required, and it later keys the
                    ' history lookup in setData.
                    Case 3, 4, 6 '初診日	チェック					入室日	チェック		退室日	チェック
                        If chkCsvDate(ListOneCSV.Item(intCsvCount), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' V3 rows reach this point with both times empty, since setV3Cls blanks them.
                    Case 5, 7 '入室時間	チェック		退室時間	チェック
                        If chkCsvTime(ListOneCSV.Item(intCsvCount), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' DEPT_CD and the three code fields get only the width check.
                    Case Else
                        '何もしない
                End Select
            Next
            ' Every field passed, and the record's error fields are left as they were.
            Return True

        Catch ex As Exception
            Throw
        Finally
            ' Both lists were created in this call, so clearing them here affects nothing outside.
            If intDisit Is Nothing = False Then intDisit.Clear()
            intDisit = Nothing
            If ListOneCSV Is Nothing = False Then ListOneCSV.Clear()
            ListOneCSV = Nothing
            halfwidthsingBYTE = Nothing
        End Try
    End Function

    '桁数定義を作成する
    Private Function setInputDisit() As List(Of Integer)
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】桁数定義 Start")

        ' Fifteen entries, matching the V4 column count.
        Dim pOneDisit As New List(Of Integer)
        Try
            ' In order: DATA_TYPE 1, PATIENT_NO 10, DEPT_CD 2, HSP_DT 10, ENTERING_DT 10,
            ' ENTERING_TIME 5, LEAVING_DT 10, LEAVING_TIME 5, IN_METHOD_CD 2, OUT_METHOD_CD 2,
            ' SEVERE_CD 2, then four entries of 1.
            pOneDisit.Add(1)
            pOneDisit.Add(10)
            pOneDisit.Add(2)
            pOneDisit.Add(10)
            pOneDisit.Add(10)
            pOneDisit.Add(5)
            pOneDisit.Add(10)
            pOneDisit.Add(5)
            pOneDisit.Add(2)
            pOneDisit.Add(2)
            pOneDisit.Add(2)
            pOneDisit.Add(1)
            pOneDisit.Add(1)
            pOneDisit.Add(1)
            pOneDisit.Add(1)

            Return pOneDisit
        Catch ex As Exception
            Throw
        End Try
    End Function


    'xsiクラスへの設定
    Private Sub setV3Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_EMERGENCY)
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】V3レイアウト変換 Start")

        Try
            'クリア
            cliOneCsvData.clear()

            'レイアウト3の場合初期化処理が必要
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            ' V3 has no time columns, so from position 5 on the source positions are two lower
            ' than in V4. For example, LEAVING_DT comes from 5 here and from 6 in setV4Cls.
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.DEPT_CD = oneCsv(2)
            cliOneCsvData.HSP_DT = oneCsv(3)
            cliOneCsvData.ENTERING_DT = oneCsv(4)
            ' Set to empty on purpose. This blanks the time in chkCSV, in the insert and in the
            ' duration calculation.
            cliOneCsvData.ENTERING_TIME = String.Empty
            cliOneCsvData.LEAVING_DT = oneCsv(5)
            cliOneCsvData.LEAVING_TIME = String.Empty
            cliOneCsvData.IN_METHOD_CD = oneCsv(6)
            cliOneCsvData.OUT_METHOD_CD = oneCsv(7)
            cliOneCsvData.SEVERE_CD = oneCsv(8)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    'xsiクラスへの設定
    Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_EMERGENCY)
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】V4レイアウト変換 Start")

        Try

            '全データに対しヌル文字を半角スペースに変更
            Dim lngCnt As Integer
            ' The array is changed in place, and the caller's Onedata sees the cleaned values,
            ' because arrays are reference types even when passed ByVal.
            For lngCnt = 0 To UBound(oneCsv)
                oneCsv(lngCnt) = oneCsv(lngCnt).Replace(Chr(0), Chr(32)) '0x00に対し0x20に変換
                ' After null characters become spaces, RTrim removes them when they were trailing
                ' padding. A null in the middle of a field stays as a space.
                oneCsv(lngCnt) = RTrim(oneCsv(lngCnt))
            Next

            ' Cleared after the cleanup and before the mapping, so no field from an earlier row
            ' survives.
            cliOneCsvData.clear()
            'レイアウト4
            cliOneCsvData.DATA_TYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.DEPT_CD = oneCsv(2)
            cliOneCsvData.HSP_DT = oneCsv(3)
            cliOneCsvData.ENTERING_DT = oneCsv(4)
            ' Unlike V3, the times come straight from the file.
            cliOneCsvData.ENTERING_TIME = oneCsv(5)
            cliOneCsvData.LEAVING_DT = oneCsv(6)
            cliOneCsvData.LEAVING_TIME = oneCsv(7)
            cliOneCsvData.IN_METHOD_CD = oneCsv(8)
            cliOneCsvData.OUT_METHOD_CD = oneCsv(9)
            cliOneCsvData.SEVERE_CD = oneCsv(10)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '登録処理
    Private Function exeSQL(ByVal pDb As clsDB, ByVal cliLORRIRIA_EMERGENCY As clsRALMEVO_LORRIRIA_EMERGENCY) As Enum_ExeReturnFlg
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】登録 Start")

        Try
            ' One transaction per row: the LORRIRIA_EMERGENCY insert and the LORRIRIA_CH count update commit
            ' or roll back together. Rows imported earlier in the run are already committed and
            ' stay that way if a later row aborts the run.
            pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)
            ' テーブルカラムに対応するパラメータをセット
            'DBへの登録処理（LORRIRIA_EMERGENCYに登録）
            Call setSqlParam_LORRIRIA_EMERGENCY(pDb, False, cliLORRIRIA_EMERGENCY)

            'CH内救命救急数更新
            '救命救急数を取得
            Dim oArrData As ArrayList = Nothing
            ' Despite its name, this is the LORRIRIA_CH record that carries the keys and the new
            ' count for the update, not a database connection.
            Using oDb As New clsRALMEVO_LORRIRIA_CH
                '患者NO登録
                oDb.PATIENT_NO = cliLORRIRIA_EMERGENCY.PATIENT_NO
                oDb.HSP_HISTORY_NO = cliLORRIRIA_EMERGENCY.HSP_HISTORY_NO
                oDb.CH_NO = cliLORRIRIA_EMERGENCY.CH_NO

                Try
                    ' The count is read through pDb after the insert, inside the same transaction,
                    ' so it includes the new row. With two existing rows, the insert makes three
                    ' and EMERGENCY_COUNT becomes "3".
                    oArrData = getEmergencyCount(cliLORRIRIA_EMERGENCY.PATIENT_NO, cliLORRIRIA_EMERGENCY.HSP_HISTORY_NO, cliLORRIRIA_EMERGENCY.CH_NO, pDb)

                    'データが取得できた場合
                    If 0 < oArrData.Count Then
                        ' The first list entry is cast to datEmergencyCnt. The zero fallback
                        ' covers an empty list.
                        oDb.EMERGENCY_COUNT = CType(oArrData.Item(0), datEmergencyCnt).EMERGENCYCOUNT.ToString
                    Else
                        '無ければ０を設定
                        oDb.EMERGENCY_COUNT = "0"
                    End If

                Finally
                    If oArrData Is Nothing = False Then
                        oArrData.Clear()
                    End If
                    oArrData = Nothing
                End Try

                ' Writes the new count to the matching LORRIRIA_CH row through the shared update
                ' builder, in change mode and inside the same transaction.
                Call setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, oDb, False)
            End Using

            ' The commit comes only after both statements succeed, so the insert and the count
            ' update never commit separately.
            pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)
            Return Enum_ExeReturnFlg.eExecute

        Catch ex As SqlException
            ' The rollback happens only if a transaction is still open. An exception thrown before
            ' Begin took effect leaves nothing to roll back.
            If pDb.statTran Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)

            cliRALMEVO010F010.ErrorProc(ex, True)
            ' SQL Server error 2627 is a primary key or unique constraint violation, for example a
            ' clash on the serial number. It gets its own return value, although runProc treats
            ' every value other than eExecute the same way.
            If ex.Number = 2627 Then
                Return Enum_ExeReturnFlg.eSqlError
            End If

            ' Other SQL errors are also reported through ErrorProc and come back as a plain error
            ' flag, so the run goes on with the next row.
            Return Enum_ExeReturnFlg.eError
        Catch ex As Exception
            ' Non-SQL exceptions are rolled back and rethrown, and that ends the whole import.
            If pDb.statTran Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            Throw
        End Try

    End Function

    '救命救急情報登録
    Private Sub setSqlParam_LORRIRIA_EMERGENCY(ByVal pDb As clsDB, ByVal tran As Boolean, ByVal cliLORRIRIA_EMERGENCY As clsRALMEVO_LORRIRIA_EMERGENCY)
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】SQLパラメータ設定 Start")

        '2.項目設定
        Try
            With pDb

                ' The column list and the VALUES list must stay in the same order and match the
                ' parameter names declared below.
                Call .setSQL(" INSERT INTO LORRIRIA_EMERGENCY(" _
                    & " PATIENT_NO" _
                    & ",HSP_HISTORY_NO" _
                    & ",CH_NO" _
                    & ",EMERGENCY_SERIAL_NO" _
                    & ",IN_METHOD_CD" _
                    & ",OUT_METHOD_CD" _
                    & ",ENTERING_DT" _
                    & ",ENTERING_TIME" _
                    & ",LEAVING_DT" _
                    & ",LEAVING_TIME" _
                    & ",ENTERING_AGE" _
                    & ",ENTERING_MONTH_AGE" _
                    & ",ENTERING_DAY_AGE" _
                    & ",LEAVING_AGE" _
                    & ",LEAVING_MONTH_AGE" _
                    & ",LEAVING_DAY_AGE" _
                    & ",IN_ROOM_DAYS" _
                    & ",SEVERE_CD" _
                    & ",MED_REQUIRED_TIME" _
                    & ",LASTUPDUSER_CD" _
                    & ",LASTUPD_DT" _
                    & ") VALUES(" _
                    & " @PATIENT_NO" _
                    & ",@HSP_HISTORY_NO" _
                    & ",@CH_NO" _
                    & ",@EMERGENCY_SERIAL_NO" _
                    & ",@IN_METHOD_CD" _
                    & ",@OUT_METHOD_CD" _
                    & ",@ENTERING_DT" _
                    & ",@ENTERING_TIME" _
                    & ",@LEAVING_DT" _
                    & ",@LEAVING_TIME" _
                    & ",@ENTERING_AGE" _
                    & ",@ENTERING_MONTH_AGE" _
                    & ",@ENTERING_DAY_AGE" _
                    & ",@LEAVING_AGE" _
                    & ",@LEAVING_MONTH_AGE" _
                    & ",@LEAVING_DAY_AGE" _
                    & ",@IN_ROOM_DAYS" _
                    & ",@SEVERE_CD" _
                    & ",@MED_REQUIRED_TIME" _
                    & ",@LASTUPDUSER_CD" _
                    & ",@LASTUPD_DT)", False)


                ' Keys and numeric values are sent as numeric parameters and the dates as
                ' DateTime. Times and MED_REQUIRED_TIME stay text, so an empty duration is stored
                ' as text.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)
                .setParam("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                .setParam("@IN_METHOD_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@OUT_METHOD_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@ENTERING_DT", clsDB.Enum_dbType.dbDateTime)
                .setParam("@ENTERING_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LEAVING_DT", clsDB.Enum_dbType.dbDateTime)
                .setParam("@LEAVING_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@ENTERING_AGE", clsDB.Enum_dbType.dbNumeric)
                .setParam("@ENTERING_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                .setParam("@ENTERING_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                .setParam("@LEAVING_AGE", clsDB.Enum_dbType.dbNumeric)
                .setParam("@LEAVING_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                .setParam("@LEAVING_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                .setParam("@IN_ROOM_DAYS", clsDB.Enum_dbType.dbNumeric)
                .setParam("@SEVERE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MED_REQUIRED_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                .setVal("@PATIENT_NO", cliLORRIRIA_EMERGENCY.PATIENT_NO)
                .setVal("@HSP_HISTORY_NO", cliLORRIRIA_EMERGENCY.HSP_HISTORY_NO)
                .setVal("@CH_NO", cliLORRIRIA_EMERGENCY.CH_NO)
                .setVal("@EMERGENCY_SERIAL_NO", cliLORRIRIA_EMERGENCY.EMERGENCY_SERIAL_NO)
                .setVal("@IN_METHOD_CD", cliLORRIRIA_EMERGENCY.IN_METHOD_CD)
                .setVal("@OUT_METHOD_CD", cliLORRIRIA_EMERGENCY.OUT_METHOD_CD)
                ' The CSV date strings are handed over as they are, and the conversion to DateTime
                ' is left to clsDB and the provider.
                .setVal("@ENTERING_DT", cliLORRIRIA_EMERGENCY.ENTERING_DT)
                .setVal("@ENTERING_TIME", cliLORRIRIA_EMERGENCY.ENTERING_TIME)
                .setVal("@LEAVING_DT", cliLORRIRIA_EMERGENCY.LEAVING_DT)
                .setVal("@LEAVING_TIME", cliLORRIRIA_EMERGENCY.LEAVING_TIME)
                .setVal("@ENTERING_AGE", cliLORRIRIA_EMERGENCY.ENTERING_AGE)
                .setVal("@ENTERING_MONTH_AGE", cliLORRIRIA_EMERGENCY.ENTERING_MONTH_AGE)
                .setVal("@ENTERING_DAY_AGE", cliLORRIRIA_EMERGENCY.ENTERING_DAY_AGE)
                .setVal("@LEAVING_AGE", cliLORRIRIA_EMERGENCY.LEAVING_AGE)
                .setVal("@LEAVING_MONTH_AGE", cliLORRIRIA_EMERGENCY.LEAVING_MONTH_AGE)
                .setVal("@LEAVING_DAY_AGE", cliLORRIRIA_EMERGENCY.LEAVING_DAY_AGE)
                .setVal("@IN_ROOM_DAYS", cliLORRIRIA_EMERGENCY.IN_ROOM_DAYS)
                .setVal("@SEVERE_CD", cliLORRIRIA_EMERGENCY.SEVERE_CD)
                .setVal("@MED_REQUIRED_TIME", cliLORRIRIA_EMERGENCY.MED_REQUIRED_TIME)
                ' Every inserted row carries the form's user and the moment of this call.
                .setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                .setVal("@LASTUPD_DT", DateTime.Now)

                ' exeSQL passes False here, and the statement runs on pDb while its transaction is
                ' open.
                .execNonQuery(tran)
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '救命救急カウント数取得処理（ユーザー指定の患者NO、院内履歴番号、科歴一致しすべてを取得）
    Private Function getEmergencyCount(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional ByVal pDb As clsDB = Nothing) As ArrayList
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】救命救急数取得 Start")

        ' Either the caller's connection or one created here. Only a connection created here is
        ' disposed in Finally.
        Dim oDb As clsDB = Nothing
        Dim oArrData As ArrayList = Nothing
        Try
            '引数にDB接続クラスが渡されているか
            If pDb Is Nothing Then
                '接続クラスを新規作成
                oDb = New clsDB(clsSysMst.ctlConfigData, False)
            Else
                'あればそれを採用
                oDb = pDb
            End If

            '救命救急件数を取得
            oDb.setSQL(" SELECT " _
                       & " COUNT(PATIENT_NO) AS EMERGENCYCOUNT " _
                       & " FROM " _
                       & " LORRIRIA_EMERGENCY " _
                       & " WHERE " _
                       & "     PATIENT_NO      = @PATIENT_NO" _
                       & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                       & " AND CH_NO           = @CH_NO", False)

            'パラメータ接続
            oDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Typed to match the numeric key columns, as in the serial-number query.
            oDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
            oDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)

            'パラメータ設定
            oDb.setVal("@PATIENT_NO", patientNo)
            oDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            oDb.setVal("@CH_NO", chNo)

            oArrData = New ArrayList
            ' Rows are mapped to datEmergencyCnt objects and added to the list. The COUNT query
            ' without GROUP BY yields one row.
            oDb.execQuery(GetType(datEmergencyCnt), oArrData, True)

            Return oArrData
        Catch ex As Exception
            Throw
        Finally
            ' A connection passed in belongs to the caller and is left open, because exeSQL still
            ' has to use it to update and commit.
            If pDb Is Nothing AndAlso oDb Is Nothing = False Then oDb.Dispose()
            oDb = Nothing
        End Try
    End Function

    '入室日が登録可能範囲かチェック
    Private Function chkEnteringDate(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, ByVal enteringDt As String) As Boolean
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】入室日が登録可能範囲かチェック Start")


        ' 開始日時と終了日時
        ' 基本的にすべてこの時間が有効
        Dim strStartDt As String = String.Empty
        ' Empty bounds mean the period is not checked on that side. When the lookup finds no row,
        ' both bounds stay empty and every date passes.
        Dim strEndDt As String = String.Empty
        'DBからデータ取得
        Try
            '日付ではない入力なら問題ない
            If IsDate(enteringDt) = False Then Return True


            '履歴管理の設定が0の場合、選択した科歴で判定
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00168) = CStr(0) Then
                '選択した科歴の開始終了で有効期間を算出
                Using oDb As New clsDB(clsSysMst.ctlConfigData, False)
                    ' When environment setting ENV_00168 is "0", the allowed period comes from
                    ' this history row's START_DT and END_DT. This lookup runs on its own new
                    ' connection, outside the run's connection and transaction.
                    With oDb
                        ' Only START_DT and END_DT are read from the result.
                        .setSQLDa(" SELECT " _
& " PATIENT_NO" _
& ",HSP_HISTORY_NO" _
& ",CH_NO" _
& ",BYOREKI_NO" _
& ",DEPT_CD" _
& ",WARD_CD" _
& ",DOCTOR_CD" _
& ",HSP_FLG" _
& ",OUT_HSP_FLG" _
& ",MAIN_DPM_FLG" _
& ",ZIP_CD" _
& ",AREA_CD" _
& ",ADDRESS_NM" _
& ",TELNUMBER" _
& ",READMISSION_FLG" _
& ",HSP_AIM_CD" _
& ",HSP_FORM_CD" _
& ",INTRODUCED_CD" _
& ",INTRODUCED_NM" _
& ",INTRODUCED_DOCTOR_NM" _
& ",INTRODUCED_REMARKS" _
& ",REFERENCE_CD" _
& ",REFERENCE_NM" _
& ",REFERENCE_DOCTOR_NM" _
& ",REFERENCE_REMARKS" _
& ",START_CNL_CD" _
& ",START_DT" _
& ",START_TIME" _
& ",START_AGE" _
& ",START_MONTH_AGE" _
& ",START_DAY_AGE" _
& ",END_DT" _
& ",END_TIME" _
& ",END_AGE" _
& ",END_MONTH_AGE" _
& ",END_DAY_AGE" _
& ",HSP_DAYS" _
& ",END_CNL_CD" _
& ",END_OUTCOME_CD" _
& ",STATURE" _
& ",WEIGHT" _
& ",INSURANCE_CD1" _
& ",INSURANCE_CD2" _
& ",INSURANCE_CD3" _
& ",CURRENT_JOB_CD" _
& ",FIRST_DIAGNOSIS_DT" _
& ",OTHER_DEPT_CHK" _
& ",BLOOD_TRAN_CHK" _
& ",OPE_CHK" _
& ",DPC_CD" _
& ",TOTAL_MED_COST" _
& ",INFECTION1" _
& ",INFECTION2" _
& ",INFECTION3" _
& ",INFECTION4" _
& ",INFECTION5" _
& ",INFECTION6" _
& ",OTHER_INFECTION" _
& ",ALLERGY1" _
& ",ALLERGY2" _
& ",ALLERGY3" _
& ",ALLERGY4" _
& ",ALLERGY5" _
& ",ALLERGY6" _
& ",OTHER_ALLERGY" _
& ",LAST_OUT_HSP_DT" _
& ",LAST_SELF_OTHER_HSP_DIV" _
& ",COMMENT" _
& ",EXCLUDE_STATISTICS_FLG" _
& ",REG_STATUS_CD" _
& ",REG_FINISHED_DT" _
& ",REG_PERSON_CD" _
& ",DISEASE_COUNT" _
& ",OPE_COUNT" _
& ",CARE_COUNT" _
& ",TEST_COUNT" _
& ",ASST_ITM1_COUNT" _
& ",ASST_ITM2_COUNT" _
& ",CB_COUNT" _
& ",EMERGENCY_COUNT" _
& ",OTHER_DEPT_COUNT" _
& ",MED_COST_COUNT" _
& ",HOUSEHOLDER_NM" _
& ",RELATION_CD" _
& ",TAKE_AMBULANCE_CHK" _
& ",PLAN_EMERGENCY_CD" _
& ",CLINICAL_TRIAL_CHK" _
& ",CNR_REG_COUNT" _
& ",CNR_REG_EXPECTED_COUNT" _
& ",SAME_DISEASE_LAST_HSP_DT" _
& ",REMARKS" _
& ",HSP_INFECTION_CHK" _
& ",DISEASE_READMISSION_FLG" _
& ",PATH_COUNT" _
& ",PAST_JOB_CD" _
& ",LIVE_TOGETHER_STATE_CD" _
& ",INTRODUCTION_CHK" _
& ",TIME_OUT_FLG" _
& ",DATA_CAPTURE_DT" _
& ",NEW_REG_DT" _
& ",LASTUPDUSER_CD" _
& ",LASTUPD_DT" _
& " FROM " _
& " LORRIRIA_CH " _
& " WHERE " _
& "     PATIENT_NO              = @PATIENT_NO" _
& " AND LORRIRIA_CH.HSP_HISTORY_NO   = @HSP_HISTORY_NO" _
& " AND LORRIRIA_CH.CH_NO            = @CH_NO" _
                            , False)

                        ' The history row is found by patient, history number and history number
                        ' within it, the same three keys used for the emergency rows.
                        .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                        .setParamDa("@CH_NO", clsDB.Enum_dbType.dbNumeric)

                        .setValDa("@PATIENT_NO", patientNo)
                        .setValDa("@HSP_HISTORY_NO", hspHistoryNo)
                        .setValDa("@CH_NO", chNo)

                        Using oDa As New DataTable
                            .execQueryDa(oDa)

                            ' Only the first row is used, and a missing or empty column leaves
                            ' that bound unchecked.
                            If 0 < oDa.Rows.Count Then
                                strStartDt = oDa.Rows(0)("START_DT").ToString
                                strEndDt = oDa.Rows(0)("END_DT").ToString
                            End If
                        End Using
                    End With
                End Using

            Else
                'DBからデータ取得
                '院内履歴の入院日時と退院日時を取得し、保持
                Using cliDba As New clsDB(clsSysMst.ctlConfigData, False)
                    ' For any other setting, the period comes from the hospital history as a
                    ' whole, matched by patient and history number only, so the department
                    ' history's own dates are ignored.
                    With cliDba

                        'データ取得用のSQL作成
                        .setSQLDa(" SELECT " _
                            & " PATIENT_NO" _
                            & ",HSP_HISTORY_NO" _
                            & ",BYOREKI_NO" _
                            & ",DEPT_CD" _
                            & ",WARD_CD" _
                            & ",DOCTOR_CD" _
                            & ",HSP_CNL_CD" _
                            & ",READMISSION_FLG" _
                            & ",HSP_AIM_CD" _
                            & ",HSP_FORM_CD" _
                            & ",HSP_DT" _
                            & ",HSP_TIME" _
                            & ",HSP_AGE" _
                            & ",HSP_MONTH_AGE" _
                            & ",HSP_DAY_AGE" _
                            & ",OUT_HSP_DT" _
                            & ",OUT_HSP_TIME" _
                            & ",OUT_HSP_AGE" _
                            & ",OUT_HSP_MONTH_AGE" _
                            & ",OUT_HSP_DAY_AGE" _
                            & ",OUT_HSP_CNL_CD" _
                            & ",OUT_HSP_OUTCOME_CD" _
                            & ",HSP_DAYS" _
                            & ",CHANGE_DEPT_CHK" _
                            & ",HOLD_DEPT_CHK" _
                            & ",TAKE_AMBULANCE_CHK" _
                            & ",PLAN_EMERGENCY_CD" _
                            & ",CLINICAL_TRIAL_CHK" _
                            & ",LAST_SELF_OTHER_HSP_DIV" _
                            & ",LAST_OUT_HSP_DT" _
                            & ",DPC_NO" _
                            & ",TOTAL_MED_COST" _
                            & ",MED_COST_COUNT" _
                            & ",EXCLUDE_STATISTICS_FLG" _
                            & ",SAME_DISEASE_LAST_HSP_DT" _
                            & ",REMARKS" _
                            & ",HSP_INFECTION_CHK" _
                            & ",HSP_FREEITEM1" _
                            & ",HSP_FREEITEM2" _
                            & ",HSP_FREEITEM3" _
                            & ",HSP_FREEITEM4" _
                            & ",HSP_FREEITEM5" _
                            & ",HSP_FREEITEM6" _
                            & ",DISEASE_READMISSION_FLG" _
                            & ",STATURE" _
                            & ",WEIGHT" _
                            & ",TIME_OUT_FLG" _
                            & ",DATA_CAPTURE_DT" _
                            & ",NEW_REG_DT" _
                            & ",LASTUPDUSER_CD" _
                            & ",LASTUPD_DT" _
                        & " FROM " _
                            & " LORRIRIA_HSP " _
                        & " WHERE " _
                            & "     PATIENT_NO              = @PATIENT_NO" _
                            & " AND LORRIRIA_HSP.HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                            , False)

                        '患者No、院内履歴一致
                        .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)

                        'データ取得
                        .setValDa("@PATIENT_NO", patientNo)
                        .setValDa("@HSP_HISTORY_NO", hspHistoryNo)

                        Using oDa As New DataTable
                            .execQueryDa(oDa)
                            ' HSP_DT is the lower bound and OUT_HSP_DT the upper bound, and an
                            ' empty OUT_HSP_DT leaves the period open-ended.
                            If 0 < oDa.Rows.Count Then
                                strStartDt = oDa.Rows(0)("HSP_DT").ToString
                                strEndDt = oDa.Rows(0)("OUT_HSP_DT").ToString
                            End If
                        End Using
                    End With
                End Using
            End If

            '有効期間チェック
            '開始日時が入っている場合は入力された時間が開始日時より前の時間であればエラー
            '開始日が無ければチェックなし
            If String.IsNullOrEmpty(strStartDt) Then
                '有効期間がなければ以降の処理は不要
            ElseIf dateCompare(strStartDt, enteringDt) > 0 Then
                '入室日が開始日よりも過去日であればエラー
                Return False
            End If

            '終了日時を入れている場合は入力された時間が終了日時より後の時間であればエラー
            '終了日時が無ければチェックなし
            If String.IsNullOrEmpty(strEndDt) Then
                '有効期間がなければ以降の処理は不要
            ElseIf dateCompare(strEndDt, enteringDt) < 0 Then
                '入室日が終了日よりも未来日であればエラー
                Return False
            End If

            ' The row is rejected when dateCompare(start, entering) is positive or
            ' dateCompare(end, entering) is negative. A zero result passes at both ends, so an
            ' entering date equal to either bound is accepted.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    'ログ登録
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_EMERGENCY)
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "【救命救急】ログ登録 Start")
        Try
            'エラーログ登録処理（MTT_IMP_LOG    /   一時ログ）
            With pDb
                ' Every CSV row gets one log row. Date and time columns are stored as text so that
                ' malformed input can still be logged exactly as it was read.
                .setSQL(" INSERT INTO MTT_IMP_LOG_EMERGENCY(" _
                        & " REG_DT" _
                        & ",SERIAL_NO" _
                        & ",ERR_FLG" _
                        & ",DATA_TYPE" _
                        & ",PATIENT_NO" _
                        & ",DEPT_CD" _
                        & ",HSP_DT" _
                        & ",ENTERING_DT" _
                        & ",ENTERING_TIME" _
                        & ",LEAVING_DT" _
                        & ",LEAVING_TIME" _
                        & ",IN_METHOD_CD" _
                        & ",OUT_METHOD_CD" _
                        & ",SEVERE_CD" _
                        & ",SPARE01" _
                        & ",SPARE02" _
                        & ",SPARE03" _
                        & ",SPARE04" _
                        & ",MODULE_CD" _
                        & ",ERR_CD" _
                        & ",MESSAGE" _
                        & ",LASTUPDUSER_CD" _
                        & ",LASTUPD_DT) VALUES(" _
                        & " @REG_DT" _
                        & ",@SERIAL_NO" _
                        & ",@ERR_FLG" _
                        & ",@DATA_TYPE" _
                        & ",@PATIENT_NO" _
                        & ",@DEPT_CD" _
                        & ",@HSP_DT" _
                        & ",@ENTERING_DT" _
                        & ",@ENTERING_TIME" _
                        & ",@LEAVING_DT" _
                        & ",@LEAVING_TIME" _
                        & ",@IN_METHOD_CD" _
                        & ",@OUT_METHOD_CD" _
                        & ",@SEVERE_CD" _
                        & ",@SPARE01" _
                        & ",@SPARE02" _
                        & ",@SPARE03" _
                        & ",@SPARE04" _
                        & ",@MODULE_CD" _
                        & ",@ERR_CD" _
                        & ",@MESSAGE" _
                        & ",@LASTUPDUSER_CD" _
                        & ",@LASTUPD_DT)", False)

                ' ERR_FLG and SERIAL_NO are numeric, while all copied CSV values go in as
                ' NVarChar.
                .setParam("@REG_DT", clsDB.Enum_dbType.dbDateTime)
                .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                .setParam("@ERR_FLG", clsDB.Enum_dbType.dbNumeric)
                .setParam("@DATA_TYPE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_DT", clsDB.Enum_dbType.dbNVarChar)
                ' These are the raw CSV strings from the record, not the values converted for
                ' LORRIRIA_EMERGENCY.
                .setParam("@ENTERING_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@ENTERING_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LEAVING_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LEAVING_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@IN_METHOD_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@OUT_METHOD_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SEVERE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SPARE01", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SPARE02", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SPARE03", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SPARE04", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MODULE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@ERR_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MESSAGE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                ' REG_DT and LASTUPD_DT each read the clock separately, so they can differ
                ' slightly.
                .setVal("@REG_DT", DateTime.Now)
                ' The row's position in the file, taken from iProcCnt in runProc.
                .setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
                .setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
                .setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
                .setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                .setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
                .setVal("@HSP_DT", cliOneCsvData.HSP_DT)
                .setVal("@ENTERING_DT", cliOneCsvData.ENTERING_DT)
                .setVal("@ENTERING_TIME", cliOneCsvData.ENTERING_TIME)
                .setVal("@LEAVING_DT", cliOneCsvData.LEAVING_DT)
                .setVal("@LEAVING_TIME", cliOneCsvData.LEAVING_TIME)
                .setVal("@IN_METHOD_CD", cliOneCsvData.IN_METHOD_CD)
                .setVal("@OUT_METHOD_CD", cliOneCsvData.OUT_METHOD_CD)
                .setVal("@SEVERE_CD", cliOneCsvData.SEVERE_CD)
                .setVal("@SPARE01", cliOneCsvData.SPARE01)
                .setVal("@SPARE02", cliOneCsvData.SPARE02)
                .setVal("@SPARE03", cliOneCsvData.SPARE03)
                .setVal("@SPARE04", cliOneCsvData.SPARE04)
                .setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
                .setVal("@ERR_CD", cliOneCsvData.ERR_CD)
                .setVal("@MESSAGE", cliOneCsvData.MESSAGE)
                .setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                .setVal("@LASTUPD_DT", DateTime.Now)

                ' Runs without a transaction argument, after exeSQL has finished. The log row is
                ' written even when the data insert was rolled back.
                .execNonQuery()
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '所要時間を算出
    Private Function getDiffTime(ByVal sDate As String, ByVal sTime As String, ByVal eDate As String, ByVal eTime As String) As String
        ' Start and end moments built by joining each date and time with a space.
        Dim sdtm As Date
        Dim edtm As Date
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "救命救急連携", "救命救急所要時間計算 Start")
        Dim dtmdiff As Long

        ' Holds the formatted "hhhh:mm" result.
        Dim strRtn As String = String.Empty
        Try
            '日付チェック
            If (String.IsNullOrEmpty(sDate) OrElse String.IsNullOrEmpty(sTime)) = False AndAlso DateTime.TryParse(sDate & " " & sTime, sdtm) Then
            Else
                ' A missing date or time, or text that DateTime.TryParse cannot read as one
                ' moment, gives an empty duration. V3 rows always end here.
                Return String.Empty
            End If

            '日付チェック
            If (String.IsNullOrEmpty(eDate) OrElse String.IsNullOrEmpty(eTime)) = False AndAlso DateTime.TryParse(eDate & " " & eTime, edtm) Then
            Else
                ' The same rule applies to the leaving side.
                Return String.Empty
            End If

            '開始日時が終了日時より後であれば空を返す
            If sdtm > edtm Then
                ' A start after the end gives an empty duration rather than a negative one. Equal
                ' moments go on and give "0000:00".
                Return String.Empty
            End If

            ' Whole minutes between the two moments. Example: start 08:30, end 10:15 on the next
            ' day gives 1545 minutes.
            dtmdiff = DateDiff(DateInterval.Minute, sdtm, edtm)
            '所要時間は4桁:2桁(hhhh:mm)まで
            If (Math.Floor(dtmdiff / 60) < 10000) Then
                'イメージ９９９９：９９
                strRtn = Math.Floor(dtmdiff / 60).ToString("0000") & ":" & (dtmdiff Mod 60).ToString("00")
            Else
                '桁数を超える場合は9999:99をセットする
                strRtn = "9999:99"
            End If

            ' Continuing the example, 1545 minutes makes 25 hours and 45 minutes, returned as
            ' "0025:45". From 10000 hours upward the fixed cap "9999:99" is returned.
            Return strRtn
        Catch ex As Exception
            Throw
        Finally
            ' The return value was fixed before Finally ran, so clearing these locals does not
            ' change what the caller receives.
            strRtn = Nothing
            sdtm = Nothing
            edtm = Nothing
        End Try
    End Function

End Class
