' Provides date helpers and a birth-date cascade for clsRALMEVO_BT4. getDiffHspDays counts days
' between two date strings under rules read from environment settings ENV_00127 and ENV_00128. The
' two dateCompare overloads parse date and optional time strings and return DateTime.Compare's
' sign, with the date-only overload calling the four-argument one with empty times. getDeathDiv
' classes a death by the time elapsed since admission, using codes from cliRALMEVO010F010.
' UpdProc_BirthDt reads a patient's dated rows from several LORRIRIA tables and rewrites their
' stored ages through one pDb object, so each statement's SQL, parameter declarations and values
' must be set in that order before it runs.
Imports TELREMEX
Imports TELREMEX.clsSysMst

Partial Public Class clsRALMEVO_BT4
    Implements System.IDisposable

    ''' <summary>
    ''' 指定期間の日数を取得(在院日数)
    ''' </summary>
    ''' <param name="sDate">入力する日付の開始(MM/dd/yyyy)</param>
    ''' <param name="eDate">入力する日付の終了(MM/dd/yyyy)</param>
    ''' <param name="outHsp">退院日をカウント「2」から対象とするか</param>
    ''' <returns>日数</returns>
    Protected Function getDiffHspDays(ByVal sDate As String, ByVal eDate As String, ByVal outHsp As Boolean) As Long
        ' Only the start of each method is logged, at debug level; no end or result entry is
        ' written, so the log shows that a call happened but not what it returned.
        clsSysMst.logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "連携共通", "指定期間の日数を取得(在院日数) Start")

        ' cntDays starts at 0, and Long.TryParse also leaves 0 when ENV_00128 is not a whole
        ' number, so a same-day stay then counts as 0 days.
        Dim cntDays As Long = 0

        Dim d1 As Date
        ' d1 and d2 receive the parsed start and end; TryParse sets them to Date.MinValue when a
        ' string cannot be read.
        Dim d2 As Date

        ' Two guards return 0 before any counting: a string TryParse cannot read, and a parsed
        ' value equal to Nothing, which for a Date means Date.MinValue. The second guard therefore
        ' also rejects a string that parses to the minimum date itself.
        Try
            '開始日・終了日いずれかが日付でないばあい
            If DateTime.TryParse(sDate, d1) = False OrElse DateTime.TryParse(eDate, d2) = False Then
                '日数0で返却
                Return 0
            End If

            '開始日・終了日いずれかが初期値（空）の場合
            If d1 = Nothing OrElse d2 = Nothing Then
                '日数0で返却
                Return 0
            End If

            '開始日と、終了日が同じ場合
            If d1 = d2 Then
                ' When the parsed start and end are equal, the count is not computed but read from
                ' ENV_00128. Otherwise DateDiff gives whole calendar days, plus 1 when ENV_00127
                ' is "1", or when it is "2" and outHsp is True. For a start on the 1st and an end
                ' on the 10th of one month, that gives 10 in those cases and 9 in all others. An
                ' end before the start gives a negative count.
                Long.TryParse(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00128), cntDays)

                '開始日と、終了日が異なる場合
            Else
                '在院区分=1、または在院区分=2で退院日をカウントする場合
                If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00127) = "1" OrElse (clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00127) = "2" AndAlso outHsp) Then
                    '第二引数 終了日を含む(+1)
                    cntDays = DateDiff(DateInterval.Day, d1, d2) + 1

                Else
                    'それ以外の場合

                    '第二引数 終了日を含まない(＋1をしない)
                    cntDays = DateDiff(DateInterval.Day, d1, d2)
                End If
            End If

            'Longが32bit max / min以内に収まっているか
            If (cntDays < System.Int32.MinValue OrElse cntDays > System.Int32.MaxValue) Then
                ' DateDiff returns a Long. Any count outside the Int32 range is replaced by 0. Day
                ' differences between valid dates stay far inside that range, so only a large
                ' ENV_00128 value can reach this branch.
                cntDays = 0
            End If

            ' The caller receives a Long, but after the range check it always fits in an Integer.
            Return cntDays

        Catch ex As Exception
            ' The exception is rethrown with its original stack; the Catch adds no handling of its
            ' own.
            Throw
        Finally
            ' These resets in Finally run after the Return value is fixed, so they do not change
            ' what the caller receives.
            d1 = Nothing
            d2 = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 日付を比較
    ''' </summary>
    ''' <param name="Date1">入力する日付(MM/dd/yyyy)</param>
    ''' <param name="Date2">入力する日付(MM/dd/yyyy)</param>
    ''' <returns>int</returns>
    Protected Function dateCompare(ByVal Date1 As String, ByVal Date2 As String) As Integer
        clsSysMst.logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "連携共通", "日付を比較 Start")
        Try

            ' A date-only comparison is the four-argument comparison with both times empty. Each
            ' date string then carries a trailing space before parsing, which DateTime.TryParse
            ' accepts, and both sides are compared at midnight.
            Return dateCompare(Date1, String.Empty, Date2, String.Empty)

        Catch ex As Exception

            ' Errors from the overload it calls pass through unchanged.
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 日付/時刻を比較
    ''' </summary>
    ''' <param name="Date1">入力する日付(MM/dd/yyyy)</param>
    ''' <param name="Time1">入力する時刻(HH:mm)</param>
    ''' <param name="Date2">入力する日付(MM/dd/yyyy)</param>
    ''' <param name="Time2">入力する時刻(HH:mm)</param>
    ''' <returns>int</returns>
    Protected Function dateCompare(ByVal Date1 As String, ByVal Time1 As String, ByVal Date2 As String, ByVal Time2 As String) As Integer
        ' The result is the sign convention of DateTime.Compare, not a day count.
        clsSysMst.logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "連携共通", "時間を含めた日付を比較 Start")
        Dim d1 As Date = Nothing
        Dim d2 As Date = Nothing
        Try
            ' The date and time are joined with one space and parsed together. If either part is
            ' unreadable, the whole value stays Date.MinValue. It then sorts before any readable
            ' date, and two unreadable values compare as equal (0).
            DateTime.TryParse(Date1 & " " & Time1, d1)
            DateTime.TryParse(Date2 & " " & Time2, d2)

            ' Negative means the first moment is earlier, 0 means equal, and positive means later.
            ' When only one side has a time, the other is taken as midnight of its date. So the
            ' same date with "09:30" on the first side and no time on the second gives a positive
            ' result.
            Return DateTime.Compare(d1, d2)

        Catch ex As Exception

            Throw
        Finally
            ' Clearing the locals here has no effect on the comparison result already returned.
            d1 = Nothing
            d2 = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Classes a death against admission. The result is the within-24-hours code, the
    ''' within-48-hours code, or an empty string when no class applies or a date cannot be read. It
    ''' uses minute precision when both times are given and calendar days otherwise. cliRALMEVO010F010
    ''' must be set before this is called, since every non-empty result comes from its fixCode.
    ''' </summary>
    Protected Function getDeathDiv(ByVal hspStartDate As String, ByVal hspStartTime As String, ByVal deathDate As String, ByVal deathTime As String) As String
        clsSysMst.logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "連携共通", "死亡区分取得 Start")

        ' wk_Diff holds minutes in the timed branch and calendar days in the date-only branch; the
        ' two are never mixed.
        Dim wk_Diff As Long
        Dim hspDateTime As Date
        Dim deathtDateTime As Date
        ' wk_Rtn starts empty, so any day count that matches none of the date-only branches
        ' returns an empty string.
        Dim wk_Rtn As String = String.Empty


        Try
            ' IsDate screens both dates first. An unreadable admission or death date returns empty
            ' before cliRALMEVO010F010 is touched.
            If Not IsDate(hspStartDate) OrElse Not IsDate(deathDate) Then
                Return String.Empty
            End If
            ' Minute precision is used only when both times are non-empty. If either is missing,
            ' both sides drop to the date-only branch, so the time that was given is ignored as
            ' well.
            If Not (String.IsNullOrEmpty(hspStartTime) OrElse String.IsNullOrEmpty(deathTime)) Then
                ' An unreadable time returns empty here; it does not fall back to the date-only
                ' branch.
                If Not DateTime.TryParse(hspStartDate & " " & hspStartTime, hspDateTime) Then
                    Return String.Empty
                End If

                If Not DateTime.TryParse(deathDate & " " & deathTime, deathtDateTime) Then
                    Return String.Empty
                End If

                ' wk_Diff holds the elapsed minutes from admission to death; it is negative if the
                ' death time is earlier than the admission time.
                wk_Diff = DateDiff(DateInterval.Minute, hspDateTime, deathtDateTime)
                ' Hours are floored before the test, so anything up to 24 h 59 min counts as
                ' within 24. For example, 1,499 minutes gives 24.98, floored to 24, while 1,500
                ' gives 25 and moves on to the within-48 test. A negative difference also floors
                ' to 24 or less and so takes the within-24 code.
                If Math.Floor(wk_Diff / 60) <= 24 Then
                    wk_Rtn = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseDivWithIn24)
                ElseIf Math.Floor(wk_Diff / 60) <= 48 Then
                    ' By the same flooring, 2,939 minutes (48 h 59 min) is the last value that
                    ' takes the within-48 code.
                    wk_Rtn = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseDivWithIn48)
                Else
                    ' From 2,940 minutes (49 hours) on, no class applies and the result is empty.
                    wk_Rtn = String.Empty
                End If
            Else
                ' Without both times, only the dates are parsed, so each side is taken at
                ' midnight.
                If Not DateTime.TryParse(hspStartDate, hspDateTime) Then
                    Return String.Empty
                End If

                If Not DateTime.TryParse(deathDate, deathtDateTime) Then
                    Return String.Empty
                End If

                ' DateDiff with DayOfYear counts calendar-day boundaries crossed, the same as
                ' DateInterval.Day. An admission late one evening and a death early the next
                ' morning therefore give 1, whatever the hours.
                wk_Diff = DateDiff(DateInterval.DayOfYear, hspDateTime, deathtDateTime)
                If wk_Diff = 0 Then
                    ' A death on the same calendar day as admission takes the within-24 code.
                    wk_Rtn = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseDivWithIn24)
                ElseIf wk_Diff = 1 OrElse wk_Diff = 2 Then
                    ' One or two calendar days after admission takes the within-48 code. Two days
                    ' later can span up to almost 72 hours, so this window is wider than the
                    ' 49-hour limit of the timed branch.
                    wk_Rtn = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseDivWithIn48)
                ElseIf wk_Diff >= 3 Then
                    ' Three or more days gives empty. A negative day count matches none of these
                    ' branches and also returns empty, from wk_Rtn's initial value.
                    wk_Rtn = String.Empty
                End If
            End If

            ' Every non-empty result is a value returned by cliRALMEVO010F010.fixCode.
            Return wk_Rtn

        Catch ex As Exception

            Throw

        Finally
            hspDateTime = Nothing
            deathtDateTime = Nothing
            ' Setting wk_Rtn to Nothing in Finally does not change the string already handed to
            ' Return.
            wk_Rtn = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 生年月日が変更された場合の処理
    ''' </summary>
    ''' <param name="pDb">DB操作オブジェクト</param>
    ''' <param name="tran">True:トランザクション内での実行／False:トランザクション外での実行</param>
    ''' <param name="patientNo">患者番号</param>
    ''' <param name="birth">生年月日</param>
    ''' <param name="gender">性別</param>
    Protected Sub UpdProc_BirthDt(ByVal pDb As clsDB, ByVal tran As Boolean, ByVal patientNo As String, ByVal birth As System.DateTime, ByVal gender As String)
        ' Recomputes every stored age of one patient from the new birth date across LORRIRIA_DEATH,
        ' LORRIRIA_HSP, LORRIRIA_CH, LORRIRIA_EMERGENCY and LORRIRIA_OPE, and LORRIRIA_CB when gender is not "1". For
        ' gender "1" the childbirth rows are deleted and CB_COUNT on LORRIRIA_CH is set to 0 instead.
        ' Every statement runs in or out of a transaction according to tran.
        clsSysMst.logEx(logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "システム連携", "入退院連携", "生年月日が変更された場合の処理 Start")

        ' alData holds one table's SELECT result at a time. Each section creates it afresh and its
        ' Finally clears it, so rows never carry over from one table to the next.
        Dim alData As ArrayList = Nothing

        Try

            'LORRIRIA_DEATH---------------------------------------------------------------
            pDb.setSQL("SELECT PATIENT_NO,DEATH_DT FROM LORRIRIA_DEATH WHERE PATIENT_NO=@PATIENT_NO", False)
            ' Each table follows the same order: setSQL, then setParam declarations, then setVal
            ' values, then execution. This @PATIENT_NO belongs to the SELECT, and it is declared
            ' again once the UPDATE text replaces the statement.
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@PATIENT_NO", patientNo)
            Try

                alData = New ArrayList
                ' tran is passed to the read as well, so the rows are fetched in the same
                ' transaction mode as the updates that follow.
                pDb.execQuery(GetType(BRIVIVEL.datDeath_NenTukiNiti), alData, tran)

                ' With no death rows, the UPDATE is never prepared and the section ends.
                If Not ((alData Is Nothing OrElse alData.Count <= 0)) Then
                    ' This update is keyed on patient number alone, so each pass of the loop
                    ' writes its ages to every death row the patient has.
                    pDb.setSQL("UPDATE LORRIRIA_DEATH SET" _
                                & " DEATH_AGE=@DEATH_AGE" _
                                & " ,DEATH_MONTH_AGE=@DEATH_MONTH_AGE" _
                                & " ,DEATH_DAY_AGE=@DEATH_DAY_AGE" _
                                & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                & " ,LASTUPD_DT=@LASTUPD_DT" _
                                & " WHERE PATIENT_NO=@PATIENT_NO", False)

                    ' The update's parameters are declared once, before the loop; only their
                    ' values change from row to row.
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DEATH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@DEATH_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@DEATH_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    '更新SQLの実行
                    For Each dda1 As BRIVIVEL.datDeath_NenTukiNiti In alData
                        pDb.setVal("@PATIENT_NO", patientNo)
                        Dim da1_Age As Integer = 0
                        Dim da1_Month As Integer = 0
                        Dim da1_Day As Integer = 0
                        ' A DEATH_DT equal to Nothing (Date.MinValue) skips the calculation, so
                        ' zeros are written for all three age parts.
                        If dda1.DEATH_DT <> Nothing Then
                            ' Years, months and days from birth to the event date come back
                            ' through the last three arguments, which start at 0 for each row.
                            cliCom.setCalcNenGetuNiti(birth, dda1.DEATH_DT, da1_Age, da1_Month, da1_Day)
                        End If
                        pDb.setVal("@DEATH_AGE", da1_Age, False)
                        pDb.setVal("@DEATH_MONTH_AGE", da1_Month, False)
                        pDb.setVal("@DEATH_DAY_AGE", da1_Day, False)
                        pDb.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        ' Each row is stamped with its own Now, so the update times of rows in one
                        ' run can differ slightly.
                        pDb.setVal("@LASTUPD_DT", Now)
                        ' One UPDATE runs per row fetched, in or out of the transaction according
                        ' to tran.
                        pDb.execNonQuery(tran)
                    Next
                End If
            Finally
                ' This clean-up runs even when a read or update throws, before the exception
                ' reaches the outer Catch.
                If alData IsNot Nothing Then alData.Clear()
                alData = Nothing
            End Try

            'LORRIRIA_HSP--------------------------------------------------------------------------------------
            'LORRIRIA_HSP.HSP_HISTORY_NO 入院履歴番号
            'LORRIRIA_HSP.HSP_DT 入院日
            'LORRIRIA_HSP.OUT_HSP_DT 退院日
            pDb.setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,HSP_DT,OUT_HSP_DT FROM LORRIRIA_HSP WHERE PATIENT_NO=@PATIENT_NO", False)
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@PATIENT_NO", patientNo)
            Try

                alData = New ArrayList
                ' Admission rows are read with their history number so that each admission can be
                ' updated separately.
                pDb.execQuery(GetType(BRIVIVEL.datHsp_HspDtOutDt), alData, tran)
                If alData IsNot Nothing AndAlso alData.Count > 0 Then
                    pDb.setSQL(" UPDATE LORRIRIA_HSP SET " _
                                & " HSP_AGE=@HSP_AGE" _
                                & " ,HSP_MONTH_AGE=@HSP_MONTH_AGE" _
                                & " ,HSP_DAY_AGE=@HSP_DAY_AGE" _
                                & " ,OUT_HSP_AGE=@OUT_HSP_AGE" _
                                & " ,OUT_HSP_MONTH_AGE=@OUT_HSP_MONTH_AGE" _
                                & " ,OUT_HSP_DAY_AGE=@OUT_HSP_DAY_AGE" _
                                & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                & " ,LASTUPD_DT=@LASTUPD_DT" _
                                & " WHERE PATIENT_NO=@PATIENT_NO" _
                                & " AND HSP_HISTORY_NO=@HSP_HISTORY_NO", False)
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)

                    pDb.setParam("@HSP_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@HSP_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@HSP_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OUT_HSP_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OUT_HSP_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OUT_HSP_DAY_AGE", clsDB.Enum_dbType.dbNumeric)

                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                    '更新SQLの実行
                    For Each dda1 As BRIVIVEL.datHsp_HspDtOutDt In alData
                        pDb.setVal("@PATIENT_NO", patientNo)
                        ' Rows are matched on patient and HSP_HISTORY_NO, so each of a patient's
                        ' admissions gets ages for its own dates.
                        pDb.setVal("@HSP_HISTORY_NO", dda1.HSP_HISTORY_NO)
                        Dim da1_Age As Integer = 0
                        Dim da1_Month As Integer = 0
                        Dim da1_Day As Integer = 0
                        If dda1.HSP_DT <> Nothing Then
                            cliCom.setCalcNenGetuNiti(birth, dda1.HSP_DT, da1_Age, da1_Month, da1_Day)
                        End If
                        pDb.setVal("@HSP_AGE", da1_Age, False)
                        pDb.setVal("@HSP_MONTH_AGE", da1_Month, False)
                        pDb.setVal("@HSP_DAY_AGE", da1_Day, False)

                        Dim da2_Age As Integer = 0
                        Dim da2_Month As Integer = 0
                        Dim da2_Day As Integer = 0
                        ' Admission and discharge ages are computed independently. A row with no
                        ' OUT_HSP_DT gets zeros for the discharge ages, while its admission ages
                        ' are still recalculated.
                        If dda1.OUT_HSP_DT <> Nothing Then
                            cliCom.setCalcNenGetuNiti(birth, dda1.OUT_HSP_DT, da2_Age, da2_Month, da2_Day)
                        End If
                        pDb.setVal("@OUT_HSP_AGE", da2_Age, False)
                        pDb.setVal("@OUT_HSP_MONTH_AGE", da2_Month, False)
                        pDb.setVal("@OUT_HSP_DAY_AGE", da2_Day, False)

                        pDb.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        pDb.setVal("@LASTUPD_DT", Now)

                        ' The six age values and the audit columns are written in one statement
                        ' per admission.
                        pDb.execNonQuery(tran)
                    Next
                End If
            Finally
                If alData IsNot Nothing Then alData.Clear()
                alData = Nothing
            End Try
            'LORRIRIA_CH--------------------------------------------------------------------------------------

            pDb.setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,START_DT,END_DT FROM LORRIRIA_CH WHERE PATIENT_NO=@PATIENT_NO", False)
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@PATIENT_NO", patientNo)
            Try
                alData = New ArrayList
                ' These rows carry HSP_HISTORY_NO and CH_NO, which the UPDATE needs as its key.
                pDb.execQuery(GetType(BRIVIVEL.datCh_StrDtEndDt), alData, tran)
                If alData IsNot Nothing AndAlso alData.Count > 0 Then
                    ' Both UPDATE texts use the same named parameters. The gender "1" variant
                    ' writes CB_COUNT=0 as a literal, so the single set of declarations below
                    ' serves either text.
                    If gender = "1" Then
                        '性別が男に変更された場合はCB_COUNTをクリアする
                        pDb.setSQL("UPDATE LORRIRIA_CH SET" _
                                    & " START_AGE=@START_AGE" _
                                    & " ,START_MONTH_AGE=@START_MONTH_AGE" _
                                    & " ,START_DAY_AGE=@START_DAY_AGE" _
                                    & " ,END_AGE=@END_AGE" _
                                    & " ,END_MONTH_AGE=@END_MONTH_AGE" _
                                    & " ,END_DAY_AGE=@END_DAY_AGE" _
                                    & " ,CB_COUNT=0" _
                                    & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                    & " ,LASTUPD_DT=@LASTUPD_DT" _
                                    & " WHERE PATIENT_NO=@PATIENT_NO" _
                                    & " AND HSP_HISTORY_NO=@HSP_HISTORY_NO" _
                                    & " AND CH_NO=@CH_NO", False)
                    Else
                        pDb.setSQL("UPDATE LORRIRIA_CH SET" _
                                    & " START_AGE=@START_AGE" _
                                    & " ,START_MONTH_AGE=@START_MONTH_AGE" _
                                    & " ,START_DAY_AGE=@START_DAY_AGE" _
                                    & " ,END_AGE=@END_AGE" _
                                    & " ,END_MONTH_AGE=@END_MONTH_AGE" _
                                    & " ,END_DAY_AGE=@END_DAY_AGE" _
                                    & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                    & " ,LASTUPD_DT=@LASTUPD_DT" _
                                    & " WHERE PATIENT_NO=@PATIENT_NO" _
                                    & " AND HSP_HISTORY_NO=@HSP_HISTORY_NO" _
                                    & " AND CH_NO=@CH_NO", False)
                    End If
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)

                    pDb.setParam("@START_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@START_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@START_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@END_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@END_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@END_DAY_AGE", clsDB.Enum_dbType.dbNumeric)

                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                    '更新SQLの実行
                    For Each dda1 As BRIVIVEL.datCh_StrDtEndDt In alData
                        pDb.setVal("@PATIENT_NO", patientNo)
                        pDb.setVal("@HSP_HISTORY_NO", dda1.HSP_HISTORY_NO)
                        ' Each row is matched on its three-part key: patient, HSP_HISTORY_NO and
                        ' CH_NO.
                        pDb.setVal("@CH_NO", dda1.CH_NO)
                        Dim da1_Age As Integer = 0
                        Dim da1_Month As Integer = 0
                        Dim da1_Day As Integer = 0
                        If dda1.START_DT <> Nothing Then
                            cliCom.setCalcNenGetuNiti(birth, dda1.START_DT, da1_Age, da1_Month, da1_Day)
                        End If
                        pDb.setVal("@START_AGE", da1_Age, False)
                        pDb.setVal("@START_MONTH_AGE", da1_Month, False)
                        pDb.setVal("@START_DAY_AGE", da1_Day, False)

                        Dim da2_Age As Integer = 0
                        Dim da2_Month As Integer = 0
                        Dim da2_Day As Integer = 0
                        ' A missing END_DT leaves the end ages at 0, while the start ages are
                        ' still recalculated from START_DT.
                        If dda1.END_DT <> Nothing Then
                            cliCom.setCalcNenGetuNiti(birth, dda1.END_DT, da2_Age, da2_Month, da2_Day)
                        End If
                        pDb.setVal("@END_AGE", da2_Age, False)
                        pDb.setVal("@END_MONTH_AGE", da2_Month, False)
                        pDb.setVal("@END_DAY_AGE", da2_Day, False)
                        pDb.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        pDb.setVal("@LASTUPD_DT", Now)
                        pDb.execNonQuery(tran)
                    Next
                End If
            Finally
                If alData IsNot Nothing Then alData.Clear()
                alData = Nothing
            End Try
            'LORRIRIA_EMERGENCY--------------------------------------------------------------------------------------
            'LORRIRIA_EMERGENCY.ENTERING_DT
            'LORRIRIA_EMERGENCY.LEAVING_DT
            pDb.setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,EMERGENCY_SERIAL_NO,ENTERING_DT,LEAVING_DT FROM LORRIRIA_EMERGENCY WHERE PATIENT_NO=@PATIENT_NO", False)
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@PATIENT_NO", patientNo)
            Try
                alData = New ArrayList
                ' Emergency rows carry a fourth key column, EMERGENCY_SERIAL_NO, so each entry
                ' gets its own ages.
                pDb.execQuery(GetType(BRIVIVEL.datEmergency_InDtOutDt), alData, tran)
                If alData IsNot Nothing AndAlso alData.Count > 0 Then
                    pDb.setSQL("UPDATE LORRIRIA_EMERGENCY SET" _
                                & " ENTERING_AGE=@ENTERING_AGE" _
                                & " ,ENTERING_MONTH_AGE=@ENTERING_MONTH_AGE" _
                                & " ,ENTERING_DAY_AGE=@ENTERING_DAY_AGE" _
                                & " ,LEAVING_AGE=@LEAVING_AGE" _
                                & " ,LEAVING_MONTH_AGE=@LEAVING_MONTH_AGE" _
                                & " ,LEAVING_DAY_AGE=@LEAVING_DAY_AGE" _
                                & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                & " ,LASTUPD_DT=@LASTUPD_DT" _
                                & " WHERE PATIENT_NO=@PATIENT_NO" _
                                & " AND HSP_HISTORY_NO=@HSP_HISTORY_NO" _
                                & " AND CH_NO=@CH_NO" _
                                & " AND EMERGENCY_SERIAL_NO=@EMERGENCY_SERIAL_NO", False)
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@ENTERING_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@ENTERING_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@ENTERING_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@LEAVING_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@LEAVING_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@LEAVING_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                    '更新SQLの実行
                    For Each dda1 As BRIVIVEL.datEmergency_InDtOutDt In alData
                        pDb.setVal("@PATIENT_NO", patientNo)
                        pDb.setVal("@HSP_HISTORY_NO", dda1.HSP_HISTORY_NO)
                        pDb.setVal("@CH_NO", dda1.CH_NO)
                        ' All four key values must be set before execution, or the UPDATE would
                        ' match against values left from the previous row.
                        pDb.setVal("@EMERGENCY_SERIAL_NO", dda1.EMERGENCY_SERIAL_NO)

                        Dim da1_Age As Integer = 0
                        Dim da1_Month As Integer = 0
                        Dim da1_Day As Integer = 0
                        If dda1.ENTERING_DT <> Nothing Then
                            cliCom.setCalcNenGetuNiti(birth, dda1.ENTERING_DT, da1_Age, da1_Month, da1_Day)
                        End If
                        pDb.setVal("@ENTERING_AGE", da1_Age, False)
                        pDb.setVal("@ENTERING_MONTH_AGE", da1_Month, False)
                        pDb.setVal("@ENTERING_DAY_AGE", da1_Day, False)

                        Dim da2_Age As Integer = 0
                        Dim da2_Month As Integer = 0
                        Dim da2_Day As Integer = 0
                        ' A missing LEAVING_DT leaves the leaving ages at 0, while the entering
                        ' ages are still recalculated.
                        If dda1.LEAVING_DT <> Nothing Then
                            cliCom.setCalcNenGetuNiti(birth, dda1.LEAVING_DT, da2_Age, da2_Month, da2_Day)
                        End If
                        pDb.setVal("@LEAVING_AGE", da2_Age, False)
                        pDb.setVal("@LEAVING_MONTH_AGE", da2_Month, False)
                        pDb.setVal("@LEAVING_DAY_AGE", da2_Day, False)

                        pDb.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        pDb.setVal("@LASTUPD_DT", Now)
                        pDb.execNonQuery(tran)
                    Next
                End If
            Finally
                If alData IsNot Nothing Then alData.Clear()
                alData = Nothing
            End Try

            'LORRIRIA_CB クリア---------------------------------------------------------------
            If gender = "1" Then
                ' For gender "1", the patient's rows are deleted from LORRIRIA_CB, then
                ' LORRIRIA_CB_CHILD, then LORRIRIA_CB_SB, with no age calculation. Each DELETE is
                ' keyed by patient only and runs whether or not rows exist.
                pDb.setSQL("DELETE FROM LORRIRIA_CB WHERE PATIENT_NO=@PATIENT_NO", False)
                pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@PATIENT_NO", patientNo)
                pDb.execNonQuery(tran)

                pDb.setSQL("DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO=@PATIENT_NO", False)
                pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@PATIENT_NO", patientNo)
                pDb.execNonQuery(tran)

                pDb.setSQL("DELETE FROM LORRIRIA_CB_SB WHERE PATIENT_NO=@PATIENT_NO", False)
                pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@PATIENT_NO", patientNo)
                pDb.execNonQuery(tran)
            Else
                'LORRIRIA_CB-------------------------------------------------------------------------
                pDb.setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,CB_DT FROM LORRIRIA_CB WHERE PATIENT_NO=@PATIENT_NO", False)
                ' Any other gender value, including an empty string, keeps the childbirth rows and
                ' recalculates their ages instead.
                pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                pDb.setVal("@PATIENT_NO", patientNo)
                Try
                    alData = New ArrayList
                    ' Rows are read only so that their keys and CB_DT can drive the updates below.
                    pDb.execQuery(GetType(BRIVIVEL.datCb_CbDt), alData, tran)
                    If alData IsNot Nothing AndAlso alData.Count > 0 Then
                        pDb.setSQL("UPDATE LORRIRIA_CB SET" _
                                    & " CB_AGE=@CB_AGE" _
                                    & " ,CB_MONTH_AGE=@CB_MONTH_AGE" _
                                    & " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" _
                                    & " ,LASTUPD_DT=@LASTUPD_DT" _
                                    & " WHERE PATIENT_NO=@PATIENT_NO" _
                                    & " AND HSP_HISTORY_NO=@HSP_HISTORY_NO" _
                                    & " AND CH_NO=@CH_NO", False)
                        pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                        pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)

                        pDb.setParam("@CB_AGE", clsDB.Enum_dbType.dbNumeric)
                        pDb.setParam("@CB_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)

                        pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                        '更新SQLの実行
                        For Each dda1 As BRIVIVEL.datCb_CbDt In alData
                            pDb.setVal("@PATIENT_NO", patientNo)
                            pDb.setVal("@HSP_HISTORY_NO", dda1.HSP_HISTORY_NO)
                            ' Each row is matched on patient, HSP_HISTORY_NO and CH_NO.
                            pDb.setVal("@CH_NO", dda1.CH_NO)
                            Dim da1_Age As Integer = 0
                            Dim da1_Month As Integer = 0
                            Dim da1_Day As Integer = 0
                            If dda1.CB_DT <> Nothing Then
                                cliCom.setCalcNenGetuNiti(birth, dda1.CB_DT, da1_Age, da1_Month, da1_Day)
                            End If
                            ' LORRIRIA_CB stores years and months only; the day part is computed and
                            ' not written.
                            pDb.setVal("@CB_AGE", da1_Age, False)
                            pDb.setVal("@CB_MONTH_AGE", da1_Month, False)
                            pDb.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                            pDb.setVal("@LASTUPD_DT", Now)
                            pDb.execNonQuery(tran)
                        Next
                    End If
                Finally
                    If alData IsNot Nothing Then alData.Clear()
                    alData = Nothing
                End Try
            End If

            'LORRIRIA_OPE	手術開始日---------------------------------------------------------------
            'LORRIRIA_OPE.OPE_SERIAL_NO	手術連番
            'LORRIRIA_OPE.OPE_DT	手術開始日
            pDb.setSQL(" SELECT" _
                       & " PATIENT_NO" _
                       & ",HSP_HISTORY_NO" _
                       & ",CH_NO" _
                       & ",OPE_SERIAL_NO" _
                       & ",OPE_DT" _
                       & ",END_DT" _
                       & " FROM LORRIRIA_OPE" _
                       & " WHERE " _
                       & "     PATIENT_NO      = @PATIENT_NO", False)

            ' This SELECT is a separate statement from the CB section, so @PATIENT_NO is declared
            ' again here.
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            pDb.setVal("@PATIENT_NO", patientNo)
            Try
                alData = New ArrayList
                ' Surgery rows are read into datOpeStartEndDt, which supplies the key columns and
                ' OPE_DT.
                pDb.execQuery(GetType(datOpeStartEndDt), alData, tran)

                If alData IsNot Nothing AndAlso alData.Count > 0 Then
                    ' The update is keyed on four columns, including OPE_SERIAL_NO, so each
                    ' operation within an admission gets its own ages.
                    pDb.setSQL(" UPDATE LORRIRIA_OPE SET" _
                               & " OPE_AGE                  = @OPE_AGE" _
                               & ",OPE_MONTH_AGE            = @OPE_MONTH_AGE" _
                               & ",OPE_DAY_AGE              = @OPE_DAY_AGE" _
                               & ",LASTUPDUSER_CD           = @LASTUPDUSER_CD" _
                               & ",LASTUPD_DT               = @LASTUPD_DT" _
                               & " WHERE " _
                               & "     PATIENT_NO      = @PATIENT_NO" _
                               & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                               & " AND CH_NO           = @CH_NO" _
                               & " AND OPE_SERIAL_NO   = @OPE_SERIAL_NO", False)

                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                    '更新SQLの実行

                    For Each dda1 As datOpeStartEndDt In alData
                        pDb.setVal("@PATIENT_NO", patientNo)
                        pDb.setVal("@HSP_HISTORY_NO", dda1.HSP_HISTORY_NO)
                        pDb.setVal("@CH_NO", dda1.CH_NO)
                        pDb.setVal("@OPE_SERIAL_NO", dda1.OPE_SERIAL_NO)

                        Dim ageYear As Integer = 0
                        Dim ageMonth As Integer = 0
                        Dim ageDay As Integer = 0

                        ' A missing OPE_DT stores zeros for all three age parts.
                        If dda1.OPE_DT <> Nothing Then
                            cliCom.setCalcNenGetuNiti(
                                                        birth,
                                                        dda1.OPE_DT,
                                                        ageYear,
                                                        ageMonth,
                                                        ageDay
                                                     )
                        End If

                        pDb.setVal("@OPE_AGE", ageYear, False)
                        pDb.setVal("@OPE_MONTH_AGE", ageMonth, False)
                        pDb.setVal("@OPE_DAY_AGE", ageDay, False)

                        pDb.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        ' Date.Now is the same clock as Now in the other sections; each row again
                        ' gets its own stamp.
                        pDb.setVal("@LASTUPD_DT", Date.Now)

                        pDb.execNonQuery(tran)
                    Next

                End If
            Finally
                If alData IsNot Nothing Then alData.Clear()
                alData = Nothing
            End Try

        Catch ex As Exception

            ' Errors propagate unchanged to the caller. This method issues no rollback itself, so
            ' statements that already ran stay as pDb and tran leave them.
            Throw
        End Try
    End Sub


End Class
