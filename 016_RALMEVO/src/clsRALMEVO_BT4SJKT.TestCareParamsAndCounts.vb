' Writes the examination and care rows of a surgery record through a clsDB supplied by the caller,
' counts the surgery, examination and care rows stored for one patient, admission history and CH
' number, and renumbers the surgeries of such a CH as consecutive serials. Every statement is
' keyed by PATIENT_NO, HSP_HISTORY_NO and CH_NO. Each statement runs the same sequence on clsDB:
' setSQL, then setParam for each placeholder, then setVal, then execNonQuery or execQuery. The two
' setSqlParam methods and sortOpe run on the pDb and tran flag they are given, so several calls
' can share one caller's connection. The count functions open and dispose their own clsDB when
' none is passed. sortOpe keeps LORRIRIA_OPE_DOCTOR in step with LORRIRIA_OPE at every step.
Imports System.Reflection

Imports TELREMEX

Partial Public Class clsRALMEVO_BT4SJKT
    Inherits clsRALMEVO_BT4

#Region "メソッド(テーブル)"
#Region "LORRIRIA_TEST"
    ''' <summary>
    ''' 手術検査テーブル設定
    ''' </summary>
    ''' <param name="pDb">対象のDB</param>
    ''' <param name="tran">True=トランザクション</param>
    ''' <param name="sqlIdx">SQL種別</param>
    ''' <param name="cliLORRIRIA_TEST">手術検査情報</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam_LORRIRIA_TEST(ByVal pDb As clsDB, ByVal tran As Boolean, ByVal sqlIdx As Enum_SqlIdx, ByVal cliLORRIRIA_TEST As clsRALMEVO_LORRIRIA_TEST)

        ' The type and method names come from reflection at run time, so renaming the method
        ' changes this log entry's text with no other edit.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name _
                        , "システム連携", "手術連携", "【手術】SQLパラメータ設定[検査] Start")
        ' A failure in setSQL, in the parameters or in execNonQuery is rethrown unchanged. It
        ' reaches the caller, which owns pDb and whatever transaction it carries.
        Try

            ' Insert and update share one parameter block below, so a placeholder named in either
            ' statement has to be declared and valued there for both.
            Select Case sqlIdx
                Case Enum_SqlIdx.eIns,
                     Enum_SqlIdx.eUpd
                    ' The insert writes every listed column from the parameters as given. The
                    ' update below treats a null parameter as "keep the stored value" instead.
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        ' All three timestamp columns and LASTUPDUSER_CD are filled below from
                        ' Date.Now and the current user id, not from cliLORRIRIA_TEST.
                        pDb.setSQL(" INSERT INTO LORRIRIA_TEST( " _
                                   & "PATIENT_NO" _
                                   & ",HSP_HISTORY_NO" _
                                   & ",CH_NO" _
                                   & ",TEST_SERIAL_NO" _
                                   & ",TEST_DIV" _
                                   & ",TEST_NM" _
                                   & ",TEST_DT" _
                                   & ",ASST_DIV" _
                                   & ",REMARKS1" _
                                   & ",REMARKS2" _
                                   & ",ICD9CM_CD" _
                                   & ",L_GRP_CD" _
                                   & ",M_GRP_CD" _
                                   & ",DIGS3_GRP_CD" _
                                   & ",MNG_DIV" _
                                   & ",MNG_NO" _
                                   & ",SCORE_CD" _
                                   & ",HSP_OPE_CD" _
                                   & ",DATA_CAPTURE_DT" _
                                   & ",NEW_REG_DT" _
                                   & ",LASTUPDUSER_CD" _
                                   & ",LASTUPD_DT" _
                                   & ") VALUES( " _
                                   & "@PATIENT_NO" _
                                   & ",@HSP_HISTORY_NO" _
                                   & ",@CH_NO" _
                                   & ",@TEST_SERIAL_NO" _
                                   & ",@TEST_DIV" _
                                   & ",@TEST_NM" _
                                   & ",@TEST_DT" _
                                   & ",@ASST_DIV" _
                                   & ",@REMARKS1" _
                                   & ",@REMARKS2" _
                                   & ",@ICD9CM_CD" _
                                   & ",@L_GRP_CD" _
                                   & ",@M_GRP_CD" _
                                   & ",@DIGS3_GRP_CD" _
                                   & ",@MNG_DIV" _
                                   & ",@MNG_NO" _
                                   & ",@SCORE_CD" _
                                   & ",@HSP_OPE_CD" _
                                   & ",@DATA_CAPTURE_DT" _
                                   & ",@NEW_REG_DT" _
                                   & ",@LASTUPDUSER_CD" _
                                   & ",@LASTUPD_DT" _
                                   & ")", False)
                    Else
                        ' A non-key column changes only when its parameter is not null, so a
                        ' partly filled object updates just the fields it carries. No column can
                        ' be cleared to NULL through this path. LASTUPD_DT has no such guard and
                        ' is always replaced. The four key columns appear only in WHERE, so an
                        ' update never moves a row to another key. When no row has that key,
                        ' nothing changes and nothing is inserted.
                        pDb.setSQL(" UPDATE LORRIRIA_TEST SET " _
                                   & " TEST_DIV         = CASE WHEN @TEST_DIV          IS NULL THEN TEST_DIV           ELSE @TEST_DIV         END " _
                                   & ",TEST_NM          = CASE WHEN @TEST_NM           IS NULL THEN TEST_NM            ELSE @TEST_NM          END " _
                                   & ",TEST_DT          = CASE WHEN @TEST_DT           IS NULL THEN TEST_DT            ELSE @TEST_DT          END " _
                                   & ",ASST_DIV         = CASE WHEN @ASST_DIV          IS NULL THEN ASST_DIV           ELSE @ASST_DIV         END " _
                                   & ",REMARKS1         = CASE WHEN @REMARKS1          IS NULL THEN REMARKS1           ELSE @REMARKS1         END " _
                                   & ",REMARKS2         = CASE WHEN @REMARKS2          IS NULL THEN REMARKS2           ELSE @REMARKS2         END " _
                                   & ",ICD9CM_CD        = CASE WHEN @ICD9CM_CD         IS NULL THEN ICD9CM_CD          ELSE @ICD9CM_CD        END " _
                                   & ",L_GRP_CD         = CASE WHEN @L_GRP_CD          IS NULL THEN L_GRP_CD           ELSE @L_GRP_CD         END " _
                                   & ",M_GRP_CD         = CASE WHEN @M_GRP_CD          IS NULL THEN M_GRP_CD           ELSE @M_GRP_CD         END " _
                                   & ",DIGS3_GRP_CD     = CASE WHEN @DIGS3_GRP_CD      IS NULL THEN DIGS3_GRP_CD       ELSE @DIGS3_GRP_CD     END " _
                                   & ",MNG_DIV          = CASE WHEN @MNG_DIV           IS NULL THEN MNG_DIV            ELSE @MNG_DIV          END " _
                                   & ",MNG_NO           = CASE WHEN @MNG_NO            IS NULL THEN MNG_NO             ELSE @MNG_NO           END " _
                                   & ",SCORE_CD         = CASE WHEN @SCORE_CD          IS NULL THEN SCORE_CD           ELSE @SCORE_CD         END " _
                                   & ",HSP_OPE_CD       = CASE WHEN @HSP_OPE_CD        IS NULL THEN HSP_OPE_CD         ELSE @HSP_OPE_CD       END " _
                                   & ",LASTUPDUSER_CD   = CASE WHEN @LASTUPDUSER_CD    IS NULL THEN LASTUPDUSER_CD     ELSE @LASTUPDUSER_CD   END " _
                                   & ",LASTUPD_DT       = @LASTUPD_DT" _
                                   & " WHERE " _
                                   & "     PATIENT_NO      = @PATIENT_NO" _
                                   & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                   & " AND CH_NO           = @CH_NO" _
                                   & " AND TEST_SERIAL_NO  = @TEST_SERIAL_NO" _
                                   , False)
                    End If

                    ' Each placeholder used by either statement is declared here and valued below
                    ' under the same name. Adding a column means editing the SQL text, this list
                    ' and the setVal list together.
                    pDb.setParam("@PATIENT_NO", DbType.String)
                    ' HSP_HISTORY_NO, CH_NO, TEST_SERIAL_NO and MNG_NO are declared Int32; the
                    ' other identifiers and codes are String.
                    pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
                    pDb.setParam("@CH_NO", DbType.Int32)
                    pDb.setParam("@TEST_SERIAL_NO", DbType.Int32)
                    pDb.setParam("@TEST_DIV", DbType.String)
                    pDb.setParam("@TEST_NM", DbType.String)
                    pDb.setParam("@TEST_DT", DbType.DateTime)
                    pDb.setParam("@ASST_DIV", DbType.String)
                    pDb.setParam("@REMARKS1", DbType.String)
                    pDb.setParam("@REMARKS2", DbType.String)
                    pDb.setParam("@ICD9CM_CD", DbType.String)
                    pDb.setParam("@L_GRP_CD", DbType.String)
                    pDb.setParam("@M_GRP_CD", DbType.String)
                    pDb.setParam("@DIGS3_GRP_CD", DbType.String)
                    pDb.setParam("@MNG_DIV", DbType.String)
                    pDb.setParam("@MNG_NO", DbType.Int32)
                    pDb.setParam("@SCORE_CD", DbType.String)
                    pDb.setParam("@HSP_OPE_CD", DbType.String)
                    ' DATA_CAPTURE_DT and NEW_REG_DT are named only by the insert. The update
                    ' leaves both stored values alone because its SET list omits them.
                    pDb.setParam("@DATA_CAPTURE_DT", DbType.DateTime)
                    pDb.setParam("@NEW_REG_DT", DbType.DateTime)
                    pDb.setParam("@LASTUPDUSER_CD", DbType.String)
                    pDb.setParam("@LASTUPD_DT", DbType.DateTime)

                    ' In the update these key values pick the row in WHERE; in the insert they
                    ' become the new row's key. Nothing here assigns TEST_SERIAL_NO, so it is
                    ' whatever cliLORRIRIA_TEST holds.
                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_TEST.PATIENT_NO)
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_TEST.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliLORRIRIA_TEST.CH_NO)
                    pDb.setVal("@TEST_SERIAL_NO", cliLORRIRIA_TEST.TEST_SERIAL_NO)
                    pDb.setVal("@TEST_DIV", cliLORRIRIA_TEST.TEST_DIV)
                    pDb.setVal("@TEST_NM", cliLORRIRIA_TEST.TEST_NM)
                    pDb.setVal("@TEST_DT", cliLORRIRIA_TEST.TEST_DT)
                    pDb.setVal("@ASST_DIV", cliLORRIRIA_TEST.ASST_DIV)
                    pDb.setVal("@REMARKS1", cliLORRIRIA_TEST.REMARKS1)
                    pDb.setVal("@REMARKS2", cliLORRIRIA_TEST.REMARKS2)
                    pDb.setVal("@ICD9CM_CD", cliLORRIRIA_TEST.ICD9CM_CD)
                    pDb.setVal("@L_GRP_CD", cliLORRIRIA_TEST.L_GRP_CD)
                    pDb.setVal("@M_GRP_CD", cliLORRIRIA_TEST.M_GRP_CD)
                    pDb.setVal("@DIGS3_GRP_CD", cliLORRIRIA_TEST.DIGS3_GRP_CD)
                    pDb.setVal("@MNG_DIV", cliLORRIRIA_TEST.MNG_DIV)
                    pDb.setVal("@MNG_NO", cliLORRIRIA_TEST.MNG_NO)
                    pDb.setVal("@SCORE_CD", cliLORRIRIA_TEST.SCORE_CD)
                    pDb.setVal("@HSP_OPE_CD", cliLORRIRIA_TEST.HSP_OPE_CD)
                    ' Date.Now is read separately for each timestamp, so DATA_CAPTURE_DT,
                    ' NEW_REG_DT and LASTUPD_DT of one inserted row can differ by the time between
                    ' these calls.
                    pDb.setVal("@DATA_CAPTURE_DT", Date.Now)
                    pDb.setVal("@NEW_REG_DT", Date.Now)
                    ' The last-update user comes from cliRALMEVO010F010._userID, not from cliLORRIRIA_TEST.
                    ' Under the update's CASE a null here keeps the stored user.
                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                    ' Taken from the clock at call time. Every update therefore stamps the row,
                    ' even when all other data parameters are null and no data column changes.
                    pDb.setVal("@LASTUPD_DT", Date.Now)

                Case Enum_SqlIdx.eDel
                    ' The delete matches only patient, admission history and CH number. It removes
                    ' every examination row of that admission and CH number, whatever
                    ' TEST_SERIAL_NO cliLORRIRIA_TEST holds. Deleting when no row matches is not an
                    ' error at the SQL level.
                    pDb.setSQL("DELETE LORRIRIA_TEST " _
                               & " WHERE " _
                               & "     PATIENT_NO      = @PATIENT_NO" _
                               & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                               & " AND CH_NO           = @CH_NO" _
                               , False)

                    ' Only the three admission keys are declared, the same set the DELETE text
                    ' names.
                    pDb.setParam("@PATIENT_NO", DbType.String)
                    pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
                    pDb.setParam("@CH_NO", DbType.Int32)

                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_TEST.PATIENT_NO)
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_TEST.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliLORRIRIA_TEST.CH_NO)

            End Select
            'パラメータのセット
            pDb.execNonQuery(tran)

        Catch ae As Exception
            ' A bare Throw keeps the original stack trace. The Catch adds no handling, so the
            ' exception leaves exactly as raised.
            Throw
        End Try
    End Sub

#End Region
#Region "LORRIRIA_CARE"
    ''' <summary>
    ''' 手術治療処置テーブル設定
    ''' </summary>
    ''' <param name="pDb">対象のDB</param>
    ''' <param name="tran">True=トランザクション</param>
    ''' <param name="sqlIdx">SQL種別</param>
    ''' <param name="cliLORRIRIA_CARE">手術治療処置情報</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam_LORRIRIA_CARE(ByVal pDb As clsDB, ByVal tran As Boolean, ByVal sqlIdx As Enum_SqlIdx, ByVal cliLORRIRIA_CARE As clsRALMEVO_LORRIRIA_CARE)

        ' The care rows use the same statement shapes as the examination method, with
        ' CARE_SERIAL_NO, CARE_DIV, CARE_NM and CARE_DT in place of the TEST columns. The two
        ' methods share no code, so a change to a common column such as ICD9CM_CD or the group
        ' codes has to be made in both.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name _
                        , "システム連携", "手術連携", "【手術】SQLパラメータ設定[治療処置] Start")
        Try

            ' As above, sqlIdx chooses the statement, and eIns and eUpd share one declaration and
            ' value block.
            Select Case sqlIdx
                Case Enum_SqlIdx.eIns,
                     Enum_SqlIdx.eUpd
                    ' The insert takes CARE_SERIAL_NO from cliLORRIRIA_CARE as it stands, because
                    ' no serial is assigned in this method.
                    If sqlIdx = Enum_SqlIdx.eIns Then
                        ' All three timestamp columns and LASTUPDUSER_CD are filled below from
                        ' Date.Now and the current user id, not from cliLORRIRIA_CARE.
                        pDb.setSQL(" INSERT INTO LORRIRIA_CARE( " _
                                   & "PATIENT_NO" _
                                   & ",HSP_HISTORY_NO" _
                                   & ",CH_NO" _
                                   & ",CARE_SERIAL_NO" _
                                   & ",CARE_DIV" _
                                   & ",CARE_NM" _
                                   & ",CARE_DT" _
                                   & ",ASST_DIV" _
                                   & ",REMARKS1" _
                                   & ",REMARKS2" _
                                   & ",ICD9CM_CD" _
                                   & ",L_GRP_CD" _
                                   & ",M_GRP_CD" _
                                   & ",DIGS3_GRP_CD" _
                                   & ",MNG_DIV" _
                                   & ",MNG_NO" _
                                   & ",SCORE_CD" _
                                   & ",HSP_OPE_CD" _
                                   & ",DATA_CAPTURE_DT" _
                                   & ",NEW_REG_DT" _
                                   & ",LASTUPDUSER_CD" _
                                   & ",LASTUPD_DT" _
                                   & ") VALUES( " _
                                   & "@PATIENT_NO" _
                                   & ",@HSP_HISTORY_NO" _
                                   & ",@CH_NO" _
                                   & ",@CARE_SERIAL_NO" _
                                   & ",@CARE_DIV" _
                                   & ",@CARE_NM" _
                                   & ",@CARE_DT" _
                                   & ",@ASST_DIV" _
                                   & ",@REMARKS1" _
                                   & ",@REMARKS2" _
                                   & ",@ICD9CM_CD" _
                                   & ",@L_GRP_CD" _
                                   & ",@M_GRP_CD" _
                                   & ",@DIGS3_GRP_CD" _
                                   & ",@MNG_DIV" _
                                   & ",@MNG_NO" _
                                   & ",@SCORE_CD" _
                                   & ",@HSP_OPE_CD" _
                                   & ",@DATA_CAPTURE_DT" _
                                   & ",@NEW_REG_DT" _
                                   & ",@LASTUPDUSER_CD" _
                                   & ",@LASTUPD_DT" _
                                   & ")", False)
                    Else
                        ' A null parameter keeps the stored value, and LASTUPD_DT is always
                        ' overwritten. CARE_SERIAL_NO joins the three admission keys in WHERE, so
                        ' only rows with that care serial are touched.
                        pDb.setSQL(" UPDATE LORRIRIA_CARE SET " _
                                   & " CARE_DIV         = CASE WHEN @CARE_DIV          IS NULL THEN CARE_DIV           ELSE @CARE_DIV         END " _
                                   & ",CARE_NM          = CASE WHEN @CARE_NM           IS NULL THEN CARE_NM            ELSE @CARE_NM          END " _
                                   & ",CARE_DT          = CASE WHEN @CARE_DT           IS NULL THEN CARE_DT            ELSE @CARE_DT          END " _
                                   & ",ASST_DIV         = CASE WHEN @ASST_DIV          IS NULL THEN ASST_DIV           ELSE @ASST_DIV         END " _
                                   & ",REMARKS1         = CASE WHEN @REMARKS1          IS NULL THEN REMARKS1           ELSE @REMARKS1         END " _
                                   & ",REMARKS2         = CASE WHEN @REMARKS2          IS NULL THEN REMARKS2           ELSE @REMARKS2         END " _
                                   & ",ICD9CM_CD        = CASE WHEN @ICD9CM_CD         IS NULL THEN ICD9CM_CD          ELSE @ICD9CM_CD        END " _
                                   & ",L_GRP_CD         = CASE WHEN @L_GRP_CD          IS NULL THEN L_GRP_CD           ELSE @L_GRP_CD         END " _
                                   & ",M_GRP_CD         = CASE WHEN @M_GRP_CD          IS NULL THEN M_GRP_CD           ELSE @M_GRP_CD         END " _
                                   & ",DIGS3_GRP_CD     = CASE WHEN @DIGS3_GRP_CD      IS NULL THEN DIGS3_GRP_CD       ELSE @DIGS3_GRP_CD     END " _
                                   & ",MNG_DIV          = CASE WHEN @MNG_DIV           IS NULL THEN MNG_DIV            ELSE @MNG_DIV          END " _
                                   & ",MNG_NO           = CASE WHEN @MNG_NO            IS NULL THEN MNG_NO             ELSE @MNG_NO           END " _
                                   & ",SCORE_CD         = CASE WHEN @SCORE_CD          IS NULL THEN SCORE_CD           ELSE @SCORE_CD         END " _
                                   & ",HSP_OPE_CD       = CASE WHEN @HSP_OPE_CD        IS NULL THEN HSP_OPE_CD         ELSE @HSP_OPE_CD       END " _
                                   & ",LASTUPDUSER_CD   = CASE WHEN @LASTUPDUSER_CD    IS NULL THEN LASTUPDUSER_CD     ELSE @LASTUPDUSER_CD   END " _
                                   & ",LASTUPD_DT       = @LASTUPD_DT" _
                                   & " WHERE " _
                                   & "     PATIENT_NO      = @PATIENT_NO" _
                                   & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                                   & " AND CH_NO           = @CH_NO" _
                                   & " AND CARE_SERIAL_NO  = @CARE_SERIAL_NO" _
                                   , False)
                    End If

                    ' Same names and types as the SQL texts above. A name missing from this list,
                    ' or spelled differently from the SQL, leaves a placeholder without a declared
                    ' parameter.
                    pDb.setParam("@PATIENT_NO", DbType.String)
                    pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
                    pDb.setParam("@CH_NO", DbType.Int32)
                    pDb.setParam("@CARE_SERIAL_NO", DbType.Int32)
                    pDb.setParam("@CARE_DIV", DbType.String)
                    pDb.setParam("@CARE_NM", DbType.String)
                    pDb.setParam("@CARE_DT", DbType.DateTime)
                    pDb.setParam("@ASST_DIV", DbType.String)
                    pDb.setParam("@REMARKS1", DbType.String)
                    pDb.setParam("@REMARKS2", DbType.String)
                    pDb.setParam("@ICD9CM_CD", DbType.String)
                    pDb.setParam("@L_GRP_CD", DbType.String)
                    pDb.setParam("@M_GRP_CD", DbType.String)
                    pDb.setParam("@DIGS3_GRP_CD", DbType.String)
                    pDb.setParam("@MNG_DIV", DbType.String)
                    pDb.setParam("@MNG_NO", DbType.Int32)
                    pDb.setParam("@SCORE_CD", DbType.String)
                    pDb.setParam("@HSP_OPE_CD", DbType.String)
                    pDb.setParam("@DATA_CAPTURE_DT", DbType.DateTime)
                    pDb.setParam("@NEW_REG_DT", DbType.DateTime)
                    pDb.setParam("@LASTUPDUSER_CD", DbType.String)
                    pDb.setParam("@LASTUPD_DT", DbType.DateTime)

                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_CARE.PATIENT_NO)
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_CARE.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliLORRIRIA_CARE.CH_NO)
                    ' In the update this value only selects the row and is never rewritten; in the
                    ' insert it becomes the new row's serial.
                    pDb.setVal("@CARE_SERIAL_NO", cliLORRIRIA_CARE.CARE_SERIAL_NO)
                    pDb.setVal("@CARE_DIV", cliLORRIRIA_CARE.CARE_DIV)
                    pDb.setVal("@CARE_NM", cliLORRIRIA_CARE.CARE_NM)
                    pDb.setVal("@CARE_DT", cliLORRIRIA_CARE.CARE_DT)
                    pDb.setVal("@ASST_DIV", cliLORRIRIA_CARE.ASST_DIV)
                    pDb.setVal("@REMARKS1", cliLORRIRIA_CARE.REMARKS1)
                    pDb.setVal("@REMARKS2", cliLORRIRIA_CARE.REMARKS2)
                    pDb.setVal("@ICD9CM_CD", cliLORRIRIA_CARE.ICD9CM_CD)
                    pDb.setVal("@L_GRP_CD", cliLORRIRIA_CARE.L_GRP_CD)
                    pDb.setVal("@M_GRP_CD", cliLORRIRIA_CARE.M_GRP_CD)
                    pDb.setVal("@DIGS3_GRP_CD", cliLORRIRIA_CARE.DIGS3_GRP_CD)
                    pDb.setVal("@MNG_DIV", cliLORRIRIA_CARE.MNG_DIV)
                    pDb.setVal("@MNG_NO", cliLORRIRIA_CARE.MNG_NO)
                    pDb.setVal("@SCORE_CD", cliLORRIRIA_CARE.SCORE_CD)
                    pDb.setVal("@HSP_OPE_CD", cliLORRIRIA_CARE.HSP_OPE_CD)
                    ' The insert's two registration stamps come from the clock and not from
                    ' cliLORRIRIA_CARE; the update ignores them.
                    pDb.setVal("@DATA_CAPTURE_DT", Date.Now)
                    pDb.setVal("@NEW_REG_DT", Date.Now)
                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                    pDb.setVal("@LASTUPD_DT", Date.Now)

                Case Enum_SqlIdx.eDel
                    ' CARE_SERIAL_NO is left out of WHERE, so this removes every care row of the
                    ' patient, admission history and CH together, whatever serial cliLORRIRIA_CARE
                    ' carries.
                    pDb.setSQL("DELETE LORRIRIA_CARE " _
                               & " WHERE " _
                               & "     PATIENT_NO      = @PATIENT_NO" _
                               & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                               & " AND CH_NO           = @CH_NO" _
                               , False)

                    ' Only the three admission keys are needed, matching the placeholders in the
                    ' DELETE text.
                    pDb.setParam("@PATIENT_NO", DbType.String)
                    pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
                    pDb.setParam("@CH_NO", DbType.Int32)

                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_CARE.PATIENT_NO)
                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_CARE.HSP_HISTORY_NO)
                    pDb.setVal("@CH_NO", cliLORRIRIA_CARE.CH_NO)

            End Select
            'パラメータのセット
            pDb.execNonQuery(tran)

        Catch ae As Exception
            ' The exception is rethrown unchanged, so the caller sees the original error and
            ' stack.
            Throw
        End Try
    End Sub
#End Region
#End Region

#Region "関数"

#Region "LORRIRIA_OPE関連"
    ''' <summary>
    ''' 手術数取得
    ''' </summary>
    ''' <param name="patientNo">患者番号</param>
    ''' <param name="hspHistoryNo">入院履歴番号</param>
    ''' <param name="chNo">CH番号</param>
    ''' <param name="pDb">対象のDB</param>
    ''' <remarks></remarks>
    Private Function getOpeCount(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional ByVal pDb As clsDB = Nothing) As ArrayList
        ' The function returns the rows of the count query as an ArrayList of datOpeCnt, not as a
        ' plain number.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name _
                       , "システム連携", "手術連携", "【手術】手術数取得 Start")
        ' db is either the caller's pDb or a clsDB created here. The Finally block uses pDb Is
        ' Nothing to tell which, so a caller's connection is never disposed by this function.
        Dim db As clsDB = Nothing
        getOpeCount = Nothing
        Try
            If pDb IsNot Nothing Then
                db = pDb
            Else
                ' Built from clsSysMst.ctlConfigData only when no pDb was passed. It is a separate
                ' clsDB object, opened and disposed within this one call.
                db = New clsDB(clsSysMst.ctlConfigData, False)
            End If

            ' COUNT(PATIENT_NO) skips null PATIENT_NO, but WHERE already requires PATIENT_NO =
            ' @PATIENT_NO, so it equals the number of matching rows. With no GROUP BY, the query
            ' returns one row even when nothing matches, and that row holds 0. The alias OPECOUNT
            ' is the column name execQuery receives.
            db.setSQL(" SELECT " _
                      & " COUNT(PATIENT_NO) AS OPECOUNT " _
                      & " FROM " _
                      & " LORRIRIA_OPE " _
                      & " WHERE " _
                      & "     PATIENT_NO      = @PATIENT_NO" _
                      & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                      & " AND CH_NO           = @CH_NO" _
                      , False)

            db.setParam("@PATIENT_NO", DbType.String)
            db.setParam("@HSP_HISTORY_NO", DbType.Int32)
            ' hspHistoryNo and chNo arrive as String although they are declared Int32 here.
            ' Turning the text into a number is left to clsDB.
            db.setParam("@CH_NO", DbType.Int32)

            db.setVal("@PATIENT_NO", patientNo)
            db.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            db.setVal("@CH_NO", chNo)

            ' An empty list is created first and handed to execQuery, and the result rows end up
            ' in it. The Return below hands back that same list.
            getOpeCount = New ArrayList
            db.execQuery(GetType(datOpeCnt), getOpeCount, True)

            Return getOpeCount


        Catch ae As Exception
            Throw
        Finally
            'クラス内でdbオブジェクトを生成したらフィナライザまで待たずに開放する
            If pDb Is Nothing AndAlso db IsNot Nothing Then db.Dispose()
            ' The local reference is cleared after Return has already captured the list, so the
            ' caller still receives the rows.
            db = Nothing
        End Try
    End Function
#End Region
#Region "LORRIRIA_TEST関連"
    ''' <summary>
    ''' 検査数取得
    ''' </summary>
    ''' <param name="patientNo">患者番号</param>
    ''' <param name="hspHistoryNo">入院履歴番号</param>
    ''' <param name="chNo">CH番号</param>
    ''' <param name="pDb">対象のDB</param>
    ''' <remarks></remarks>
    Private Function getTestCount(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional ByVal pDb As clsDB = Nothing) As ArrayList
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name _
                        , "システム連携", "手術連携", "【手術】検査数取得 Start")
        Dim db As clsDB = Nothing
        getTestCount = Nothing
        Try
            If pDb IsNot Nothing Then
                db = pDb
            Else
                db = New clsDB(clsSysMst.ctlConfigData, False)
            End If

            ' Same shape as getOpeCount, but counts LORRIRIA_TEST rows under the alias TESTCOUNT.
            ' One row comes back, with 0 when the CH has no examinations.
            db.setSQL(" SELECT " _
                      & " COUNT(PATIENT_NO) AS TESTCOUNT " _
                      & " FROM " _
                      & " LORRIRIA_TEST " _
                      & " WHERE " _
                      & "    PATIENT_NO      = @PATIENT_NO" _
                      & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                      & " AND CH_NO           = @CH_NO" _
                      , False)

            db.setParam("@PATIENT_NO", DbType.String)
            db.setParam("@HSP_HISTORY_NO", DbType.Int32)
            db.setParam("@CH_NO", DbType.Int32)

            db.setVal("@PATIENT_NO", patientNo)
            db.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            db.setVal("@CH_NO", chNo)

            getTestCount = New ArrayList
            ' The rows are read as datTestCnt. A fresh clsDB, if one was created above, is
            ' disposed in Finally even when this call throws.
            db.execQuery(GetType(datTestCnt), getTestCount, True)

            Return getTestCount

        Catch ae As Exception
            Throw
        Finally
            'クラス内でdbオブジェクトを生成したらフィナライザまで待たずに開放する
            If pDb Is Nothing AndAlso db IsNot Nothing Then db.Dispose()
            db = Nothing
        End Try
    End Function
#End Region
#Region "LORRIRIA_CARE関連"
    ''' <summary>
    ''' 治療処置数取得
    ''' </summary>
    ''' <param name="patientNo">患者番号</param>
    ''' <param name="hspHistoryNo">入院履歴番号</param>
    ''' <param name="chNo">CH番号</param>
    ''' <param name="pDb">対象のDB</param>
    ''' <remarks></remarks>
    Private Function getCareCount(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional ByVal pDb As clsDB = Nothing) As ArrayList
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name _
                        , "システム連携", "手術連携", "【手術】治療処置数取得 Start")
        Dim db As clsDB = Nothing
        getCareCount = Nothing
        Try
            If pDb IsNot Nothing Then
                db = pDb
            Else
                db = New clsDB(clsSysMst.ctlConfigData, False)
            End If

            ' Counts LORRIRIA_CARE rows for the three keys under the alias CARECOUNT. As with the
            ' other counts, the result is a single row and is 0 when nothing matches.
            db.setSQL(" SELECT " _
                      & " COUNT(PATIENT_NO) AS CARECOUNT " _
                      & " FROM " _
                      & " LORRIRIA_CARE " _
                      & " WHERE " _
                      & "     PATIENT_NO      = @PATIENT_NO" _
                      & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                      & " AND CH_NO           = @CH_NO" _
                      , False)

            db.setParam("@PATIENT_NO", DbType.String)
            db.setParam("@HSP_HISTORY_NO", DbType.Int32)
            db.setParam("@CH_NO", DbType.Int32)

            db.setVal("@PATIENT_NO", patientNo)
            db.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            db.setVal("@CH_NO", chNo)

            getCareCount = New ArrayList
            ' The rows are read as datCareCnt into the list created just above.
            db.execQuery(GetType(datCareCnt), getCareCount, True)

            Return getCareCount

        Catch ae As Exception
            Throw
        Finally
            'クラス内でdbオブジェクトを生成したらフィナライザまで待たずに開放する
            If pDb Is Nothing AndAlso db IsNot Nothing Then db.Dispose()
            db = Nothing
        End Try
    End Function
#End Region
#End Region

#Region "メソッド(関数)"
#Region "再採番"
    ''' <summary>
    ''' 手術特殊採番
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <remarks></remarks>
    Private Sub sortOpe(ByVal pDb As clsDB, ByVal tran As Boolean, ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String)
        ' Every statement in sortOpe runs on pDb with the same tran flag, so the shift, the SELECT
        ' and all renumbering updates see each other's changes in order.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name _
                        , "システム連携", "手術連携", "【手術】手術情報並び替え Start")
        Try
            Dim aryOPE As ArrayList

            ' Shifting by 1000 before renumbering keeps old and new serials apart. Take old
            ' serials 1 and 2, with the sort putting 2 first. Without the shift, the first pass
            ' sets serial 2 to 1. The next pass, looking for serial 1, would then match both rows.
            ' After the shift they are 1001 and 1002. These never equal any new number 1..n while
            ' the CH has at most 1000 surgeries with positive serials.
            pDb.setSQL(" UPDATE LORRIRIA_OPE SET " _
                       & "OPE_SERIAL_NO      = OPE_SERIAL_NO + 1000" _
                       & " WHERE " _
                       & "     PATIENT_NO      = @PATIENT_NO" _
                       & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                       & " AND CH_NO           = @CH_NO" _
                       , False)

            pDb.setParam("@PATIENT_NO", DbType.String)
            pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
            pDb.setParam("@CH_NO", DbType.Int32)

            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)

            'パラメータのセット
            pDb.execNonQuery(tran)

            ' The surgeon links get the same +1000 shift so each still carries the serial of its
            ' surgery. Shifting only LORRIRIA_OPE would leave the links on numbers that no surgery
            ' holds any more.
            pDb.setSQL(" UPDATE LORRIRIA_OPE_DOCTOR SET " _
                       & "OPE_SERIAL_NO      = OPE_SERIAL_NO + 1000" _
                       & " WHERE " _
                       & "     PATIENT_NO      = @PATIENT_NO" _
                       & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                       & " AND CH_NO           = @CH_NO" _
                       , False)

            pDb.setParam("@PATIENT_NO", DbType.String)
            pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
            pDb.setParam("@CH_NO", DbType.Int32)

            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)

            'パラメータのセット
            pDb.execNonQuery(tran)

            ' ENV_00162 chooses the order of the new serials. With "1", rows sort by surgery date
            ' first, then by DSPORDER from MTM_OPE_DIV, then by division code. With "2", display
            ' order and division come ahead of the date. getEnv is read once for each branch
            ' tested.
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00162) = CStr(1) Then
                ' The LEFT JOIN keeps surgeries whose OPE_DIV has no MTM_OPE_DIV entry; their
                ' DSPORDER is null, and they still receive a serial. OPE_SERIAL_NO comes last and
                ' breaks ties. The shift preserved the old relative order, so rows with equal sort
                ' keys keep their previous sequence.
                pDb.setSQL(" SELECT " _
                           & " OPE_SERIAL_NO" _
                           & " FROM" _
                           & " LORRIRIA_OPE" _
                           & " LEFT JOIN MTM_OPE_DIV ON " _
                           & "    LORRIRIA_OPE.OPE_DIV = MTM_OPE_DIV.OPE_DIV_CD" _
                           & " WHERE " _
                           & "     PATIENT_NO      = @PATIENT_NO" _
                           & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                           & " AND CH_NO           = @CH_NO" _
                           & " ORDER BY OPE_DT,DSPORDER,OPE_DIV,OPE_SERIAL_NO", False)
            ElseIf clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00162) = CStr(2) Then
                'DSPORDERの順で取得
                pDb.setSQL(" SELECT " _
                           & " OPE_SERIAL_NO" _
                           & " FROM" _
                           & " LORRIRIA_OPE" _
                           & " LEFT JOIN MTM_OPE_DIV ON " _
                           & "    LORRIRIA_OPE.OPE_DIV = MTM_OPE_DIV.OPE_DIV_CD" _
                           & " WHERE " _
                           & "     PATIENT_NO      = @PATIENT_NO" _
                           & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                           & " AND CH_NO           = @CH_NO" _
                           & " ORDER BY DSPORDER,OPE_DIV,OPE_DT,OPE_SERIAL_NO", False)
            End If

            ' The parameters are declared again after setSQL, as every statement in this file
            ' does, and carry the same three keys as the shift updates.
            pDb.setParam("@PATIENT_NO", DbType.String)
            pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
            pDb.setParam("@CH_NO", DbType.Int32)

            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)

            ' Nothing before the inner Try, so the Finally block can tell whether the list was
            ' ever created.
            aryOPE = Nothing

            Try

                aryOPE = New ArrayList
                ' Only OPE_SERIAL_NO is selected, and it is the only field the loop reads from
                ' each datOPE. It holds the shifted value.
                pDb.execQuery(GetType(datOPE), aryOPE, True)

                ' Position i in sort order becomes serial i + 1. Say the rows shifted to 1003,
                ' 1002 and 1001 sort in that order. Pass 0 sets 1003 to 1, pass 1 sets 1002 to 2,
                ' and pass 2 sets 1001 to 3. With no surgeries, the shifts touch nothing, the list
                ' is empty and the loop is skipped.
                For i As Integer = 0 To aryOPE.Count - 1
                    ' WHERE finds the row by the shifted serial read in the SELECT, and SET writes
                    ' the new one. Both values go through separately named parameters because the
                    ' same column appears on both sides.
                    pDb.setSQL(" UPDATE LORRIRIA_OPE SET " _
                               & "OPE_SERIAL_NO       = @OPE_SERIAL_NO" _
                               & " WHERE " _
                               & "     PATIENT_NO      = @PATIENT_NO" _
                               & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                               & " AND CH_NO           = @CH_NO" _
                               & " AND OPE_SERIAL_NO   = @OPE_SERIAL_NO_WHERE" _
                               , False)

                    pDb.setParam("@PATIENT_NO", DbType.String)
                    pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
                    pDb.setParam("@CH_NO", DbType.Int32)

                    pDb.setParam("@OPE_SERIAL_NO_WHERE", DbType.Int32)
                    pDb.setParam("@OPE_SERIAL_NO", DbType.Int32)

                    pDb.setVal("@PATIENT_NO", patientNo)
                    pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                    pDb.setVal("@CH_NO", chNo)

                    pDb.setVal("@OPE_SERIAL_NO_WHERE", DirectCast(aryOPE(i), datOPE).OPE_SERIAL_NO)
                    ' Counting from 1, the serials come out as 1 through Count with no gaps,
                    ' whatever gaps the old numbering had.
                    pDb.setVal("@OPE_SERIAL_NO", i + 1)

                    'パラメータのセット
                    pDb.execNonQuery(tran)

                    ' The surgeon links are renumbered in the same pass with the same old-to-new
                    ' pair as the LORRIRIA_OPE update just above. Both updates must use identical
                    ' values, or a link ends up on a different surgery or on none.
                    pDb.setSQL(" UPDATE LORRIRIA_OPE_DOCTOR SET " _
                               & "OPE_SERIAL_NO       = @OPE_SERIAL_NO" _
                               & " WHERE " _
                               & "     PATIENT_NO      = @PATIENT_NO" _
                               & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                               & " AND CH_NO           = @CH_NO" _
                               & " AND OPE_SERIAL_NO   = @OPE_SERIAL_NO_WHERE" _
                               , False)

                    pDb.setParam("@PATIENT_NO", DbType.String)
                    pDb.setParam("@HSP_HISTORY_NO", DbType.Int32)
                    pDb.setParam("@CH_NO", DbType.Int32)

                    pDb.setParam("@OPE_SERIAL_NO_WHERE", DbType.Int32)
                    pDb.setParam("@OPE_SERIAL_NO", DbType.Int32)

                    pDb.setVal("@PATIENT_NO", patientNo)
                    pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                    pDb.setVal("@CH_NO", chNo)

                    ' The same old and new pair as the LORRIRIA_OPE update in this pass, read from
                    ' the same aryOPE element and the same i.
                    pDb.setVal("@OPE_SERIAL_NO_WHERE", DirectCast(aryOPE(i), datOPE).OPE_SERIAL_NO)
                    pDb.setVal("@OPE_SERIAL_NO", i + 1)

                    'パラメータのセット
                    pDb.execNonQuery(tran)
                Next

            Finally
                ' Runs even when execQuery or an update throws, and drops the datOPE objects
                ' before the exception leaves through the outer Catch. Updates already executed
                ' are not undone here.
                If aryOPE IsNot Nothing Then
                    aryOPE.Clear()
                End If
                aryOPE = Nothing
            End Try

        Catch ae As Exception
            ' The exception is rethrown unchanged after the inner Finally has cleared the list, so
            ' the caller holding pDb sees the original error.
            Throw
        End Try
    End Sub
#End Region
#End Region
End Class
