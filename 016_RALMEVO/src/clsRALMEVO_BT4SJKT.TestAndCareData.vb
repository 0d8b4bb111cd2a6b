' Validates one imported CSV row of surgery data against the database and fills the update record
' for either the test table or the care table. setDataTest and setDataCare follow the same order.
' They check the birth date, find the department history, check the performed date, assign a
' serial number, resolve classification codes and then copy the plain fields. At the first
' rejection each writes ERR_FLG, ERR_CD and a message into the CSV row object and returns False,
' so callers must test the result before saving the record. All queries share pDb's single pending
' statement, so each one sets its SQL, parameter types and values, in that order, before
' execQueryDa runs it.
Option Explicit On

Imports System.Reflection
Imports TELREMEX

Partial Public Class clsRALMEVO_BT4SJKT
    Inherits clsRALMEVO_BT4

#Region "クラス内関数(検査)"
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     【DB内データと整合性チェック + 更新用領域にセット】(検査)</summary>
    ''' <param name="pDb">
    '''     DBアクセスクラス</param>
    ''' <param name="cliOneCsvData">
    '''     取込1レコード分データクラス(CSV 1行分)</param>
    ''' <param name="cliLORRIRIA_TEST">
    '''     更新用グローバル領域(検査)</param>
    ''' <returns>
    '''     正常=true
    '''     警告=false
    ''' </returns>
    ''' --------------------------------------------------------------------------------
    Private Function setDataTest(ByVal pDb As clsDB _
                            , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE _
                            , ByVal cliLORRIRIA_TEST As clsRALMEVO_LORRIRIA_TEST) _
                    As Boolean

        ' Checks run in order: birth date, department history, duplicate date, serial number,
        ' master codes, then field copy. The first failure stops processing, so the later fields
        ' of cliLORRIRIA_TEST stay unset.
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                      , "RALMEVO" _
                      , Me.GetType().Name _
                      , MethodBase.GetCurrentMethod.Name _
                      , "システム連携" _
                      , "手術連携" _
                      , "【手術】DB内データと整合性チェック + 更新用領域にセット(検査) Start" _
                      )

        ''【初期処理】 ===================================================================
        Dim strBirthDT As String = String.Empty         ''生年月日

        ' Any exception inside, such as a failed query or DateTime.Parse rejecting a date string,
        ' reaches the Catch below and is rethrown instead of becoming a False return.
        Try
            ''【患者のＤＢ存在チェック】 ==================================================================
            ''--------------------------------------------------
            ''患者基本（ＤＢにデータが存在してるかチェック、生年月日取得）
            ''--------------------------------------------------
            With pDb
                ' Looks up the patient basic record by PATIENT_NO; this method reads only BIRTH_DT
                ' from the result.
                .setSQLDa(" SELECT  PATIENT_NO,PATIENT_NM,PATIENT_KNM,PREVIOUS1_NM,PREVIOUS1_KNM,PREVIOUS2_NM,PREVIOUS2_KNM,GENDER_CD,BIRTH_DT,BLOODTYPE_CD,RH_CD,BLOOD_TRAN_CHK,RELATION_PATIENT_NO,SMOKING_CHK,SMOKING_START_AGE,SMOKING_END_AGE,SMOKING_COUNT,SMOKING_AGE,DRINKING_CHK,PREGNANCY_CHK,PREGNANCY_COUNT,CB_CHK,CB_COUNT,MENARCHE_AGE,MENOPAUSE_AGE,REMARKS,FIRSTHSPVST_DT,LASTHSPVST_DT,LASTDEPT_CD,LASTLEFTHSP_DT,NATIONALITY_CD,DOMICILE_ADDRESS_CD,DOMICILE_ADDRESS,CONTACT_PATIENT_NM,CONTACT_RELATION,CONTACT_ZIP_CD,CONTACT_TELNUMBER,CONTACT_ADDRESS,NEW_REG_DT,DATA_CAPTURE_DT,LASTUPDUSER_CD,LASTUPD_DT FROM  QUAVOTEC_BASICINFO  WHERE      PATIENT_NO      = @PATIENT_NO", _
                                false)
                ' The parameter type must be declared before setValDa binds the value below.
                .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                .setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)

                'データを抽出
                Using da As DataTable = New DataTable
                    ' execQueryDa fills the caller's DataTable, and Using disposes it once the
                    ' birth date has been read.
                    .execQueryDa(da)
                    ' An unknown patient leaves strBirthDT empty, and the birth-date comparison
                    ' below is then skipped rather than reported.
                    If da.Rows.Count > 0 Then
                        ' A null BIRTH_DT becomes an empty string through ToString, which also
                        ' skips the comparison.
                        strBirthDT = da.Rows(0).Item("BIRTH_DT").ToString()
                    End If
                End Using

            End With

            ''【検証】-----------------------------------------------
            If Not String.IsNullOrEmpty(strBirthDT) _
            AndAlso IsDate(strBirthDT) Then
                ''【生年月日と検査実施日の比較】
                If Not String.IsNullOrEmpty(cliOneCsvData.OPE_DT) _
                AndAlso (DateTime.Parse(strBirthDT) > DateTime.Parse(cliOneCsvData.OPE_DT)) Then
                    ' Reached only when both dates are present and the birth date is strictly
                    ' later; a birth date one day after OPE_DT fails, while the same day passes.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    ' Here getMessage gets the item name and the rule text as separate arguments,
                    ' unlike the string-array form used for the other errors.
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD,
                                                                 "検査実施日",
                                                                 "生年月日より過去の日付",
                                                                 Nothing)
                    ' Returning here leaves cliLORRIRIA_TEST with nothing set by this method.
                    Return False
                End If
            End If

            ''【科歴登録有無】
            Using dt As DataTable = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.HSP_DT, Nothing)
                ' getSqlParam_LORRIRIA_CH matches patient, DEPT_CD and HSP_DT; zero rows means
                ' there is no department history for this row.
                If dt.Rows.Count = 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                    Return False
                ElseIf cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, dt.Rows(0).Item("REG_STATUS_CD").ToString) Then
                    ' Only the first matching row is judged; if its REG_STATUS_CD is in the code
                    ' set regStatusImpNonUpd_ALL, the import refuses to update it.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                    Return False
                Else
                    ' These two keys feed chkStartDate_TEST and the serial numbering below, so
                    ' this lookup must run first; chkStartDate_TEST reads them from
                    ' cliLORRIRIA_TEST, not from the CSV row.
                    cliLORRIRIA_TEST.HSP_HISTORY_NO = dt.Rows(0).Item("HSP_HISTORY_NO").ToString
                    cliLORRIRIA_TEST.CH_NO = dt.Rows(0).Item("CH_NO").ToString
                End If
            End Using

            ''【検査実施日 重複チェック】
            If Not chkStartDate_TEST(cliOneCsvData.PATIENT_NO, cliLORRIRIA_TEST.HSP_HISTORY_NO, cliLORRIRIA_TEST.CH_NO, cliOneCsvData.OPE_DT) Then
                ' A False result from the date check rejects the row before any serial number is
                ' assigned.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0022"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"検査実施日が登録可能", Nothing})
                Return False
            End If

            ' DATA_TYPE decides how TEST_SERIAL_NO is set; a value other than "A" or "B" leaves it
            ' as it was on entry.
            Select Case cliOneCsvData.DATA_TYPE
                Case "A"

                    ''【検査通番採番】 ------------------------------------------------------
                    With pDb
                        ' The next serial is the highest one for this patient, history and
                        ' department plus one; existing 1, 2 and 5 give 6, and no rows give ISNULL
                        ' 0 plus 1, so 1.
                        .setSQLDa(" SELECT  ISNULL(MAX(TEST_SERIAL_NO),0) +1  FROM  LORRIRIA_TEST  WHERE     PATIENT_NO      = @PATIENT_NO AND HSP_HISTORY_NO  = @HSP_HISTORY_NO AND CH_NO           = @CH_NO", _
                                  False)
                        .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                        .setValDa("@HSP_HISTORY_NO", cliLORRIRIA_TEST.HSP_HISTORY_NO)
                        .setValDa("@CH_NO", cliLORRIRIA_TEST.CH_NO)

                        Using da As DataTable = New DataTable
                            .execQueryDa(da)
                            ' An aggregate query without GROUP BY always returns one row, so
                            ' Rows(0) exists even when nothing matches; the number is stored as a
                            ' string.
                            cliLORRIRIA_TEST.TEST_SERIAL_NO = da.Rows(0).Item(0).ToString
                        End Using

                    End With

                    ' Declared outside the Try so the Finally can reach it even when the search
                    ' throws.
                    Dim sqlParams_TEST As ArrayList = Nothing

                    ' getLORRIRIA_TEST searches for stored records with the same keys, ICD9CM_CD,
                    ' OPE_DT and MAIN_DIV_CD; a non-empty list marks this row as a duplicate. The
                    ' Finally empties the list on every exit, the Case 2 return included.
                    Try
                        ''重複レコード検索
                        sqlParams_TEST = getLORRIRIA_TEST(cliOneCsvData.PATIENT_NO, cliLORRIRIA_TEST.HSP_HISTORY_NO, cliLORRIRIA_TEST.CH_NO _
                                        , cliOneCsvData.ICD9CM_CD, cliOneCsvData.OPE_DT, cliOneCsvData.MAIN_DIV_CD, pDb)
                        ''''セット
                        If sqlParams_TEST.Count > 0 Then

                            ''( 上書き方法 ) '1: 　選択対象 DB項目名:SELECT_USER_DIV
                            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00152)
                                ' The environment setting ENV_00152 chooses the handling; this
                                ' case keeps the MAX+1 number, and any value outside 0 to 2 has
                                ' the same effect because there is no Case Else.
                                Case 0 '' "新しい通番で登録"
                                Case 1 '' "古いデータの通番に上書き"
                                    ' Takes the first found record's serial, so the saved data
                                    ' reuses that record's number.
                                    cliLORRIRIA_TEST.TEST_SERIAL_NO = DirectCast(sqlParams_TEST(0), datTEST).TEST_SERIAL_NO.ToString()

                                Case 2 '' "エラー扱い(登録不可)"
                                    ' Duplicates are rejected only under this setting; the other
                                    ' settings continue to the code lookup.
                                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                    cliOneCsvData.ERR_CD = "E0037"
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"検査情報のＩＣＤ9ＣＭコード", Nothing})
                                    Return False
                            End Select

                        End If

                    Finally
                        ' Nothing is the value when getLORRIRIA_TEST threw before assigning.
                        If Not sqlParams_TEST Is Nothing Then
                            sqlParams_TEST.Clear()
                        End If
                        sqlParams_TEST = Nothing
                    End Try

                ' "B" rows get a fixed serial of 1 without querying the table or searching for
                ' duplicates.
                Case "B"
                    ''仮検査通番
                    cliLORRIRIA_TEST.TEST_SERIAL_NO = "1"

            End Select


            ''>>手術項目を検索、コード取得
            ''１：手術項目コードがある場合
            If Not String.IsNullOrEmpty(cliOneCsvData.MNG_NO) Then
                ' MNG_NO takes priority; ICD9CM_CD is used only when MNG_NO is empty, and with
                ' both empty the code fields stay unset.
                With pDb
                    ' Several master rows may share one MNG_NO; ORDER BY MNG_DIV makes the row
                    ' with the lowest MNG_DIV the one that is used.
                    .setSQLDa(" SELECT  ICD9CM1_CD,MNG_DIV ,MNG_NO ,L_GRP_CD ,M_GRP_CD ,DIGS3_GRP_CD ,K_CD  FROM MTM_OPE_NM  WHERE  MNG_NO = @MNG_NO ORDER BY MNG_DIV", _
                              False)
                    .setParamDa("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@MNG_NO", cliOneCsvData.MNG_NO)
                    Using da As DataTable = New DataTable
                        ''【SELECT実行】
                        .execQueryDa(da)
                        If da.Rows.Count > 0 Then
                            ' In this branch ICD9CM_CD comes from the master's ICD9CM1_CD, not
                            ' from the CSV row.
                            cliLORRIRIA_TEST.ICD9CM_CD = da.Rows(0).Item("ICD9CM1_CD").ToString()
                            cliLORRIRIA_TEST.L_GRP_CD = da.Rows(0).Item("L_GRP_CD").ToString()
                            cliLORRIRIA_TEST.M_GRP_CD = da.Rows(0).Item("M_GRP_CD").ToString()
                            cliLORRIRIA_TEST.DIGS3_GRP_CD = da.Rows(0).Item("DIGS3_GRP_CD").ToString()
                            ' The master's K_CD is stored as SCORE_CD; in the ICD9CM branch
                            ' SCORE_CD comes from the CSV's K_CD instead.
                            cliLORRIRIA_TEST.SCORE_CD = da.Rows(0).Item("K_CD").ToString()
                            cliLORRIRIA_TEST.MNG_NO = da.Rows(0).Item("MNG_NO").ToString()
                            cliLORRIRIA_TEST.MNG_DIV = da.Rows(0).Item("MNG_DIV").ToString()
                        Else
                            ' An MNG_NO that is given but missing from the master is an error;
                            ' there is no fallback to ICD9CM_CD.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0036"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対応する手術が手術マスタ", Nothing})
                            Return False
                        End If
                    End Using

                End With

                ' A null MNG_NO in the master row arrives as an empty string through ToString and
                ' is stored as "0".
                If String.IsNullOrEmpty(cliLORRIRIA_TEST.MNG_NO) Then
                    cliLORRIRIA_TEST.MNG_NO = "0"
                End If

            ElseIf Not String.IsNullOrEmpty(cliOneCsvData.ICD9CM_CD) Then

                ''２：iCD9CMコードを使って、M_GRP_CD、L_GRP_CD検索
                cliLORRIRIA_TEST.ICD9CM_CD = cliOneCsvData.ICD9CM_CD
                '3桁グループ
                If cliOneCsvData.ICD9CM_CD.Length > 2 Then
                    ' The first three characters form the three-digit group: "8154" gives "815". A
                    ' code of two characters or fewer leaves DIGS3_GRP_CD unset.
                    cliLORRIRIA_TEST.DIGS3_GRP_CD = cliOneCsvData.ICD9CM_CD.Substring(0, 3)
                End If
                ' "0" and an empty MNG_DIV mark a record resolved without a master entry.
                cliLORRIRIA_TEST.MNG_NO = "0"
                cliLORRIRIA_TEST.MNG_DIV = String.Empty
                cliLORRIRIA_TEST.SCORE_CD = cliOneCsvData.K_CD

                With pDb
                    ' The key is the first two characters of ICD9CM_CD, padded first so a
                    ' one-character code does not throw: "8154" gives "81", and "5" gives "5 " and
                    ' then "5".
                    .setSQLDa(" SELECT  L_GRP_CD ,M_GRP_CD  FROM  MTM_OPE_3DIG_GRP_NM  WHERE  M_GRP_CD    = @M_GRP_CD", _
                              False)
                    .setParamDa("@M_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    '' cliOneCsvData.ICD9CM_CD先頭2文字（DBは数値項目）

                    .setValDa("@M_GRP_CD", cliOneCsvData.ICD9CM_CD.PadRight(2).Substring(0, 2).Trim())

                    Using da As DataTable = New DataTable
                        '【SELECT実行】
                        .execQueryDa(da)
                        ' No match is not an error; L_GRP_CD and M_GRP_CD simply stay unset.
                        If da.Rows.Count > 0 Then
                            cliLORRIRIA_TEST.L_GRP_CD = da.Rows(0).Item("L_GRP_CD").ToString()
                            cliLORRIRIA_TEST.M_GRP_CD = da.Rows(0).Item("M_GRP_CD").ToString()
                        End If

                    End Using
                End With

            End If
            ''<< 
            ''>>検査区分
            If Not String.IsNullOrEmpty(cliOneCsvData.MAIN_DIV_CD) Then
                ' A MAIN_DIV_CD in the CSV wins; otherwise the code that fixCode returns for
                ' testDivInitDisplay is used.
                cliLORRIRIA_TEST.TEST_DIV = cliOneCsvData.MAIN_DIV_CD
            Else
                cliLORRIRIA_TEST.TEST_DIV = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.testDivInitDisplay)
            End If
            ''<<

            ''【検査ＤＢデータセット】
            cliLORRIRIA_TEST.PATIENT_NO = cliOneCsvData.PATIENT_NO
            ' The CSV's generic operation fields map onto the test columns: OPE_NM to TEST_NM,
            ' OPE_DT to TEST_DT, and ASST_DIV1 alone to ASST_DIV.
            cliLORRIRIA_TEST.TEST_NM = cliOneCsvData.OPE_NM
            cliLORRIRIA_TEST.TEST_DT = cliOneCsvData.OPE_DT
            cliLORRIRIA_TEST.ASST_DIV = cliOneCsvData.ASST_DIV1
            cliLORRIRIA_TEST.REMARKS1 = cliOneCsvData.REMARKS1
            cliLORRIRIA_TEST.REMARKS2 = cliOneCsvData.REMARKS2
            cliLORRIRIA_TEST.HSP_OPE_CD = cliOneCsvData.HSP_OPE_CD

            ' True means every check passed and cliLORRIRIA_TEST holds its keys, serial number,
            ' codes and copied fields.
            Return True

        Catch ex As Exception
            ' A bare Throw keeps the original exception and its stack trace for the caller.
            Throw
        End Try

    End Function
#End Region

#Region "クラス内関数(治療処置)"
    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     【DB内データと整合性チェック + 更新用領域にセット】(治療処置)</summary>
    ''' <param name="pDb">
    '''     DBアクセスクラス</param>
    ''' <param name="cliOneCsvData">
    '''     取込1レコード分データクラス(CSV 1行分)</param>
    ''' <param name="cliLORRIRIA_CARE">
    '''     更新用グローバル領域(治療処置)</param>
    ''' <returns>
    '''     正常=true
    '''     警告=false
    ''' </returns>
    ''' --------------------------------------------------------------------------------
    Private Function setDataCare(ByVal pDb As clsDB _
                               , ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE _
                               , ByVal cliLORRIRIA_CARE As clsRALMEVO_LORRIRIA_CARE) _
                    As Boolean

        ' Same sequence as the test path, but it writes into cliLORRIRIA_CARE and uses the care table,
        ' care settings and care division.
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                      , "RALMEVO" _
                      , Me.GetType().Name _
                      , MethodBase.GetCurrentMethod.Name _
                      , "システム連携" _
                      , "手術連携" _
                      , "【手術】DB内データと整合性チェック + 更新用領域にセット(治療処置) Start" _
                      )

        ''【初期処理】 ===================================================================
        Dim strBirthDT As String = String.Empty         ''生年月日

        ' Exceptions are rethrown as in setDataTest; the Finally at the end also clears strBirthDT
        ' on every exit, the early returns included.
        Try

            ''【患者のＤＢ存在チェック】 ==================================================================
            ''--------------------------------------------------
            ''患者基本（ＤＢにデータが存在してるかチェック、生年月日取得）
            ''--------------------------------------------------
            With pDb
                ' Same patient lookup as in setDataTest; pDb's statement must be set, typed and
                ' bound in this order before execQueryDa.
                .setSQLDa(" SELECT  PATIENT_NO,PATIENT_NM,PATIENT_KNM,PREVIOUS1_NM,PREVIOUS1_KNM,PREVIOUS2_NM,PREVIOUS2_KNM,GENDER_CD,BIRTH_DT,BLOODTYPE_CD,RH_CD,BLOOD_TRAN_CHK,RELATION_PATIENT_NO,SMOKING_CHK,SMOKING_START_AGE,SMOKING_END_AGE,SMOKING_COUNT,SMOKING_AGE,DRINKING_CHK,PREGNANCY_CHK,PREGNANCY_COUNT,CB_CHK,CB_COUNT,MENARCHE_AGE,MENOPAUSE_AGE,REMARKS,FIRSTHSPVST_DT,LASTHSPVST_DT,LASTDEPT_CD,LASTLEFTHSP_DT,NATIONALITY_CD,DOMICILE_ADDRESS_CD,DOMICILE_ADDRESS,CONTACT_PATIENT_NM,CONTACT_RELATION,CONTACT_ZIP_CD,CONTACT_TELNUMBER,CONTACT_ADDRESS,NEW_REG_DT,DATA_CAPTURE_DT,LASTUPDUSER_CD,LASTUPD_DT FROM  QUAVOTEC_BASICINFO  WHERE      PATIENT_NO      = @PATIENT_NO", _
                                false)
                .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                .setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)

                'データを抽出
                Using da As DataTable = New DataTable
                    .execQueryDa(da)
                    If da.Rows.Count > 0 Then
                        ' A missing patient or a null BIRTH_DT leaves an empty string, so the date
                        ' comparison below is skipped.
                        strBirthDT = da.Rows(0).Item("BIRTH_DT").ToString()
                    End If
                End Using

            End With

            ''【検証】-----------------------------------------------
            If Not String.IsNullOrEmpty(strBirthDT) _
            AndAlso IsDate(strBirthDT) Then
                ''【生年月日と治療処置実施日の比較】
                If Not String.IsNullOrEmpty(cliOneCsvData.OPE_DT) _
                AndAlso (DateTime.Parse(strBirthDT) > DateTime.Parse(cliOneCsvData.OPE_DT)) Then
                    ' The comparison is strict, so a care date on the birth date itself is
                    ' accepted.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0031"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD,
                                                                 "治療処置実施日",
                                                                 "生年月日より過去の日付",
                                                                 Nothing)
                    Return False
                End If
            End If

            ''【科歴登録有無】
            Using dt As DataTable = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.HSP_DT, Nothing)
                ' Zero matching department history rows for patient, DEPT_CD and HSP_DT rejects
                ' the row.
                If dt.Rows.Count = 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
                    Return False
                ElseIf cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, dt.Rows(0).Item("REG_STATUS_CD").ToString) Then
                    ' The first row's REG_STATUS_CD in regStatusImpNonUpd_ALL blocks the update,
                    ' as in the test path.
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0003"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"登録状況が「完成」の", "更新", Nothing})
                    Return False
                Else
                    ' chkStartDate_CARE and the serial numbering read these keys from
                    ' cliLORRIRIA_CARE, so they must be set first.
                    cliLORRIRIA_CARE.HSP_HISTORY_NO = dt.Rows(0).Item("HSP_HISTORY_NO").ToString
                    cliLORRIRIA_CARE.CH_NO = dt.Rows(0).Item("CH_NO").ToString
                End If
            End Using

            ''【治療処置実施日 重複チェック】
            If Not chkStartDate_CARE(cliOneCsvData.PATIENT_NO, cliLORRIRIA_CARE.HSP_HISTORY_NO, cliLORRIRIA_CARE.CH_NO, cliOneCsvData.OPE_DT) Then
                ' A rejected care date stops processing before any serial number is assigned.
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0022"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"治療処置実施日が登録可能", Nothing})
                Return False
            End If

            ' Only "A" and "B" set CARE_SERIAL_NO; any other DATA_TYPE leaves it unchanged.
            Select Case cliOneCsvData.DATA_TYPE
                Case "A"

                    ''【治療処置通番採番】 ------------------------------------------------------
                    With pDb
                        ' Next care serial is MAX(CARE_SERIAL_NO)+1 for patient, history and
                        ' department; no rows give 1.
                        .setSQLDa(" SELECT  ISNULL(MAX(CARE_SERIAL_NO),0) +1  FROM  LORRIRIA_CARE  WHERE      PATIENT_NO      = @PATIENT_NO AND HSP_HISTORY_NO  = @HSP_HISTORY_NO AND CH_NO           = @CH_NO", _
                                  False)
                        .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                        .setValDa("@HSP_HISTORY_NO", cliLORRIRIA_CARE.HSP_HISTORY_NO)
                        .setValDa("@CH_NO", cliLORRIRIA_CARE.CH_NO)

                        Using da As DataTable = New DataTable
                            .execQueryDa(da)
                            ' The aggregate always yields one row, so Rows(0) is present.
                            cliLORRIRIA_CARE.CARE_SERIAL_NO = da.Rows(0).Item(0).ToString
                        End Using

                    End With

                    ''重複チェック
                    Dim sqlParams_CARE As ArrayList = Nothing

                    ' getLORRIRIA_CARE searches for stored care records with the same keys,
                    ' ICD9CM_CD, OPE_DT and MAIN_DIV_CD; the Finally releases the list on every
                    ' exit.
                    Try
                        ''重複レコード検索
                        sqlParams_CARE = getLORRIRIA_CARE(cliOneCsvData.PATIENT_NO, cliLORRIRIA_CARE.HSP_HISTORY_NO, cliLORRIRIA_CARE.CH_NO _
                                        , cliOneCsvData.ICD9CM_CD, cliOneCsvData.OPE_DT, cliOneCsvData.MAIN_DIV_CD, pDb)
                        ''''セット
                        If sqlParams_CARE.Count > 0 Then

                            ''( 上書き方法 ) '1: 　選択対象 DB項目名:SELECT_USER_DIV
                            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00153)
                                ' Care duplicates follow the separate setting ENV_00153, so they
                                ' can be handled differently from test duplicates; values outside
                                ' 0 to 2 keep the new serial.
                                Case 0 '' "新しい通番で登録"
                                Case 1 '' "古いデータの通番に上書き"
                                    ' Reuses the first found care record's serial number.
                                    cliLORRIRIA_CARE.CARE_SERIAL_NO = DirectCast(sqlParams_CARE(0), datCARE).CARE_SERIAL_NO.ToString()

                                Case 2 '' "エラー扱い(登録不可)"
                                    ' Under this setting a duplicate rejects the row.
                                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                                    cliOneCsvData.ERR_CD = "E0037"
                                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"治療処置のＩＣＤ9ＣＭコード", Nothing})
                                    Return False
                            End Select

                        End If

                    Finally
                        If Not sqlParams_CARE Is Nothing Then
                            sqlParams_CARE.Clear()
                        End If
                        sqlParams_CARE = Nothing
                    End Try

                ' "B" rows take serial 1 without a query.
                Case "B"
                    ''仮治療処置通番
                    cliLORRIRIA_CARE.CARE_SERIAL_NO = "1"
            End Select


            ''>>手術項目を検索、コード取得
            ''１：手術項目コードがある場合
            If Not String.IsNullOrEmpty(cliOneCsvData.MNG_NO) Then
                ' As in the test path, MNG_NO is tried before ICD9CM_CD.
                With pDb
                    ' Among master rows sharing MNG_NO, the one with the lowest MNG_DIV is used.
                    .setSQLDa(" SELECT  ICD9CM1_CD,MNG_DIV ,MNG_NO ,L_GRP_CD ,M_GRP_CD ,DIGS3_GRP_CD ,K_CD  FROM MTM_OPE_NM  WHERE  MNG_NO = @MNG_NO ORDER BY MNG_DIV", _
                              False)
                    .setParamDa("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@MNG_NO", cliOneCsvData.MNG_NO)
                    Using da As DataTable = New DataTable
                        ''【SELECT実行】
                        .execQueryDa(da)
                        If da.Rows.Count > 0 Then
                            cliLORRIRIA_CARE.ICD9CM_CD = da.Rows(0).Item("ICD9CM1_CD").ToString()
                            cliLORRIRIA_CARE.L_GRP_CD = da.Rows(0).Item("L_GRP_CD").ToString()
                            cliLORRIRIA_CARE.M_GRP_CD = da.Rows(0).Item("M_GRP_CD").ToString()
                            cliLORRIRIA_CARE.DIGS3_GRP_CD = da.Rows(0).Item("DIGS3_GRP_CD").ToString()
                            cliLORRIRIA_CARE.SCORE_CD = da.Rows(0).Item("K_CD").ToString()
                            cliLORRIRIA_CARE.MNG_NO = da.Rows(0).Item("MNG_NO").ToString()
                            cliLORRIRIA_CARE.MNG_DIV = da.Rows(0).Item("MNG_DIV").ToString()
                        Else
                            ' An unknown MNG_NO is an error, with no fallback to the ICD9CM code.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0036"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対応する手術が手術マスタ", Nothing})
                            Return False
                        End If
                    End Using

                End With

                ' An empty MNG_NO from the master is stored as "0".
                If String.IsNullOrEmpty(cliLORRIRIA_CARE.MNG_NO) Then
                    cliLORRIRIA_CARE.MNG_NO = "0"
                End If

            ElseIf Not String.IsNullOrEmpty(cliOneCsvData.ICD9CM_CD) Then

                ''２：iCD9CMコードを使って、M_GRP_CD、L_GRP_CD検索
                cliLORRIRIA_CARE.ICD9CM_CD = cliOneCsvData.ICD9CM_CD
                '3桁グループ
                If cliOneCsvData.ICD9CM_CD.Length > 2 Then
                    ' Takes a three-character group only when the code has at least three
                    ' characters.
                    cliLORRIRIA_CARE.DIGS3_GRP_CD = cliOneCsvData.ICD9CM_CD.Substring(0, 3)
                End If
                ' Marks the record as resolved without a master entry and takes SCORE_CD from the
                ' CSV's K_CD.
                cliLORRIRIA_CARE.MNG_NO = "0"
                cliLORRIRIA_CARE.MNG_DIV = String.Empty
                cliLORRIRIA_CARE.SCORE_CD = cliOneCsvData.K_CD

                With pDb
                    ' The lookup key is the padded and trimmed two-character prefix of ICD9CM_CD.
                    .setSQLDa(" SELECT  L_GRP_CD ,M_GRP_CD  FROM  MTM_OPE_3DIG_GRP_NM  WHERE  M_GRP_CD    = @M_GRP_CD", _
                              False)
                    .setParamDa("@M_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    '' cliOneCsvData.ICD9CM_CD先頭2文字（DBは数値項目）

                    .setValDa("@M_GRP_CD", cliOneCsvData.ICD9CM_CD.PadRight(2).Substring(0, 2).Trim())

                    Using da As DataTable = New DataTable
                        '【SELECT実行】
                        .execQueryDa(da)
                        ' If no group is found, L_GRP_CD and M_GRP_CD stay unset without an error.
                        If da.Rows.Count > 0 Then
                            cliLORRIRIA_CARE.L_GRP_CD = da.Rows(0).Item("L_GRP_CD").ToString()
                            cliLORRIRIA_CARE.M_GRP_CD = da.Rows(0).Item("M_GRP_CD").ToString()
                        End If

                    End Using
                End With

            End If
            ''<< 
            ''>>治療処置区分
            If Not String.IsNullOrEmpty(cliOneCsvData.MAIN_DIV_CD) Then
                ' Falls back to the careDivInitDisplay fixed code when MAIN_DIV_CD is empty.
                cliLORRIRIA_CARE.CARE_DIV = cliOneCsvData.MAIN_DIV_CD
            Else
                cliLORRIRIA_CARE.CARE_DIV = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.careDivInitDisplay)
            End If
            ''<<

            cliLORRIRIA_CARE.PATIENT_NO = cliOneCsvData.PATIENT_NO
            ' OPE_NM and OPE_DT become CARE_NM and CARE_DT, and only ASST_DIV1 fills ASST_DIV.
            cliLORRIRIA_CARE.CARE_NM = cliOneCsvData.OPE_NM
            cliLORRIRIA_CARE.CARE_DT = cliOneCsvData.OPE_DT
            cliLORRIRIA_CARE.ASST_DIV = cliOneCsvData.ASST_DIV1
            cliLORRIRIA_CARE.REMARKS1 = cliOneCsvData.REMARKS1
            cliLORRIRIA_CARE.REMARKS2 = cliOneCsvData.REMARKS2
            cliLORRIRIA_CARE.HSP_OPE_CD = cliOneCsvData.HSP_OPE_CD

            ' True means cliLORRIRIA_CARE is fully filled and ready for the update.
            Return True

        Catch ex As Exception
            ' Rethrows unchanged, keeping the stack trace.
            Throw
        Finally
            ' Runs after both returns and rethrows, clearing the local birth-date string.
            strBirthDT = Nothing
        End Try

    End Function
#End Region


End Class
