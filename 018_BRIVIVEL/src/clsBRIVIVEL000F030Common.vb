' Recalculates and stores a patient's ages at each recorded event, and clears breast-check data
' when the patient is male. Both public subs work through a clsDB supplied by the caller, and
' neither opens or commits anything itself. UpdProc_BirthDt reads each event table by PATIENT_NO
' and then updates each row by its key columns. The dates come from the event row and the birth
' date from the basic-info object. UpdProc_GenderMan deletes the three breast-check tables for a
' male patient and zeroes CB_COUNT on all of that patient's LORRIRIA_CH rows. Each call follows
' the same order on db: setSQL, then setParam, then setVal, then execute.
Imports TELREMEX

''' <summary>
''' Has no fields, so the only state shared between calls is the SQL and parameters currently held
''' by the db object passed in.
''' </summary>
Public NotInheritable Class clsBRIVIVEL000F030Common


    ''' <summary>
    ''' Rewrites every stored year/month/day age for this patient from datQUAVOTEC_BASICINFO.BIRTH_DT.
    ''' The tables are handled in order: death, admission, treatment period, emergency, surgery,
    ''' then breast check. updDeathFlg is only ever set to True, and only when a death row exists.
    ''' Otherwise it keeps whatever value the caller passed in.
    ''' </summary>
    Public Sub UpdProc_BirthDt(ByVal db As clsDB, _
                               ByVal datQUAVOTEC_BASICINFO As datBRIVIVEL000F030_Basicinfo, _
                               ByRef updDeathFlg As Boolean)

        ' One list is reused as the SELECT result for every section. It is replaced with a fresh
        ' ArrayList before each query, so rows from an earlier table never reach a later loop.
        Dim dat As ArrayList = Nothing
        Dim clsQUAVOTEC As clsCom
        ' The year, month and day results are shared by every section. They are set back to zero
        ' before each date is handled, so a date that is not set writes 0 instead of a value left
        ' over from the previous row or field.
        Dim ytmp As Integer = 0
        Dim mtmp As Integer = 0
        Dim dtmp As Integer = 0

        Try

            dat = New ArrayList
            ' This single instance does the age calculation for every table below.
            clsQUAVOTEC = New clsCom

            'フェイス
            With db
                '****死亡*******************
                .setSQL("SELECT PATIENT_NO,DEATH_DT " & _
                        "FROM LORRIRIA_DEATH " & _
                        "WHERE PATIENT_NO=@PATIENT_NO", False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                ' execQuery fills dat with objects of the given row type. Each later loop casts
                ' its rows to the same type passed here.
                .execQuery(GetType(datDeath_NenTukiNiti), dat, False)

                ' With no death rows the UPDATE is never prepared and updDeathFlg keeps the
                ' caller's value.
                If Not (dat Is Nothing) AndAlso 0 < dat.Count Then

                    '更新SQL
                    .setSQL("UPDATE LORRIRIA_DEATH SET " & _
                            "DEATH_AGE=@DEATH_AGE ," & _
                            "DEATH_MONTH_AGE=@DEATH_MONTH_AGE ," & _
                            "DEATH_DAY_AGE=@DEATH_DAY_AGE ," & _
                            "LASTUPDUSER_CD=@LASTUPDUSER_CD ," & _
                            "LASTUPD_DT=@LASTUPD_DT " & _
                            "WHERE PATIENT_NO=@PATIENT_NO", False)
                    ' This UPDATE is keyed on PATIENT_NO alone, so each iteration writes its ages
                    ' to every LORRIRIA_DEATH row of the patient.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    ' Parameters are declared once, before the loop. Only their values are
                    ' reassigned for each row.
                    .setParam("@DEATH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@DEATH_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@DEATH_DAY_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    ' updDeathFlg is set inside the loop, so it turns True only after at least one
                    ' UPDATE has run.
                    For Each tmpDat As datDeath_NenTukiNiti In dat

                        '患者NO
                        .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)

                        '初期化
                        ytmp = 0 : mtmp = 0 : dtmp = 0

                        '死亡日に設定されている場合(if文はSqlGenaralのvalue)
                        If False = tmpDat.DEATH_DT.Equals(DateTime.MinValue) Then
                            '死亡日から計算
                            clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.DEATH_DT, ytmp, mtmp, dtmp)
                        End If

                        ' DateTime.MinValue marks a death date that is not set. For such a row the
                        ' check is skipped and 0, 0, 0 is written, which overwrites any ages
                        ' stored earlier.
                        .setVal("@DEATH_AGE", ytmp, False)
                        .setVal("@DEATH_MONTH_AGE", mtmp, False)
                        .setVal("@DEATH_DAY_AGE", dtmp, False)


                        ' The login id and Now are read again for every row, so each UPDATE
                        ' carries its own timestamp.
                        .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        .setVal("@LASTUPD_DT", Now)

                        .execNonQuery(False)

                        '死亡フラグ
                        updDeathFlg = True

                    Next
                End If

                '****入院*******************
                dat = Nothing : dat = New ArrayList

                ' Admission rows hold two dates, HSP_DT and OUT_HSP_DT, and each of them gets its
                ' own age triple.
                .setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,HSP_DT,OUT_HSP_DT " & _
                        "FROM LORRIRIA_HSP " & _
                        "WHERE PATIENT_NO=@PATIENT_NO", False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                ' dat was recreated just above, so this list holds only LORRIRIA_HSP rows.
                .execQuery(GetType(datHsp_HspDtOutDt), dat, False)

                If Not (dat Is Nothing) AndAlso 0 < dat.Count Then

                    '更新SQL
                    .setSQL(" UPDATE LORRIRIA_HSP SET " & _
                            " HSP_AGE=@HSP_AGE ," & _
                            "HSP_MONTH_AGE=@HSP_MONTH_AGE ," & _
                            "HSP_DAY_AGE=@HSP_DAY_AGE ," & _
                            "OUT_HSP_AGE=@OUT_HSP_AGE ," & _
                            "OUT_HSP_MONTH_AGE=@OUT_HSP_MONTH_AGE ," & _
                            "OUT_HSP_DAY_AGE=@OUT_HSP_DAY_AGE ," & _
                            "LASTUPDUSER_CD=@LASTUPDUSER_CD ," & _
                            "LASTUPD_DT=@LASTUPD_DT " & _
                            "WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO", False)
                    ' The UPDATE is keyed on PATIENT_NO plus HSP_HISTORY_NO, so each loop pass
                    ' changes only the row it read.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@HSP_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@HSP_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@HSP_DAY_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@OUT_HSP_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@OUT_HSP_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@OUT_HSP_DAY_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    ' The history number is taken from the row, but the patient number always
                    ' comes from the basic-info object.
                    For Each tmpDat As datHsp_HspDtOutDt In dat

                        '患者NO
                        .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                        '入院履歴NO
                        .setVal("@HSP_HISTORY_NO", tmpDat.HSP_HISTORY_NO)

                        '初期化
                        ytmp = 0 : mtmp = 0 : dtmp = 0

                        '入院日に設定されている場合(if文はSqlGenaralのvalue)
                        If Not tmpDat.HSP_DT.Equals(DateTime.MinValue) Then
                            '入院日から計算
                            clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.HSP_DT, ytmp, mtmp, dtmp)
                        End If

                        ' These three values must be bound before the counters are reset on the
                        ' next step, because the same variables are then used for the discharge
                        ' date.
                        .setVal("@HSP_AGE", ytmp, False)
                        .setVal("@HSP_MONTH_AGE", mtmp, False)
                        .setVal("@HSP_DAY_AGE", dtmp, False)

                        '初期化
                        ytmp = 0 : mtmp = 0 : dtmp = 0

                        '退院日に設定されている場合(if文はSqlGenaralのvalue)
                        If False = tmpDat.OUT_HSP_DT.Equals(DateTime.MinValue) Then
                            '退院日から計算
                            clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.OUT_HSP_DT, ytmp, mtmp, dtmp)
                        End If

                        ' Example: a row with HSP_DT set and OUT_HSP_DT equal to MinValue gets
                        ' computed admission ages and 0, 0, 0 discharge ages. The reset in between
                        ' stops the admission values from leaking into the discharge columns.
                        .setVal("@OUT_HSP_AGE", ytmp, False)
                        .setVal("@OUT_HSP_MONTH_AGE", mtmp, False)
                        .setVal("@OUT_HSP_DAY_AGE", dtmp, False)

                        .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        .setVal("@LASTUPD_DT", Now)

                        ' Runs once per admission row, using the parameter values bound in this
                        ' pass.
                        .execNonQuery(False)
                    Next
                End If

                '****診療期間*******************
                dat = Nothing : dat = New ArrayList

                ' Treatment-period rows are keyed by PATIENT_NO, HSP_HISTORY_NO and CH_NO, and
                ' each has a start date and an end date.
                .setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,START_DT,END_DT " & _
                        "FROM LORRIRIA_CH " & _
                        "WHERE PATIENT_NO=@PATIENT_NO", False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                .execQuery(GetType(datCh_StrDtEndDt), dat, False)

                ' Which UPDATE text is used depends on GENDER_CD. Only an exact match with the Man
                ' value takes the branch that also writes CB_COUNT.
                If Not (dat Is Nothing) AndAlso 0 < dat.Count Then

                    '更新SQL
                    If datQUAVOTEC_BASICINFO.GENDER_CD = CStr(clsConst.Enum_Gender.Man) Then
                        '男性
                        .setSQL("UPDATE LORRIRIA_CH SET " & _
                                "START_AGE=@START_AGE ," & _
                                "START_MONTH_AGE=@START_MONTH_AGE ," & _
                                "START_DAY_AGE=@START_DAY_AGE ," & _
                                "END_AGE=@END_AGE ," & _
                                "END_MONTH_AGE=@END_MONTH_AGE ," & _
                                "END_DAY_AGE=@END_DAY_AGE ," & _
                                "CB_COUNT=0 ," & _
                                "LASTUPDUSER_CD=@LASTUPDUSER_CD ," & _
                                "LASTUPD_DT=@LASTUPD_DT " & _
                                "WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO", False)

                    Else
                        ' Used for every GENDER_CD other than the Man value, including unexpected
                        ' codes. It leaves CB_COUNT as stored.
                        .setSQL("UPDATE LORRIRIA_CH SET " & _
                                "START_AGE=@START_AGE ," & _
                                "START_MONTH_AGE=@START_MONTH_AGE ," & _
                                "START_DAY_AGE=@START_DAY_AGE ," & _
                                "END_AGE=@END_AGE ," & _
                                "END_MONTH_AGE=@END_MONTH_AGE ," & _
                                "END_DAY_AGE=@END_DAY_AGE ," & _
                                "LASTUPDUSER_CD=@LASTUPDUSER_CD ," & _
                                "LASTUPD_DT=@LASTUPD_DT " & _
                                "WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO", False)

                    End If

                    ' CB_COUNT is a literal in the Man statement, so both SQL variants take the
                    ' same parameter set and can share these declarations.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@START_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@START_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@START_DAY_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@END_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@END_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@END_DAY_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    ' Runs once per treatment-period row. In the Man variant, each pass also sets
                    ' that row's CB_COUNT to 0.
                    For Each tmpDat As datCh_StrDtEndDt In dat

                        '患者NO
                        .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                        '入院履歴NO
                        .setVal("@HSP_HISTORY_NO", tmpDat.HSP_HISTORY_NO)
                        '診療期間NO
                        .setVal("@CH_NO", tmpDat.CH_NO)

                        '初期化
                        ytmp = 0 : mtmp = 0 : dtmp = 0

                        '診療開始日に設定されている場合(if文はSqlGenaralのvalue)
                        If False = tmpDat.START_DT.Equals(DateTime.MinValue) Then
                            '診療開始日から計算
                            clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.START_DT, ytmp, mtmp, dtmp)
                        End If

                        ' Start ages are bound here, before the counters are reset for END_DT.
                        .setVal("@START_AGE", ytmp, False)
                        .setVal("@START_MONTH_AGE", mtmp, False)
                        .setVal("@START_DAY_AGE", dtmp, False)

                        '初期化
                        ytmp = 0 : mtmp = 0 : dtmp = 0

                        '診療終了日に設定されている場合(if文はSqlGenaralのvalue)
                        If False = tmpDat.END_DT.Equals(DateTime.MinValue) Then
                            '診療終了日から計算
                            clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.END_DT, ytmp, mtmp, dtmp)
                        End If

                        ' An END_DT equal to MinValue writes 0, 0, 0 even when START_DT produced
                        ' real ages.
                        .setVal("@END_AGE", ytmp, False)
                        .setVal("@END_MONTH_AGE", mtmp, False)
                        .setVal("@END_DAY_AGE", dtmp, False)

                        .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        .setVal("@LASTUPD_DT", Now)

                        ' Runs once per treatment-period row.
                        .execNonQuery(False)
                    Next

                End If

                '****救急*******************
                dat = Nothing : dat = New ArrayList

                ' Emergency rows add EMERGENCY_SERIAL_NO to the key, and each has an entering date
                ' and a leaving date.
                .setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,EMERGENCY_SERIAL_NO,ENTERING_DT,LEAVING_DT " & _
                        "FROM LORRIRIA_EMERGENCY " & _
                        "WHERE PATIENT_NO=@PATIENT_NO", False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                ' The result rows are read as datEmergency_InDtOutDt, which the loop below also
                ' expects.
                .execQuery(GetType(datEmergency_InDtOutDt), dat, False)

                If Not (dat Is Nothing) AndAlso 0 < dat.Count Then

                    '更新SQL
                    .setSQL("UPDATE LORRIRIA_EMERGENCY SET " & _
                            "ENTERING_AGE=@ENTERING_AGE ," & _
                            "ENTERING_MONTH_AGE=@ENTERING_MONTH_AGE ," & _
                            "ENTERING_DAY_AGE=@ENTERING_DAY_AGE ," & _
                            "LEAVING_AGE=@LEAVING_AGE ," & _
                            "LEAVING_MONTH_AGE=@LEAVING_MONTH_AGE ," & _
                            "LEAVING_DAY_AGE=@LEAVING_DAY_AGE ," & _
                            "LASTUPDUSER_CD=@LASTUPDUSER_CD ," & _
                            "LASTUPD_DT=@LASTUPD_DT " & _
                            "WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO AND EMERGENCY_SERIAL_NO=@EMERGENCY_SERIAL_NO", False)
                    ' All four key columns are declared, so the UPDATE touches exactly one
                    ' emergency row per pass.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@ENTERING_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@ENTERING_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@ENTERING_DAY_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@LEAVING_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@LEAVING_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@LEAVING_DAY_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    ' All key values come from the row except the patient number, which comes from
                    ' the basic-info object.
                    For Each tmpDat As datEmergency_InDtOutDt In dat

                        '患者NO
                        .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                        '入院履歴NO
                        .setVal("@HSP_HISTORY_NO", tmpDat.HSP_HISTORY_NO)
                        '診療期間NO
                        .setVal("@CH_NO", tmpDat.CH_NO)
                        '救急通シリアルNO
                        .setVal("@EMERGENCY_SERIAL_NO", tmpDat.EMERGENCY_SERIAL_NO)

                        '初期化
                        ytmp = 0 : mtmp = 0 : dtmp = 0

                        '入室日に設定されている場合(if文はSqlGenaralのvalue)
                        If False = tmpDat.ENTERING_DT.Equals(DateTime.MinValue) Then
                            '入室日から計算
                            clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.ENTERING_DT, ytmp, mtmp, dtmp)
                        End If

                        ' Entering ages are bound here, before the counters are reused for
                        ' LEAVING_DT.
                        .setVal("@ENTERING_AGE", ytmp, False)
                        .setVal("@ENTERING_MONTH_AGE", mtmp, False)
                        .setVal("@ENTERING_DAY_AGE", dtmp, False)

                        '初期化
                        ytmp = 0 : mtmp = 0 : dtmp = 0

                        '退室日に設定されている場合(if文はSqlGenaralのvalue)
                        If False = tmpDat.LEAVING_DT.Equals(DateTime.MinValue) Then
                            '退室日から計算
                            clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.LEAVING_DT, ytmp, mtmp, dtmp)
                        End If

                        ' A LEAVING_DT equal to MinValue writes 0, 0, 0 for the leaving ages.
                        .setVal("@LEAVING_AGE", ytmp, False)
                        .setVal("@LEAVING_MONTH_AGE", mtmp, False)
                        .setVal("@LEAVING_DAY_AGE", dtmp, False)

                        .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        .setVal("@LASTUPD_DT", Now)

                        ' Runs once per emergency row.
                        .execNonQuery(False)


                    Next
                End If

                '****オぺ*******************
                dat = Nothing : dat = New ArrayList

                ' Surgery rows have a single date, OPE_DT, so only one age triple is written per
                ' row.
                .setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,OPE_SERIAL_NO,OPE_DT " & _
                        "FROM LORRIRIA_OPE " & _
                        "WHERE PATIENT_NO=@PATIENT_NO", False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                ' dat is replaced with the LORRIRIA_OPE result list.
                .execQuery(GetType(datOpe_OpeDt), dat, False)


                ' No surgery rows means nothing is prepared or executed for this table.
                If Not (dat Is Nothing) AndAlso 0 < dat.Count Then

                    '更新SQL
                    .setSQL("UPDATE LORRIRIA_OPE SET " & _
                            "OPE_AGE=@OPE_AGE ," & _
                            "OPE_MONTH_AGE=@OPE_MONTH_AGE ," & _
                            "OPE_DAY_AGE=@OPE_DAY_AGE ," & _
                            "LASTUPDUSER_CD=@LASTUPDUSER_CD ," & _
                            "LASTUPD_DT=@LASTUPD_DT " & _
                            "WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO AND OPE_SERIAL_NO=@OPE_SERIAL_NO", False)
                    ' OPE_SERIAL_NO completes the key, together with the patient, history and
                    ' treatment-period numbers.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@OPE_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@OPE_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@OPE_DAY_AGE", clsDB.Enum_dbType.dbInt)
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)


                    ' The counters are reset for each row, so a row with no OPE_DT writes zeros.
                    For Each tmpDat As datOpe_OpeDt In dat

                        '患者NO
                        .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                        '入院履歴NO
                        .setVal("@HSP_HISTORY_NO", tmpDat.HSP_HISTORY_NO)
                        '診療期間NO
                        .setVal("@CH_NO", tmpDat.CH_NO)
                        '手術データシリアルNO
                        .setVal("@OPE_SERIAL_NO", tmpDat.OPE_SERIAL_NO)

                        '初期化
                        ytmp = 0 : mtmp = 0 : dtmp = 0

                        '手術日に設定されている場合(if文はSqlGenaralのvalue)
                        If False = tmpDat.OPE_DT.Equals(DateTime.MinValue) Then
                            '手術日から計算
                            clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.OPE_DT, ytmp, mtmp, dtmp)
                        End If

                        ' A MinValue OPE_DT writes 0, 0, 0 here.
                        .setVal("@OPE_AGE", ytmp, False)
                        .setVal("@OPE_MONTH_AGE", mtmp, False)
                        .setVal("@OPE_DAY_AGE", dtmp, False)

                        .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        .setVal("@LASTUPD_DT", Now)

                        ' Runs once per surgery row.
                        .execNonQuery(False)

                    Next

                End If

                '****乳房チェック情報*******************
                dat = Nothing : dat = New ArrayList

                '女性のみ
                If datQUAVOTEC_BASICINFO.GENDER_CD = CStr(clsConst.Enum_Gender.Woman) Then

                    ' Only reached for GENDER_FEMALE. Male breast-check rows are removed by
                    ' UpdProc_GenderMan instead, and any other gender code leaves LORRIRIA_CB
                    ' unchanged. dat stays an empty list when this block is skipped.
                    .setSQL("SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO,CB_DT " & _
                            "FROM LORRIRIA_CB " & _
                            "WHERE PATIENT_NO=@PATIENT_NO", False)
                    ' Breast-check rows are read only inside the Woman check above.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                    ' The rows are read as datCb_CbDt, which the loop below casts to.
                    .execQuery(GetType(datCb_CbDt), dat, False)

                    ' An empty result means no UPDATE is prepared for LORRIRIA_CB.
                    If Not (dat Is Nothing) AndAlso 0 < dat.Count Then

                        '更新SQL
                        .setSQL("UPDATE LORRIRIA_CB SET " & _
                                "CB_AGE=@CB_AGE ," & _
                                "CB_MONTH_AGE=@CB_MONTH_AGE ," & _
                                "LASTUPDUSER_CD=@LASTUPDUSER_CD ," & _
                                "LASTUPD_DT=@LASTUPD_DT " & _
                                "WHERE PATIENT_NO=@PATIENT_NO AND HSP_HISTORY_NO=@HSP_HISTORY_NO AND CH_NO=@CH_NO", False)
                        ' LORRIRIA_CB stores only year and month ages. dtmp is still filled by
                        ' setCalcNenGetuNiti but never written here.
                        .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                        .setParam("@CB_AGE", clsDB.Enum_dbType.dbInt)
                        .setParam("@CB_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                        ' The UPDATE key has no serial number, so each pass updates every
                        ' LORRIRIA_CB row of the patient that shares the same HSP_HISTORY_NO and
                        ' CH_NO.
                        For Each tmpDat As datCb_CbDt In dat

                            '患者NO
                            .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                            '入院履歴NO
                            .setVal("@HSP_HISTORY_NO", tmpDat.HSP_HISTORY_NO)
                            '診療期間NO
                            .setVal("@CH_NO", tmpDat.CH_NO)

                            '初期化
                            ytmp = 0 : mtmp = 0

                            '乳房チェック日に設定されている場合(if文はSqlGenaralのvalue)
                            If False = tmpDat.CB_DT.Equals(DateTime.MinValue) Then
                                '乳房チェック日から計算
                                clsQUAVOTEC.setCalcNenGetuNiti(datQUAVOTEC_BASICINFO.BIRTH_DT, tmpDat.CB_DT, ytmp, mtmp, dtmp)
                            End If

                            ' A CB_DT equal to MinValue leaves ytmp and mtmp at 0, and 0 is
                            ' written for both.
                            .setVal("@CB_AGE", ytmp, False)
                            .setVal("@CB_MONTH_AGE", mtmp, False)

                            .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                            .setVal("@LASTUPD_DT", Now)

                            ' Runs once per breast-check row.
                            .execNonQuery(False)


                        Next

                    End If
                End If

            End With

            ' At this point dat holds either the breast-check result list or the empty list
            ' created before the gender check. Clearing it drops the row objects it holds.
            If Not (dat Is Nothing) Then
                dat.Clear()
            End If

        Catch ex As Exception
            ' Throw rethrows the original exception unchanged. Statements already executed through
            ' db are not undone by this method.
            Throw
        Finally

            ' Runs on both the normal path and the error path.
            dat = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' For a male patient, deletes all breast-check data and zeroes CB_COUNT on every LORRIRIA_CH row of
    ''' the patient. Does nothing for any other gender code, and a patient with no such rows causes
    ''' no error beyond what execNonQuery reports.
    ''' </summary>
    Public Sub UpdProc_GenderMan(ByVal db As clsDB, _
                                 ByVal datQUAVOTEC_BASICINFO As datBRIVIVEL000F030_Basicinfo)

        ' Has no local state. Everything goes through the db object the caller passes in.
        Try

            With db
                '性別が１の時
                If datQUAVOTEC_BASICINFO.GENDER_CD = CStr(clsConst.Enum_Gender.Man) Then

                    '乳房チェック情報
                    .setSQL("DELETE FROM LORRIRIA_CB WHERE PATIENT_NO=@PATIENT_NO", False)
                    ' Each statement is set up the same way: setSQL, then setParam, then setVal
                    ' for @PATIENT_NO, then execNonQuery.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                    .execNonQuery(False)

                    '乳房チェック情報-- Child
                    .setSQL("DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO=@PATIENT_NO", False)
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                    ' Deletes run in the order CB, CB_CHILD, then CB_SB, each matching on
                    ' PATIENT_NO only.
                    .execNonQuery(False)

                    '乳房チェック情報-- Baby
                    .setSQL("DELETE FROM LORRIRIA_CB_SB WHERE PATIENT_NO=@PATIENT_NO", False)
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                    .execNonQuery(False)

                    '診療期間
                    .setSQL("UPDATE LORRIRIA_CH SET " & _
                            "CB_COUNT=0 ," & _
                            "LASTUPDUSER_CD=@LASTUPDUSER_CD ," & _
                            "LASTUPD_DT=@LASTUPD_DT " & _
                            "WHERE PATIENT_NO=@PATIENT_NO", False)
                    ' The UPDATE has no HSP_HISTORY_NO or CH_NO condition, so CB_COUNT is zeroed
                    ' on every treatment period of the patient at once.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    .setVal("@PATIENT_NO", datQUAVOTEC_BASICINFO.PATIENT_NO)
                    .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                    ' One timestamp is written to all matching rows, because this is a single
                    ' statement.
                    .setVal("@LASTUPD_DT", Now)

                    .execNonQuery(False)

                End If
            End With

        Catch ex As Exception
            ' Exceptions from any of the four statements reach the caller, and deletes that
            ' already ran are not reversed here.
            Throw
        End Try

    End Sub

End Class
