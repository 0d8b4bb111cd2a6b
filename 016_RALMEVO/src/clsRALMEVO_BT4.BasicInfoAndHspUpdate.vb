' Writes patient records through a caller-supplied TELREMEX.clsDB object. One method inserts or
' updates a QUAVOTEC_BASICINFO row keyed by PATIENT_NO, and the other updates a LORRIRIA_HSP row
' keyed by PATIENT_NO and HSP_HISTORY_NO. Both methods run the same sequence on pDb: setSQL with
' the statement text, then parameter setup, then execNonQuery with the caller's tran flag, so the
' statement has run before the method returns. Two update styles appear. The plain one overwrites
' every listed column, while the merge one uses CASE WHEN @x IS NULL to keep a stored column
' whenever its parameter is NULL. LASTUPDUSER_CD and LASTUPD_DT are assigned without that NULL
' check in every statement here, and exceptions go back to the caller unchanged.
Partial Public Class clsRALMEVO_BT4
    Implements IDisposable							'2015/08/31 コンパイルオプションの変更に伴う判定変数"IDisposable"の追加。定義自体は「clsRALMEVO_BT1」内に記載されている。

#Region "SQL実行、設定"

    ''-------------------------------------------------------------------------------
    '''	<summary>
    '''	    SQLパラメータ設定[基本情報]
    ''' </summary>
    ''' <param name="pDb">      (I/ )DBオブジェクト</param>
    ''' <param name="tran">     (I/ )True:トランザクション中</param>
    ''' <param name="sqlIdx">   (I/ )SQLインデックス</param>
    ''' <param name="cliBasicInfo">    (I/ )基本情報一覧の情報</param>
    '''
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Protected Sub setSqlParam_QUAVOTEC_BASICINFO(ByVal pDb As TELREMEX.clsDB _
                                   , ByVal tran As Boolean _
                                   , ByVal sqlIdx As Enum_SqlIdx _
                                   , ByVal cliBasicInfo As clsRALMEVO_QUAVOTEC_BASICINFO)

        ' Builds, fills and executes the INSERT or UPDATE for one QUAVOTEC_BASICINFO row in one call,
        ' so no separate execute step is needed afterwards. Only the entry is logged, at debug
        ' level. Neither success nor failure writes a log entry here.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG _
                          , "RALMEVO" _
                          , Me.GetType().Name _
                          , System.Reflection.MethodInfo.GetCurrentMethod().Name _
                          , "システム連携" _
                          , "連携共通" _
                          , "SQLパラメータ設定[基本情報] Start")

        ' Choosing the statement, declaring and filling the parameters, and executing all sit
        ' inside this one Try. A failure in setSQL, setParam, setVal or execNonQuery therefore
        ' reaches the same Catch, which passes it on to the caller.
        Try
            ' Only eIns, eUpd and eDel are matched. Any other sqlIdx value matches no Case and
            ' prepares nothing here. The execNonQuery call after End Select is outside the Select,
            ' so it runs whichever branch was taken.
            Select Case sqlIdx
                ' Insert and update share this branch because both statements use the same 42
                ' parameter names. The declaration and value blocks after End If are written once
                ' and serve either statement.
                Case Enum_SqlIdx.eIns, Enum_SqlIdx.eUpd
                    ' Only the statement text depends on this test. Reaching the Else means sqlIdx
                    ' is eUpd, because the enclosing Case admits just these two values.
                    If (sqlIdx = Enum_SqlIdx.eIns) Then
                        ' Writes all 42 columns, each from the parameter of the same name,
                        ' including NEW_REG_DT, which the UPDATE never touches. The column list
                        ' and the VALUES list are in matching order, so a new column needs an
                        ' entry at the same position in both. No existence check for PATIENT_NO is
                        ' made here; choosing eIns rather than eUpd is left to the caller.
                        pDb.setSQL(" INSERT INTO QUAVOTEC_BASICINFO(" _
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
                                    & ") VALUES(" _
                                    & " @PATIENT_NO" _
                                    & ",@PATIENT_NM" _
                                    & ",@PATIENT_KNM" _
                                    & ",@PREVIOUS1_NM" _
                                    & ",@PREVIOUS1_KNM" _
                                    & ",@PREVIOUS2_NM" _
                                    & ",@PREVIOUS2_KNM" _
                                    & ",@GENDER_CD" _
                                    & ",@BIRTH_DT" _
                                    & ",@BLOODTYPE_CD" _
                                    & ",@RH_CD" _
                                    & ",@BLOOD_TRAN_CHK" _
                                    & ",@RELATION_PATIENT_NO" _
                                    & ",@SMOKING_CHK" _
                                    & ",@SMOKING_START_AGE" _
                                    & ",@SMOKING_END_AGE" _
                                    & ",@SMOKING_COUNT" _
                                    & ",@SMOKING_AGE" _
                                    & ",@DRINKING_CHK" _
                                    & ",@PREGNANCY_CHK" _
                                    & ",@PREGNANCY_COUNT" _
                                    & ",@CB_CHK" _
                                    & ",@CB_COUNT" _
                                    & ",@MENARCHE_AGE" _
                                    & ",@MENOPAUSE_AGE" _
                                    & ",@REMARKS" _
                                    & ",@FIRSTHSPVST_DT" _
                                    & ",@LASTHSPVST_DT" _
                                    & ",@LASTDEPT_CD" _
                                    & ",@LASTLEFTHSP_DT" _
                                    & ",@NATIONALITY_CD" _
                                    & ",@DOMICILE_ADDRESS_CD" _
                                    & ",@DOMICILE_ADDRESS" _
                                    & ",@CONTACT_PATIENT_NM" _
                                    & ",@CONTACT_RELATION" _
                                    & ",@CONTACT_ZIP_CD" _
                                    & ",@CONTACT_TELNUMBER" _
                                    & ",@CONTACT_ADDRESS" _
                                    & ",@NEW_REG_DT" _
                                    & ",@DATA_CAPTURE_DT" _
                                    & ",@LASTUPDUSER_CD" _
                                    & ",@LASTUPD_DT" _
                                    & ")", False)
                    Else
                        ' Merge update with 38 CASE columns: a NULL parameter keeps the stored
                        ' value and a non-NULL one replaces it, so this statement can never clear
                        ' a column to NULL. Example: if only @REMARKS and @LASTDEPT_CD are
                        ' non-NULL, those two change, along with DATA_CAPTURE_DT and the two audit
                        ' columns. NEW_REG_DT is absent, and PATIENT_NO appears only in WHERE. If
                        ' no row has that PATIENT_NO, the statement matches nothing and inserts
                        ' nothing.
                        pDb.setSQL(" UPDATE QUAVOTEC_BASICINFO SET " _
                                    & " PATIENT_NM           = CASE WHEN @PATIENT_NM            IS NULL THEN PATIENT_NM             ELSE @PATIENT_NM           END " _
                                    & ",PATIENT_KNM          = CASE WHEN @PATIENT_KNM           IS NULL THEN PATIENT_KNM            ELSE @PATIENT_KNM          END " _
                                    & ",PREVIOUS1_NM         = CASE WHEN @PREVIOUS1_NM          IS NULL THEN PREVIOUS1_NM           ELSE @PREVIOUS1_NM         END " _
                                    & ",PREVIOUS1_KNM        = CASE WHEN @PREVIOUS1_KNM         IS NULL THEN PREVIOUS1_KNM          ELSE @PREVIOUS1_KNM        END " _
                                    & ",PREVIOUS2_NM         = CASE WHEN @PREVIOUS2_NM          IS NULL THEN PREVIOUS2_NM           ELSE @PREVIOUS2_NM         END " _
                                    & ",PREVIOUS2_KNM        = CASE WHEN @PREVIOUS2_KNM         IS NULL THEN PREVIOUS2_KNM          ELSE @PREVIOUS2_KNM        END " _
                                    & ",GENDER_CD            = CASE WHEN @GENDER_CD             IS NULL THEN GENDER_CD              ELSE @GENDER_CD            END " _
                                    & ",BIRTH_DT             = CASE WHEN @BIRTH_DT              IS NULL THEN BIRTH_DT               ELSE @BIRTH_DT             END " _
                                    & ",BLOODTYPE_CD         = CASE WHEN @BLOODTYPE_CD          IS NULL THEN BLOODTYPE_CD           ELSE @BLOODTYPE_CD         END " _
                                    & ",RH_CD                = CASE WHEN @RH_CD                 IS NULL THEN RH_CD                  ELSE @RH_CD                END " _
                                    & ",BLOOD_TRAN_CHK       = CASE WHEN @BLOOD_TRAN_CHK        IS NULL THEN BLOOD_TRAN_CHK         ELSE @BLOOD_TRAN_CHK       END " _
                                    & ",RELATION_PATIENT_NO  = CASE WHEN @RELATION_PATIENT_NO   IS NULL THEN RELATION_PATIENT_NO    ELSE @RELATION_PATIENT_NO  END " _
                                    & ",SMOKING_CHK          = CASE WHEN @SMOKING_CHK           IS NULL THEN SMOKING_CHK            ELSE @SMOKING_CHK          END " _
                                    & ",SMOKING_START_AGE    = CASE WHEN @SMOKING_START_AGE     IS NULL THEN SMOKING_START_AGE      ELSE @SMOKING_START_AGE    END " _
                                    & ",SMOKING_END_AGE      = CASE WHEN @SMOKING_END_AGE       IS NULL THEN SMOKING_END_AGE        ELSE @SMOKING_END_AGE      END " _
                                    & ",SMOKING_COUNT        = CASE WHEN @SMOKING_COUNT         IS NULL THEN SMOKING_COUNT          ELSE @SMOKING_COUNT        END " _
                                    & ",SMOKING_AGE          = CASE WHEN @SMOKING_AGE           IS NULL THEN SMOKING_AGE            ELSE @SMOKING_AGE          END " _
                                    & ",DRINKING_CHK         = CASE WHEN @DRINKING_CHK          IS NULL THEN DRINKING_CHK           ELSE @DRINKING_CHK         END " _
                                    & ",PREGNANCY_CHK        = CASE WHEN @PREGNANCY_CHK         IS NULL THEN PREGNANCY_CHK          ELSE @PREGNANCY_CHK        END " _
                                    & ",PREGNANCY_COUNT      = CASE WHEN @PREGNANCY_COUNT       IS NULL THEN PREGNANCY_COUNT        ELSE @PREGNANCY_COUNT      END " _
                                    & ",CB_CHK               = CASE WHEN @CB_CHK                IS NULL THEN CB_CHK                 ELSE @CB_CHK               END " _
                                    & ",CB_COUNT             = CASE WHEN @CB_COUNT              IS NULL THEN CB_COUNT               ELSE @CB_COUNT             END " _
                                    & ",MENARCHE_AGE         = CASE WHEN @MENARCHE_AGE          IS NULL THEN MENARCHE_AGE           ELSE @MENARCHE_AGE         END " _
                                    & ",MENOPAUSE_AGE        = CASE WHEN @MENOPAUSE_AGE         IS NULL THEN MENOPAUSE_AGE          ELSE @MENOPAUSE_AGE        END " _
                                    & ",REMARKS              = CASE WHEN @REMARKS               IS NULL THEN REMARKS                ELSE @REMARKS              END " _
                                    & ",FIRSTHSPVST_DT       = CASE WHEN @FIRSTHSPVST_DT        IS NULL THEN FIRSTHSPVST_DT         ELSE @FIRSTHSPVST_DT       END " _
                                    & ",LASTHSPVST_DT        = CASE WHEN @LASTHSPVST_DT         IS NULL THEN LASTHSPVST_DT          ELSE @LASTHSPVST_DT        END " _
                                    & ",LASTDEPT_CD          = CASE WHEN @LASTDEPT_CD           IS NULL THEN LASTDEPT_CD            ELSE @LASTDEPT_CD          END " _
                                    & ",LASTLEFTHSP_DT       = CASE WHEN @LASTLEFTHSP_DT        IS NULL THEN LASTLEFTHSP_DT         ELSE @LASTLEFTHSP_DT       END " _
                                    & ",NATIONALITY_CD       = CASE WHEN @NATIONALITY_CD        IS NULL THEN NATIONALITY_CD         ELSE @NATIONALITY_CD       END " _
                                    & ",DOMICILE_ADDRESS_CD  = CASE WHEN @DOMICILE_ADDRESS_CD   IS NULL THEN DOMICILE_ADDRESS_CD    ELSE @DOMICILE_ADDRESS_CD  END " _
                                    & ",DOMICILE_ADDRESS     = CASE WHEN @DOMICILE_ADDRESS      IS NULL THEN DOMICILE_ADDRESS       ELSE @DOMICILE_ADDRESS     END " _
                                    & ",CONTACT_PATIENT_NM   = CASE WHEN @CONTACT_PATIENT_NM    IS NULL THEN CONTACT_PATIENT_NM     ELSE @CONTACT_PATIENT_NM   END " _
                                    & ",CONTACT_RELATION     = CASE WHEN @CONTACT_RELATION      IS NULL THEN CONTACT_RELATION       ELSE @CONTACT_RELATION     END " _
                                    & ",CONTACT_ZIP_CD       = CASE WHEN @CONTACT_ZIP_CD        IS NULL THEN CONTACT_ZIP_CD         ELSE @CONTACT_ZIP_CD       END " _
                                    & ",CONTACT_TELNUMBER    = CASE WHEN @CONTACT_TELNUMBER     IS NULL THEN CONTACT_TELNUMBER      ELSE @CONTACT_TELNUMBER    END " _
                                    & ",CONTACT_ADDRESS      = CASE WHEN @CONTACT_ADDRESS       IS NULL THEN CONTACT_ADDRESS        ELSE @CONTACT_ADDRESS      END " _
                                    & ",DATA_CAPTURE_DT      = CASE WHEN @DATA_CAPTURE_DT       IS NULL THEN DATA_CAPTURE_DT        ELSE @DATA_CAPTURE_DT      END " _
                                    & ",LASTUPDUSER_CD       = @LASTUPDUSER_CD" _
                                    & ",LASTUPD_DT           = @LASTUPD_DT" _
                                    & " WHERE" _
                                    & "      PATIENT_NO      = @PATIENT_NO" _
                                   , False)
                    End If

                    ' Every parameter is declared with its database type before any value is
                    ' assigned: 27 as dbNVarChar, 8 as dbInt and 7 as dbDateTime. These names must
                    ' match the @ placeholders in both statements, and the setVal calls below
                    ' refer to them by the same strings. @NEW_REG_DT is declared and filled for
                    ' eUpd as well, although the UPDATE text has no such placeholder.
                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PATIENT_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PREVIOUS1_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PREVIOUS1_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PREVIOUS2_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PREVIOUS2_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@GENDER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' BIRTH_DT is the first date-typed parameter. In the UPDATE it is covered by
                    ' the merge CASE, so a NULL birth date leaves the stored one in place.
                    pDb.setParam("@BIRTH_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@BLOODTYPE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@RH_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@BLOOD_TRAN_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@RELATION_PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@SMOKING_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' SMOKING_START_AGE, SMOKING_END_AGE, SMOKING_COUNT and SMOKING_AGE, together
                    ' with PREGNANCY_COUNT, CB_COUNT, MENARCHE_AGE and MENOPAUSE_AGE below, are
                    ' the only dbInt parameters. The flag-like *_CHK parameters between them are
                    ' declared as text, not as integers.
                    pDb.setParam("@SMOKING_START_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@SMOKING_END_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@SMOKING_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@SMOKING_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@DRINKING_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PREGNANCY_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PREGNANCY_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@CB_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@CB_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@MENARCHE_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@MENOPAUSE_AGE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDb.setParam("@REMARKS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' FIRSTHSPVST_DT, LASTHSPVST_DT and LASTLEFTHSP_DT are typed dbDateTime, like
                    ' BIRTH_DT. LASTDEPT_CD, which sits between them, is text.
                    pDb.setParam("@FIRSTHSPVST_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTHSPVST_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTDEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTLEFTHSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@NATIONALITY_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DOMICILE_ADDRESS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DOMICILE_ADDRESS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@CONTACT_PATIENT_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@CONTACT_RELATION", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@CONTACT_ZIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@CONTACT_TELNUMBER", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@CONTACT_ADDRESS", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' The last four parameters are not taken from cliBasicInfo. They are filled by
                    ' this method itself after the caller-supplied values.
                    pDb.setParam("@NEW_REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@DATA_CAPTURE_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                    ' Copies the 38 caller-supplied properties one for one, starting with
                    ' PATIENT_NO. In the UPDATE this value is the WHERE key that selects the row;
                    ' in the INSERT it becomes the new row's key. This method passes each property
                    ' straight to setVal with no validation, so on eUpd any property that reaches
                    ' the database as NULL leaves its column unchanged.
                    pDb.setVal("@PATIENT_NO", cliBasicInfo.PATIENT_NO)
                    pDb.setVal("@PATIENT_NM", cliBasicInfo.PATIENT_NM)
                    pDb.setVal("@PATIENT_KNM", cliBasicInfo.PATIENT_KNM)
                    pDb.setVal("@PREVIOUS1_NM", cliBasicInfo.PREVIOUS1_NM)
                    pDb.setVal("@PREVIOUS1_KNM", cliBasicInfo.PREVIOUS1_KNM)
                    pDb.setVal("@PREVIOUS2_NM", cliBasicInfo.PREVIOUS2_NM)
                    pDb.setVal("@PREVIOUS2_KNM", cliBasicInfo.PREVIOUS2_KNM)
                    pDb.setVal("@GENDER_CD", cliBasicInfo.GENDER_CD)
                    pDb.setVal("@BIRTH_DT", cliBasicInfo.BIRTH_DT)
                    pDb.setVal("@BLOODTYPE_CD", cliBasicInfo.BLOODTYPE_CD)
                    pDb.setVal("@RH_CD", cliBasicInfo.RH_CD)
                    pDb.setVal("@BLOOD_TRAN_CHK", cliBasicInfo.BLOOD_TRAN_CHK)
                    ' RELATION_PATIENT_NO is passed on as given. Nothing in this method checks
                    ' that it matches any existing PATIENT_NO.
                    pDb.setVal("@RELATION_PATIENT_NO", cliBasicInfo.RELATION_PATIENT_NO)
                    pDb.setVal("@SMOKING_CHK", cliBasicInfo.SMOKING_CHK)
                    pDb.setVal("@SMOKING_START_AGE", cliBasicInfo.SMOKING_START_AGE)
                    pDb.setVal("@SMOKING_END_AGE", cliBasicInfo.SMOKING_END_AGE)
                    pDb.setVal("@SMOKING_COUNT", cliBasicInfo.SMOKING_COUNT)
                    pDb.setVal("@SMOKING_AGE", cliBasicInfo.SMOKING_AGE)
                    pDb.setVal("@DRINKING_CHK", cliBasicInfo.DRINKING_CHK)
                    pDb.setVal("@PREGNANCY_CHK", cliBasicInfo.PREGNANCY_CHK)
                    pDb.setVal("@PREGNANCY_COUNT", cliBasicInfo.PREGNANCY_COUNT)
                    pDb.setVal("@CB_CHK", cliBasicInfo.CB_CHK)
                    pDb.setVal("@CB_COUNT", cliBasicInfo.CB_COUNT)
                    pDb.setVal("@MENARCHE_AGE", cliBasicInfo.MENARCHE_AGE)
                    pDb.setVal("@MENOPAUSE_AGE", cliBasicInfo.MENOPAUSE_AGE)
                    pDb.setVal("@REMARKS", cliBasicInfo.REMARKS)
                    pDb.setVal("@FIRSTHSPVST_DT", cliBasicInfo.FIRSTHSPVST_DT)
                    pDb.setVal("@LASTHSPVST_DT", cliBasicInfo.LASTHSPVST_DT)
                    pDb.setVal("@LASTDEPT_CD", cliBasicInfo.LASTDEPT_CD)
                    pDb.setVal("@LASTLEFTHSP_DT", cliBasicInfo.LASTLEFTHSP_DT)
                    pDb.setVal("@NATIONALITY_CD", cliBasicInfo.NATIONALITY_CD)
                    pDb.setVal("@DOMICILE_ADDRESS_CD", cliBasicInfo.DOMICILE_ADDRESS_CD)
                    pDb.setVal("@DOMICILE_ADDRESS", cliBasicInfo.DOMICILE_ADDRESS)
                    pDb.setVal("@CONTACT_PATIENT_NM", cliBasicInfo.CONTACT_PATIENT_NM)
                    pDb.setVal("@CONTACT_RELATION", cliBasicInfo.CONTACT_RELATION)
                    pDb.setVal("@CONTACT_ZIP_CD", cliBasicInfo.CONTACT_ZIP_CD)
                    pDb.setVal("@CONTACT_TELNUMBER", cliBasicInfo.CONTACT_TELNUMBER)
                    pDb.setVal("@CONTACT_ADDRESS", cliBasicInfo.CONTACT_ADDRESS)

                    ' NEW_REG_DT and DATA_CAPTURE_DT are stamped with the current local time. On
                    ' eUpd only DATA_CAPTURE_DT is used, and because Date.Now is a value rather
                    ' than Nothing, its CASE always takes the new time, so every update refreshes
                    ' it. Each Date.Now call reads the clock separately, so the three timestamps
                    ' of one insert may differ slightly.
                    pDb.setVal("@NEW_REG_DT", Date.Now)
                    pDb.setVal("@DATA_CAPTURE_DT", Date.Now)
                    ' The updater code comes from clsSysMst.getLoginId, not from cliBasicInfo. In
                    ' both INSERT and UPDATE, this value and LASTUPD_DT are assigned directly,
                    ' with no NULL fallback to the stored value.
                    pDb.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                    pDb.setVal("@LASTUPD_DT", Date.Now)

                ' eDel sets no statement and no parameters in this method. Control then falls
                ' through to the execNonQuery call after End Select.
                Case Enum_SqlIdx.eDel
                    'なし

            End Select

            ' SQL 実行
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' A bare Throw rethrows the same exception object with its original stack trace.
            ' Nothing is logged or undone in this method, so any handling of a transaction begun
            ' when tran is True rests with the caller.
            Throw
        End Try
    End Sub

    ''-------------------------------------------------------------------------------
    '''	<summary>
    '''	    更新SQL設定[入退院情報]
    ''' </summary>
    ''' <param name="pDb">	           (I/ )DBオブジェクト</param>
    ''' <param name="tran">	          True:トランザクション中</param>
    ''' <param name="eUpd">	      (I/ )SQLインデックス</param>
    ''' <param name="cliHsp">	      (I/ )入退院情報の情報</param>
    ''' <param name="bCaptureDateUpd">(I/ )データ取込日付更新判断 True:更新する、False:更新しない</param>
    '''
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Protected Sub setUpdSql_LORRIRIA_HSP(ByVal pDb As TELREMEX.clsDB _
                                   , ByVal tran As Boolean _
                                   , ByVal eUpd As Enum_Upd _
                                   , ByVal cliHsp As clsRALMEVO_LORRIRIA_HSP _
                                   , ByVal bCaptureDateUpd As Boolean)

        ' Builds the UPDATE for one LORRIRIA_HSP row, fills its parameters through setSqlParam_LORRIRIA_HSP,
        ' then executes it within this call. Only the entry is logged, at debug level.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG _
                          , "RALMEVO" _
                          , Me.GetType().Name _
                          , System.Reflection.MethodInfo.GetCurrentMethod().Name _
                          , "システム連携" _
                          , "連携共通" _
                          , "更新SQL設定[入退院情報] Start")

        ' As in the basic-info method, this Try covers statement choice, parameter filling and
        ' execution, and its Catch does nothing but rethrow.
        Try

            ' eNomal and eChange differ only in how NULL parameters are treated. Both use the same
            ' parameter names, so the single setSqlParam_LORRIRIA_HSP call after End Select serves
            ' either one. For any other eUpd value no SQL is set here, but the parameter call and
            ' execNonQuery after End Select still run.
            Select Case eUpd

                ' Full overwrite: each listed column takes its parameter exactly as given, so a
                ' NULL parameter clears the stored value. Example: if @OUT_HSP_DT arrives as NULL,
                ' eNomal writes NULL to OUT_HSP_DT, while eChange would keep the stored date.
                Case Enum_Upd.eNomal
                    ' Assigns 47 columns and identifies the row by PATIENT_NO plus HSP_HISTORY_NO,
                    ' neither of which is rewritten. The statement has no DATA_CAPTURE_DT
                    ' assignment, so this branch leaves that column as stored whatever
                    ' bCaptureDateUpd is. The tab characters inside the TIME_OUT_FLG fragment are
                    ' only whitespace within the SQL text.
                    pDb.setSQL(" UPDATE LORRIRIA_HSP SET " _
                                & " BYOREKI_NO                   = @BYOREKI_NO" _
                                & ",DEPT_CD                      = @DEPT_CD" _
                                & ",WARD_CD                      = @WARD_CD" _
                                & ",DOCTOR_CD                    = @DOCTOR_CD" _
                                & ",HSP_CNL_CD                   = @HSP_CNL_CD" _
                                & ",READMISSION_FLG              = @READMISSION_FLG" _
                                & ",HSP_AIM_CD                   = @HSP_AIM_CD" _
                                & ",HSP_FORM_CD                  = @HSP_FORM_CD" _
                                & ",HSP_DT                       = @HSP_DT" _
                                & ",HSP_TIME                     = @HSP_TIME" _
                                & ",HSP_AGE                      = @HSP_AGE" _
                                & ",HSP_MONTH_AGE                = @HSP_MONTH_AGE" _
                                & ",HSP_DAY_AGE                  = @HSP_DAY_AGE" _
                                & ",OUT_HSP_DT                   = @OUT_HSP_DT" _
                                & ",OUT_HSP_TIME                 = @OUT_HSP_TIME" _
                                & ",OUT_HSP_AGE                  = @OUT_HSP_AGE" _
                                & ",OUT_HSP_MONTH_AGE            = @OUT_HSP_MONTH_AGE" _
                                & ",OUT_HSP_DAY_AGE              = @OUT_HSP_DAY_AGE" _
                                & ",OUT_HSP_CNL_CD               = @OUT_HSP_CNL_CD" _
                                & ",OUT_HSP_OUTCOME_CD           = @OUT_HSP_OUTCOME_CD" _
                                & ",HSP_DAYS                     = @HSP_DAYS" _
                                & ",CHANGE_DEPT_CHK              = @CHANGE_DEPT_CHK" _
                                & ",HOLD_DEPT_CHK                = @HOLD_DEPT_CHK" _
                                & ",TAKE_AMBULANCE_CHK           = @TAKE_AMBULANCE_CHK" _
                                & ",PLAN_EMERGENCY_CD            = @PLAN_EMERGENCY_CD" _
                                & ",CLINICAL_TRIAL_CHK           = @CLINICAL_TRIAL_CHK" _
                                & ",LAST_SELF_OTHER_HSP_DIV      = @LAST_SELF_OTHER_HSP_DIV" _
                                & ",LAST_OUT_HSP_DT              = @LAST_OUT_HSP_DT" _
                                & ",DPC_NO                       = @DPC_NO" _
                                & ",TOTAL_MED_COST               = @TOTAL_MED_COST" _
                                & ",MED_COST_COUNT               = @MED_COST_COUNT" _
                                & ",EXCLUDE_STATISTICS_FLG       = @EXCLUDE_STATISTICS_FLG" _
                                & ",SAME_DISEASE_LAST_HSP_DT     = @SAME_DISEASE_LAST_HSP_DT" _
                                & ",REMARKS                      = @REMARKS" _
                                & ",HSP_INFECTION_CHK            = @HSP_INFECTION_CHK" _
                                & ",HSP_FREEITEM1                = @HSP_FREEITEM1" _
                                & ",HSP_FREEITEM2                = @HSP_FREEITEM2" _
                                & ",HSP_FREEITEM3                = @HSP_FREEITEM3" _
                                & ",HSP_FREEITEM4                = @HSP_FREEITEM4" _
                                & ",HSP_FREEITEM5                = @HSP_FREEITEM5" _
                                & ",HSP_FREEITEM6                = @HSP_FREEITEM6" _
                                & ",DISEASE_READMISSION_FLG      = @DISEASE_READMISSION_FLG" _
                                & ",STATURE                      = @STATURE" _
                                & ",WEIGHT                       = @WEIGHT" _
                                & ",TIME_OUT_FLG" & vbTab & vbTab & vbTab & vbTab & " = @TIME_OUT_FLG" _
                                & ",LASTUPDUSER_CD               = @LASTUPDUSER_CD" _
                                & ",LASTUPD_DT                   = @LASTUPD_DT" _
                                & " WHERE" _
                                & "      PATIENT_NO      = @PATIENT_NO" _
                                & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                           , False)

                ' Merge variant of the same update. Each column keeps its stored value when its
                ' parameter is NULL, so callers can send only the fields that changed.
                Case Enum_Upd.eChange
                    ' Assigns 48 columns: the same 45 data columns as eNomal, each through a
                    ' NULL-preserving CASE, plus DATA_CAPTURE_DT through its own CASE, plus the
                    ' two audit columns. Example: with only @WARD_CD and @DOCTOR_CD non-NULL,
                    ' those two change along with LASTUPDUSER_CD and LASTUPD_DT; DATA_CAPTURE_DT
                    ' changes only if its parameter is non-NULL. The row key is the same
                    ' PATIENT_NO and HSP_HISTORY_NO pair as in eNomal.
                    pDb.setSQL(" UPDATE LORRIRIA_HSP SET " _
                                & " BYOREKI_NO                   = CASE WHEN @BYOREKI_NO                IS NULL THEN BYOREKI_NO                 ELSE @BYOREKI_NO                   END " _
                                & ",DEPT_CD                      = CASE WHEN @DEPT_CD                   IS NULL THEN DEPT_CD                    ELSE @DEPT_CD                      END " _
                                & ",WARD_CD                      = CASE WHEN @WARD_CD                   IS NULL THEN WARD_CD                    ELSE @WARD_CD                      END " _
                                & ",DOCTOR_CD                    = CASE WHEN @DOCTOR_CD                 IS NULL THEN DOCTOR_CD                  ELSE @DOCTOR_CD                    END " _
                                & ",HSP_CNL_CD                   = CASE WHEN @HSP_CNL_CD                IS NULL THEN HSP_CNL_CD                 ELSE @HSP_CNL_CD                   END " _
                                & ",READMISSION_FLG              = CASE WHEN @READMISSION_FLG           IS NULL THEN READMISSION_FLG            ELSE @READMISSION_FLG              END " _
                                & ",HSP_AIM_CD                   = CASE WHEN @HSP_AIM_CD                IS NULL THEN HSP_AIM_CD                 ELSE @HSP_AIM_CD                   END " _
                                & ",HSP_FORM_CD                  = CASE WHEN @HSP_FORM_CD               IS NULL THEN HSP_FORM_CD                ELSE @HSP_FORM_CD                  END " _
                                & ",HSP_DT                       = CASE WHEN @HSP_DT                    IS NULL THEN HSP_DT                     ELSE @HSP_DT                       END " _
                                & ",HSP_TIME                     = CASE WHEN @HSP_TIME                  IS NULL THEN HSP_TIME                   ELSE @HSP_TIME                     END " _
                                & ",HSP_AGE                      = CASE WHEN @HSP_AGE                   IS NULL THEN HSP_AGE                    ELSE @HSP_AGE                      END " _
                                & ",HSP_MONTH_AGE                = CASE WHEN @HSP_MONTH_AGE             IS NULL THEN HSP_MONTH_AGE              ELSE @HSP_MONTH_AGE                END " _
                                & ",HSP_DAY_AGE                  = CASE WHEN @HSP_DAY_AGE               IS NULL THEN HSP_DAY_AGE                ELSE @HSP_DAY_AGE                  END " _
                                & ",OUT_HSP_DT                   = CASE WHEN @OUT_HSP_DT                IS NULL THEN OUT_HSP_DT                 ELSE @OUT_HSP_DT                   END " _
                                & ",OUT_HSP_TIME                 = CASE WHEN @OUT_HSP_TIME              IS NULL THEN OUT_HSP_TIME               ELSE @OUT_HSP_TIME                 END " _
                                & ",OUT_HSP_AGE                  = CASE WHEN @OUT_HSP_AGE               IS NULL THEN OUT_HSP_AGE                ELSE @OUT_HSP_AGE                  END " _
                                & ",OUT_HSP_MONTH_AGE            = CASE WHEN @OUT_HSP_MONTH_AGE         IS NULL THEN OUT_HSP_MONTH_AGE          ELSE @OUT_HSP_MONTH_AGE            END " _
                                & ",OUT_HSP_DAY_AGE              = CASE WHEN @OUT_HSP_DAY_AGE           IS NULL THEN OUT_HSP_DAY_AGE            ELSE @OUT_HSP_DAY_AGE              END " _
                                & ",OUT_HSP_CNL_CD               = CASE WHEN @OUT_HSP_CNL_CD            IS NULL THEN OUT_HSP_CNL_CD             ELSE @OUT_HSP_CNL_CD               END " _
                                & ",OUT_HSP_OUTCOME_CD           = CASE WHEN @OUT_HSP_OUTCOME_CD        IS NULL THEN OUT_HSP_OUTCOME_CD         ELSE @OUT_HSP_OUTCOME_CD           END " _
                                & ",HSP_DAYS                     = CASE WHEN @HSP_DAYS                  IS NULL THEN HSP_DAYS                   ELSE @HSP_DAYS                     END " _
                                & ",CHANGE_DEPT_CHK              = CASE WHEN @CHANGE_DEPT_CHK           IS NULL THEN CHANGE_DEPT_CHK            ELSE @CHANGE_DEPT_CHK              END " _
                                & ",HOLD_DEPT_CHK                = CASE WHEN @HOLD_DEPT_CHK             IS NULL THEN HOLD_DEPT_CHK              ELSE @HOLD_DEPT_CHK                END " _
                                & ",TAKE_AMBULANCE_CHK           = CASE WHEN @TAKE_AMBULANCE_CHK        IS NULL THEN TAKE_AMBULANCE_CHK         ELSE @TAKE_AMBULANCE_CHK           END " _
                                & ",PLAN_EMERGENCY_CD            = CASE WHEN @PLAN_EMERGENCY_CD         IS NULL THEN PLAN_EMERGENCY_CD          ELSE @PLAN_EMERGENCY_CD            END " _
                                & ",CLINICAL_TRIAL_CHK           = CASE WHEN @CLINICAL_TRIAL_CHK        IS NULL THEN CLINICAL_TRIAL_CHK         ELSE @CLINICAL_TRIAL_CHK           END " _
                                & ",LAST_SELF_OTHER_HSP_DIV      = CASE WHEN @LAST_SELF_OTHER_HSP_DIV   IS NULL THEN LAST_SELF_OTHER_HSP_DIV    ELSE @LAST_SELF_OTHER_HSP_DIV      END " _
                                & ",LAST_OUT_HSP_DT              = CASE WHEN @LAST_OUT_HSP_DT           IS NULL THEN LAST_OUT_HSP_DT            ELSE @LAST_OUT_HSP_DT              END " _
                                & ",DPC_NO                       = CASE WHEN @DPC_NO                    IS NULL THEN DPC_NO                     ELSE @DPC_NO                       END " _
                                & ",TOTAL_MED_COST               = CASE WHEN @TOTAL_MED_COST            IS NULL THEN TOTAL_MED_COST             ELSE @TOTAL_MED_COST               END " _
                                & ",MED_COST_COUNT               = CASE WHEN @MED_COST_COUNT            IS NULL THEN MED_COST_COUNT             ELSE @MED_COST_COUNT               END " _
                                & ",EXCLUDE_STATISTICS_FLG       = CASE WHEN @EXCLUDE_STATISTICS_FLG    IS NULL THEN EXCLUDE_STATISTICS_FLG     ELSE @EXCLUDE_STATISTICS_FLG       END " _
                                & ",SAME_DISEASE_LAST_HSP_DT     = CASE WHEN @SAME_DISEASE_LAST_HSP_DT  IS NULL THEN SAME_DISEASE_LAST_HSP_DT   ELSE @SAME_DISEASE_LAST_HSP_DT     END " _
                                & ",REMARKS                      = CASE WHEN @REMARKS                   IS NULL THEN REMARKS                    ELSE @REMARKS                      END " _
                                & ",HSP_INFECTION_CHK            = CASE WHEN @HSP_INFECTION_CHK         IS NULL THEN HSP_INFECTION_CHK          ELSE @HSP_INFECTION_CHK            END " _
                                & ",HSP_FREEITEM1                = CASE WHEN @HSP_FREEITEM1             IS NULL THEN HSP_FREEITEM1              ELSE @HSP_FREEITEM1                END " _
                                & ",HSP_FREEITEM2                = CASE WHEN @HSP_FREEITEM2             IS NULL THEN HSP_FREEITEM2              ELSE @HSP_FREEITEM2                END " _
                                & ",HSP_FREEITEM3                = CASE WHEN @HSP_FREEITEM3             IS NULL THEN HSP_FREEITEM3              ELSE @HSP_FREEITEM3                END " _
                                & ",HSP_FREEITEM4                = CASE WHEN @HSP_FREEITEM4             IS NULL THEN HSP_FREEITEM4              ELSE @HSP_FREEITEM4                END " _
                                & ",HSP_FREEITEM5                = CASE WHEN @HSP_FREEITEM5             IS NULL THEN HSP_FREEITEM5              ELSE @HSP_FREEITEM5                END " _
                                & ",HSP_FREEITEM6                = CASE WHEN @HSP_FREEITEM6             IS NULL THEN HSP_FREEITEM6              ELSE @HSP_FREEITEM6                END " _
                                & ",DISEASE_READMISSION_FLG      = CASE WHEN @DISEASE_READMISSION_FLG   IS NULL THEN DISEASE_READMISSION_FLG    ELSE @DISEASE_READMISSION_FLG      END " _
                                & ",STATURE                      = CASE WHEN @STATURE                   IS NULL THEN STATURE                    ELSE @STATURE                      END " _
                                & ",WEIGHT                       = CASE WHEN @WEIGHT                    IS NULL THEN WEIGHT                     ELSE @WEIGHT                       END " _
                                & ",TIME_OUT_FLG                 = CASE WHEN @TIME_OUT_FLG" & vbTab & vbTab & vbTab & "  IS NULL THEN TIME_OUT_FLG               ELSE @TIME_OUT_FLG                 END " _
                                & ",DATA_CAPTURE_DT              = CASE WHEN @DATA_CAPTURE_DT           IS NULL THEN DATA_CAPTURE_DT            ELSE @DATA_CAPTURE_DT              END " _
                                & ",LASTUPDUSER_CD               = @LASTUPDUSER_CD" _
                                & ",LASTUPD_DT                   = @LASTUPD_DT" _
                                & " WHERE" _
                                & "      PATIENT_NO      = @PATIENT_NO" _
                                & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                           , False)

            End Select

            '「入退院情報」SQLパラメータ設定
            setSqlParam_LORRIRIA_HSP(pDb, cliHsp, bCaptureDateUpd)

            ' SQL 実行
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' The exception is rethrown unchanged and nothing is logged on failure, matching the
            ' basic-info method. Callers see the original error from setSQL, from the parameter
            ' setup or from execNonQuery.
            Throw

        End Try
    End Sub


#End Region
End Class
