' Renumbers the test rows in LORRIRIA_TEST and the care rows in LORRIRIA_CARE for one patient,
' hospital history and chart key, writes one operation import log row into MTT_IMP_LOG_OPE, and
' turns a start and end date and time into an "HH:MM" duration string. All database work goes
' through the clsDB object the caller passes in. Every statement follows the same order: setSQL,
' then setParam to declare each placeholder, then setVal to give it a value, then execNonQuery or
' execQuery. Both renumbering methods first raise every serial number by 1000, then read the rows
' back in an order chosen by an environment setting, then write 1, 2, 3 and so on in that order.
' Each method writes a debug start entry through clsSysMst.logEx and rethrows any exception
' unchanged to its caller.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports System.Convert
Imports System.reflection
Imports TELREMEX

Partial Public Class clsRALMEVO_BT4SJKT
    Inherits clsRALMEVO_BT4

#Region "列挙体（呼び出し元Formで使用している為修正時は要注意）"
    ''' <summary>
    ''' Private, so only code of this class can refer to these members; each member has an explicit
    ''' value, so reordering or inserting members does not change the numbers the existing ones
    ''' stand for.
    ''' </summary>
    Private Enum ENUM_CSV_CNT
        V323 = 35
        V3 = 55
        V4 = 60
    End Enum

    ''' <summary>
    ''' Public and nested in the class, so outside code reaches it as
    ''' clsRALMEVO_BT4SJKT.Enum_OPE_DOCTOR_Del_Kbn; the values start at 1 rather than the default 0,
    ''' so an integer 0 matches no member.
    ''' </summary>
    Public Enum Enum_OPE_DOCTOR_Del_Kbn
        CH_DEL = 1
        SERIAL_DEL = 2
        HISTORY_DEL = 3
    End Enum
#End Region

#Region "検査連携"
    ''' <summary>
    ''' 検査情報のシリアルNO並び換え
    ''' </summary>
    ''' <param name="pDB">TELREMEX.clsDB</param>
    ''' <param name="tran">トランザクション有無</param>
    ''' <param name="patientNo">患者Ｎｏ</param>
    ''' <param name="hspHistoryNo">病歴ＮＯ</param>
    ''' <param name="chNo">チャートNＯ</param>
    Private Sub sortTest(ByVal pDB As TELREMEX.clsDB, ByVal tran As Boolean, ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String)
        ' Writes only a debug-level start entry; the other methods of this file log the same way
        ' with their own message text.
        clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】検査情報並び替え Start")
        ' Every serial number of the key is raised by 1000 before renumbering, so the later
        ' updates, which find a row by its current number and set it to 1..n, never run into a row
        ' that still holds a low number; rows 1, 2, 3 become 1001, 1002, 1003 first, and without
        ' the shift setting row 3 to 1 would leave two rows numbered 1, and the next WHERE on 1
        ' would match both.
        Try
            '検査記録シリアルＮｏＵＰＤＡＴＥ
            pDB.setSQL(" UPDATE LORRIRIA_TEST" & _
                       " SET TEST_SERIAL_NO      = TEST_SERIAL_NO + 1000" & _
                       " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            ' The three key values arrive as strings even though HSP_HISTORY_NO and CH_NO are
            ' declared as integer parameters; the same three values select the same rows in every
            ' statement of this method.
            pDB.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDB.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDB.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDB.setVal("@PATIENT_NO", patientNo)
            pDB.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDB.setVal("@CH_NO", chNo)
            ' tran is handed to each write in this method, so the shift and every renumbering
            ' update follow the same transaction setting.
            pDB.execNonQuery(tran)

            '1:「記録日時」、2:「実施区分」の順
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00163) = CStr(1) Then
                ' Setting 1 orders by record date first, then display order, then division, then
                ' the shifted serial number; because the shift keeps the old relative order, rows
                ' that tie on all other columns keep their previous order, e.g. 1002 stays ahead
                ' of 1005.
                pDB.setSQL(" SELECT " & _
                           " TEST_SERIAL_NO" & _
                           " FROM LORRIRIA_TEST" & _
                           " LEFT JOIN MTM_TEST_DIV ON" & _
                           "     LORRIRIA_TEST.TEST_DIV = MTM_TEST_DIV.TEST_DIV_CD" & _
                           " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                           " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                           " AND CH_NO           = @CH_NO" & _
                           " ORDER BY TEST_DT,DSPORDER,TEST_DIV,TEST_SERIAL_NO", False)

            ElseIf clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00163) = CStr(2) Then
                ' Setting 2 orders by display order and division first and only then by record
                ' date, so rows are grouped by division before time; the shifted serial number
                ' again breaks any remaining tie in the old order.
                pDB.setSQL(" SELECT " & _
                           " TEST_SERIAL_NO" & _
                           " FROM LORRIRIA_TEST" & _
                           " LEFT JOIN MTM_TEST_DIV ON" & _
                           "     LORRIRIA_TEST.TEST_DIV = MTM_TEST_DIV.TEST_DIV_CD" & _
                           " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                           " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                           " AND CH_NO           = @CH_NO" & _
                           " ORDER BY DSPORDER,TEST_DIV,TEST_DT,TEST_SERIAL_NO", False)
            End If

            ' setSQL replaced the shift UPDATE, so the three key parameters are declared and
            ' filled again for the SELECT.
            pDB.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDB.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDB.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDB.setVal("@PATIENT_NO", patientNo)
            pDB.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDB.setVal("@CH_NO", chNo)
            ' The list starts as Nothing so the Finally below can tell whether it was ever
            ' created.
            Dim testAList As ArrayList = Nothing
            Try
                testAList = New ArrayList
                ' Each returned row becomes one datTEST object in the list, in the ORDER BY order
                ' chosen above; only TEST_SERIAL_NO is read from them.
                pDB.execQuery(GetType(RALMEVO.datTEST), testAList, True)

                ' i starts at 0, so the first row in the chosen order gets 1 and the last gets the
                ' row count; when the key has no rows the list is empty, the loop is skipped and
                ' nothing is renumbered.
                For i As Integer = 0 To testAList.Count - 1
                    '検査記録シリアルＮｏＩＮＳＥＲＴ
                    pDB.setSQL(" UPDATE LORRIRIA_TEST" & _
                               " SET TEST_SERIAL_NO      = @TEST_SERIAL_NO" & _
                               " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                               " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                               " AND CH_NO           = @CH_NO" & _
                               " AND TEST_SERIAL_NO  = @TEST_SERIAL_NO_WHERE", False)
                    pDB.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDB.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDB.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDB.setParam("@TEST_SERIAL_NO_WHERE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDB.setParam("@TEST_SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    pDB.setVal("@PATIENT_NO", patientNo)
                    pDB.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                    pDB.setVal("@CH_NO", chNo)
                    ' The WHERE value is the shifted number read back for this row; every number
                    ' written so far in the loop is at most i, while the shifted numbers stay
                    ' above 1000, so a row already renumbered is not matched again as long as the
                    ' key has fewer than about a thousand rows.
                    pDB.setVal("@TEST_SERIAL_NO_WHERE", (CType(testAList(i), RALMEVO.datTEST)).TEST_SERIAL_NO)
                    ' Example: shifted rows read back as 1003, 1001, 1002 are set to 1, 2 and 3 in
                    ' that order, so the row first in date or display order now carries 1.
                    pDB.setVal("@TEST_SERIAL_NO", i + 1)
                    ' One UPDATE per row is executed, each under the same tran setting as the
                    ' shift above.
                    pDB.execNonQuery(tran)
                Next
            Finally
                ' Runs whether the query and updates succeed or throw, so the list of read rows is
                ' always emptied before the exception reaches the outer Catch.
                If Not testAList Is Nothing Then testAList.Clear()
                testAList = Nothing
            End Try
        Catch ex As Exception
            ' A bare Throw passes the original exception and its stack trace to the caller
            ' unchanged.
            Throw
        End Try
    End Sub
#End Region

#Region "治療処置連携"
    ''' <summary>
    ''' 治療処置情報のシリアルNO並び換え
    ''' </summary>
    ''' <param name="pDB">TELREMEX.clsDB</param>
    ''' <param name="tran">トランザクション有無</param>
    ''' <param name="patientNo">患者Ｎｏ</param>
    ''' <param name="hspHistoryNo">病歴ＮＯ</param>
    ''' <param name="chNo">チャートNＯ</param>
    Private Sub sortCare(ByVal pDB As TELREMEX.clsDB, ByVal tran As Boolean, ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String)
        ' Follows sortTest step for step on LORRIRIA_CARE, with CARE_SERIAL_NO, the MTM_CARE_DIV
        ' join and the ENV_00164 setting in place of their test counterparts.
        clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】治療処置情報並び替え Start")
        ' As in sortTest, care serial numbers are raised by 1000 before renumbering so that
        ' writing 1..n never meets a row still holding a low number; care rows 1 and 2 become 1001
        ' and 1002 before either is set to 1 or 2.
        Try
            '治療処置記録シリアルＮｏＵＰＤＡＴＥ

            pDB.setSQL(" UPDATE LORRIRIA_CARE" & _
                       " SET CARE_SERIAL_NO      = CARE_SERIAL_NO + 1000" & _
                       " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            ' The key values are strings even for the integer-typed history and chart parameters,
            ' exactly as in sortTest.
            pDB.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDB.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDB.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDB.setVal("@PATIENT_NO", patientNo)
            pDB.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDB.setVal("@CH_NO", chNo)
            ' The shift is executed under the caller's tran setting, the same one used by every
            ' renumbering update below.
            pDB.execNonQuery(tran)

            '1:「記録日時」、2:「実施区分」の順
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00164) = CStr(1) Then
                ' Setting 1 sorts by care date first, then display order and division; the shifted
                ' serial number keeps equal rows in their previous order.
                pDB.setSQL(" SELECT " & _
                           " CARE_SERIAL_NO" & _
                           " FROM LORRIRIA_CARE" & _
                           " LEFT JOIN MTM_CARE_DIV ON" & _
                           "     LORRIRIA_CARE.CARE_DIV = MTM_CARE_DIV.CARE_DIV_CD" & _
                           " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                           " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                           " AND CH_NO           = @CH_NO" & _
                           " ORDER BY CARE_DT,DSPORDER,CARE_DIV,CARE_SERIAL_NO", False)

            ElseIf clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00164) = CStr(2) Then
                ' Setting 2 sorts by display order and division before care date, grouping rows by
                ' division; the shifted serial number again decides remaining ties.
                pDB.setSQL(" SELECT " & _
                           " CARE_SERIAL_NO" & _
                           " FROM LORRIRIA_CARE" & _
                           " LEFT JOIN MTM_CARE_DIV ON" & _
                           "     LORRIRIA_CARE.CARE_DIV = MTM_CARE_DIV.CARE_DIV_CD" & _
                           " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                           " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                           " AND CH_NO           = @CH_NO" & _
                           " ORDER BY DSPORDER,CARE_DIV,CARE_DT,CARE_SERIAL_NO", False)
            End If

            ' setSQL replaced the shift UPDATE, so the key parameters must be declared and set
            ' again for the SELECT.
            pDB.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDB.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDB.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDB.setVal("@PATIENT_NO", patientNo)
            pDB.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDB.setVal("@CH_NO", chNo)

            ' Held as Nothing until created, so the Finally below only clears a list that exists.
            Dim careAList As ArrayList = Nothing
            Try
                careAList = New ArrayList
                ' Each row read becomes a datCARE object in the chosen order; only CARE_SERIAL_NO
                ' is used afterwards.
                pDB.execQuery(GetType(RALMEVO.datCARE), careAList, True)

                ' Numbers run from 1 up to the row count; with no rows for the key the loop does
                ' nothing.
                For i As Integer = 0 To careAList.Count - 1
                    '治療処置記録シリアルＮｏＩＮＳＥＲＴ
                    pDB.setSQL(" UPDATE LORRIRIA_CARE" & _
                               " SET CARE_SERIAL_NO      = @CARE_SERIAL_NO" & _
                               " WHERE      PATIENT_NO      = @PATIENT_NO" & _
                               " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                               " AND CH_NO           = @CH_NO" & _
                               " AND CARE_SERIAL_NO  = @CARE_SERIAL_NO_WHERE", False)
                    pDB.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    pDB.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDB.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDB.setParam("@CARE_SERIAL_NO_WHERE", TELREMEX.clsDB.Enum_dbType.dbInt)
                    pDB.setParam("@CARE_SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    pDB.setVal("@PATIENT_NO", patientNo)
                    pDB.setVal("@HSP_HISTORY_NO", hspHistoryNo)
                    pDB.setVal("@CH_NO", chNo)
                    ' The WHERE value is the shifted number read back, so it still finds the row
                    ' it came from; numbers already written by this loop stay far below the
                    ' shifted ones.
                    pDB.setVal("@CARE_SERIAL_NO_WHERE", (CType(careAList(i), RALMEVO.datCARE)).CARE_SERIAL_NO)
                    ' Example: shifted care rows read in the order 1002, 1001 become 1 and 2, so
                    ' the first in the chosen order carries 1.
                    pDB.setVal("@CARE_SERIAL_NO", i + 1)
                    pDB.execNonQuery(tran)
                Next
            Finally
                ' Clears the list on both the normal and the exception path before the outer Catch
                ' rethrows.
                If Not careAList Is Nothing Then careAList.Clear()
                careAList = Nothing
            End Try
        Catch ex As Exception
            ' A bare Throw keeps the original exception and stack trace for the caller.
            Throw
        End Try
    End Sub
#End Region

#Region "MTT_IMP_LOGテーブルに登録"
    ''' <summary>
    ''' MTT_IMP_LOGテーブルに登録
    ''' </summary>
    ''' <param name="pDb">TELREMEX.clsDB</param>
    ''' <param name="cliOneCsvData">RALMEVO.clsRALMEVO_MTT_IMP_LOG_OPE</param>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_OPE)
        ' Writes a debug start entry before the insert is built.
        clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "【手術】ログ登録 Start")
        Try
            ' Columns and VALUES placeholders are matched by position, so adding or removing a
            ' field means changing both lists in the same place as well as adding or removing its
            ' setParam and setVal line below; a placeholder without a matching setParam and setVal
            ' has no value to send.
            pDb.setSQL(" INSERT INTO MTT_IMP_LOG_OPE(" & _
                                " REG_DT" & _
                                ",SERIAL_NO" & _
                                ",ERR_FLG" & _
                                ",DATA_TYPE" & _
                                ",PATIENT_NO" & _
                                ",DEPT_CD" & _
                                ",HSP_DT" & _
                                ",INFO_DIV" & _
                                ",ICD9CM_CD" & _
                                ",MAIN_DIV_CD" & _
                                ",OPE_NM" & _
                                ",OPE_DT" & _
                                ",OPE_TIME" & _
                                ",END_DT" & _
                                ",END_TIME" & _
                                ",OPE_COUNT_CD" & _
                                ",OPE_PART_CD" & _
                                ",ASST_DIV1" & _
                                ",ASST_DIV2" & _
                                ",REMARKS1" & _
                                ",REMARKS2" & _
                                ",K_CD" & _
                                ",MNG_NO" & _
                                ",ANESTHESIA_DIV1" & _
                                ",ANESTHESIA_TIME" & _
                                ",ANESTHESIA_DIV2" & _
                                ",OPE_DOCTOR_DIV1" & _
                                ",DOCTOR_CD1" & _
                                ",OPE_DOCTOR_DIV2" & _
                                ",DOCTOR_CD2" & _
                                ",OPE_DOCTOR_DIV3" & _
                                ",DOCTOR_CD3" & _
                                ",OPE_DOCTOR_DIV4" & _
                                ",DOCTOR_CD4" & _
                                ",OPE_DOCTOR_DIV5" & _
                                ",DOCTOR_CD5" & _
                                ",OPE_DOCTOR_DIV6" & _
                                ",DOCTOR_CD6" & _
                                ",OPE_DOCTOR_DIV7" & _
                                ",DOCTOR_CD7" & _
                                ",OPE_DOCTOR_DIV8" & _
                                ",DOCTOR_CD8" & _
                                ",OPE_DOCTOR_DIV9" & _
                                ",DOCTOR_CD9" & _
                                ",OPE_DOCTOR_DIV10" & _
                                ",DOCTOR_CD10" & _
                                ",AFTER_OPE_CMPC_CHK" & _
                                ",HSP_OPE_CD" & _
                                ",MODULE_CD" & _
                                ",ERR_CD" & _
                                ",MESSAGE" & _
                                ",SPT_DISEASE_ICD10_CD" & _
                                ",SPT_DISEASE_NM" & _
                                ",SPARE01" & _
                                ",SPARE02" & _
                                ",SPARE03" & _
                                ",SPARE04" & _
                                ",SPARE05" & _
                                ",SPARE06" & _
                                ",SPARE07" & _
                                ",SPARE08" & _
                                ",LASTUPDUSER_CD" & _
                                ",LASTUPD_DT" & _
                                ",PLAN_EMERGENCY_CD" & _
                                ",TIME_OUT_FLG" & _
                                ",ASA_PS_GRP_CD" & _
                                ",BLEEDING_VOLUME" & _
                                ",BLOOD_TRAN_VOLUME" & _
                                ") VALUES (" & _
                                "  @REG_DT" & _
                                ",@SERIAL_NO" & _
                                ",@ERR_FLG" & _
                                ",@DATA_TYPE" & _
                                ",@PATIENT_NO" & _
                                ",@DEPT_CD" & _
                                ",@HSP_DT" & _
                                ",@INFO_DIV" & _
                                ",@ICD9CM_CD" & _
                                ",@MAIN_DIV_CD" & _
                                ",@OPE_NM" & _
                                ",@OPE_DT" & _
                                ",@OPE_TIME" & _
                                ",@END_DT" & _
                                ",@END_TIME" & _
                                ",@OPE_COUNT_CD" & _
                                ",@OPE_PART_CD" & _
                                ",@ASST_DIV1" & _
                                ",@ASST_DIV2" & _
                                ",@REMARKS1" & _
                                ",@REMARKS2" & _
                                ",@K_CD" & _
                                ",@MNG_NO" & _
                                ",@ANESTHESIA_DIV1" & _
                                ",@ANESTHESIA_TIME" & _
                                ",@ANESTHESIA_DIV2" & _
                                ",@OPE_DOCTOR_DIV1" & _
                                ",@DOCTOR_CD1" & _
                                ",@OPE_DOCTOR_DIV2" & _
                                ",@DOCTOR_CD2" & _
                                ",@OPE_DOCTOR_DIV3" & _
                                ",@DOCTOR_CD3" & _
                                ",@OPE_DOCTOR_DIV4" & _
                                ",@DOCTOR_CD4" & _
                                ",@OPE_DOCTOR_DIV5" & _
                                ",@DOCTOR_CD5" & _
                                ",@OPE_DOCTOR_DIV6" & _
                                ",@DOCTOR_CD6" & _
                                ",@OPE_DOCTOR_DIV7" & _
                                ",@DOCTOR_CD7" & _
                                ",@OPE_DOCTOR_DIV8" & _
                                ",@DOCTOR_CD8" & _
                                ",@OPE_DOCTOR_DIV9" & _
                                ",@DOCTOR_CD9" & _
                                ",@OPE_DOCTOR_DIV10" & _
                                ",@DOCTOR_CD10" & _
                                ",@AFTER_OPE_CMPC_CHK" & _
                                ",@HSP_OPE_CD" & _
                                ",@MODULE_CD" & _
                                ",@ERR_CD" & _
                                ",@MESSAGE" & _
                                ",@SPT_DISEASE_ICD10_CD" & _
                                ",@SPT_DISEASE_NM" & _
                                ",@SPARE01" & _
                                ",@SPARE02" & _
                                ",@SPARE03" & _
                                ",@SPARE04" & _
                                ",@SPARE05" & _
                                ",@SPARE06" & _
                                ",@SPARE07" & _
                                ",@SPARE08" & _
                                ",@LASTUPDUSER_CD" & _
                                ",@LASTUPD_DT" & _
                                ",@PLAN_EMERGENCY_CD" & _
                                ",@TIME_OUT_FLG" & _
                                ",@ASA_PS_GRP_CD" & _
                                ",@BLEEDING_VOLUME" & _
                                ",@BLOOD_TRAN_VOLUME" & _
                                ")", False)

            ' Only REG_DT and LASTUPD_DT are typed as date-time and only SERIAL_NO and ERR_FLG as
            ' integers; every other field, including the operation dates, times and volumes, is
            ' stored as text exactly as it is held in the record object.
            pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)                  '登録日時
            pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)            'シリアルNO
            pDb.setParam("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)             'エラー区分
            pDb.setParam("@DATA_TYPE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'データ区分
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '患者番号
            pDb.setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '診療科区分
            pDb.setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '診療日付
            pDb.setParam("@INFO_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '情報区分
            pDb.setParam("@ICD9CM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'ICD9CMコード
            pDb.setParam("@MAIN_DIV_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '術者区分
            pDb.setParam("@OPE_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '手術名称
            pDb.setParam("@OPE_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '手術日時　日付
            pDb.setParam("@OPE_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '手術日時　時間
            pDb.setParam("@END_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '手術終日時　日付
            pDb.setParam("@END_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '手術終日時　時間
            pDb.setParam("@OPE_COUNT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '手術回数区分
            pDb.setParam("@OPE_PART_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '手術部位
            pDb.setParam("@ASST_DIV1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '助手区分１
            pDb.setParam("@ASST_DIV2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '助手区分２
            pDb.setParam("@REMARKS1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '患者情報送信用所見の送信情報１
            pDb.setParam("@REMARKS2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '患者情報送信用所見の送信情報２
            pDb.setParam("@K_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '保険医療機関
            pDb.setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '管理番号
            pDb.setParam("@ANESTHESIA_DIV1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '麻酔区分１
            pDb.setParam("@ANESTHESIA_TIME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '麻酔時間
            pDb.setParam("@ANESTHESIA_DIV2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '麻酔区分２
            pDb.setParam("@OPE_DOCTOR_DIV1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）１
            pDb.setParam("@DOCTOR_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）１
            pDb.setParam("@OPE_DOCTOR_DIV2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）２
            pDb.setParam("@DOCTOR_CD2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）２
            pDb.setParam("@OPE_DOCTOR_DIV3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）３
            pDb.setParam("@DOCTOR_CD3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）３
            pDb.setParam("@OPE_DOCTOR_DIV4", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）４
            pDb.setParam("@DOCTOR_CD4", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）４
            pDb.setParam("@OPE_DOCTOR_DIV5", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）５
            pDb.setParam("@DOCTOR_CD5", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）５
            pDb.setParam("@OPE_DOCTOR_DIV6", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）６
            pDb.setParam("@DOCTOR_CD6", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）６
            pDb.setParam("@OPE_DOCTOR_DIV7", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）７
            pDb.setParam("@DOCTOR_CD7", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）７
            pDb.setParam("@OPE_DOCTOR_DIV8", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）８
            pDb.setParam("@DOCTOR_CD8", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）８
            pDb.setParam("@OPE_DOCTOR_DIV9", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）９
            pDb.setParam("@DOCTOR_CD9", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）９
            pDb.setParam("@OPE_DOCTOR_DIV10", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '担当医区分（実施科）１０
            pDb.setParam("@DOCTOR_CD10", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '職員コード（実施科）１０
            pDb.setParam("@AFTER_OPE_CMPC_CHK", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '手術後合併症フラグ
            pDb.setParam("@HSP_OPE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '病院手術コード
            pDb.setParam("@MODULE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'モジュールコード
            pDb.setParam("@ERR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'エラーコード
            pDb.setParam("@MESSAGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'メッセージ
            pDb.setParam("@SPT_DISEASE_ICD10_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '合併症ICD10コード
            pDb.setParam("@SPT_DISEASE_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '合併症名
            pDb.setParam("@SPARE01", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'スペア項目１
            pDb.setParam("@SPARE02", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'スペア項目２
            pDb.setParam("@SPARE03", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'スペア項目３
            pDb.setParam("@SPARE04", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'スペア項目４
            pDb.setParam("@SPARE05", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'スペア項目５
            pDb.setParam("@SPARE06", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'スペア項目６
            pDb.setParam("@SPARE07", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'スペア項目７
            pDb.setParam("@SPARE08", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'スペア項目８
            pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '最終更新者CD
            pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)             '最終更新日時
            pDb.setParam("@PLAN_EMERGENCY_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '待機緊急区分ｺｰﾄﾞ
            pDb.setParam("@TIME_OUT_FLG", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'タイムアウトフラグ
            pDb.setParam("@ASA_PS_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             'ASA-PSｸﾞﾙｰﾌﾟｺｰﾄﾞ
            pDb.setParam("@BLEEDING_VOLUME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '出血量
            pDb.setParam("@BLOOD_TRAN_VOLUME", TELREMEX.clsDB.Enum_dbType.dbNVarChar)             '輸血量

            ' REG_DT here and LASTUPD_DT further down each call DateTime.Now separately, so the
            ' two stored times can differ by the short interval between the two calls.
            pDb.setVal("@REG_DT", DateTime.Now)                    '登録日時
            ' Every field from SERIAL_NO onward is copied from the record object one to one, with
            ' the same name on both sides, except the last-update user and time.
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)             'シリアルNO
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)             'エラー区分
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)             'データ区分
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)             '患者番号
            pDb.setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)             '診療科区分
            pDb.setVal("@HSP_DT", cliOneCsvData.HSP_DT)             '診療日付
            pDb.setVal("@INFO_DIV", cliOneCsvData.INFO_DIV)             '情報区分
            pDb.setVal("@ICD9CM_CD", cliOneCsvData.ICD9CM_CD)             'ICD9CMコード
            pDb.setVal("@MAIN_DIV_CD", cliOneCsvData.MAIN_DIV_CD)             '術者区分
            pDb.setVal("@OPE_NM", cliOneCsvData.OPE_NM)             '手術名称
            pDb.setVal("@OPE_DT", cliOneCsvData.OPE_DT)             '手術日時　日付
            pDb.setVal("@OPE_TIME", cliOneCsvData.OPE_TIME)             '手術日時　時間
            pDb.setVal("@END_DT", cliOneCsvData.END_DT)             '手術終日時　日付
            pDb.setVal("@END_TIME", cliOneCsvData.END_TIME)             '手術終日時　時間
            pDb.setVal("@OPE_COUNT_CD", cliOneCsvData.OPE_COUNT_CD)             '手術回数区分
            pDb.setVal("@OPE_PART_CD", cliOneCsvData.OPE_PART_CD)             '手術部位
            pDb.setVal("@ASST_DIV1", cliOneCsvData.ASST_DIV1)             '助手区分１
            pDb.setVal("@ASST_DIV2", cliOneCsvData.ASST_DIV2)             '助手区分２
            pDb.setVal("@REMARKS1", cliOneCsvData.REMARKS1)             '患者情報送信用所見の送信情報１
            pDb.setVal("@REMARKS2", cliOneCsvData.REMARKS2)             '患者情報送信用所見の送信情報２
            pDb.setVal("@K_CD", cliOneCsvData.K_CD)             '保険医療機関
            pDb.setVal("@MNG_NO", cliOneCsvData.MNG_NO)             '管理番号
            pDb.setVal("@ANESTHESIA_DIV1", cliOneCsvData.ANESTHESIA_DIV1)             '麻酔区分１
            pDb.setVal("@ANESTHESIA_TIME", cliOneCsvData.ANESTHESIA_TIME)             '麻酔時間
            pDb.setVal("@ANESTHESIA_DIV2", cliOneCsvData.ANESTHESIA_DIV2)             '麻酔区分２
            pDb.setVal("@OPE_DOCTOR_DIV1", cliOneCsvData.OPE_DOCTOR_DIV1)             '担当医区分（実施科）１
            pDb.setVal("@DOCTOR_CD1", cliOneCsvData.DOCTOR_CD1)             '職員コード（実施科）１
            pDb.setVal("@OPE_DOCTOR_DIV2", cliOneCsvData.OPE_DOCTOR_DIV2)             '担当医区分（実施科）２
            pDb.setVal("@DOCTOR_CD2", cliOneCsvData.DOCTOR_CD2)             '職員コード（実施科）２
            pDb.setVal("@OPE_DOCTOR_DIV3", cliOneCsvData.OPE_DOCTOR_DIV3)             '担当医区分（実施科）３
            pDb.setVal("@DOCTOR_CD3", cliOneCsvData.DOCTOR_CD3)             '職員コード（実施科）３
            pDb.setVal("@OPE_DOCTOR_DIV4", cliOneCsvData.OPE_DOCTOR_DIV4)             '担当医区分（実施科）４
            pDb.setVal("@DOCTOR_CD4", cliOneCsvData.DOCTOR_CD4)             '職員コード（実施科）４
            pDb.setVal("@OPE_DOCTOR_DIV5", cliOneCsvData.OPE_DOCTOR_DIV5)             '担当医区分（実施科）５
            pDb.setVal("@DOCTOR_CD5", cliOneCsvData.DOCTOR_CD5)             '職員コード（実施科）５
            pDb.setVal("@OPE_DOCTOR_DIV6", cliOneCsvData.OPE_DOCTOR_DIV6)             '担当医区分（実施科）６
            pDb.setVal("@DOCTOR_CD6", cliOneCsvData.DOCTOR_CD6)             '職員コード（実施科）６
            pDb.setVal("@OPE_DOCTOR_DIV7", cliOneCsvData.OPE_DOCTOR_DIV7)             '担当医区分（実施科）７
            pDb.setVal("@DOCTOR_CD7", cliOneCsvData.DOCTOR_CD7)             '職員コード（実施科）７
            pDb.setVal("@OPE_DOCTOR_DIV8", cliOneCsvData.OPE_DOCTOR_DIV8)             '担当医区分（実施科）８
            pDb.setVal("@DOCTOR_CD8", cliOneCsvData.DOCTOR_CD8)             '職員コード（実施科）８
            pDb.setVal("@OPE_DOCTOR_DIV9", cliOneCsvData.OPE_DOCTOR_DIV9)             '担当医区分（実施科）９
            pDb.setVal("@DOCTOR_CD9", cliOneCsvData.DOCTOR_CD9)             '職員コード（実施科）９
            pDb.setVal("@OPE_DOCTOR_DIV10", cliOneCsvData.OPE_DOCTOR_DIV10)             '担当医区分（実施科）１０
            pDb.setVal("@DOCTOR_CD10", cliOneCsvData.DOCTOR_CD10)             '職員コード（実施科）１０
            pDb.setVal("@AFTER_OPE_CMPC_CHK", cliOneCsvData.AFTER_OPE_CMPC_CHK)             '手術後合併症フラグ
            pDb.setVal("@HSP_OPE_CD", cliOneCsvData.HSP_OPE_CD)             '病院手術コード
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)             'モジュールコード
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)             'エラーコード
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)             'メッセージ
            pDb.setVal("@SPT_DISEASE_ICD10_CD", cliOneCsvData.SPT_DISEASE_ICD10_CD)             '合併症ICD10コード
            pDb.setVal("@SPT_DISEASE_NM", cliOneCsvData.SPT_DISEASE_NM)             '合併症名
            pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)             'スペア項目１
            pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)             'スペア項目２
            pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)             'スペア項目３
            pDb.setVal("@SPARE04", cliOneCsvData.SPARE04)             'スペア項目４
            pDb.setVal("@SPARE05", cliOneCsvData.SPARE05)             'スペア項目５
            pDb.setVal("@SPARE06", cliOneCsvData.SPARE06)             'スペア項目６
            pDb.setVal("@SPARE07", cliOneCsvData.SPARE07)             'スペア項目７
            pDb.setVal("@SPARE08", cliOneCsvData.SPARE08)             'スペア項目８
            ' The last-update user comes from the shared _userID field of cliRALMEVO010F010 rather
            ' than from the record, so that field must hold the current user before this method
            ' runs.
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)             '最終更新者CD
            pDb.setVal("@LASTUPD_DT", DateTime.Now)             '最終更新日時
            pDb.setVal("@PLAN_EMERGENCY_CD", cliOneCsvData.PLAN_EMERGENCY_CD)             '待機緊急区分ｺｰﾄﾞ
            pDb.setVal("@TIME_OUT_FLG", cliOneCsvData.TIME_OUT_FLG)             'タイムアウトフラグ
            pDb.setVal("@ASA_PS_GRP_CD", cliOneCsvData.ASA_PS_GRP_CD)             'ASA-PSｸﾞﾙｰﾌﾟｺｰﾄﾞ
            pDb.setVal("@BLEEDING_VOLUME", cliOneCsvData.BLEEDING_VOLUME)             '出血量
            pDb.setVal("@BLOOD_TRAN_VOLUME", cliOneCsvData.BLOOD_TRAN_VOLUME)             '輸血量

            ' Called without a transaction argument, unlike the writes in sortTest and sortCare,
            ' which pass tran.
            pDb.execNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "手術所要時間計算"
    ''' <summary>
    ''' 手術所要時間計算
    ''' </summary>
    ''' <param name="sDate">手術開始日時</param>
    ''' <param name="sTime">手術開始時間</param>
    ''' <param name="eDate">手術終了日時</param>
    ''' <param name="eTime">手術終了時間</param>
    ''' <returns>手術所要時間</returns>
    Private Function getDiffTime(ByVal sDate As String, ByVal sTime As String _
                               , ByVal eDate As String, ByVal eTime As String) As String
        ' Writes a debug start entry; the function itself touches no database.
        clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "手術連携", "手術所要時間計算 Start")
        ' Holds the "HH:MM" text built below; an empty string is the result for every case where
        ' no duration can be given.
        Dim Res1 As String = String.Empty
        Dim DatStart As DateTime
        Dim DatEnd As DateTime
        Try
            ' A start date or start time that is Nothing or empty gives an empty result rather
            ' than an exception.
            If String.IsNullOrEmpty(sDate) OrElse String.IsNullOrEmpty(sTime) Then
                Return String.Empty
            ElseIf DateTime.TryParse(sDate & " " & sTime, DatStart) = False Then
                Return String.Empty
            End If
            ' The end date and time are checked in the same way; either part missing returns an
            ' empty string.
            If String.IsNullOrEmpty(eDate) OrElse String.IsNullOrEmpty(eTime) Then
                Return String.Empty
            ElseIf DateTime.TryParse(eDate & " " & eTime, DatEnd) = False Then
                Return String.Empty
            End If
            ' An end before the start gives an empty result; an end equal to the start passes and
            ' yields "00:00".
            If DatStart > DatEnd Then
                Return String.Empty
            End If

            ' Long holds the whole-minute difference returned by DateDiff.
            Dim minutes As Long
            ' DateDiff works on the full date and time, so an end on the following day counts
            ' correctly: 23:00 to 01:00 on the next date gives 120 minutes.
            minutes = DateDiff(DateInterval.Minute, DatStart, DatEnd)
            ' The / operator divides as floating point, and Math.Floor turns that into whole
            ' hours; 145 minutes gives 2.41..., floored to 2, so only results under 100 hours take
            ' this branch.
            If Math.Floor(minutes / 60) < 100 Then
                ' Hours and remaining minutes are each padded to two digits; 145 minutes gives
                ' "02" and 145 Mod 60 = 25, so "02:25", and 5999 minutes gives "99:59".
                Res1 = Math.Floor(minutes / 60).ToString("00") & ":" & CLng(minutes Mod 60).ToString("00")
            Else
                ' 6000 minutes or more is 100 hours or more, which cannot fit two hour digits, so
                ' the fixed text "99:99" is returned instead.
                Res1 = ("99:99") '100時間以上の場合99:99にする。
            End If
            Return Res1

        Catch ex As Exception
            ' A bare Throw passes any unexpected exception to the caller unchanged.
            Throw
        Finally
            ' Return has already taken the value of Res1 before Finally runs, so resetting these
            ' locals does not change the string the caller receives.
            Res1 = Nothing
            DatStart = Nothing
            DatEnd = Nothing
        End Try
    End Function
#End Region

End Class
