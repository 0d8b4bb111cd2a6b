' Looks up rows in the LORRIRIA_ASST1 and LORRIRIA_ASST2 tables for one patient number, hospital
' visit number and channel number, and checks whether every item flag in a LORRIRIA_ASST1 row is
' off. All three private functions follow the same steps: use the caller's clsDB if one is passed
' or open a new one from the system configuration, bind the three key values, run the query into a
' new ArrayList of datPatient objects, and dispose only a connection the function opened itself.
' Only PATIENT_NO is selected, so callers mainly use how many entries the returned list holds. Any
' database error is rethrown to the caller after cleanup.
Option Explicit On

Imports TELREMEX

Partial Public Class clsRALMEVO_BT4HSK
    Inherits clsRALMEVO_BT4

#Region "排他制御関数"

#Region "LORRIRIA_ASST1"
    ''' <summary>
    ''' LORRIRIA_ASST1の重複チェック
    ''' </summary>
    ''' <param name="patientNo">患者番号</param>
    ''' <param name="hspHistoryNo">病院来院番号</param>
    ''' <param name="chNo">チャンネル番号</param>
    ''' <param name="pDb">DB情報</param>
    ''' <returns>ArrayList</returns>
    Private Function getLORRIRIA_ASST1(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional pDb As clsDB = Nothing) As ArrayList

        ' Returns the LORRIRIA_ASST1 rows that already exist for this patient, visit and channel. An
        ' empty list means no entry yet, and more than one means duplicates.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "補足項目連携", "【補足項目】補足項目１重複取得 Start")

        ' Declared outside the Try so that the Finally block can still reach it when the
        ' connection setup or the query throws.
        Dim oDb As TELREMEX.clsDB = Nothing

        ' The result is replaced by a fresh list just before the query runs. Because every error
        ' path rethrows, a caller gets either a filled list (possibly empty) or an exception,
        ' never this Nothing.
        getLORRIRIA_ASST1 = Nothing

        Try
            ' A passed-in connection stays owned by the caller. This lets a caller run several of
            ' these lookups on one connection, and the Finally block below leaves it open.
            If pDb IsNot Nothing Then
                oDb = pDb
            Else
                ' With no connection supplied, the function opens its own from
                ' clsSysMst.ctlConfigData and must dispose of it before returning.
                oDb = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            End If

            With oDb
                .setSQL(" SELECT  PATIENT_NO " _
                    & " FROM  LORRIRIA_ASST1 " _
                    & " WHERE     " _
                    & " PATIENT_NO      = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                    & " AND CH_NO           = @CH_NO",
                    False)

                ' The parameters are declared before any value is assigned. The visit and channel
                ' numbers arrive as strings but are bound as integers, so callers should pass
                ' numeric text such as "3".
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                ' The values follow the parameter declarations above, matched by the same
                ' parameter names.
                .setVal("@PATIENT_NO", patientNo)
                .setVal("@HSP_HISTORY_NO", hspHistoryNo)
                .setVal("@CH_NO", chNo)

                ' A new list is made on every call, so entries from an earlier lookup never carry
                ' over. execQuery fills it with one datPatient per matching row.
                getLORRIRIA_ASST1 = New ArrayList
                ' Only PATIENT_NO comes back, so any other datPatient field is left at whatever
                ' the type sets by default.
                .execQuery(GetType(datPatient), getLORRIRIA_ASST1, True)

                Return getLORRIRIA_ASST1
            End With

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, and the Finally block still releases a
            ' connection this function opened.
            Throw


        Finally
            ' Disposal happens only when this call created oDb itself. Disposing a caller's pDb
            ' here would break the caller's later use of that connection.
            If pDb Is Nothing AndAlso Not oDb Is Nothing Then
                oDb.Dispose()
            End If
            ' Clears the local reference on every exit path, whether the connection was borrowed
            ' or owned.
            oDb = Nothing

        End Try

    End Function
#End Region

#Region "LORRIRIA_ASST2"
    ''' <summary>
    ''' LORRIRIA_ASST2の重複チェック
    ''' </summary>
    ''' <param name="patientNo">患者番号</param>
    ''' <param name="hspHistoryNo">病院来院番号</param>
    ''' <param name="chNo">チャンネル番号</param>
    ''' <param name="pDb">DB情報</param>
    ''' <returns>ArrayList</returns>
    Private Function getLORRIRIA_ASST2(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional pDb As clsDB = Nothing) As ArrayList

        ' Same lookup as getLORRIRIA_ASST1, run against LORRIRIA_ASST2. Keep the two WHERE clauses in step
        ' so both tables are checked on the same keys.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "補足項目連携", "【補足項目】補足項目２重複取得 Start")

        ' Kept outside the Try for the same reason as in getLORRIRIA_ASST1: the Finally block
        ' needs it.
        Dim oDb As TELREMEX.clsDB = Nothing

        ' As in getLORRIRIA_ASST1, callers get either a list or an exception, never this Nothing.
        getLORRIRIA_ASST2 = Nothing

        Try
            ' A caller-supplied connection is used as is and stays the caller's to close.
            If pDb IsNot Nothing Then
                oDb = pDb
            Else
                ' The function opens its own connection from the system configuration when none is
                ' given, and disposes of it in Finally.
                oDb = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            End If

            With oDb
                .setSQL(" SELECT  PATIENT_NO " _
                    & " FROM  LORRIRIA_ASST2 " _
                    & " WHERE     " _
                    & " PATIENT_NO      = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                    & " AND CH_NO           = @CH_NO",
                    False)
                ' The parameter names and types must match getLORRIRIA_ASST1's, so the same string
                ' arguments work against both tables.
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                .setVal("@PATIENT_NO", patientNo)
                .setVal("@HSP_HISTORY_NO", hspHistoryNo)
                .setVal("@CH_NO", chNo)

                ' The list starts empty, so a count of 0 means no LORRIRIA_ASST2 row exists for
                ' these keys.
                getLORRIRIA_ASST2 = New ArrayList
                .execQuery(GetType(datPatient), getLORRIRIA_ASST2, True)

                Return getLORRIRIA_ASST2
            End With

        Catch ex As Exception
            ' The exception is rethrown unchanged after the Finally block runs.
            Throw


        Finally
            ' Only a connection opened in this call is disposed. A borrowed pDb is left open.
            If pDb Is Nothing AndAlso Not oDb Is Nothing Then
                oDb.Dispose()
            End If
            oDb = Nothing

        End Try

    End Function
#End Region

#Region "LORRIRIA_ASST1_すべてOFFかどうか"
    ''' <summary>
    ''' LORRIRIA_ASST1報告の情報がすべてOFFかチェック
    ''' </summary>
    ''' <param name="patientNo">患者番号</param>
    ''' <param name="hspHistoryNo">病院来院番号</param>
    ''' <param name="chNo">チャンネル番号</param>
    ''' <param name="pDb">DB情報</param>
    ''' <returns>ArrayList</returns>
    Private Function getLORRIRIA_ASST1ASSTOFF(ByVal patientNo As String, ByVal hspHistoryNo As String, ByVal chNo As String, Optional pDb As clsDB = Nothing) As ArrayList

        ' Returns the LORRIRIA_ASST1 rows for these keys in which none of the item columns
        ' ASST_ITM001 to ASST_ITM132 is on. An empty result means either there is no row at all or
        ' at least one item is on. A caller must compare it with getLORRIRIA_ASST1 to tell the two
        ' cases apart.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "補足項目連携", "【補足項目】補足項目１情報すべてOFFを取得 Start")

        ' Declared outside the Try for the Finally cleanup, as in the two lookups above.
        Dim oDb As TELREMEX.clsDB = Nothing

        ' As above, a caller sees a list or an exception, never this Nothing.
        getLORRIRIA_ASST1ASSTOFF = Nothing

        Try
            ' Reuses the caller's connection when one is given, without taking ownership of it.
            If pDb IsNot Nothing Then
                oDb = pDb
            Else
                ' Opens a private connection only when the caller passes none.
                oDb = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            End If

            With oDb
                ' Adding an item column to LORRIRIA_ASST1 needs a matching ISNULL line here. Otherwise
                ' rows where only the new item is on would still be reported as all off.
                .setSQL(" SELECT  PATIENT_NO " _
                    & "FROM  LORRIRIA_ASST1 " _
                    & " WHERE     " _
                    & " PATIENT_NO      = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                    & " AND CH_NO           = @CH_NO" _
                    & " AND ISNULL(ASST_ITM001,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM002,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM003,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM004,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM005,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM006,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM007,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM008,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM009,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM010,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM011,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM012,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM013,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM014,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM015,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM016,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM017,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM018,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM019,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM020,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM021,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM022,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM023,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM024,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM025,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM026,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM027,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM028,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM029,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM030,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM031,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM032,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM033,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM034,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM035,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM036,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM037,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM038,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM039,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM040,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM041,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM042,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM043,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM044,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM045,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM046,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM047,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM048,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM049,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM050,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM051,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM052,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM053,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM054,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM055,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM056,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM057,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM058,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM059,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM060,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM061,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM062,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM063,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM064,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM065,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM066,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM067,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM068,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM069,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM070,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM071,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM072,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM073,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM074,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM075,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM076,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM077,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM078,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM079,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM080,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM081,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM082,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM083,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM084,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM085,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM086,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM087,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM088,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM089,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM090,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM091,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM092,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM093,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM094,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM095,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM096,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM097,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM098,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM099,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM100,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM101,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM102,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM103,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM104,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM105,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM106,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM107,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM108,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM109,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM110,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM111,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM112,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM113,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM114,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM115,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM116,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM117,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM118,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM119,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM120,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM121,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM122,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM123,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM124,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM125,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM126,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM127,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM128,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM129,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM130,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM131,@OFF) <> @ON" _
                    & " AND ISNULL(ASST_ITM132,@OFF) <> @ON",
                    False)
                ' The first three parameters are the same keys as in the duplicate lookups. @ON
                ' and @OFF are the two flag values every ISNULL comparison in the SQL uses.
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                ' Both flag parameters are integers, so the item columns are compared as integer
                ' flags.
                .setParam("@ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@OFF", TELREMEX.clsDB.Enum_dbType.dbInt)

                .setVal("@PATIENT_NO", patientNo)
                .setVal("@HSP_HISTORY_NO", hspHistoryNo)
                .setVal("@CH_NO", chNo)
                ' ON is -1 and OFF is 0. ISNULL turns a NULL item into OFF, so an unset item
                ' counts as off. Example: if every item is 0 or NULL, the row is returned. If
                ' ASST_ITM005 is -1, that condition fails and the row is left out. Any value other
                ' than -1, such as 1, also passes the <> @ON test.
                .setVal("@ON", -1)
                ' OFF only needs to be a value other than -1. It replaces NULLs so they pass the
                ' <> @ON test instead of making that comparison unknown, which would drop the row.
                .setVal("@OFF", 0)

                ' A new, empty list for each call, filled by execQuery with one datPatient per row
                ' whose items are all off.
                getLORRIRIA_ASST1ASSTOFF = New ArrayList
                ' As in the other lookups, only PATIENT_NO is read into each datPatient, so
                ' callers rely on the list's count.
                .execQuery(GetType(datPatient), getLORRIRIA_ASST1ASSTOFF, True)

                ' Returns from inside the Try. The Finally block still runs and releases a
                ' connection this call opened.
                Return getLORRIRIA_ASST1ASSTOFF
            End With

        Catch ex As Exception
            ' The error is rethrown with its stack trace, after the Finally cleanup.
            Throw


        Finally
            ' Disposes only a self-opened connection, so a caller's pDb stays usable for its next
            ' lookup.
            If pDb Is Nothing AndAlso Not oDb Is Nothing Then
                oDb.Dispose()
            End If
            ' Drops the local reference in every case, whether the connection was borrowed or
            ' owned.
            oDb = Nothing

        End Try

    End Function
#End Region


#End Region

End Class
