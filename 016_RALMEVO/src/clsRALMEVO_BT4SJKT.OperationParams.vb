' Writes operation rows to LORRIRIA_OPE and surgeon rows to LORRIRIA_OPE_DOCTOR through the clsDB
' object the caller passes in. Each method follows the same order: it logs a debug start line,
' sets the SQL text on pDb, declares typed parameters, binds values from a data object, and then
' calls execNonQuery with the caller's tran flag. Operation rows can be inserted, updated or
' deleted. Surgeon rows can be inserted, or deleted either for a whole key or for one operation
' serial. Audit fields are filled inside these methods from DateTime.Now and
' cliRALMEVO010F010._userID, not from the data objects. Exceptions are rethrown unchanged to the
' caller.
Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL.clsBRIVIVEL_UC


Partial Public Class clsRALMEVO_BT4SJKT
    Inherits clsRALMEVO_BT4


    ''' <summary>
    ''' '手術テーブル用SQLパラメータ設定
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="tran"></param>
    ''' <param name="sqlIdx"></param>
    ''' <remarks></remarks>
    Private Overloads Sub setSqlParam_LORRIRIA_OPE(ByVal pDb As TELREMEX.clsDB _
                                     , ByVal tran As Boolean _
                                     , ByVal sqlIdx As Enum_SqlIdx _
                                     , ByVal cliLORRIRIA_OPE As clsRALMEVO_LORRIRIA_OPE)

        ' The debug entry records the runtime class name and the current method name, so the log
        ' line identifies this overload even when it is called through a derived type.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】SQLパラメータ設定[手術] Start")

        ' The Try block covers statement setup and execution together. A failure in setSQL,
        ' setParam, setVal or execNonQuery leaves the method at that point and reaches the catch
        ' below.
        Try
            ' sqlIdx selects the statement. eIns and eUpd share one branch and one parameter
            ' block. eDel has its own branch. Any other value sets no statement or parameters here
            ' and goes straight to execNonQuery.
            Select Case sqlIdx
                ' Insert and update share every setParam and setVal call below. Only the SQL text
                ' differs, so a column added to one statement must be checked against the other
                ' and against the shared parameter lists.
                Case Enum_SqlIdx.eIns, Enum_SqlIdx.eUpd
                    ' The nested If chooses the statement text within the shared case. Everything
                    ' after End If runs for both insert and update.
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        ' The insert names 49 columns, and its VALUES list gives the matching
                        ' placeholders in the same order. Adding a column means editing both lists
                        ' here, plus one setParam and one setVal below; otherwise the column and
                        ' value counts no longer line up.
                        pDb.setSQL(" INSERT INTO LORRIRIA_OPE( " _
                                             & "PATIENT_NO" _
                                             & ",HSP_HISTORY_NO" _
                                             & ",CH_NO" _
                                             & ",OPE_SERIAL_NO" _
                                             & ",OPE_DIV" _
                                             & ",OPE_NM" _
                                             & ",OPE_DT" _
                                             & ",OPE_TIME" _
                                             & ",OPE_REQUIRED_TIME" _
                                             & ",OPE_AGE" _
                                             & ",OPE_MONTH_AGE" _
                                             & ",OPE_DAY_AGE" _
                                             & ",ANESTHESIA_DIV1" _
                                             & ",ANESTHESIA_TIME" _
                                             & ",ANESTHESIA_DIV2" _
                                             & ",ASST_DIV1" _
                                             & ",ASST_DIV2" _
                                             & ",REMARKS1" _
                                             & ",REMARKS2" _
                                             & ",SPT_DISEASE_SERIAL_NO" _
                                             & ",ICD9CM_CD" _
                                             & ",L_GRP_CD" _
                                             & ",M_GRP_CD" _
                                             & ",DIGS3_GRP_CD" _
                                             & ",MNG_DIV" _
                                             & ",MNG_NO" _
                                             & ",OPE_COUNT_CD" _
                                             & ",OPE_PART_CD" _
                                             & ",END_DT" _
                                             & ",END_TIME" _
                                             & ",SPT_DISEASE_NM" _
                                             & ",SPT_DISEASE_ICD10_CD" _
                                             & ",SPT_DISEASE_OUTCOME_CD" _
                                             & ",SPT_DISEASE_MNG_DIV1" _
                                             & ",SPT_DISEASE_MNG_NO" _
                                             & ",SCORE_CD" _
                                             & ",AFTER_OPE_DAYS" _
                                             & ",AFTER_OPE_CMPC_CHK" _
                                             & ",HSP_OPE_CD" _
                                             & ",PRE_OPE_DAYS" _
                                             & ",PLAN_EMERGENCY_CD" _
                                             & ",ASA_PS_GRP_CD" _
                                             & ",TIME_OUT_FLG" _
                                             & ",BLEEDING_VOLUME" _
                                             & ",BLOOD_TRAN_VOLUME" _
                                             & ",DATA_CAPTURE_DT" _
                                             & ",NEW_REG_DT" _
                                             & ",LASTUPDUSER_CD" _
                                             & ",LASTUPD_DT" _
                                             & ") VALUES(" _
                                             & " @PATIENT_NO" _
                                             & ",@HSP_HISTORY_NO" _
                                             & ",@CH_NO" _
                                             & ",@OPE_SERIAL_NO" _
                                             & ",@OPE_DIV" _
                                             & ",@OPE_NM" _
                                             & ",@OPE_DT" _
                                             & ",@OPE_TIME" _
                                             & ",@OPE_REQUIRED_TIME" _
                                             & ",@OPE_AGE" _
                                             & ",@OPE_MONTH_AGE" _
                                             & ",@OPE_DAY_AGE" _
                                             & ",@ANESTHESIA_DIV1" _
                                             & ",@ANESTHESIA_TIME" _
                                             & ",@ANESTHESIA_DIV2" _
                                             & ",@ASST_DIV1" _
                                             & ",@ASST_DIV2" _
                                             & ",@REMARKS1" _
                                             & ",@REMARKS2" _
                                             & ",@SPT_DISEASE_SERIAL_NO" _
                                             & ",@ICD9CM_CD" _
                                             & ",@L_GRP_CD" _
                                             & ",@M_GRP_CD" _
                                             & ",@DIGS3_GRP_CD" _
                                             & ",@MNG_DIV" _
                                             & ",@MNG_NO" _
                                             & ",@OPE_COUNT_CD" _
                                             & ",@OPE_PART_CD" _
                                             & ",@END_DT" _
                                             & ",@END_TIME" _
                                             & ",@SPT_DISEASE_NM" _
                                             & ",@SPT_DISEASE_ICD10_CD" _
                                             & ",@SPT_DISEASE_OUTCOME_CD" _
                                             & ",@SPT_DISEASE_MNG_DIV1" _
                                             & ",@SPT_DISEASE_MNG_NO" _
                                             & ",@SCORE_CD" _
                                             & ",@AFTER_OPE_DAYS" _
                                             & ",@AFTER_OPE_CMPC_CHK" _
                                             & ",@HSP_OPE_CD" _
                                             & ",@PRE_OPE_DAYS" _
                                             & ",@PLAN_EMERGENCY_CD" _
                                             & ",@ASA_PS_GRP_CD" _
                                             & ",@TIME_OUT_FLG" _
                                             & ",@BLEEDING_VOLUME" _
                                             & ",@BLOOD_TRAN_VOLUME" _
                                             & ",@DATA_CAPTURE_DT" _
                                             & ",@NEW_REG_DT" _
                                             & ",@LASTUPDUSER_CD" _
                                             & ",@LASTUPD_DT" _
                                             & ")", False)

                    Else
                        ' Each column except LASTUPD_DT uses CASE WHEN @x IS NULL THEN x ELSE @x,
                        ' so a SQL NULL parameter keeps the stored value and only non-null fields
                        ' overwrite it. For example, if @OPE_NM is NULL and @OPE_DIV has a value,
                        ' only OPE_DIV changes. As a result, this statement cannot set a column
                        ' back to NULL. The four key columns appear only in the WHERE clause and
                        ' are never changed.
                        pDb.setSQL(" UPDATE LORRIRIA_OPE SET " _
                                             & " OPE_DIV                  = CASE WHEN @OPE_DIV                   IS NULL THEN OPE_DIV                    ELSE @OPE_DIV                  END " _
                                             & ",OPE_NM                   = CASE WHEN @OPE_NM                    IS NULL THEN OPE_NM                     ELSE @OPE_NM                   END " _
                                             & ",OPE_DT                   = CASE WHEN @OPE_DT                    IS NULL THEN OPE_DT                     ELSE @OPE_DT                   END " _
                                             & ",OPE_TIME                 = CASE WHEN @OPE_TIME                  IS NULL THEN OPE_TIME                   ELSE @OPE_TIME                 END " _
                                             & ",OPE_REQUIRED_TIME        = CASE WHEN @OPE_REQUIRED_TIME         IS NULL THEN OPE_REQUIRED_TIME          ELSE @OPE_REQUIRED_TIME        END " _
                                             & ",OPE_AGE                  = CASE WHEN @OPE_AGE                   IS NULL THEN OPE_AGE                    ELSE @OPE_AGE                  END " _
                                             & ",OPE_MONTH_AGE            = CASE WHEN @OPE_MONTH_AGE             IS NULL THEN OPE_MONTH_AGE              ELSE @OPE_MONTH_AGE            END " _
                                             & ",OPE_DAY_AGE              = CASE WHEN @OPE_DAY_AGE               IS NULL THEN OPE_DAY_AGE                ELSE @OPE_DAY_AGE              END " _
                                             & ",ANESTHESIA_DIV1          = CASE WHEN @ANESTHESIA_DIV1           IS NULL THEN ANESTHESIA_DIV1            ELSE @ANESTHESIA_DIV1          END " _
                                             & ",ANESTHESIA_TIME          = CASE WHEN @ANESTHESIA_TIME           IS NULL THEN ANESTHESIA_TIME            ELSE @ANESTHESIA_TIME          END " _
                                             & ",ANESTHESIA_DIV2          = CASE WHEN @ANESTHESIA_DIV2           IS NULL THEN ANESTHESIA_DIV2            ELSE @ANESTHESIA_DIV2          END " _
                                             & ",ASST_DIV1                = CASE WHEN @ASST_DIV1                 IS NULL THEN ASST_DIV1                  ELSE @ASST_DIV1                END " _
                                             & ",ASST_DIV2                = CASE WHEN @ASST_DIV2                 IS NULL THEN ASST_DIV2                  ELSE @ASST_DIV2                END " _
                                             & ",REMARKS1                 = CASE WHEN @REMARKS1                  IS NULL THEN REMARKS1                   ELSE @REMARKS1                 END " _
                                             & ",REMARKS2                 = CASE WHEN @REMARKS2                  IS NULL THEN REMARKS2                   ELSE @REMARKS2                 END " _
                                             & ",SPT_DISEASE_SERIAL_NO    = CASE WHEN @SPT_DISEASE_SERIAL_NO     IS NULL THEN SPT_DISEASE_SERIAL_NO      ELSE @SPT_DISEASE_SERIAL_NO    END " _
                                             & ",ICD9CM_CD                = CASE WHEN @ICD9CM_CD                 IS NULL THEN ICD9CM_CD                  ELSE @ICD9CM_CD                END " _
                                             & ",L_GRP_CD                 = CASE WHEN @L_GRP_CD                  IS NULL THEN L_GRP_CD                   ELSE @L_GRP_CD                 END " _
                                             & ",M_GRP_CD                 = CASE WHEN @M_GRP_CD                  IS NULL THEN M_GRP_CD                   ELSE @M_GRP_CD                 END " _
                                             & ",DIGS3_GRP_CD             = CASE WHEN @DIGS3_GRP_CD              IS NULL THEN DIGS3_GRP_CD               ELSE @DIGS3_GRP_CD             END " _
                                             & ",MNG_DIV                  = CASE WHEN @MNG_DIV                   IS NULL THEN MNG_DIV                    ELSE @MNG_DIV                  END " _
                                             & ",MNG_NO                   = CASE WHEN @MNG_NO                    IS NULL THEN MNG_NO                     ELSE @MNG_NO                   END " _
                                             & ",OPE_COUNT_CD             = CASE WHEN @OPE_COUNT_CD              IS NULL THEN OPE_COUNT_CD               ELSE @OPE_COUNT_CD             END " _
                                             & ",OPE_PART_CD              = CASE WHEN @OPE_PART_CD               IS NULL THEN OPE_PART_CD                ELSE @OPE_PART_CD              END " _
                                             & ",END_DT                   = CASE WHEN @END_DT                    IS NULL THEN END_DT                     ELSE @END_DT                   END " _
                                             & ",END_TIME                 = CASE WHEN @END_TIME                  IS NULL THEN END_TIME                   ELSE @END_TIME                 END " _
                                             & ",SPT_DISEASE_NM           = CASE WHEN @SPT_DISEASE_NM            IS NULL THEN SPT_DISEASE_NM             ELSE @SPT_DISEASE_NM           END " _
                                             & ",SPT_DISEASE_ICD10_CD     = CASE WHEN @SPT_DISEASE_ICD10_CD      IS NULL THEN SPT_DISEASE_ICD10_CD       ELSE @SPT_DISEASE_ICD10_CD     END " _
                                             & ",SPT_DISEASE_OUTCOME_CD   = CASE WHEN @SPT_DISEASE_OUTCOME_CD    IS NULL THEN SPT_DISEASE_OUTCOME_CD     ELSE @SPT_DISEASE_OUTCOME_CD   END " _
                                             & ",SPT_DISEASE_MNG_DIV1     = CASE WHEN @SPT_DISEASE_MNG_DIV1      IS NULL THEN SPT_DISEASE_MNG_DIV1       ELSE @SPT_DISEASE_MNG_DIV1     END " _
                                             & ",SPT_DISEASE_MNG_NO       = CASE WHEN @SPT_DISEASE_MNG_NO        IS NULL THEN SPT_DISEASE_MNG_NO         ELSE @SPT_DISEASE_MNG_NO       END " _
                                             & ",SCORE_CD                 = CASE WHEN @SCORE_CD                  IS NULL THEN SCORE_CD                   ELSE @SCORE_CD                 END " _
                                             & ",AFTER_OPE_DAYS           = CASE WHEN @AFTER_OPE_DAYS            IS NULL THEN AFTER_OPE_DAYS             ELSE @AFTER_OPE_DAYS           END " _
                                             & ",AFTER_OPE_CMPC_CHK       = CASE WHEN @AFTER_OPE_CMPC_CHK        IS NULL THEN AFTER_OPE_CMPC_CHK         ELSE @AFTER_OPE_CMPC_CHK       END " _
                                             & ",HSP_OPE_CD               = CASE WHEN @HSP_OPE_CD                IS NULL THEN HSP_OPE_CD                 ELSE @HSP_OPE_CD               END " _
                                             & ",PRE_OPE_DAYS             = CASE WHEN @PRE_OPE_DAYS              IS NULL THEN PRE_OPE_DAYS               ELSE @PRE_OPE_DAYS             END " _
                                             & ",PLAN_EMERGENCY_CD        = CASE WHEN @PLAN_EMERGENCY_CD         IS NULL THEN PLAN_EMERGENCY_CD          ELSE @PLAN_EMERGENCY_CD        END " _
                                             & ",ASA_PS_GRP_CD            = CASE WHEN @ASA_PS_GRP_CD             IS NULL THEN ASA_PS_GRP_CD              ELSE @ASA_PS_GRP_CD            END " _
                                             & ",TIME_OUT_FLG             = CASE WHEN @TIME_OUT_FLG              IS NULL THEN TIME_OUT_FLG               ELSE @TIME_OUT_FLG             END " _
                                             & ",BLEEDING_VOLUME          = CASE WHEN @BLEEDING_VOLUME           IS NULL THEN BLEEDING_VOLUME            ELSE @BLEEDING_VOLUME          END " _
                                             & ",BLOOD_TRAN_VOLUME        = CASE WHEN @BLOOD_TRAN_VOLUME         IS NULL THEN BLOOD_TRAN_VOLUME          ELSE @BLOOD_TRAN_VOLUME        END " _
                                             & ",LASTUPDUSER_CD           = CASE WHEN @LASTUPDUSER_CD            IS NULL THEN LASTUPDUSER_CD             ELSE @LASTUPDUSER_CD           END " _
                                             & ",LASTUPD_DT               = @LASTUPD_DT" _
                                             & " WHERE" _
                                             & "      PATIENT_NO      = @PATIENT_NO" _
                                             & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                             & " AND CH_NO           = @CH_NO" _
                                             & " AND OPE_SERIAL_NO   = @OPE_SERIAL_NO" _
                                             , False)
                    End If

                    ' Every name string must match a placeholder in the statement text exactly.
                    ' The four key parameters come first because both the insert and the update
                    ' WHERE clause depend on them.
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    ' HSP_HISTORY_NO, CH_NO and OPE_SERIAL_NO are declared Numeric, while
                    ' PATIENT_NO is text. The surgeon methods below declare the same keys with the
                    ' same types, so their key values bind the same way.
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_DIV", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@OPE_NM", clsDB.Enum_dbType.dbNVarChar)
                    ' The date and the time of the operation are kept apart: OPE_DT is a DateTime,
                    ' while OPE_TIME and OPE_REQUIRED_TIME are bound as text. END_DT and END_TIME
                    ' follow the same split.
                    pDb.setParam("@OPE_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@OPE_TIME", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@OPE_REQUIRED_TIME", clsDB.Enum_dbType.dbNVarChar)
                    ' The three age parameters are numeric. Their values come ready-made from the
                    ' data object; nothing in this method computes them from OPE_DT.
                    pDb.setParam("@OPE_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_MONTH_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_DAY_AGE", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@ANESTHESIA_DIV1", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@ANESTHESIA_TIME", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@ANESTHESIA_DIV2", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@ASST_DIV1", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@ASST_DIV2", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@REMARKS1", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@REMARKS2", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@SPT_DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@ICD9CM_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DIGS3_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@MNG_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_COUNT_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@OPE_PART_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@END_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@END_TIME", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@SPT_DISEASE_NM", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@SPT_DISEASE_ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@SPT_DISEASE_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@SPT_DISEASE_MNG_DIV1", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@SPT_DISEASE_MNG_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@SCORE_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@AFTER_OPE_DAYS", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@AFTER_OPE_CMPC_CHK", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_OPE_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@PRE_OPE_DAYS", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@PLAN_EMERGENCY_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@ASA_PS_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                    ' TIME_OUT_FLG is declared Numeric, while AFTER_OPE_CMPC_CHK is declared
                    ' NVarChar. The value bound to each must fit its declared type.
                    pDb.setParam("@TIME_OUT_FLG", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@BLEEDING_VOLUME", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@BLOOD_TRAN_VOLUME", clsDB.Enum_dbType.dbNumeric)
                    ' @DATA_CAPTURE_DT and @NEW_REG_DT are declared on both paths, but only the
                    ' insert text refers to them. On update their bound values never reach the
                    ' row, so the capture and registration times keep what was written at insert.
                    pDb.setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)


                    ' Values are copied property by property from cliLORRIRIA_OPE. Before the
                    ' call, the caller must fill the four key properties, which identify the new
                    ' row on insert and select the target row on update.
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_OPE.PATIENT_NO)            'PATIENT_NO
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_OPE.HSP_HISTORY_NO)    'HSP_HISTORY_NO
                    pDb.setVal("@CH_NO", cliLORRIRIA_OPE.CH_NO)                      'CH_NO
                    pDb.setVal("@OPE_SERIAL_NO", cliLORRIRIA_OPE.OPE_SERIAL_NO)      'OPE_SERIAL_NO
                    pDb.setVal("@OPE_DIV", cliLORRIRIA_OPE.OPE_DIV)                  'OPE_DIV
                    pDb.setVal("@OPE_NM", cliLORRIRIA_OPE.OPE_NM)                    'OPE_NM
                    ' OPE_DT and END_DT are passed through as the object holds them. With the
                    ' update's CASE rule, a NULL here leaves the stored date unchanged rather than
                    ' clearing it.
                    pDb.setVal("@OPE_DT", cliLORRIRIA_OPE.OPE_DT)                    'OPE_DT
                    pDb.setVal("@OPE_TIME", cliLORRIRIA_OPE.OPE_TIME)                'OPE_TIME
                    pDb.setVal("@OPE_REQUIRED_TIME", cliLORRIRIA_OPE.OPE_REQUIRED_TIME) 'OPE_REQUIRED_TIME
                    pDb.setVal("@OPE_AGE", cliLORRIRIA_OPE.OPE_AGE)                  'OPE_AGE
                    pDb.setVal("@OPE_MONTH_AGE", cliLORRIRIA_OPE.OPE_MONTH_AGE)      'OPE_MONTH_AGE
                    pDb.setVal("@OPE_DAY_AGE", cliLORRIRIA_OPE.OPE_DAY_AGE)          'OPE_DAY_AGE
                    pDb.setVal("@ANESTHESIA_DIV1", cliLORRIRIA_OPE.ANESTHESIA_DIV1)  'ANESTHESIA_DIV1
                    pDb.setVal("@ANESTHESIA_TIME", cliLORRIRIA_OPE.ANESTHESIA_TIME)  'ANESTHESIA_TIME
                    pDb.setVal("@ANESTHESIA_DIV2", cliLORRIRIA_OPE.ANESTHESIA_DIV2)  'ANESTHESIA_DIV2
                    pDb.setVal("@ASST_DIV1", cliLORRIRIA_OPE.ASST_DIV1)              'ASST_DIV1
                    pDb.setVal("@ASST_DIV2", cliLORRIRIA_OPE.ASST_DIV2)              'ASST_DIV2
                    pDb.setVal("@REMARKS1", cliLORRIRIA_OPE.REMARKS1)                'REMARKS1
                    pDb.setVal("@REMARKS2", cliLORRIRIA_OPE.REMARKS2)                'REMARKS2
                    ' The SPT_DISEASE_* values are bound as separate fields on the same operation
                    ' row; no disease table is read or written by this method.
                    pDb.setVal("@SPT_DISEASE_SERIAL_NO", cliLORRIRIA_OPE.SPT_DISEASE_SERIAL_NO)  'SPT_DISEASE_SERIAL_NO
                    pDb.setVal("@ICD9CM_CD", cliLORRIRIA_OPE.ICD9CM_CD)              'ICD9CM_CD
                    pDb.setVal("@L_GRP_CD", cliLORRIRIA_OPE.L_GRP_CD)                'L_GRP_CD
                    pDb.setVal("@M_GRP_CD", cliLORRIRIA_OPE.M_GRP_CD)                'M_GRP_CD
                    pDb.setVal("@DIGS3_GRP_CD", cliLORRIRIA_OPE.DIGS3_GRP_CD)        'DIGS3_GRP_CD
                    pDb.setVal("@MNG_DIV", cliLORRIRIA_OPE.MNG_DIV)                  'MNG_DIV
                    pDb.setVal("@MNG_NO", cliLORRIRIA_OPE.MNG_NO)                    'MNG_NO
                    pDb.setVal("@OPE_COUNT_CD", cliLORRIRIA_OPE.OPE_COUNT_CD)        'OPE_COUNT_CD
                    pDb.setVal("@OPE_PART_CD", cliLORRIRIA_OPE.OPE_PART_CD)          'OPE_PART_CD
                    pDb.setVal("@END_DT", cliLORRIRIA_OPE.END_DT)                    'END_DT
                    pDb.setVal("@END_TIME", cliLORRIRIA_OPE.END_TIME)                'END_TIME
                    pDb.setVal("@SPT_DISEASE_NM", cliLORRIRIA_OPE.SPT_DISEASE_NM)    'SPT_DISEASE_NM
                    pDb.setVal("@SPT_DISEASE_ICD10_CD", cliLORRIRIA_OPE.SPT_DISEASE_ICD10_CD)     'SPT_DISEASE_ICD10_CD
                    pDb.setVal("@SPT_DISEASE_OUTCOME_CD", cliLORRIRIA_OPE.SPT_DISEASE_OUTCOME_CD) 'SPT_DISEASE_OUTCOME_CD
                    pDb.setVal("@SPT_DISEASE_MNG_DIV1", cliLORRIRIA_OPE.SPT_DISEASE_MNG_DIV1)    'SPT_DISEASE_MNG_DIV1
                    pDb.setVal("@SPT_DISEASE_MNG_NO", cliLORRIRIA_OPE.SPT_DISEASE_MNG_NO)    'SPT_DISEASE_MNG_NO
                    pDb.setVal("@SCORE_CD", cliLORRIRIA_OPE.SCORE_CD)                'SCORE_CD
                    pDb.setVal("@AFTER_OPE_DAYS", cliLORRIRIA_OPE.AFTER_OPE_DAYS)    'AFTER_OPE_DAYS
                    pDb.setVal("@AFTER_OPE_CMPC_CHK", cliLORRIRIA_OPE.AFTER_OPE_CMPC_CHK)        'AFTER_OPE_CMPC_CHK
                    pDb.setVal("@HSP_OPE_CD", cliLORRIRIA_OPE.HSP_OPE_CD)            'HSP_OPE_CD
                    pDb.setVal("@PRE_OPE_DAYS", cliLORRIRIA_OPE.PRE_OPE_DAYS)        'PRE_OPE_DAYS
                    pDb.setVal("@PLAN_EMERGENCY_CD", cliLORRIRIA_OPE.PLAN_EMERGENCY_CD)  'PLAN_EMERGENCY_CD
                    pDb.setVal("@ASA_PS_GRP_CD", cliLORRIRIA_OPE.ASA_PS_GRP_CD)      'ASA_PS_GRP_CD
                    pDb.setVal("@TIME_OUT_FLG", cliLORRIRIA_OPE.TIME_OUT_FLG)        'TIME_OUT_FLG
                    pDb.setVal("@BLEEDING_VOLUME", cliLORRIRIA_OPE.BLEEDING_VOLUME)  'BLEEDING_VOLUME
                    pDb.setVal("@BLOOD_TRAN_VOLUME", cliLORRIRIA_OPE.BLOOD_TRAN_VOLUME)       'BLOOD_TRAN_VOLUME
                    ' DateTime.Now is read separately for each of the three timestamps, so
                    ' DATA_CAPTURE_DT, NEW_REG_DT and LASTUPD_DT can differ by a few ticks within
                    ' one insert rather than sharing one instant.
                    pDb.setVal("@DATA_CAPTURE_DT", System.DateTime.Now)         'DATA_CAPTURE_DT
                    pDb.setVal("@NEW_REG_DT", System.DateTime.Now)              'NEW_REG_DT
                    ' The updating user comes from cliRALMEVO010F010._userID, not from the data
                    ' object. On update, a NULL user keeps the previous LASTUPDUSER_CD, while
                    ' LASTUPD_DT below is always overwritten.
                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)        'LASTUPDUSER_CD
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)              'LASTUPD_DT

                ' This branch deletes only from LORRIRIA_OPE; no surgeon rows are removed here.
                ' Removing them takes a separate call to setSqlDelParam_LORRIRIA_OPE_DOCTOR.
                Case Enum_SqlIdx.eDel
                    ' This delete matches only PATIENT_NO, HSP_HISTORY_NO and CH_NO. It has no
                    ' OPE_SERIAL_NO condition, so it removes every operation row under that key,
                    ' not one operation. The HISTORY_DEL branch of setSqlDelParam_LORRIRIA_OPE_DOCTOR
                    ' uses the same three-column scope for the surgeon rows.
                    pDb.setSQL("DELETE LORRIRIA_OPE " _
                                         & " WHERE" _
                                         & "      PATIENT_NO      = @PATIENT_NO" _
                                         & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                         & " AND CH_NO           = @CH_NO" _
                                         , False)

                    ' The delete binds only the three key parameters its WHERE clause uses. The
                    ' other fields of cliLORRIRIA_OPE are not read on this path.
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)

                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_OPE.PATIENT_NO)            'PATIENT_NO
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_OPE.HSP_HISTORY_NO)    'HSP_HISTORY_NO
                    pDb.setVal("@CH_NO", cliLORRIRIA_OPE.CH_NO)                      'CH_NO
            End Select

            ' tran is forwarded as received; this method does not begin, commit or roll back
            ' anything itself. The call's result is not read, so an update or delete that matches
            ' no row goes unnoticed here.
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack trace intact. The catch adds
            ' no logging and no cleanup, so handling is left to the caller.
            Throw
        End Try

    End Sub

#Region "手術医師テーブルSQLパラメータ設定"

    ''' <summary>
    ''' '手術医師テーブル用SQLパラメータ設定
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="tran"></param>
    ''' <param name="sqlIdx"></param>
    ''' <remarks></remarks>
    Private Overloads Sub setSqlParam_LORRIRIA_OPE_DOCTOR(ByVal pDb As TELREMEX.clsDB _
                                         , ByVal tran As Boolean _
                                         , ByVal sqlIdx As clsRALMEVO_BT4.Enum_SqlIdx _
                                         , ByVal cliLORRIRIA_OPE_DOCTOR As clsRALMEVO_LORRIRIA_OPE_DOCTOR)

        ' Only surgeon inserts are built here. Surgeon rows have no update statement in this
        ' class; removal goes through setSqlDelParam_LORRIRIA_OPE_DOCTOR.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】登録SQLパラメータ設定[手術医師] Start")

        ' The Try block covers statement setup and execution together, like the operation overload
        ' above.
        Try
            ' Only eIns has a case. With eUpd or eDel no statement or parameters are set here, and
            ' control goes directly to execNonQuery.
            Select Case sqlIdx
                Case clsRALMEVO_BT4.Enum_SqlIdx.eIns
                    ' A surgeon row carries the operation's four key values plus
                    ' OPE_DOCTOR_SERIAL_NO, so it points to its LORRIRIA_OPE row through shared
                    ' key values. Unlike the operation insert, it has no NEW_REG_DT or
                    ' DATA_CAPTURE_DT column.
                    pDb.setSQL(" INSERT INTO LORRIRIA_OPE_DOCTOR( " _
                                         & "PATIENT_NO" _
                                         & ",HSP_HISTORY_NO" _
                                         & ",CH_NO" _
                                         & ",OPE_SERIAL_NO" _
                                         & ",OPE_DOCTOR_SERIAL_NO" _
                                         & ",OPE_DOCTOR_DIV" _
                                         & ",DOCTOR_CD" _
                                         & ",LASTUPDUSER_CD" _
                                         & ",LASTUPD_DT" _
                                         & ") VALUES(" _
                                         & " @PATIENT_NO" _
                                         & ",@HSP_HISTORY_NO" _
                                         & ",@CH_NO" _
                                         & ",@OPE_SERIAL_NO" _
                                         & ",@OPE_DOCTOR_SERIAL_NO" _
                                         & ",@OPE_DOCTOR_DIV" _
                                         & ",@DOCTOR_CD" _
                                         & ",@LASTUPDUSER_CD" _
                                         & ",@LASTUPD_DT" _
                                         & ")", False)

                    ' The key parameters use the same names and types as in the operation
                    ' overload. For the shared columns, the values a caller copies from an
                    ' operation object therefore bind identically here.
                    pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                    ' OPE_DOCTOR_SERIAL_NO is numeric and comes from the data object; this method
                    ' does not number surgeons itself.
                    pDb.setParam("@OPE_DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                    pDb.setParam("@OPE_DOCTOR_DIV", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@DOCTOR_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                    ' All key values come from cliLORRIRIA_OPE_DOCTOR. Its OPE_SERIAL_NO must
                    ' equal that of the operation row the surgeon belongs to; nothing here checks
                    ' that such a row exists.
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_OPE_DOCTOR.PATIENT_NO)     'PATIENT_NO
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_OPE_DOCTOR.HSP_HISTORY_NO)      'HSP_HISTORY_NO
                    pDb.setVal("@CH_NO", cliLORRIRIA_OPE_DOCTOR.CH_NO)               'CH_NO
                    pDb.setVal("@OPE_SERIAL_NO", cliLORRIRIA_OPE_DOCTOR.OPE_SERIAL_NO)   'OPE_SERIAL_NO
                    pDb.setVal("@OPE_DOCTOR_SERIAL_NO", cliLORRIRIA_OPE_DOCTOR.OPE_DOCTOR_SERIAL_NO)         'OPE_DOCTOR_SERIAL_NO
                    pDb.setVal("@OPE_DOCTOR_DIV", cliLORRIRIA_OPE_DOCTOR.OPE_DOCTOR_DIV)     'OPE_DOCTOR_DIV
                    pDb.setVal("@DOCTOR_CD", cliLORRIRIA_OPE_DOCTOR.DOCTOR_CD)       'DOCTOR_CD
                    ' The audit user and time are filled the same way as in the operation insert,
                    ' independent of the data object.
                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)        'LASTUPDUSER_CD
                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)              'LASTUPD_DT

            End Select

            ' tran is forwarded as received, and the result is not read, as in the operation
            ' overload.
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' The exception is rethrown unchanged, with no logging or cleanup in this method.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Deletes surgeon rows in one of two scopes. HISTORY_DEL removes all surgeons under
    ''' PATIENT_NO, HSP_HISTORY_NO and CH_NO. SERIAL_DEL narrows that to one operation by adding
    ''' OPE_SERIAL_NO. Only the key fields of cliLORRIRIA_OPE_DOCTOR are read; the other fields are
    ''' ignored.
    ''' </summary>
    Private Sub setSqlDelParam_LORRIRIA_OPE_DOCTOR(ByVal pDb As TELREMEX.clsDB _
                                        , ByVal tran As Boolean _
                                        , ByVal cliLORRIRIA_OPE_DOCTOR As clsRALMEVO_LORRIRIA_OPE_DOCTOR _
                                        , ByVal delKbn As Enum_OPE_DOCTOR_Del_Kbn)

        ' The debug entry marks the start of surgeon deletion; the log text differs from the
        ' insert overload's, which tells the two apart in the log.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】削除SQLパラメータ設定[手術医師] Start")

        ' Statement selection, parameter binding and execution all sit inside one Try, so any
        ' failure surfaces through the rethrow below.
        Try
            ' delKbn chooses only the WHERE scope. Any other value sets no SQL text, but the three
            ' key parameters are still declared and execNonQuery still runs.
            Select Case delKbn
                Case Enum_OPE_DOCTOR_Del_Kbn.HISTORY_DEL
                    ' Example: with PATIENT_NO P, HSP_HISTORY_NO 1 and CH_NO 2, every surgeon row
                    ' under that key is deleted, whether its OPE_SERIAL_NO is 1, 2 or any other
                    ' value.
                    pDb.setSQL("DELETE LORRIRIA_OPE_DOCTOR " _
                                         & " WHERE" _
                                         & "      PATIENT_NO      = @PATIENT_NO" _
                                         & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                         & " AND CH_NO           = @CH_NO" _
                                         , False)

                ' Example: with the same key and OPE_SERIAL_NO 2, only the surgeon rows of
                ' operation 2 are deleted, and the rows of operation 1 stay in place.
                Case Enum_OPE_DOCTOR_Del_Kbn.SERIAL_DEL
                    pDb.setSQL("DELETE LORRIRIA_OPE_DOCTOR " _
                                         & " WHERE" _
                                         & "      PATIENT_NO      = @PATIENT_NO" _
                                         & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                         & " AND CH_NO           = @CH_NO" _
                                         & " AND OPE_SERIAL_NO   = @OPE_SERIAL_NO" _
                                         , False)

            End Select

            ' The three shared key parameters are declared after the Select because both WHERE
            ' clauses use them. Declaring them once keeps the two scopes in step.
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
            pDb.setParam("@CH_NO", clsDB.Enum_dbType.dbNumeric)
            pDb.setVal("@PATIENT_NO", cliLORRIRIA_OPE_DOCTOR.PATIENT_NO)            'PATIENT_NO
            pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_OPE_DOCTOR.HSP_HISTORY_NO)    'HSP_HISTORY_NO
            pDb.setVal("@CH_NO", cliLORRIRIA_OPE_DOCTOR.CH_NO)                      'CH_NO

            ' @OPE_SERIAL_NO is added only for SERIAL_DEL, because only that statement text has
            ' the placeholder. HISTORY_DEL ignores the object's OPE_SERIAL_NO entirely.
            If delKbn = Enum_OPE_DOCTOR_Del_Kbn.SERIAL_DEL Then
                pDb.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                pDb.setVal("@OPE_SERIAL_NO", cliLORRIRIA_OPE_DOCTOR.OPE_SERIAL_NO)      'OPE_SERIAL_NO
            End If

            ' tran is forwarded as received. The number of deleted rows is not read, so deleting
            ' under a key that has no surgeon rows completes without any signal.
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' The exception is rethrown unchanged, with no logging or cleanup in this method.
            Throw
        End Try

    End Sub
#End Region

End Class
