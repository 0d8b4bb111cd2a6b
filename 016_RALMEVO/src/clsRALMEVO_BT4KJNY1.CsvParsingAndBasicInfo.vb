' Turns one already split row of the admission and discharge interface into a staging record, and
' carries that row's patient data into the QUAVOTEC_BASICINFO record. Two positional layouts are
' handled. setV3Cls reads 41 columns and leaves the V4-only fields empty. setV4Cls reads 46
' columns after padding cleanup. Both fill the same clsRALMEVO_MTT_IMP_LOG_BASIC_HSP instance.
' setBasicInfo then copies identity fields into the outgoing basic-info record and compares it
' with the stored one to queue either an insert or an update, plus name-history and birth-date
' follow-ups. getBasicHspCh_NEW prepares the lookup of stored basic, admission and
' department-history data for one patient. getByorekiNo derives a byoreki number from the patient
' number using two environment settings.
Imports TELREMEX
Imports RALMEVO.clsRALMEVO_BT4


Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4


    ''' <summary>
    ''' Copies a V3 row into cliOneCsvData purely by column position, so oneCsv must hold at least
    ''' 41 elements (indexes 0 to 40) or an IndexOutOfRangeException is rethrown. Unlike setV4Cls,
    ''' values are taken as they are, with no NUL replacement or trimming.
    ''' </summary>
    Private Sub setV3Cls(ByVal oneCsv As String(), ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP)

        ' Writes a debug-level trace entry on every call, before any field is read, so a failing
        ' row still leaves its start in the log.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, (System.Reflection.MethodBase.GetCurrentMethod()).Name, "システム連携", "入退院連携", "V3レイアウト変換 Start")

        Try


            ' The record is cleared before the positional copy, so the fields assigned below come
            ' from this row only. Any field of the record that is not assigned here keeps whatever
            ' clear leaves in it.
            cliOneCsvData.clear()
            ' DATA_TYPE is later tested for "B" in setBasicInfo when envRenMode is "3", so the raw
            ' column value matters there.
            cliOneCsvData.DATA_TYPE = oneCsv(0)                     '00.データ区分 VARCHAR 1 非 1 1は新規、2は更新
            cliOneCsvData.PATIENT_NO = oneCsv(1)                    '01.患者番号 VARCHAR 20 非 1
            cliOneCsvData.PATIENT_NM = oneCsv(2)                    '02.患者氏名 VARCHAR 50 非
            cliOneCsvData.PATIENT_KNM = oneCsv(3)
            cliOneCsvData.GENDER_CD = oneCsv(4)
            cliOneCsvData.BIRTH_DT = oneCsv(5)
            cliOneCsvData.BLOODTYPE_CD = oneCsv(6)
            cliOneCsvData.RH_CD = oneCsv(7)
            cliOneCsvData.BYOREKI_NO = oneCsv(8)
            cliOneCsvData.DEPT_CD = oneCsv(9)
            cliOneCsvData.MAIN_DPM_FLG = oneCsv(10)
            cliOneCsvData.HSP_CNL_CD = oneCsv(11)
            cliOneCsvData.HSP_DT = oneCsv(12)
            cliOneCsvData.HSP_FLG = oneCsv(13)
            cliOneCsvData.HSP_TIME = oneCsv(14)
            cliOneCsvData.OUT_HSP_DT = oneCsv(15)
            cliOneCsvData.OUT_HSP_FLG = oneCsv(16)
            cliOneCsvData.OUT_HSP_TIME = oneCsv(17)
            cliOneCsvData.OUT_HSP_CNL_CD = oneCsv(18)
            cliOneCsvData.OUT_HSP_OUTCOME_CD = oneCsv(19)
            cliOneCsvData.WARD_CD = oneCsv(20)
            cliOneCsvData.MAIN_WARD_FLG = oneCsv(21)
            cliOneCsvData.DOCTOR_DIV = oneCsv(22)
            cliOneCsvData.DOCTOR_CD = oneCsv(23)
            cliOneCsvData.ATTEND_START_DT = oneCsv(24)
            cliOneCsvData.ATTEND_END_DT = oneCsv(25)
            '-V4 20130708 Add Start
            cliOneCsvData.ZIP_CD = oneCsv(26)
            ' From column 26 on, the V3 order differs from V4. Here ZIP_CD is column 26, while in
            ' V4 column 26 is TAKE_AMBULANCE_CHK. Feeding a V4 row to this method would therefore
            ' shift every later field.
            cliOneCsvData.AREA_CD = oneCsv(27)
            cliOneCsvData.ADDRESS_NM = oneCsv(28)
            cliOneCsvData.TELNUMBER = oneCsv(29)
            cliOneCsvData.DOMICILE_ADDRESS = oneCsv(30)
            cliOneCsvData.INSURANCE_CD1 = oneCsv(31)
            cliOneCsvData.INSURANCE_CD2 = oneCsv(32)
            cliOneCsvData.INSURANCE_CD3 = oneCsv(33)
            cliOneCsvData.FIRST_DIAGNOSIS_DT = oneCsv(34)
            ' RELATION_PATIENT_NO is passed on unchanged into the basic-info record by
            ' setBasicInfo.
            cliOneCsvData.RELATION_PATIENT_NO = oneCsv(35)
            cliOneCsvData.HOUSEHOLDER_NM = oneCsv(36)
            cliOneCsvData.RELATION_CD = oneCsv(37)
            cliOneCsvData.TO_DEPT_DOCTOR_DIV = oneCsv(38)
            cliOneCsvData.TO_DEPT_DOCTOR_CD = oneCsv(39)
            ' The three TO_DEPT_* fields occupy columns 38 to 40 here but 43 to 45 in V4, five
            ' positions later, because V4 inserts five fields before them.
            cliOneCsvData.TO_DEPT_BYOREKI_NO = oneCsv(40)

            '-V4 20130708 Add Start
            cliOneCsvData.TAKE_AMBULANCE_CHK = String.Empty
            ' Fields that only the V4 layout carries are set to empty strings rather than left as
            ' cleared. As a result, setBasicInfo copies empty NATIONALITY_CD and
            ' DOMICILE_ADDRESS_CD values into basic info for V3 rows.
            cliOneCsvData.INTRODUCTION_CHK = String.Empty
            cliOneCsvData.NATIONALITY_CD = String.Empty
            cliOneCsvData.DOMICILE_ADDRESS_CD = String.Empty
            cliOneCsvData.DPC_HSP = String.Empty
            '-V4 20130708 Add End
            '-V4 20130708 Add End

        Catch ex As Exception
            ' The bare Throw rethrows with the original stack trace; the handler adds nothing
            ' beyond that.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Copies a V4 row into cliOneCsvData by position, needing at least 46 elements (indexes 0 to
    ''' 45). Every element is cleaned before the copy.
    ''' </summary>
    Private Sub setV4Cls(ByVal oneCsv As String(), ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP)

        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, (System.Reflection.MethodBase.GetCurrentMethod()).Name, "システム連携", "入退院連携", "V4レイアウト変換 Start")

        Try

            Dim i As Integer

            ' The cleanup edits the caller's array in place, because the array reference is shared
            ' even though it is passed ByVal. Any Nothing element makes Replace throw a
            ' NullReferenceException.
            For i = 0 To UBound(oneCsv)
                ' CChar(Nothing) is the NUL character, so any NUL is turned into a space first.
                ' For example, "123" followed by two NULs becomes "123" plus two spaces, which
                ' RTrim then reduces to "123".
                oneCsv(i) = oneCsv(i).Replace(CChar(Nothing), CChar(" "))
                ' RTrim strips only trailing spaces. Spaces that came from NULs inside a value
                ' stay in place, as do leading spaces.
                oneCsv(i) = RTrim(oneCsv(i))
            Next


            ' Cleared before the copy as in setV3Cls, so that every assigned field reflects this
            ' row only.
            cliOneCsvData.clear()
            cliOneCsvData.DATA_TYPE = oneCsv(0)                     '00.データ区分 VARCHAR 1 非 1 1は新規、2は更新
            cliOneCsvData.PATIENT_NO = oneCsv(1)                    '01.患者番号 VARCHAR 20 非 1
            cliOneCsvData.PATIENT_NM = oneCsv(2)                    '02.患者氏名 VARCHAR 50 非
            cliOneCsvData.PATIENT_KNM = oneCsv(3)
            cliOneCsvData.GENDER_CD = oneCsv(4)
            cliOneCsvData.BIRTH_DT = oneCsv(5)
            cliOneCsvData.BLOODTYPE_CD = oneCsv(6)
            cliOneCsvData.RH_CD = oneCsv(7)
            cliOneCsvData.BYOREKI_NO = oneCsv(8)
            cliOneCsvData.DEPT_CD = oneCsv(9)
            cliOneCsvData.MAIN_DPM_FLG = oneCsv(10)
            cliOneCsvData.HSP_CNL_CD = oneCsv(11)
            cliOneCsvData.HSP_DT = oneCsv(12)
            cliOneCsvData.HSP_FLG = oneCsv(13)
            cliOneCsvData.HSP_TIME = oneCsv(14)
            cliOneCsvData.OUT_HSP_DT = oneCsv(15)
            cliOneCsvData.OUT_HSP_FLG = oneCsv(16)
            cliOneCsvData.OUT_HSP_TIME = oneCsv(17)
            cliOneCsvData.OUT_HSP_CNL_CD = oneCsv(18)
            cliOneCsvData.OUT_HSP_OUTCOME_CD = oneCsv(19)
            cliOneCsvData.WARD_CD = oneCsv(20)
            cliOneCsvData.MAIN_WARD_FLG = oneCsv(21)
            cliOneCsvData.DOCTOR_DIV = oneCsv(22)
            cliOneCsvData.DOCTOR_CD = oneCsv(23)
            cliOneCsvData.ATTEND_START_DT = oneCsv(24)
            cliOneCsvData.ATTEND_END_DT = oneCsv(25)
            '-V4 20130708 Add Start
            cliOneCsvData.TAKE_AMBULANCE_CHK = oneCsv(26)
            ' V4 places TAKE_AMBULANCE_CHK and INTRODUCTION_CHK at columns 26 and 27. This pushes
            ' ZIP_CD to 28, two positions later than in V3.
            cliOneCsvData.INTRODUCTION_CHK = oneCsv(27)
            cliOneCsvData.ZIP_CD = oneCsv(28)
            cliOneCsvData.AREA_CD = oneCsv(29)
            cliOneCsvData.ADDRESS_NM = oneCsv(30)
            cliOneCsvData.TELNUMBER = oneCsv(31)
            ' NATIONALITY_CD and DOMICILE_ADDRESS_CD sit at columns 32 and 33, ahead of
            ' DOMICILE_ADDRESS. These are the values setBasicInfo carries into basic info; V3 sets
            ' them empty instead.
            cliOneCsvData.NATIONALITY_CD = oneCsv(32)
            cliOneCsvData.DOMICILE_ADDRESS_CD = oneCsv(33)
            cliOneCsvData.DOMICILE_ADDRESS = oneCsv(34)
            cliOneCsvData.INSURANCE_CD1 = oneCsv(35)
            cliOneCsvData.INSURANCE_CD2 = oneCsv(36)
            cliOneCsvData.INSURANCE_CD3 = oneCsv(37)
            cliOneCsvData.FIRST_DIAGNOSIS_DT = oneCsv(38)
            cliOneCsvData.RELATION_PATIENT_NO = oneCsv(39)
            cliOneCsvData.HOUSEHOLDER_NM = oneCsv(40)
            cliOneCsvData.RELATION_CD = oneCsv(41)
            ' DPC_HSP at column 42 is the last V4-only insertion. It is why the TO_DEPT_* fields
            ' end at column 45 here.
            cliOneCsvData.DPC_HSP = oneCsv(42)
            cliOneCsvData.TO_DEPT_DOCTOR_DIV = oneCsv(43)
            cliOneCsvData.TO_DEPT_DOCTOR_CD = oneCsv(44)
            cliOneCsvData.TO_DEPT_BYOREKI_NO = oneCsv(45)
            '-V4 20130708 Add End

        Catch ex As Exception
            ' Rethrows unchanged, so an index or null failure from the cleanup loop or the copy
            ' reaches the caller as is.
            Throw
        End Try

    End Sub
    ' ''''''''''''''''''''''''''''''''''''''''''''''''''
    ' QUAVOTEC_BASICINFO
    '             
    ' 調書基本情報の登録
    ' ''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub setBasicInfo(ByVal pDb As TELREMEX.clsDB, _
                             ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, _
                             ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM, _
                             ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, _
                             ByVal cliBasicInfo As clsRALMEVO_QUAVOTEC_BASICINFO)
        ' Fills cliBasicInfo from the parsed row and queues its SQL parameters. When
        ' cliBasicInfo_DB holds no patient number, an insert is queued. Otherwise an update is
        ' queued, after old names are shifted into the history fields and a birth-date change has
        ' been handled. Only the fields assigned below are touched, so every other property of
        ' cliBasicInfo keeps the value the caller set.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, (System.Reflection.MethodBase.GetCurrentMethod()).Name, "システム連携", "入退院連携", "基本情報登録 Start")

        Try

            '新規患者/既存患者による処理分け
            ' 　初盧症例登録 → 新規、更新に関わらず、LASTLEFTHSP_DT(AS_MTT_DATA.OUT_HSP_DT)をセット
            With cliBasicInfo
                ' These identity fields are overwritten from the row on both the insert and the
                ' update path, even when the row value is empty.
                .PATIENT_NO = cliOneCsvData.PATIENT_NO                              ' 患者番号
                .PATIENT_NM = cliOneCsvData.PATIENT_NM                              ' 患者氏名
                .PATIENT_KNM = cliOneCsvData.PATIENT_KNM                            ' 患者氏名(カナ)
                .GENDER_CD = cliOneCsvData.GENDER_CD                                ' 性別
                .BIRTH_DT = cliOneCsvData.BIRTH_DT                                  ' 生年月日
                .BLOODTYPE_CD = cliOneCsvData.BLOODTYPE_CD                          ' 血液型
                .RH_CD = cliOneCsvData.RH_CD                                        ' RH
                .RELATION_PATIENT_NO = cliOneCsvData.RELATION_PATIENT_NO            ' 血縁者患者番号
                '-V4 20130708 Add Start
                .NATIONALITY_CD = cliOneCsvData.NATIONALITY_CD                      ' 国籍
                ' For V3 rows these two codes arrive empty because setV3Cls blanks them, so they
                ' are stored or updated as empty strings.
                .DOMICILE_ADDRESS_CD = cliOneCsvData.DOMICILE_ADDRESS_CD            ' 本籍都道府県
                .DOMICILE_ADDRESS = cliOneCsvData.DOMICILE_ADDRESS                  ' 本籍地
                '-V4 20130708 Add End

                If cliOneCsvData.OUT_HSP_FLG = "1" OrElse _
                    (envRenMode = CStr(3) AndAlso cliOneCsvData.DATA_TYPE = "B") Then
                    ' LASTLEFTHSP_DT is replaced only when the row is flagged as discharged
                    ' (OUT_HSP_FLG "1"), or when envRenMode is "3" and DATA_TYPE is "B". For
                    ' example, OUT_HSP_FLG "0" with envRenMode "1" leaves whatever LASTLEFTHSP_DT
                    ' cliBasicInfo already held.
                    .LASTLEFTHSP_DT = cliOneCsvData.OUT_HSP_DT
                End If


            End With

            ' An empty or Nothing PATIENT_NO in the stored record is taken to mean no basic-info
            ' row exists yet. In that case only an insert is queued, with no name-history or
            ' birth-date handling.
            If String.IsNullOrEmpty(cliBasicInfo_DB.PATIENT_NO) Then
                setSqlParam_QUAVOTEC_BASICINFO(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliBasicInfo)
            Else
                ' 氏名変更チェック
                If cliBasicInfo_DB.PATIENT_NM <> cliBasicInfo.PATIENT_NM Then
                    ' 旧姓データ保持
                    '  DBの最新氏名を1つ上のカラムへシフトし、旧旧姓、旧旧名を削除対象として処理(まとめ処理)
                    cliBasicInfo.PREVIOUS1_NM = cliBasicInfo_DB.PATIENT_NM
                    ' The shift is triggered only by a change in PATIENT_NM, so a change in
                    ' PATIENT_KNM alone shifts nothing. For example, stored PATIENT_NM "A",
                    ' PREVIOUS1 "B" and PREVIOUS2 "C" with incoming "D" give PREVIOUS1 "A" and
                    ' PREVIOUS2 "B", and "C" drops off.
                    cliBasicInfo.PREVIOUS1_KNM = cliBasicInfo_DB.PATIENT_KNM

                    ' PREVIOUS2 must come from the stored PREVIOUS1, not from cliBasicInfo. At
                    ' this point cliBasicInfo.PREVIOUS1 has just been overwritten with the stored
                    ' current name.
                    cliBasicInfo.PREVIOUS2_NM = cliBasicInfo_DB.PREVIOUS1_NM
                    cliBasicInfo.PREVIOUS2_KNM = cliBasicInfo_DB.PREVIOUS1_KNM

                    ' 更新履歴作成
                    cliLOG_PATIENT_NM.PATIENT_NO = cliOneCsvData.PATIENT_NO
                    ' 変更後氏名
                    cliLOG_PATIENT_NM.PATIENT_NM = cliBasicInfo.PATIENT_NM
                    ' cliLOG_PATIENT_NM is filled only on this name-change path. When the name is
                    ' unchanged, it stays exactly as the caller passed it.
                    cliLOG_PATIENT_NM.PATIENT_KNM = cliBasicInfo.PATIENT_KNM
                    ' 変更元氏名
                    cliLOG_PATIENT_NM.PREVIOUS1_NM = cliBasicInfo.PREVIOUS1_NM
                    ' The previous-name values are read from cliBasicInfo after the shift above.
                    ' These assignments must therefore stay below the shift, or the log would
                    ' record the pre-shift values.
                    cliLOG_PATIENT_NM.PREVIOUS1_KNM = cliBasicInfo.PREVIOUS1_KNM
                    cliLOG_PATIENT_NM.PREVIOUS2_NM = cliBasicInfo.PREVIOUS2_NM
                    cliLOG_PATIENT_NM.PREVIOUS2_KNM = cliBasicInfo.PREVIOUS2_KNM

                    '更新削除対象データ
                    cliLOG_PATIENT_NM.DEL_PATIENT_NM = cliBasicInfo_DB.PREVIOUS2_NM        ' 冗長的だが他の旧姓との統一性のため代入
                    ' The DEL_* fields capture the stored PREVIOUS2 names, which are the ones the
                    ' shift pushes out of the basic-info record.
                    cliLOG_PATIENT_NM.DEL_PATIENT_KNM = cliBasicInfo_DB.PREVIOUS2_KNM      ' 冗長的だが他の旧姓との統一性のため代入

                End If

                ' A nonzero dateCompare result is treated as a changed birth date. UpdProc_BirthDt
                ' then receives the row's BIRTH_DT through Date.Parse, so an unparsable date
                ' throws a FormatException. That happens before the update parameters are queued,
                ' and the exception propagates to the caller.
                If dateCompare(cliBasicInfo_DB.BIRTH_DT, cliBasicInfo.BIRTH_DT) <> 0 Then
                    Call UpdProc_BirthDt(pDb, False, cliOneCsvData.PATIENT_NO, _
                                Date.Parse(cliOneCsvData.BIRTH_DT), cliOneCsvData.GENDER_CD)
                End If

                ' 基本情報更新データを設定
                setSqlParam_QUAVOTEC_BASICINFO(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, cliBasicInfo)
            End If

        Catch ex As Exception
            ' Rethrows any failure, including a FormatException from the birth date, without
            ' queuing further work.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Returns part of the patient number as the byoreki number. ENV_00132 gives a 1-based start
    ''' position and ENV_00133 a length. For example, start 3 and length 4 applied to "0012345678"
    ''' yield "1234". When either setting is unusable or the patient number is empty, the supplied
    ''' byorekiNo is returned unchanged.
    ''' </summary>
    Private Function getByorekiNo(ByVal patientNo As String, ByVal byorekiNo As String) As String

        ' Writes a debug-level trace entry for each lookup.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, (System.Reflection.MethodBase.GetCurrentMethod()).Name, "システム連携", "入退院連携", "病歴番号取得 Start")

        Dim iStartPos As Integer = 0
        Dim iLength As Integer = 0
        Dim strByorekiNo As String = String.Empty

        Try

            ' When a setting does not parse, TryParse leaves the value at 0, which then selects
            ' the fallback below.
            Integer.TryParse(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00132), iStartPos)
            Integer.TryParse(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00133), iLength)

            ' Any one of three conditions selects the passed-in value: an empty or Nothing patient
            ' number, a start of 0 or less, or a length of 0 or less. That value is returned as
            ' given, even when it is Nothing.
            If (String.IsNullOrEmpty(patientNo)) OrElse (iStartPos <= 0 OrElse iLength <= 0) Then
                strByorekiNo = byorekiNo
            Else
                ' Mid does not throw on short input. With a start beyond the end it returns an
                ' empty string; for example, "12" with start 3 gives "". With a length that runs
                ' past the end it returns the remaining characters.
                strByorekiNo = Mid(patientNo, iStartPos, iLength)
            End If

            ' The Return sits inside Try, so both branches exit through the same handler.
            Return strByorekiNo

        Catch ex As Exception
            ' Rethrows any failure from reading the environment settings unchanged.
            Throw
        End Try


    End Function
    ' ''''''''''''''''''''''''''''''''''''''''''''''''''
    ' 最新基本, 入退院, 科歴 取得                      
    '                                                  
    ' ※単入力値として渡された患者情報(入退院)取得
    '   レコード
    ' ※取得は読込は複数件、更新用レコード
    ' ''''''''''''''''''''''''''''''''''''''''''''''''''
    Protected Function getBasicHspCh_NEW(ByVal pDb As TELREMEX.clsDB, _
                    ByVal patientNo As String, _
                    ByVal cliBasicInfo_DB As clsRALMEVO_QUAVOTEC_BASICINFO, _
                    ByVal cliHsp_DB As clsRALMEVO_LORRIRIA_HSP, _
                    ByVal cliCh_DB As clsRALMEVO_LORRIRIA_CH) As Integer

        ' Sets up the joined query for one patient on pDb and hands all reading to
        ' setBasicHspCh_NEW, returning its Integer result. Columns that exist in more than one
        ' table are aliased with BASIC_, HSP_ or CH_ prefixes so the result set has distinct
        ' names. Any code that reads this result must use those aliases.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, (System.Reflection.MethodBase.GetCurrentMethod()).Name, "システム連携", "入退院連携", "最新基本、入退院、科歴取得 Start")

        Try
            ' LORRIRIA_CH drives the query, and basic info and admission are left-joined onto it. A
            ' patient with basic info but no department-history rows therefore returns no rows.
            ' The sort puts the latest admission's highest CH_NO first.
            With pDb
                ' 必要データ取得クエリ
                .setSQLDa(" SELECT " & _
                            "QUAVOTEC_BASICINFO.PATIENT_NO            AS BASIC_PATIENT_NO " & _
                            ",QUAVOTEC_BASICINFO.PATIENT_NM " & _
                            ",QUAVOTEC_BASICINFO.PATIENT_KNM " & _
                            ",QUAVOTEC_BASICINFO.PREVIOUS1_NM " & _
                            ",QUAVOTEC_BASICINFO.PREVIOUS1_KNM " & _
                            ",QUAVOTEC_BASICINFO.PREVIOUS2_NM " & _
                            ",QUAVOTEC_BASICINFO.PREVIOUS2_KNM " & _
                            ",QUAVOTEC_BASICINFO.GENDER_CD " & _
                            ",QUAVOTEC_BASICINFO.BIRTH_DT " & _
                            ",QUAVOTEC_BASICINFO.BLOODTYPE_CD " & _
                            ",QUAVOTEC_BASICINFO.RH_CD " & _
                            ",QUAVOTEC_BASICINFO.BLOOD_TRAN_CHK        AS BASIC_BLOOD_TRAN_CHK" & _
                            ",QUAVOTEC_BASICINFO.RELATION_PATIENT_NO " & _
                            ",QUAVOTEC_BASICINFO.SMOKING_CHK " & _
                            ",QUAVOTEC_BASICINFO.SMOKING_START_AGE " & _
                            ",QUAVOTEC_BASICINFO.SMOKING_END_AGE " & _
                            ",QUAVOTEC_BASICINFO.SMOKING_COUNT " & _
                            ",QUAVOTEC_BASICINFO.SMOKING_AGE " & _
                            ",QUAVOTEC_BASICINFO.DRINKING_CHK " & _
                            ",QUAVOTEC_BASICINFO.PREGNANCY_CHK " & _
                            ",QUAVOTEC_BASICINFO.PREGNANCY_COUNT " & _
                            ",QUAVOTEC_BASICINFO.CB_CHK " & _
                            ",QUAVOTEC_BASICINFO.CB_COUNT              AS BASIC_CB_COUNT" & _
                            ",QUAVOTEC_BASICINFO.MENARCHE_AGE " & _
                            ",QUAVOTEC_BASICINFO.MENOPAUSE_AGE " & _
                            ",QUAVOTEC_BASICINFO.REMARKS               AS BASIC_REMARKS" & _
                            ",QUAVOTEC_BASICINFO.FIRSTHSPVST_DT " & _
                            ",QUAVOTEC_BASICINFO.LASTHSPVST_DT " & _
                            ",QUAVOTEC_BASICINFO.LASTDEPT_CD " & _
                            ",QUAVOTEC_BASICINFO.LASTLEFTHSP_DT " & _
                            ",QUAVOTEC_BASICINFO.NATIONALITY_CD " & _
                            ",QUAVOTEC_BASICINFO.DOMICILE_ADDRESS_CD " & _
                            ",QUAVOTEC_BASICINFO.DOMICILE_ADDRESS " & _
                            ",QUAVOTEC_BASICINFO.CONTACT_PATIENT_NM " & _
                            ",QUAVOTEC_BASICINFO.CONTACT_RELATION " & _
                            ",QUAVOTEC_BASICINFO.CONTACT_ZIP_CD " & _
                            ",QUAVOTEC_BASICINFO.CONTACT_TELNUMBER " & _
                            ",QUAVOTEC_BASICINFO.CONTACT_ADDRESS " & _
                            ",LORRIRIA_HSP.PATIENT_NO                  AS HSP_PATIENT_NO" & _
                            ",LORRIRIA_HSP.HSP_HISTORY_NO              AS HSP_HSP_HISTORY_NO" & _
                            ",LORRIRIA_HSP.BYOREKI_NO                  AS HSP_BYOREKI_NO" & _
                            ",LORRIRIA_HSP.DEPT_CD                     AS HSP_DEPT_CD" & _
                            ",LORRIRIA_HSP.WARD_CD                     AS HSP_WARD_CD" & _
                            ",LORRIRIA_HSP.DOCTOR_CD                   AS HSP_DOCTOR_CD" & _
                            ",LORRIRIA_HSP.HSP_CNL_CD " & _
                            ",LORRIRIA_HSP.READMISSION_FLG             AS HSP_READMISSION_FLG" & _
                            ",LORRIRIA_HSP.HSP_AIM_CD                  AS HSP_HSP_AIM_CD" & _
                            ",LORRIRIA_HSP.HSP_FORM_CD                 AS HSP_HSP_FORM_CD" & _
                            ",LORRIRIA_HSP.HSP_DT " & _
                            ",LORRIRIA_HSP.HSP_TIME " & _
                            ",LORRIRIA_HSP.HSP_AGE " & _
                            ",LORRIRIA_HSP.HSP_MONTH_AGE " & _
                            ",LORRIRIA_HSP.HSP_DAY_AGE " & _
                            ",LORRIRIA_HSP.OUT_HSP_DT " & _
                            ",LORRIRIA_HSP.OUT_HSP_TIME " & _
                            ",LORRIRIA_HSP.OUT_HSP_AGE " & _
                            ",LORRIRIA_HSP.OUT_HSP_MONTH_AGE " & _
                            ",LORRIRIA_HSP.OUT_HSP_DAY_AGE " & _
                            ",LORRIRIA_HSP.OUT_HSP_CNL_CD " & _
                            ",LORRIRIA_HSP.OUT_HSP_OUTCOME_CD " & _
                            ",LORRIRIA_HSP.HSP_DAYS                    AS HSP_HSP_DAYS" & _
                            ",LORRIRIA_HSP.CHANGE_DEPT_CHK " & _
                            ",LORRIRIA_HSP.HOLD_DEPT_CHK " & _
                            ",LORRIRIA_HSP.TAKE_AMBULANCE_CHK          AS HSP_TAKE_AMBULANCE_CHK" & _
                            ",LORRIRIA_HSP.PLAN_EMERGENCY_CD           AS HSP_PLAN_EMERGENCY_CD" & _
                            ",LORRIRIA_HSP.CLINICAL_TRIAL_CHK          AS HSP_CLINICAL_TRIAL_CHK" & _
                            ",LORRIRIA_HSP.LAST_SELF_OTHER_HSP_DIV     AS HSP_LAST_SELF_OTHER_HSP_DIV" & _
                            ",LORRIRIA_HSP.LAST_OUT_HSP_DT             AS HSP_LAST_OUT_HSP_DT" & _
                            ",LORRIRIA_HSP.DPC_NO " & _
                            ",LORRIRIA_HSP.TOTAL_MED_COST              AS HSP_TOTAL_MED_COST" & _
                            ",LORRIRIA_HSP.MED_COST_COUNT              AS HSP_MED_COST_COUNT" & _
                            ",LORRIRIA_HSP.EXCLUDE_STATISTICS_FLG      AS HSP_EXCLUDE_STATISTICS_FLG" & _
                            ",LORRIRIA_HSP.SAME_DISEASE_LAST_HSP_DT    AS HSP_SAME_DISEASE_LAST_HSP_DT" & _
                            ",LORRIRIA_HSP.REMARKS                     AS HSP_REMARKS" & _
                            ",LORRIRIA_HSP.HSP_INFECTION_CHK           AS HSP_HSP_INFECTION_CHK" & _
                            ",LORRIRIA_HSP.HSP_FREEITEM1 " & _
                            ",LORRIRIA_HSP.HSP_FREEITEM2 " & _
                            ",LORRIRIA_HSP.HSP_FREEITEM3 " & _
                            ",LORRIRIA_HSP.HSP_FREEITEM4 " & _
                            ",LORRIRIA_HSP.HSP_FREEITEM5 " & _
                            ",LORRIRIA_HSP.HSP_FREEITEM6 " & _
                            ",LORRIRIA_HSP.DISEASE_READMISSION_FLG     AS HSP_DISEASE_READMISSION_FLG" & _
                            ",LORRIRIA_HSP.STATURE                     AS HSP_STATURE" & _
                            ",LORRIRIA_HSP.WEIGHT                      AS HSP_WEIGHT" & _
                            ",LORRIRIA_HSP.TIME_OUT_FLG                AS HSP_TIME_OUT_FLG" & _
                            ",LORRIRIA_CH.PATIENT_NO                   AS CH_PATIENT_NO" & _
                            ",LORRIRIA_CH.HSP_HISTORY_NO               AS CH_HSP_HISTORY_NO" & _
                            ",LORRIRIA_CH.CH_NO " & _
                            ",LORRIRIA_CH.BYOREKI_NO                   AS CH_BYOREKI_NO" & _
                            ",LORRIRIA_CH.DEPT_CD                      AS CH_DEPT_CD" & _
                            ",LORRIRIA_CH.WARD_CD                      AS CH_WARD_CD" & _
                            ",LORRIRIA_CH.DOCTOR_CD                    AS CH_DOCTOR_CD" & _
                            ",LORRIRIA_CH.HSP_FLG " & _
                            ",LORRIRIA_CH.OUT_HSP_FLG " & _
                            ",LORRIRIA_CH.MAIN_DPM_FLG " & _
                            ",LORRIRIA_CH.ZIP_CD " & _
                            ",LORRIRIA_CH.AREA_CD " & _
                            ",LORRIRIA_CH.ADDRESS_NM " & _
                            ",LORRIRIA_CH.TELNUMBER " & _
                            ",LORRIRIA_CH.READMISSION_FLG              AS CH_READMISSION_FLG" & _
                            ",LORRIRIA_CH.HSP_AIM_CD                   AS CH_HSP_AIM_CD" & _
                            ",LORRIRIA_CH.HSP_FORM_CD                  AS CH_HSP_FORM_CD" & _
                            ",LORRIRIA_CH.INTRODUCED_CD " & _
                            ",LORRIRIA_CH.INTRODUCED_NM " & _
                            ",LORRIRIA_CH.INTRODUCED_DOCTOR_NM " & _
                            ",LORRIRIA_CH.INTRODUCED_REMARKS " & _
                            ",LORRIRIA_CH.REFERENCE_CD " & _
                            ",LORRIRIA_CH.REFERENCE_NM " & _
                            ",LORRIRIA_CH.REFERENCE_DOCTOR_NM " & _
                            ",LORRIRIA_CH.REFERENCE_REMARKS " & _
                            ",LORRIRIA_CH.START_CNL_CD " & _
                            ",LORRIRIA_CH.START_DT " & _
                            ",LORRIRIA_CH.START_TIME " & _
                            ",LORRIRIA_CH.START_AGE " & _
                            ",LORRIRIA_CH.START_MONTH_AGE " & _
                            ",LORRIRIA_CH.START_DAY_AGE " & _
                            ",LORRIRIA_CH.END_DT " & _
                            ",LORRIRIA_CH.END_TIME " & _
                            ",LORRIRIA_CH.END_AGE " & _
                            ",LORRIRIA_CH.END_MONTH_AGE " & _
                            ",LORRIRIA_CH.END_DAY_AGE " & _
                            ",LORRIRIA_CH.HSP_DAYS                     AS CH_HSP_DAYS" & _
                            ",LORRIRIA_CH.END_CNL_CD " & _
                            ",LORRIRIA_CH.END_OUTCOME_CD " & _
                            ",LORRIRIA_CH.STATURE                      AS CH_STATURE" & _
                            ",LORRIRIA_CH.WEIGHT                       AS CH_WEIGHT" & _
                            ",LORRIRIA_CH.INSURANCE_CD1 " & _
                            ",LORRIRIA_CH.INSURANCE_CD2 " & _
                            ",LORRIRIA_CH.INSURANCE_CD3 " & _
                            ",LORRIRIA_CH.CURRENT_JOB_CD " & _
                            ",LORRIRIA_CH.FIRST_DIAGNOSIS_DT " & _
                            ",LORRIRIA_CH.OTHER_DEPT_CHK " & _
                            ",LORRIRIA_CH.BLOOD_TRAN_CHK               AS CH_BLOOD_TRAN_CHK" & _
                            ",LORRIRIA_CH.OPE_CHK " & _
                            ",LORRIRIA_CH.DPC_CD " & _
                            ",LORRIRIA_CH.TOTAL_MED_COST               AS CH_TOTAL_MED_COST" & _
                            ",LORRIRIA_CH.INFECTION1 " & _
                            ",LORRIRIA_CH.INFECTION2 " & _
                            ",LORRIRIA_CH.INFECTION3 " & _
                            ",LORRIRIA_CH.INFECTION4 " & _
                            ",LORRIRIA_CH.INFECTION5 " & _
                            ",LORRIRIA_CH.INFECTION6 " & _
                            ",LORRIRIA_CH.OTHER_INFECTION " & _
                            ",LORRIRIA_CH.ALLERGY1 " & _
                            ",LORRIRIA_CH.ALLERGY2 " & _
                            ",LORRIRIA_CH.ALLERGY3 " & _
                            ",LORRIRIA_CH.ALLERGY4 " & _
                            ",LORRIRIA_CH.ALLERGY5 " & _
                            ",LORRIRIA_CH.ALLERGY6 " & _
                            ",LORRIRIA_CH.OTHER_ALLERGY " & _
                            ",LORRIRIA_CH.LAST_OUT_HSP_DT              AS CH_LAST_OUT_HSP_DT" & _
                            ",LORRIRIA_CH.LAST_SELF_OTHER_HSP_DIV      AS CH_LAST_SELF_OTHER_HSP_DIV" & _
                            ",LORRIRIA_CH.COMMENT " & _
                            ",LORRIRIA_CH.EXCLUDE_STATISTICS_FLG       AS CH_EXCLUDE_STATISTICS_FLG" & _
                            ",LORRIRIA_CH.REG_STATUS_CD " & _
                            ",LORRIRIA_CH.REG_FINISHED_DT " & _
                            ",LORRIRIA_CH.REG_PERSON_CD " & _
                            ",LORRIRIA_CH.DISEASE_COUNT " & _
                            ",LORRIRIA_CH.OPE_COUNT " & _
                            ",LORRIRIA_CH.CARE_COUNT " & _
                            ",LORRIRIA_CH.TEST_COUNT " & _
                            ",LORRIRIA_CH.ASST_ITM1_COUNT " & _
                            ",LORRIRIA_CH.ASST_ITM2_COUNT " & _
                            ",LORRIRIA_CH.CB_COUNT " & _
                            ",LORRIRIA_CH.EMERGENCY_COUNT " & _
                            ",LORRIRIA_CH.OTHER_DEPT_COUNT " & _
                            ",LORRIRIA_CH.MED_COST_COUNT               AS CH_MED_COST_COUNT" & _
                            ",LORRIRIA_CH.HOUSEHOLDER_NM " & _
                            ",LORRIRIA_CH.RELATION_CD " & _
                            ",LORRIRIA_CH.TAKE_AMBULANCE_CHK           AS CH_TAKE_AMBULANCE_CHK" & _
                            ",LORRIRIA_CH.PLAN_EMERGENCY_CD            AS CH_PLAN_EMERGENCY_CD" & _
                            ",LORRIRIA_CH.CLINICAL_TRIAL_CHK           AS CH_CLINICAL_TRIAL_CHK" & _
                            ",LORRIRIA_CH.CNR_REG_COUNT " & _
                            ",LORRIRIA_CH.CNR_REG_EXPECTED_COUNT " & _
                            ",LORRIRIA_CH.SAME_DISEASE_LAST_HSP_DT     AS CH_SAME_DISEASE_LAST_HSP_DT" & _
                            ",LORRIRIA_CH.REMARKS                      AS CH_REMARKS" & _
                            ",LORRIRIA_CH.HSP_INFECTION_CHK            AS CH_HSP_INFECTION_CHK" & _
                            ",LORRIRIA_CH.DISEASE_READMISSION_FLG      AS CH_DISEASE_READMISSION_FLG" & _
                            ",LORRIRIA_CH.PATH_COUNT " & _
                            ",LORRIRIA_CH.PAST_JOB_CD " & _
                            ",LORRIRIA_CH.LIVE_TOGETHER_STATE_CD " & _
                            ",LORRIRIA_CH.INTRODUCTION_CHK " & _
                            ",LORRIRIA_CH.TIME_OUT_FLG                 AS CH_TIME_OUT_FLG" & _
                            " FROM " & _
                            " (LORRIRIA_CH LEFT JOIN QUAVOTEC_BASICINFO ON " & _
                            "        LORRIRIA_CH.PATIENT_NO       = QUAVOTEC_BASICINFO.PATIENT_NO) " & _
                            " LEFT JOIN LORRIRIA_HSP ON " & _
                            "         LORRIRIA_CH.PATIENT_NO       = LORRIRIA_HSP.PATIENT_NO " & _
                            "     AND LORRIRIA_CH.HSP_HISTORY_NO   = LORRIRIA_HSP.HSP_HISTORY_NO " & _
                            " WHERE " & _
                            "     LORRIRIA_CH.PATIENT_NO   = @PATIENT_NO" & _
                            " ORDER BY " & _
                            " LORRIRIA_CH.HSP_HISTORY_NO DESC" & _
                            " ,LORRIRIA_CH.CH_NO DESC " _
                            , False)

                ' The patient number is bound as an NVarChar parameter rather than concatenated
                ' into the SQL text. The parameter is declared first and then given its value.
                .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@PATIENT_NO", patientNo)

                ' The query above is only placed on pDb at this point. setBasicHspCh_NEW receives
                ' pDb together with the three target records, and its Integer result is returned
                ' unchanged.
                Return setBasicHspCh_NEW(pDb, patientNo, cliBasicInfo_DB, cliHsp_DB, cliCh_DB)

            End With
            ' 最新科歴取得処理呼び出し
        Catch ex As Exception
            ' Rethrows unchanged, so a failure while preparing the query or inside
            ' setBasicHspCh_NEW reaches the caller with its original stack.
            Throw
        End Try
    End Function

End Class
