' Clears one hospital stay's rows from the LORRIRIA_ tables and looks up values tied to a stay.
' delHsp deletes by patient number and stay history number, one table at a time. delCh does the
' same for a single department episode by adding CH_NO to every filter. Both methods use only the
' clsDB the caller passes in and forward the caller's tran flag to each statement. getMainDpm and
' getHspDays read LORRIRIA_CH and either reuse a caller's clsDB or open and dispose their own,
' while getAreaCd always opens its own connection to read MTM_ADDRESS. Option Strict Off lets
' string arguments go into Int parameters, and the integer 9 into an NVarChar parameter, without
' explicit conversion.
Option Strict Off
Option Explicit On
Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits RALMEVO.clsRALMEVO_BT4
    '------------------------------------------------------------------------------------------
    '   機能      : 入退院関連情報の削除
    '   引数      : 
    '       pDb         : clsDB            :(In)DBオブジェクト
    '       tran        : Boolean          :(In)
    '       patientNo   : String           :(In)患者番号
    '       hspHistoryNo: String           :(In)入退院番号（履歴番号）
    '   機能説明  : 
    '   備考      : 
    '------------------------------------------------------------------------------------------
    Private Sub delHsp(ByVal pDb As TELREMEX.clsDB, ByVal tran As Boolean, ByVal patientNo As String, ByVal hspHistoryNo As String)

        ' Removes every row for one hospital stay from each LORRIRIA_ table listed below. patientNo and
        ' hspHistoryNo must be numeric text, because they are bound as Decimal and BigInt. A table
        ' with no rows for the stay is simply left unchanged; deleting zero rows is not an error.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "入退院関連情報削除 Start")

        ' Each statement below runs as soon as execNonQuery is called, in the order written, and
        ' every call gets the same tran value. If one statement throws, the Catch rethrows it. The
        ' remaining tables are then not touched, and this method does not restore rows it has
        ' already deleted. Whether those deletions can be undone is left to the caller and to
        ' whatever tran selects inside clsDB.
        Try
            ' Every block follows one pattern: setSQL with a DELETE keyed on PATIENT_NO and
            ' HSP_HISTORY_NO, then setParam to declare both parameters, setVal to assign them, and
            ' execNonQuery to run the statement. PATIENT_NO is declared NVarChar and
            ' HSP_HISTORY_NO is declared Int. So hspHistoryNo must hold an integer value: "3"
            ' matches rows whose HSP_HISTORY_NO is 3.
            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_HSP" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            ' Parameters are declared and valued again after each setSQL. This keeps every block
            ' self-contained, so a block can be moved, added or removed without depending on the
            ' block before it.
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_PATH" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                        " FROM LORRIRIA_DOCTOR" & _
                        " WHERE" & _
                        "     PATIENT_NO      = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_MED_COST" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            ' This statement has no CH_NO filter, so every department episode of the stay goes,
            ' including the main-department row that getMainDpm searches for. The HSP_DAYS values
            ' that getHspDays sums go with it. After this call neither lookup finds any
            ' LORRIRIA_CH row for the stay.
            pDb.setSQL(" DELETE" & _
                        " FROM LORRIRIA_CH" & _
                        " WHERE" & _
                        "     PATIENT_NO      = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                      " FROM LORRIRIA_EMERGENCY" & _
                      " WHERE" & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_TEST" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                      " FROM LORRIRIA_EMERGENCY" & _
                      " WHERE" & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            ' LORRIRIA_OPE_DOCTOR is cleared before LORRIRIA_OPE, the same order delCh uses. If a
            ' failure falls between the two statements, operation rows are left without their
            ' doctor rows, rather than doctor rows without an operation.
            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_OPE_DOCTOR" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_OPE" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_OTHER_DEPT" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_WARD" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                        " FROM LORRIRIA_DISEASE" & _
                        " WHERE" & _
                        "     PATIENT_NO      = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_CB_CHILD" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_CB_SB" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_CB_SB" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_ASST1" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_ASST2" & _
                       " WHERE" & _
                       "     PATIENT_NO      =@PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_INSPECT" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            ' LORRIRIA_LEND is cleared just before LORRIRIA_LENDITM. Both use the same two keys,
            ' so between them they remove every lending row of the stay.
            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_LEND" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_LENDITM" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            ' The list ends with LORRIRIA_LENDITM. Nothing here loops over table names, so a new
            ' table needs its own setSQL, setParam, setVal and execNonQuery block added to the
            ' sequence.
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its original stack trace, so
            ' the caller can see which statement failed. Apart from the Start line at the top,
            ' nothing is logged.
            Throw
        End Try

    End Sub

    '------------------------------------------------------------------------------------------
    '   機能      : 科歴関連情報の削除
    '   引数      : 
    '       pDb         :(In)DBオブジェクト
    '       tran        :(In)
    '       patientNo   :(In)患者番号
    '       hspHistoryNo:(In)入退院番号（履歴番号）
    '       chNo        :(In)科歴番号
    '   機能説明  : 
    '   備考      : 
    '------------------------------------------------------------------------------------------
    Private Sub delCh(ByVal pDb As TELREMEX.clsDB, ByVal tran As Boolean, ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String)

        ' Deletes one department episode, identified by patientNo, hspHistoryNo and chNo, from the
        ' same detail tables as delHsp plus LORRIRIA_CB. Unlike delHsp it never touches
        ' LORRIRIA_HSP, so the stay row survives. As in delHsp, the caller supplies the clsDB and
        ' the tran flag, and each statement runs immediately in the order written.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "科歴関連情報削除 Start")

        ' A failure in any statement sends control to the Catch, which rethrows. That can leave
        ' the episode partly cleared unless the caller's handling, chosen through tran, rolls the
        ' work back.
        Try
            ' Every WHERE in this method adds CH_NO = @CH_NO, declared Int like HSP_HISTORY_NO, so
            ' the stay's other episodes are kept. For example, with chNo "2", a stay with episodes
            ' 1, 2 and 3 keeps the LORRIRIA_PATH rows of episodes 1 and 3.
            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_PATH" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_DOCTOR " & _
                       " WHERE " & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' This statement starts with DELETE FROM and has no leading space. SQL ignores that
            ' layout difference, so it filters exactly like its neighbours.
            pDb.setSQL("DELETE FROM LORRIRIA_MED_COST " & _
                       " WHERE " & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' LORRIRIA_CH is filtered by CH_NO as well, so only this episode's row goes. The stay's
            ' other episodes, including the one flagged as main department, stay in place.
            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_CH" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                      " FROM LORRIRIA_EMERGENCY" & _
                      " WHERE" & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' DELETE LORRIRIA_TEST without FROM is the short form SQL Server accepts. It removes
            ' the same rows that DELETE FROM LORRIRIA_TEST would.
            pDb.setSQL("DELETE LORRIRIA_TEST " & _
                      " WHERE " & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                   " FROM LORRIRIA_EMERGENCY" & _
                   " WHERE" & _
                   "     PATIENT_NO      = @PATIENT_NO" & _
                   " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                   " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' Operation doctors go before LORRIRIA_OPE here as well, matching delHsp. Keep this
            ' pair in this order when editing either method.
            pDb.setSQL("DELETE LORRIRIA_OPE_DOCTOR " & _
                       " WHERE " & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' Short DELETE form again, with the same three-key filter. Only the chosen episode's
            ' operation rows go.
            pDb.setSQL("DELETE LORRIRIA_OPE " & _
                       " WHERE " & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                      " FROM LORRIRIA_OTHER_DEPT" & _
                      " WHERE" & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' LORRIRIA_WARD and LORRIRIA_DISEASE use the short DELETE form too. Each is limited to
            ' the one episode by CH_NO.
            pDb.setSQL("DELETE LORRIRIA_WARD " & _
                      " WHERE " & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL("DELETE LORRIRIA_DISEASE " & _
                      " WHERE " & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' LORRIRIA_CB_CHILD and LORRIRIA_CB_SB are cleared before LORRIRIA_CB. An interruption
            ' between statements therefore leaves CB rows without children, rather than child rows
            ' whose LORRIRIA_CB row is already gone.
            pDb.setSQL(" DELETE" & _
                      " FROM LORRIRIA_CB_CHILD " & _
                      " WHERE " & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                      " FROM LORRIRIA_CB_SB " & _
                      " WHERE " & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' LORRIRIA_CB is cleared per episode here alongside LORRIRIA_CB_CHILD and LORRIRIA_CB_SB.
            pDb.setSQL(" DELETE" & _
                      " FROM LORRIRIA_CB " & _
                      " WHERE " & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                      " FROM LORRIRIA_ASST1 " & _
                      " WHERE " & _
                      "     PATIENT_NO      = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                      " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_ASST2" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_INSPECT" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            ' Lending rows and then their item rows are removed for this episode only. Lending
            ' rows of other episodes in the stay remain.
            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_LEND" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

            pDb.setSQL(" DELETE" & _
                       " FROM LORRIRIA_LENDITM" & _
                       " WHERE" & _
                       "     PATIENT_NO      = @PATIENT_NO" & _
                       " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" & _
                       " AND CH_NO           = @CH_NO", False)
            pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setVal("@PATIENT_NO", patientNo)
            pDb.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            pDb.setVal("@CH_NO", chNo)
            pDb.execNonQuery(tran)

        Catch ex As Exception
            ' Same bare rethrow as delHsp: the failing statement's exception reaches the caller
            ' unchanged.
            Throw
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    '機能　　　: 主科取得
    '引数　　　:
    '　patientNo   :患者番号
    '　hspHistoryNo:入退院番号（履歴番号）
    '返り値　　:ArrayList  科情報
    '機能説明　:
    '備考　　　:
    '-------------------------------------------------------------------------------
    Protected Function getMainDpm(ByVal patientNo As String, ByVal hspHistoryNo As String, Optional ByVal pDb As TELREMEX.clsDB = Nothing) As ArrayList

        ' Returns the LORRIRIA_CH rows of the stay that are flagged as main department, read into
        ' datPatient objects.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "主科の科歴を取得 Start")

        ' db holds either the caller's clsDB or one created here. The Finally block disposes it
        ' only in the second case, which it detects by testing pDb again rather than bChked.
        Dim db As TELREMEX.clsDB = Nothing
        Dim aryObj As ArrayList = Nothing

        Try

            ' bChked records whether the caller supplied a connection. Passing one lets this read
            ' run on the caller's clsDB instead of on a fresh connection built from ctlConfigData.
            Dim bChked As Boolean = (pDb IsNot Nothing)

            If bChked Then
                db = pDb
            Else
                db = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            End If

            ' Keeps only the stay's episodes whose MAIN_DPM_FLG equals the bound value. Only
            ' PATIENT_NO is selected, so that is the only column available to fill each
            ' datPatient. The list length equals the number of flagged episodes: none gives an
            ' empty list, and two give two entries.
            db.setSQL(" SELECT " & _
                      " PATIENT_NO" & _
                      " FROM " & _
                      " LORRIRIA_CH" & _
                      " WHERE" & _
                      "     PATIENT_NO              = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO   = @HSP_HISTORY_NO" & _
                      " AND MAIN_DPM_FLG     = @MAIN_DPM_FLG", False)

            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParam("@MAIN_DPM_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", patientNo)
            db.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            db.setVal("@CH_NO", SqlDbType.BigInt)
            ' CStr(-1) yields "-1", which goes into the Int parameter, so the filter becomes
            ' MAIN_DPM_FLG = -1. That is the value Visual Basic produces when True is converted to
            ' a number.
            db.setVal("@MAIN_DPM_FLG", CStr(-1))
            aryObj = New ArrayList()
            ' aryObj is created just before this call, so the result holds only rows from this
            ' query, one datPatient per row.
            db.execQuery(GetType(datPatient), aryObj, True)

            Return aryObj

        Catch ex As Exception
            Throw

        Finally
            ' Disposes only a connection created in this method. A caller's clsDB stays open for
            ' the caller to keep using and to dispose.
            If pDb Is Nothing AndAlso db IsNot Nothing Then
                db.Dispose()
            End If
            db = Nothing
        End Try

    End Function

    '------------------------------------------------------------------------------------------
    '   機能      : 在院日数取得(入退院情報)
    '   引数      : 
    '       patientNo       :(In)患者番号
    '       hspHistoryNo    :(In)入退院番号(履歴番号)
    '       rtn             :(Out)在院日数
    '   機能説明  : 
    '   備考      : 
    '------------------------------------------------------------------------------------------
    Protected Function getHspDays(ByVal patientNo As String, ByVal hspHistoryNo As String, Optional ByVal pDb As TELREMEX.clsDB = Nothing) As Integer

        ' Adds up HSP_DAYS across the stay's department episodes in LORRIRIA_CH, counting a NULL
        ' day value as 0. Episodes whose start code maps to an MTM_HSP_CNL row with FIXED_CD2
        ' equal to the bound value are left out.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "在院日数取得(入退院情報) Start")

        Dim db As TELREMEX.clsDB = Nothing
        Dim aryObj As ArrayList = Nothing

        Try
            ' Connection handling matches getMainDpm. A supplied pDb is used and left open;
            ' otherwise a new clsDB is built from ctlConfigData and disposed in Finally.
            Dim bChked As Boolean = (pDb IsNot Nothing)

            If bChked Then
                db = pDb
            Else
                db = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            End If

            ' The LEFT JOIN keeps episodes whose START_CNL_CD has no MTM_HSP_CNL row; their
            ' FIXED_CD2 is NULL. Because NULL <> value is never true, the IS NULL branch is what
            ' keeps them in the sum. Example: three episodes with HSP_DAYS 10, NULL and 4. The
            ' third's start code has FIXED_CD2 9, and the second's code is missing from the
            ' master. The result is 10 + 0 = 10.
            db.setSQL(" SELECT" & _
                      " SUM(ISNULL(HSP_DAYS,0)) AS HspDaysSum" & _
                      " FROM" & _
                      " LORRIRIA_CH " & _
                      " LEFT JOIN MTM_HSP_CNL" & _
                      " ON      LORRIRIA_CH.START_CNL_CD     = MTM_HSP_CNL.HSP_CNL_CD" & _
                      " WHERE" & _
                      "     PATIENT_NO              = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO          = @HSP_HISTORY_NO" & _
                      " AND (" & _
                      "     MTM_HSP_CNL.FIXED_CD2  <> @FIXED_CD2" & _
                      " OR   MTM_HSP_CNL.FIXED_CD2  IS NULL)", False)
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParam("@FIXED_CD2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", patientNo)
            db.setVal("@HSP_HISTORY_NO", hspHistoryNo)
            ' The integer 9 goes into a parameter declared NVarChar, so FIXED_CD2 is compared as
            ' text. Option Strict Off allows this assignment without an explicit conversion.
            db.setVal("@FIXED_CD2", 9)
            aryObj = New ArrayList()
            db.execQuery(GetType(datHspDaysSum), aryObj, True)

            ' SUM with no GROUP BY returns one row, aliased HspDaysSum to match the datHspDaysSum
            ' property that is read here. The Else branch returning 0 covers an empty result list.
            If aryObj.Count > 0 Then
                Return CType(aryObj(0), datHspDaysSum).HspDaysSum
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw

        Finally
            If pDb Is Nothing AndAlso db IsNot Nothing Then
                db.Dispose()
            End If
            db = Nothing

            ' aryObj is cleared in Finally after the returned value has already been read from it,
            ' so clearing does not change the integer the caller receives.
            If aryObj IsNot Nothing Then
                aryObj.Clear()
            End If
            aryObj = Nothing
        End Try

    End Function

    '------------------------------------------------------------------------------------------
    '   機能      : 住所マスタから診療圏コードを取得
    '   引数      : 
    '   機能説明  : 
    '       zipCd           :(In)郵便番号
    '       rtn             :(Out)診療圏コード
    '   備考      : 
    '------------------------------------------------------------------------------------------
    Private Function getAreaCd(ByVal zipCd As String) As String

        ' Looks up a medical-area code for a postal code in MTM_ADDRESS. Unlike the two lookups
        ' above, it accepts no clsDB and always opens and disposes its own. It uses the Da family
        ' of clsDB calls and a DataTable rather than execQuery into typed objects.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "入退院連携", "住所マスタから診療圏コードを取得 Start")

        Dim rtn As String = String.Empty

        Try

            ' A Nothing or empty zipCd returns an empty string at once, without opening a
            ' connection. Missing input therefore gives the same result as a code with no match.
            If String.IsNullOrEmpty(zipCd) Then
                Return String.Empty
            End If

            ' Using disposes cmDB even when the query throws, so the connection never outlives
            ' this call.
            Using cmDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Several MTM_ADDRESS rows can share a ZIP_CD, and ORDER BY DSPORDER puts the
                ' lowest display order first. Example: rows (DSPORDER 2, AREA_CD "A") and
                ' (DSPORDER 1, AREA_CD "B") for the same code make the method return "B".
                cmDB.setSQLDa(" SELECT " & _
                              " AREA_CD" & _
                              " FROM " & _
                              " MTM_ADDRESS" & _
                              " WHERE" & _
                              " ZIP_CD  = @ZIP_CD" & _
                              " ORDER BY  DSPORDER", False)

                cmDB.setParamDa("@ZIP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                cmDB.setValDa("@ZIP_CD", zipCd)

                Using dt As New DataTable()
                    ' execQueryDa fills dt with every matching row, but only the first row is read
                    ' below.
                    cmDB.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ' DBNull.ToString returns an empty string, so a row with a NULL AREA_CD
                        ' gives the same result as no row at all.
                        rtn = dt.Rows(0).Item("AREA_CD").ToString
                    End If
                End Using
            End Using

            ' rtn still holds its starting String.Empty when dt has no rows.
            Return rtn

        Catch ex As Exception
            ' Connection and query errors reach the caller unchanged. Only empty input is answered
            ' without touching the database.
            Throw
        End Try

    End Function

End Class
