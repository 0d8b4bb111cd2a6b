' Reads, deletes and inserts rows of the LORRIRIA_EMERGENCY table through clsDB, addressing them
' by patient number, admission history number, department number and serial number. Each public
' read is written twice: a wrapper opens a clsDB from clsSysMst.ctlConfigData inside Using and
' hands it to the overload that takes a clsDB, which builds the SQL, declares and sets its
' parameters, and runs it. Every read that does not return a DataTable first passes its keys
' through a chkParam overload. Those overloads build on one another, each adding one test to the
' one before it. Inserts accept either a record or a DataRow, and a DataRow is turned into a
' record by reflection before the same insert code runs. The caller must supply the clsDB for
' deletes and inserts, so those statements run on a connection the caller opens and closes.
Imports System.Reflection
Imports TELREMEX

''' <summary>
''' Data access for LORRIRIA_EMERGENCY, keyed by patient number, admission history number, department
''' number and serial number. Read methods come in pairs: one opens its own clsDB and the other uses
''' the caller's. Delete and insert methods accept only a caller-supplied clsDB.
''' </summary>
Public NotInheritable Class clsLORRIRIA_EMERGENCY
    Implements IDisposable

    ''' <summary>
    ''' 解放処理
    ''' </summary>
    Protected disposed As Boolean

    ''' <summary>
    ''' Sets the disposed flag. A repeat call finds the flag already True and skips the inner
    ''' checks, so calling Dispose more than once changes nothing further.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' Public IDisposable entry point, which lets callers wrap an instance in Using. It runs the
    ''' flag-setting overload with disposing True, then tells the runtime not to queue this object
    ''' for finalization.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        System.GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        ' Each new instance starts undisposed.
        disposed = False
    End Sub

    ''' <summary>
    ''' キー検証
    ''' </summary>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean
        ' True only when the patient number has at least one non-space character, so Nothing, ""
        ' and "   " all fail. The Try/Catch rethrows unchanged, so the caller sees exactly the
        ' exception that was raised, as in every Try/Catch of this class.
        Try
            Return Not String.IsNullOrWhiteSpace(pPatientNo)
        Catch ex As Exception
            Throw
        End Try
    End Function
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer) As Boolean
        Try
            ' Builds on the one-key check: the history number must also be 1 or more, so 0 and
            ' negative numbers fail. AndAlso stops at the first failing test, so a blank patient
            ' number never reaches the number comparison.
            Return chkParam(pPatientNo) AndAlso _
                   pHspHistoryNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As Boolean
        Try
            ' Adds the department number to the two-key test. Example: ("P1", 3, 0) fails on the
            ' department number alone, while ("P1", 3, 2) passes.
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso _
                   pChNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pEmergencySerialNo As Integer) As Boolean
        Try
            ' Adds the serial number to the three-key test. Example: ("P1", 3, 2, 0) fails and
            ' ("P1", 3, 2, 1) passes. Single-record reads and the single-record delete use this
            ' form.
            Return chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso _
                   pEmergencySerialNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pEnteringDt As Date, _
                              ByVal pLeavingDt As Date, _
                              ByVal pSevereCd As String) As Boolean
        Try
            ' Used only by isExistKeyFromWard. Besides the three keys, it requires both dates to
            ' differ from Date.MinValue, the value of an unset Date, and a severity code that is
            ' neither Nothing nor empty. Unlike the patient number, a severity code made only of
            ' spaces passes, because IsNullOrEmpty does not trim.
            Return chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso _
                   Not pEnteringDt.Equals(Date.MinValue) AndAlso _
                   Not pLeavingDt.Equals(Date.MinValue) AndAlso _
                   Not String.IsNullOrEmpty(pSevereCd)
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 救命救急情報１データ取得
    ''' </summary>
    Private Function getEmergencyRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_EMERGENCY_OneRec
        ' Writes a debug-level entry through clsSysMst.logEx, giving the assembly, class and
        ' method names so the entry can be traced to this conversion.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", "救命救急情報アクセスクラス", "DataRow より救命救急情報クラスを作成 Start")
        Dim ret As datLORRIRIA_EMERGENCY_OneRec = Nothing
        Dim tp As Type = Nothing
        Dim fArr() As FieldInfo = Nothing
        Dim v As Object = Nothing
        Dim bHaveVal As Boolean = False

        Try
            ' A missing row, or a row whose table has no columns, yields Nothing rather than an
            ' empty record. A caller therefore gets the same answer here as for a row that carries
            ' no values.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then
                Return Nothing
            End If
            ret = New datLORRIRIA_EMERGENCY_OneRec()
            tp = ret.GetType()
            ' Only public instance fields declared on datLORRIRIA_EMERGENCY_OneRec itself are filled.
            ' Properties and inherited fields are not touched.
            fArr = tp.GetFields(BindingFlags.DeclaredOnly Or _
                                BindingFlags.Public Or _
                                BindingFlags.Instance Or _
                                BindingFlags.GetField)
            ' Walks the record's fields and copies each field whose name matches a column of the
            ' row's table. DataColumnCollection.Contains compares names without regard to case, so
            ' a column named patient_no still fills PATIENT_NO. Columns with no matching field are
            ' ignored.
            For Each fi As FieldInfo In fArr
                If Not pRow.Table.Columns.Contains(fi.Name) Then
                    Continue For
                Else
                    ' Reads by column name, so the column order in the row's table does not
                    ' matter.
                    v = pRow.Item(fi.Name)
                    ' DBNull values are skipped, so such a field keeps whatever value a freshly
                    ' constructed record gives it.
                    If v IsNot Nothing AndAlso Not v Is DBNull.Value Then
                        ' SetField stores v on the new record as read from the row, with no
                        ' conversion written here. A column whose value type the field cannot take
                        ' raises an exception, which passes out through the Catch.
                        tp.InvokeMember(fi.Name, _
                                        BindingFlags.DeclaredOnly _
                                        Or BindingFlags.Public _
                                        Or BindingFlags.Instance _
                                        Or BindingFlags.SetField, _
                                        Nothing, _
                                        ret, _
                                        New Object() {v})
                        ' Notes that at least one field received a real value. This flag alone
                        ' decides between returning the record and returning Nothing.
                        bHaveVal = True
                    End If
                End If
            Next

            ' A row whose matching columns are all DBNull, or that shares no column name with the
            ' record, returns Nothing. Example: columns PATIENT_NO = "P1" and CH_NO = DBNull fill
            ' PATIENT_NO and return the record. If both are DBNull, the result is Nothing, which
            ' execInsEmergencyOneRec then treats as nothing to insert.
            If bHaveVal Then
                Return ret
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        Finally
            ' Clearing these locals does not touch the record already handed back through ret.
            tp = Nothing
            fArr = Nothing
            v = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 救命救急情報抽出（複数返却Ｈスペース：１科、検索（PatientNo,HspHistoryNo,ChNo）＞）
    ''' </summary>
    Public Function getEmergencyCh(ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As ArrayList

        Try
            ' Opens a clsDB from the shared configuration for this call only. Using disposes it
            ' when the Return leaves the block, and also when the query throws, so no connection
            ' outlives the call.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getEmergencyCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 救命救急情報抽出（複数返却Ｈスペース：１科、検索（PatientNo,HspHistoryNo,ChNo）＞）
    ''' </summary>
    Public Function getEmergencyCh(ByVal db As clsDB, _
                                   ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As ArrayList

        ' recs is created before the key check, but a failing key returns Nothing instead of this
        ' empty list.
        Dim recs As ArrayList = Nothing
        Dim rcnt As Long = 0

        Try
            recs = New ArrayList()

            ' A failing key returns Nothing, not an empty list, so callers must test for Nothing
            ' before enumerating. A valid key that matches no rows returns the empty list created
            ' above.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                Return Nothing
            End If

            ' Selects every column of the table for one department of one admission, ordered by
            ' serial number, so recs(0) holds the lowest serial.
            db.setSQL(" SELECT" & _
                      "      PATIENT_NO" & _
                      "    , HSP_HISTORY_NO" & _
                      "    , CH_NO" & _
                      "    , EMERGENCY_SERIAL_NO" & _
                      "    , IN_METHOD_CD" & _
                      "    , OUT_METHOD_CD" & _
                      "    , ENTERING_DT" & _
                      "    , ENTERING_TIME" & _
                      "    , LEAVING_DT" & _
                      "    , LEAVING_TIME" & _
                      "    , ENTERING_AGE" & _
                      "    , ENTERING_MONTH_AGE" & _
                      "    , ENTERING_DAY_AGE" & _
                      "    , LEAVING_AGE" & _
                      "    , LEAVING_MONTH_AGE" & _
                      "    , LEAVING_DAY_AGE" & _
                      "    , IN_ROOM_DAYS" & _
                      "    , SEVERE_CD" & _
                      "    , MED_REQUIRED_TIME" & _
                      "    , LASTUPDUSER_CD" & _
                      "    , LASTUPD_DT" & _
                      " FROM" & _
                      "    LORRIRIA_EMERGENCY" & _
                      " WHERE" & _
                      "        PATIENT_NO = @PATIENT_NO" & _
                      "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      "    AND CH_NO = @CH_NO" & _
                      " ORDER BY" & _
                      "    EMERGENCY_SERIAL_NO", False)

            ' Each parameter is declared with its type before its value is set. The same order,
            ' setParam first and then setVal, is kept for every statement in this class.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' execQuery fills recs with one datLORRIRIA_EMERGENCY_OneRec per row. The row count is
            ' kept in rcnt, but the list itself is the result.
            rcnt = db.execQuery(GetType(datLORRIRIA_EMERGENCY_OneRec), recs, True)
        Catch ex As Exception
            Throw
        End Try

        Return recs
    End Function

    ''' <summary>
    ''' 救命救急情報抽出 DataTable返却（複数：１科、検索（PatientNo,HspHistoryNo,ChNo）＞）
    ''' </summary>
    Public Function getEmergencyChDa(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As DataTable
        Try
            ' Same one-call clsDB pattern as the other wrappers: the connection exists only while
            ' the inner overload runs.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getEmergencyChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the same columns and order as getEmergencyCh, but as a DataTable built with the Da
    ''' family of clsDB calls. No chkParam runs here, so the key values reach the query exactly as
    ''' given, including a blank patient number or a zero key.
    ''' </summary>
    Public Function getEmergencyChDa(ByVal db As clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As DataTable

        Dim da As DataTable = Nothing

        Try
            ' The table is created before the query so that execQueryDa has somewhere to load
            ' rows. A query with no matches leaves the caller holding this table.
            da = New DataTable

            db.setSQLDa(" SELECT" & _
                        "      PATIENT_NO" & _
                        "    , HSP_HISTORY_NO" & _
                        "    , CH_NO" & _
                        "    , EMERGENCY_SERIAL_NO" & _
                        "    , IN_METHOD_CD" & _
                        "    , OUT_METHOD_CD" & _
                        "    , ENTERING_DT" & _
                        "    , ENTERING_TIME" & _
                        "    , LEAVING_DT" & _
                        "    , LEAVING_TIME" & _
                        "    , ENTERING_AGE" & _
                        "    , ENTERING_MONTH_AGE" & _
                        "    , ENTERING_DAY_AGE" & _
                        "    , LEAVING_AGE" & _
                        "    , LEAVING_MONTH_AGE" & _
                        "    , LEAVING_DAY_AGE" & _
                        "    , IN_ROOM_DAYS" & _
                        "    , SEVERE_CD" & _
                        "    , MED_REQUIRED_TIME" & _
                        "    , LASTUPDUSER_CD" & _
                        "    , LASTUPD_DT" & _
                        " FROM" & _
                        "    LORRIRIA_EMERGENCY" & _
                        " WHERE" & _
                        "        PATIENT_NO = @PATIENT_NO" & _
                        "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        "    AND CH_NO = @CH_NO" & _
                        " ORDER BY" & _
                        "    EMERGENCY_SERIAL_NO", False)

            ' The Da statement has its own setParamDa and setValDa calls, used in the same
            ' declare-then-value order as the ArrayList form.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            ' execQueryDa loads the result into the DataTable created above, and that table is
            ' what the method returns.
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function

    ''' <summary>
    ''' 救命救急情報抽出（１データ返却：検索（PatientNo,HspHistoryNo,ChNo,EmergencySerialNo）＞）
    ''' </summary>
    Public Function getEmergencyOneRec(ByVal pPatientNo As String, _
                                            ByVal pHspHistoryNo As Integer, _
                                            ByVal pChNo As Integer, _
                                            ByVal pEmergencySerialNo As Integer) As datLORRIRIA_EMERGENCY_OneRec

        Try
            ' Opens and disposes its own clsDB around the single-record read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getEmergencyOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pEmergencySerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 救命救急情報抽出（１データ返却：検索（PatientNo,HspHistoryNo,ChNo,EmergencySerialNo）＞）
    ''' </summary>
    Public Function getEmergencyOneRec(ByVal db As clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pEmergencySerialNo As Integer) As datLORRIRIA_EMERGENCY_OneRec

        ' ret starts as Nothing and is set only when a row comes back, so Nothing means either a
        ' failing key or no matching row.
        Dim ret As datLORRIRIA_EMERGENCY_OneRec = Nothing
        Dim recs As ArrayList = Nothing
        Dim rcnt As Long = 0

        Try
            recs = New ArrayList()

            ' All four keys must pass. Example: a serial number of 0 returns Nothing without
            ' touching the database.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pEmergencySerialNo) Then
                Return Nothing
            End If

            ' Matches all four key columns. Without an ORDER BY, the row order is left to the
            ' database, which matters only if more than one row matches.
            db.setSQL(" SELECT" & _
                      "      PATIENT_NO" & _
                      "    , HSP_HISTORY_NO" & _
                      "    , CH_NO" & _
                      "    , EMERGENCY_SERIAL_NO" & _
                      "    , IN_METHOD_CD" & _
                      "    , OUT_METHOD_CD" & _
                      "    , ENTERING_DT" & _
                      "    , ENTERING_TIME" & _
                      "    , LEAVING_DT" & _
                      "    , LEAVING_TIME" & _
                      "    , ENTERING_AGE" & _
                      "    , ENTERING_MONTH_AGE" & _
                      "    , ENTERING_DAY_AGE" & _
                      "    , LEAVING_AGE" & _
                      "    , LEAVING_MONTH_AGE" & _
                      "    , LEAVING_DAY_AGE" & _
                      "    , IN_ROOM_DAYS" & _
                      "    , SEVERE_CD" & _
                      "    , MED_REQUIRED_TIME" & _
                      "    , LASTUPDUSER_CD" & _
                      "    , LASTUPD_DT" & _
                      " FROM" & _
                      "    LORRIRIA_EMERGENCY" & _
                      " WHERE" & _
                      "        PATIENT_NO = @PATIENT_NO" & _
                      "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      "    AND CH_NO = @CH_NO" & _
                      "    AND EMERGENCY_SERIAL_NO = @EMERGENCY_SERIAL_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@EMERGENCY_SERIAL_NO", pEmergencySerialNo, False)

            ' The row is read into datLORRIRIA_EMERGENCY_OneRec through the same execQuery path as
            ' the list form.
            rcnt = db.execQuery(GetType(datLORRIRIA_EMERGENCY_OneRec), recs, True)

            ' If no row comes back, ret stays Nothing. If several come back, only the first is
            ' used and the rest are dropped.
            If rcnt > 0 Then
                ret = CType(recs(0), datLORRIRIA_EMERGENCY_OneRec)
            Else
                ret = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Dropping the list reference leaves the chosen record in ret untouched.
            recs = Nothing
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' 救命救急情報抽出（DataTable返却：検索（PatientNo,HspHistoryNo,ChNo,EmergencySerialNo）＞）
    ''' </summary>
    Public Function getEmergencyOneRecDa(ByVal pPatientNo As String, _
                                              ByVal pHspHistoryNo As Integer, _
                                              ByVal pChNo As Integer, _
                                              ByVal pEmergencySerialNo As Integer) As DataTable
        Try
            ' Opens and disposes its own clsDB around the single-record DataTable read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getEmergencyOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pEmergencySerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 救命救急情報抽出（DataTable返却：検索（PatientNo,HspHistoryNo,ChNo,EmergencySerialNo）＞）
    ''' </summary>
    Public Function getEmergencyOneRecDa(ByVal db As clsDB, _
                                         ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer, _
                                         ByVal pEmergencySerialNo As Integer) As DataTable

        ' Four-key counterpart of getEmergencyChDa. It runs the same statement as
        ' getEmergencyOneRec but returns the DataTable, which may hold several rows. It skips
        ' chkParam, so even invalid keys are sent to the query.
        Dim da As DataTable = Nothing
        Try
            da = New DataTable

            db.setSQLDa(" SELECT" & _
                        "      PATIENT_NO" & _
                        "    , HSP_HISTORY_NO" & _
                        "    , CH_NO" & _
                        "    , EMERGENCY_SERIAL_NO" & _
                        "    , IN_METHOD_CD" & _
                        "    , OUT_METHOD_CD" & _
                        "    , ENTERING_DT" & _
                        "    , ENTERING_TIME" & _
                        "    , LEAVING_DT" & _
                        "    , LEAVING_TIME" & _
                        "    , ENTERING_AGE" & _
                        "    , ENTERING_MONTH_AGE" & _
                        "    , ENTERING_DAY_AGE" & _
                        "    , LEAVING_AGE" & _
                        "    , LEAVING_MONTH_AGE" & _
                        "    , LEAVING_DAY_AGE" & _
                        "    , IN_ROOM_DAYS" & _
                        "    , SEVERE_CD" & _
                        "    , MED_REQUIRED_TIME" & _
                        "    , LASTUPDUSER_CD" & _
                        "    , LASTUPD_DT" & _
                        " FROM" & _
                        "    LORRIRIA_EMERGENCY" & _
                        " WHERE" & _
                        "        PATIENT_NO = @PATIENT_NO" & _
                        "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        "    AND CH_NO = @CH_NO" & _
                        "    AND EMERGENCY_SERIAL_NO = @EMERGENCY_SERIAL_NO", False)

            ' Declares the four key parameters for the Da statement, in the same order and types
            ' as the ArrayList form.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@EMERGENCY_SERIAL_NO", pEmergencySerialNo, False)

            ' Loads every returned row into da. Unlike the record form, nothing here reduces the
            ' result to its first row.
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function

    ''' <summary>
    ''' 救命救急＋付加情報抽出 Array返却（複数：１科、検索（PatientNo,HspHistoryNo,ChNo）＞）
    ''' </summary>
    Public Function getEmergencyPlusCh(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As ArrayList

        Try
            ' Opens and disposes its own clsDB around the joined department read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getEmergencyPlusCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Same keys, filter and ordering as getEmergencyCh, plus display names joined from the
    ''' in-method, out-method and severity masters. The rows are typed as
    ''' datLORRIRIA_EMERGENCY_PLUS_OneRec rather than the plain record.
    ''' </summary>
    Public Function getEmergencyPlusCh(ByVal db As clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As ArrayList

        Dim recs As ArrayList = Nothing
        Dim rcnt As Long = 0

        Try
            recs = New ArrayList()

            ' A failing key returns Nothing, matching getEmergencyCh, so both list reads need the
            ' same Nothing check from callers.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                Return Nothing
            End If

            ' LEFT OUTER JOIN keeps each emergency row even when its in-method, out-method or
            ' severity code has no master entry, in which case the joined name columns come back
            ' null. The severity master is joined on SEVERE_DIV_CD, a column name that differs
            ' from SEVERE_CD in the emergency table.
            db.setSQL(" SELECT" & _
                      "      A.PATIENT_NO" & _
                      "    , A.HSP_HISTORY_NO" & _
                      "    , A.CH_NO" & _
                      "    , A.EMERGENCY_SERIAL_NO" & _
                      "    , A.IN_METHOD_CD" & _
                      "    , A.OUT_METHOD_CD" & _
                      "    , A.ENTERING_DT" & _
                      "    , A.ENTERING_TIME" & _
                      "    , A.LEAVING_DT" & _
                      "    , A.LEAVING_TIME" & _
                      "    , A.ENTERING_AGE" & _
                      "    , A.ENTERING_MONTH_AGE" & _
                      "    , A.ENTERING_DAY_AGE" & _
                      "    , A.LEAVING_AGE" & _
                      "    , A.LEAVING_MONTH_AGE" & _
                      "    , A.LEAVING_DAY_AGE" & _
                      "    , A.IN_ROOM_DAYS" & _
                      "    , A.SEVERE_CD" & _
                      "    , A.MED_REQUIRED_TIME" & _
                      "    , A.LASTUPDUSER_CD" & _
                      "    , A.LASTUPD_DT" & _
                      "    , B.IN_METHOD_NM" & _
                      "    , B.IN_METHOD_RNM" & _
                      "    , C.OUT_METHOD_NM" & _
                      "    , C.OUT_METHOD_RNM" & _
                      "    , D.SEVERE_DIV_NM" & _
                      " FROM" & _
                      "    LORRIRIA_EMERGENCY as A" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_IN_METHOD as B ON A.IN_METHOD_CD = B.IN_METHOD_CD" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_OUT_METHOD as C ON A.OUT_METHOD_CD = C.OUT_METHOD_CD" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_SEVERE_DIV as D ON A.SEVERE_CD = D.SEVERE_DIV_CD" & _
                      " WHERE" & _
                      "        A.PATIENT_NO = @PATIENT_NO" & _
                      "    AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      "    AND A.CH_NO = @CH_NO" & _
                      " ORDER BY" & _
                      "    A.EMERGENCY_SERIAL_NO", False)

            ' Key parameters are declared without the A. prefix, because the alias appears only in
            ' the SQL text and not in the parameter names.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' Rows are read into datLORRIRIA_EMERGENCY_PLUS_OneRec, which also receives the joined name
            ' columns.
            rcnt = db.execQuery(GetType(datLORRIRIA_EMERGENCY_PLUS_OneRec), recs, True)
        Catch ex As Exception
            Throw
        End Try

        Return recs
    End Function

    ''' <summary>
    ''' 救命救急情報＋付加情報抽出 DataTable返却（複数：１科、検索（PatientNo,HspHistoryNo,ChNo）＞）
    ''' </summary>
    Public Function getEmergencyPlusChDa( _
                                          ByVal pPatientNo As String, _
                                          ByVal pHspHistoryNo As Integer, _
                                          ByVal pChNo As Integer) As DataTable

        Try
            ' Opens and disposes its own clsDB around the joined DataTable read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getEmergencyPlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' DataTable form of getEmergencyPlusCh: the same joins and ordering, loaded through
    ''' execQueryDa. No chkParam runs, so the caller's key values go straight to the query.
    ''' </summary>
    Public Function getEmergencyPlusChDa(ByVal db As clsDB, _
                                         ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer) As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable

            ' The joined name columns appear as extra DataTable columns after the twenty emergency
            ' columns, with the master column names as headers.
            db.setSQLDa(" SELECT" & _
                      "      A.PATIENT_NO" & _
                      "    , A.HSP_HISTORY_NO" & _
                      "    , A.CH_NO" & _
                      "    , A.EMERGENCY_SERIAL_NO" & _
                      "    , A.IN_METHOD_CD" & _
                      "    , A.OUT_METHOD_CD" & _
                      "    , A.ENTERING_DT" & _
                      "    , A.ENTERING_TIME" & _
                      "    , A.LEAVING_DT" & _
                      "    , A.LEAVING_TIME" & _
                      "    , A.ENTERING_AGE" & _
                      "    , A.ENTERING_MONTH_AGE" & _
                      "    , A.ENTERING_DAY_AGE" & _
                      "    , A.LEAVING_AGE" & _
                      "    , A.LEAVING_MONTH_AGE" & _
                      "    , A.LEAVING_DAY_AGE" & _
                      "    , A.IN_ROOM_DAYS" & _
                      "    , A.SEVERE_CD" & _
                      "    , A.MED_REQUIRED_TIME" & _
                      "    , A.LASTUPDUSER_CD" & _
                      "    , A.LASTUPD_DT" & _
                      "    , B.IN_METHOD_NM" & _
                      "    , B.IN_METHOD_RNM" & _
                      "    , C.OUT_METHOD_NM" & _
                      "    , C.OUT_METHOD_RNM" & _
                      "    , D.SEVERE_DIV_NM" & _
                      " FROM" & _
                      "    LORRIRIA_EMERGENCY as A" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_IN_METHOD as B ON A.IN_METHOD_CD = B.IN_METHOD_CD" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_OUT_METHOD as C ON A.OUT_METHOD_CD = C.OUT_METHOD_CD" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_SEVERE_DIV as D ON A.SEVERE_CD = D.SEVERE_DIV_CD" & _
                      " WHERE" & _
                      "        A.PATIENT_NO = @PATIENT_NO" & _
                      "    AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      "    AND A.CH_NO = @CH_NO" & _
                      " ORDER BY" & _
                      "    A.EMERGENCY_SERIAL_NO", False)

            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            ' Fills da with the joined rows. An emergency row whose codes have no master entry
            ' still appears, with DBNull in its name columns.
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function

    ''' <summary>
    ''' 救命救急＋付加情報抽出（１データ、検索（PatientNo,HspHistoryNo,ChNo,EmergencySerialNo）＞）
    ''' </summary>
    Public Function getEmergencyPlusOneRec(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer, _
                                     ByVal pEmergencySerialNo As Integer) As datLORRIRIA_EMERGENCY_PLUS_OneRec

        Try
            ' Opens and disposes its own clsDB around the joined single-record read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getEmergencyPlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pEmergencySerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Four-key joined read that returns one datLORRIRIA_EMERGENCY_PLUS_OneRec, or Nothing for a
    ''' failing key or no match.
    ''' </summary>
    Public Function getEmergencyPlusOneRec(ByVal db As clsDB, _
                                           ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer, _
                                         ByVal pEmergencySerialNo As Integer) As datLORRIRIA_EMERGENCY_PLUS_OneRec

        Dim ret As datLORRIRIA_EMERGENCY_PLUS_OneRec = Nothing
        Dim recs As ArrayList = Nothing
        Dim rcnt As Long = 0

        Try
            recs = New ArrayList()

            ' All four keys must pass. An invalid key gives Nothing, the same answer as a missing
            ' row.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pEmergencySerialNo) Then
                Return Nothing
            End If

            ' Same joins as getEmergencyPlusCh, narrowed to one serial number. The joins cannot
            ' add rows unless a master table holds duplicate codes.
            db.setSQL(" SELECT" & _
                      "      A.PATIENT_NO" & _
                      "    , A.HSP_HISTORY_NO" & _
                      "    , A.CH_NO" & _
                      "    , A.EMERGENCY_SERIAL_NO" & _
                      "    , A.IN_METHOD_CD" & _
                      "    , A.OUT_METHOD_CD" & _
                      "    , A.ENTERING_DT" & _
                      "    , A.ENTERING_TIME" & _
                      "    , A.LEAVING_DT" & _
                      "    , A.LEAVING_TIME" & _
                      "    , A.ENTERING_AGE" & _
                      "    , A.ENTERING_MONTH_AGE" & _
                      "    , A.ENTERING_DAY_AGE" & _
                      "    , A.LEAVING_AGE" & _
                      "    , A.LEAVING_MONTH_AGE" & _
                      "    , A.LEAVING_DAY_AGE" & _
                      "    , A.IN_ROOM_DAYS" & _
                      "    , A.SEVERE_CD" & _
                      "    , A.MED_REQUIRED_TIME" & _
                      "    , A.LASTUPDUSER_CD" & _
                      "    , A.LASTUPD_DT" & _
                      "    , B.IN_METHOD_NM" & _
                      "    , B.IN_METHOD_RNM" & _
                      "    , C.OUT_METHOD_NM" & _
                      "    , C.OUT_METHOD_RNM" & _
                      "    , D.SEVERE_DIV_NM" & _
                      " FROM" & _
                      "    LORRIRIA_EMERGENCY as A" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_IN_METHOD as B ON A.IN_METHOD_CD = B.IN_METHOD_CD" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_OUT_METHOD as C ON A.OUT_METHOD_CD = C.OUT_METHOD_CD" & _
                      "    LEFT OUTER JOIN MTM_EMERGENCY_SEVERE_DIV as D ON A.SEVERE_CD = D.SEVERE_DIV_CD" & _
                      " WHERE" & _
                      "        A.PATIENT_NO = @PATIENT_NO" & _
                      "    AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      "    AND A.CH_NO = @CH_NO" & _
                      "    AND A.EMERGENCY_SERIAL_NO = @EMERGENCY_SERIAL_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@EMERGENCY_SERIAL_NO", pEmergencySerialNo, False)

            rcnt = db.execQuery(GetType(datLORRIRIA_EMERGENCY_PLUS_OneRec), recs, True)

            ' Only the first returned row is used. With no row, ret stays Nothing.
            If rcnt > 0 Then
                ret = CType(recs(0), datLORRIRIA_EMERGENCY_PLUS_OneRec)
            Else
                ret = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            recs = Nothing
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' 救命救急＋付加情報抽出 DataTable返却（１データ、検索（PatientNo,HspHistoryNo,ChNo,EmergencySerialNo）＞）
    ''' </summary>
    Public Function getEmergencyPlusOneRecDa(ByVal pPatientNo As String, _
                                             ByVal pHspHistoryNo As Integer, _
                                             ByVal pChNo As Integer, _
                                             ByVal pEmergencySerialNo As Integer) As DataTable
        Try
            ' Opens and disposes its own clsDB around the joined single-record DataTable read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                Return getEmergencyPlusOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pEmergencySerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' DataTable counterpart of getEmergencyPlusOneRec. It returns every row the four-key joined
    ''' query yields and runs no key check first.
    ''' </summary>
    Public Function getEmergencyPlusOneRecDa(ByVal db As clsDB, _
                                             ByVal pPatientNo As String, _
                                             ByVal pHspHistoryNo As Integer, _
                                             ByVal pChNo As Integer, _
                                             ByVal pEmergencySerialNo As Integer) As DataTable

        Dim da As DataTable = Nothing

        Try
            da = New DataTable()

            ' Same joined SELECT as getEmergencyPlusOneRec, run through the Da calls so that the
            ' result lands in a DataTable.
            db.setSQLDa(" SELECT" & _
                        "      A.PATIENT_NO" & _
                        "    , A.HSP_HISTORY_NO" & _
                        "    , A.CH_NO" & _
                        "    , A.EMERGENCY_SERIAL_NO" & _
                        "    , A.IN_METHOD_CD" & _
                        "    , A.OUT_METHOD_CD" & _
                        "    , A.ENTERING_DT" & _
                        "    , A.ENTERING_TIME" & _
                        "    , A.LEAVING_DT" & _
                        "    , A.LEAVING_TIME" & _
                        "    , A.ENTERING_AGE" & _
                        "    , A.ENTERING_MONTH_AGE" & _
                        "    , A.ENTERING_DAY_AGE" & _
                        "    , A.LEAVING_AGE" & _
                        "    , A.LEAVING_MONTH_AGE" & _
                        "    , A.LEAVING_DAY_AGE" & _
                        "    , A.IN_ROOM_DAYS" & _
                        "    , A.SEVERE_CD" & _
                        "    , A.MED_REQUIRED_TIME" & _
                        "    , A.LASTUPDUSER_CD" & _
                        "    , A.LASTUPD_DT" & _
                        "    , B.IN_METHOD_NM" & _
                        "    , B.IN_METHOD_RNM" & _
                        "    , C.OUT_METHOD_NM" & _
                        "    , C.OUT_METHOD_RNM" & _
                        "    , D.SEVERE_DIV_NM" & _
                        " FROM" & _
                        "    LORRIRIA_EMERGENCY as A" & _
                        "    LEFT OUTER JOIN MTM_EMERGENCY_IN_METHOD as B ON A.IN_METHOD_CD = B.IN_METHOD_CD" & _
                        "    LEFT OUTER JOIN MTM_EMERGENCY_OUT_METHOD as C ON A.OUT_METHOD_CD = C.OUT_METHOD_CD" & _
                        "    LEFT OUTER JOIN MTM_EMERGENCY_SEVERE_DIV as D ON A.SEVERE_CD = D.SEVERE_DIV_CD" & _
                        " WHERE" & _
                        "        A.PATIENT_NO = @PATIENT_NO" & _
                        "    AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        "    AND A.CH_NO = @CH_NO" & _
                        "    AND A.EMERGENCY_SERIAL_NO = @EMERGENCY_SERIAL_NO", False)

            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@EMERGENCY_SERIAL_NO", pEmergencySerialNo, False)

            ' Loads the joined rows into da, which is returned as filled.
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function

    ''' <summary>
    ''' 救命救急情報シリアルＮｏ抽出（検索（PatientNo,HspHistoryNo,ChNo）＞）
    ''' </summary>
    Public Function getMaxSerialNoCh(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As Integer
        Try
            ' Opens and disposes its own clsDB around the maximum-serial lookup.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getMaxSerialNoCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 救命救急情報シリアルＮｏ抽出（検索（PatientNo,HspHistoryNo,ChNo）＞）
    ''' </summary>
    Public Function getMaxSerialNoCh(ByVal db As clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As Integer

        ' ret starts at 0 and stays 0 both for a failing key and for a department with no rows, so
        ' 0 cannot tell these two cases apart.
        Dim ret As Integer = 0
        Dim recs As ArrayList = Nothing
        Dim rcnt As Long = 0

        Try
            recs = New ArrayList

            ' An invalid key returns 0 before any query runs.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                Return 0
            End If

            ' MAX with GROUP BY returns one row when the department has rows and no row at all
            ' otherwise. That is why an empty department gives rcnt = 0 rather than a null
            ' maximum. Example: stored serials 1, 2 and 5 give 5.
            db.setSQL(" SELECT" & _
                      "      PATIENT_NO" & _
                      "    , HSP_HISTORY_NO" & _
                      "    , CH_NO" & _
                      "    , MAX(EMERGENCY_SERIAL_NO) AS EMERGENCY_SERIAL_NO" & _
                      " FROM" & _
                      "    LORRIRIA_EMERGENCY" & _
                      " WHERE" & _
                      "        PATIENT_NO = @PATIENT_NO" & _
                      "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      "    AND CH_NO = @CH_NO" & _
                      " GROUP BY" & _
                      "      PATIENT_NO" & _
                      "    , HSP_HISTORY_NO" & _
                      "    , CH_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' The row is read into datLORRIRIA_EMERGENCY_KeyRec, whose EMERGENCY_SERIAL_NO field
            ' receives the aliased MAX column by name.
            rcnt = db.execQuery(GetType(datLORRIRIA_EMERGENCY_KeyRec), recs, True)

            ' Only when a grouped row came back is the maximum copied out. Otherwise the 0 set
            ' above is returned.
            If rcnt > 0 Then
                ret = CType(recs(0), datLORRIRIA_EMERGENCY_KeyRec).EMERGENCY_SERIAL_NO
            End If
        Catch ex As Exception
            Throw
        Finally
            recs = Nothing
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' 病棟所属からの呼び出し用データがあるかをチェック（検索（PatientNo,HspHistoryNo,ChNo,EnteringDt,LeavingDt,SevereCd）＞）
    ''' </summary>
    ''' <returns>false：データがない、true：データがある</returns>
    Public Function isExistKeyFromWard(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pEnteringDt As Date, _
                                       ByVal pLeavingDt As Date, _
                                       ByVal pSevereCd As String) As Boolean
        Try
            ' Opens and disposes its own clsDB around the existence check.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return isExistKeyFromWard(db, pPatientNo, pHspHistoryNo, pChNo, pEnteringDt, pLeavingDt, pSevereCd)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks for any row of one department that has exactly the given entering date, leaving date
    ''' and severity code. It returns True if at least one row exists.
    ''' </summary>
    Public Function isExistKeyFromWard(ByVal db As clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pEnteringDt As Date, _
                                       ByVal pLeavingDt As Date, _
                                       ByVal pSevereCd As String) As Boolean
        Dim recs As ArrayList = Nothing
        Dim rcnt As Long = 0

        Try
            recs = New ArrayList()

            ' A key set that fails the six-value chkParam reports True without querying, so the
            ' caller receives the same answer as for a found row. For example, an unset entering
            ' date gives True.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pEnteringDt, pLeavingDt, pSevereCd) Then
                Return True
            End If

            ' The dates are compared by equality with the full parameter values, including any
            ' time part that pEnteringDt or pLeavingDt carries. Only the key columns are selected,
            ' which is enough to count matches.
            db.setSQL(" SELECT" & _
                      "      PATIENT_NO" & _
                      "    , HSP_HISTORY_NO" & _
                      "    , CH_NO" & _
                      "    , EMERGENCY_SERIAL_NO" & _
                      " FROM" & _
                      "    LORRIRIA_EMERGENCY" & _
                      " WHERE" & _
                      "        PATIENT_NO = @PATIENT_NO" & _
                      "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      "    AND CH_NO = @CH_NO" & _
                      "    AND ENTERING_DT = @ENTERING_DT" & _
                      "    AND LEAVING_DT = @LEAVING_DT" & _
                      "    AND SEVERE_CD = @SEVERE_CD" & _
                      " ORDER BY" & _
                      "    EMERGENCY_SERIAL_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' Both date parameters are typed as date-time, so a time portion in the argument takes
            ' part in the comparison.
            db.setParam("@ENTERING_DT", clsDB.Enum_dbType.dbDateTime)
            db.setParam("@LEAVING_DT", clsDB.Enum_dbType.dbDateTime)
            db.setParam("@SEVERE_CD", clsDB.Enum_dbType.dbNVarChar)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@ENTERING_DT", pEnteringDt)
            db.setVal("@LEAVING_DT", pLeavingDt)
            db.setVal("@SEVERE_CD", pSevereCd)

            ' The matched key rows are read into datLORRIRIA_EMERGENCY_KeyRec. Only their count is
            ' used afterwards.
            rcnt = db.execQuery(GetType(datLORRIRIA_EMERGENCY_KeyRec), recs, True)

            ' Any positive count means a match. The rows themselves are discarded when recs is
            ' cleared in Finally.
            If rcnt > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        Finally
            recs = Nothing
        End Try
    End Function

    ''' <summary>
    ''' １患者分の救命救急情報を削除（検索（PatientNo）＞）
    ''' </summary>
    Public Sub execDelEmergencyPatient(ByVal db As clsDB, ByVal pPatientNo As String)
        ' Writes a debug-level entry before the delete, whether or not the key passes the check.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", "救命救急情報アクセスクラス", "１患者分の救命救急情報を削除 Start")

        Try
            ' An invalid patient number skips the delete silently. The Sub returns nothing, so the
            ' caller cannot see whether a statement ran or how many rows it removed.
            If chkParam(pPatientNo) Then
                ' Removes every emergency row of the patient across all admissions and
                ' departments.
                db.setSQL(" DELETE FROM LORRIRIA_EMERGENCY" & _
                          " WHERE" & _
                          "      PATIENT_NO = @PATIENT_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@PATIENT_NO", pPatientNo)

                ' Runs on the caller's clsDB. This method neither opens nor disposes it.
                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' １入退院分の救命救急情報を削除（検索（PatientNo,HspHistoryNo）＞）
    ''' </summary>
    Public Sub execDelEmergencyHsp(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer)
        ' Debug log entry for the admission-level delete, written before the key check.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", "救命救急情報アクセスクラス", "１入退院分の救命救急情報を削除 Start")

        Try
            ' Both the patient number and a history number of 1 or more are required. Otherwise
            ' nothing is deleted and no error is raised.
            If chkParam(pPatientNo, pHspHistoryNo) Then
                ' Removes all departments and serials under one admission of one patient.
                db.setSQL(" DELETE FROM LORRIRIA_EMERGENCY" & _
                          " WHERE" & _
                          "        PATIENT_NO = @PATIENT_NO" & _
                          "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

                ' Executes on the caller's clsDB and ignores the returned count.
                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' １科歴分の救命救急情報を削除（検索（PatientNo,HspHistoryNo,ChNo）＞）
    ''' </summary>
    Public Sub execDelEmergencyCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        ' Debug log entry for the department-level delete, written before the key check.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", "救命救急情報アクセスクラス", "１科歴分の救命救急情報を削除 Start")

        Try
            ' All three keys must pass. Example: a department number of 0 skips the delete
            ' entirely.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                ' Removes every serial of one department, the same row set that getEmergencyCh
                ' reads.
                db.setSQL(" DELETE FROM LORRIRIA_EMERGENCY" & _
                          " WHERE" & _
                          "        PATIENT_NO = @PATIENT_NO" & _
                          "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                          "    AND CH_NO = @CH_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                db.setVal("@CH_NO", pChNo, False)

                ' Executes on the caller's clsDB and ignores the returned count.
                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 救命救急情報を削除（検索（PatientNo,HspHistoryNo,ChNo,EmergencySerialNo）＞）
    ''' </summary>
    Public Sub execDelEmergencyOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pEmergencySerialNo As Integer)
        ' Debug log entry for the single-row delete, written before the key check.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", "救命救急情報アクセスクラス", "救命救急情報１データを削除 Start")

        Try
            ' All four keys must pass, so a serial number of 0 deletes nothing rather than
            ' widening the match.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pEmergencySerialNo) Then
                ' Targets exactly one row by its full four-part key.
                db.setSQL(" DELETE FROM LORRIRIA_EMERGENCY" & _
                          " WHERE" & _
                          "        PATIENT_NO = @PATIENT_NO" & _
                          "    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                          "    AND CH_NO = @CH_NO" & _
                          "    AND EMERGENCY_SERIAL_NO = @EMERGENCY_SERIAL_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                db.setVal("@CH_NO", pChNo, False)
                db.setVal("@EMERGENCY_SERIAL_NO", pEmergencySerialNo, False)

                ' Executes on the caller's clsDB and ignores the returned count.
                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 救命救急情報を追加（１データ：救命救急情報クラスデータをセット）
    ''' </summary>
    Public Function execInsEmergencyOneRec(ByVal db As clsDB, ByVal pEmergencyRec As datLORRIRIA_EMERGENCY_OneRec) As Integer
        Try
            ' Passes bLastUpdate True, so this form always stamps the login id and the current
            ' time, whatever the record holds.
            Return execInsEmergencyOneRec(db, pEmergencyRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 救命救急情報を追加（１データ: DataRowをセット）
    ''' </summary>
    Public Function execInsEmergencyOneRec(ByVal db As clsDB, ByVal pRow As DataRow) As Integer
        Dim wk As datLORRIRIA_EMERGENCY_OneRec = Nothing
        Try
            ' Delegates with bLastUpdate True, so a DataRow inserted through this form also gets
            ' the login id and the current time.
            Return execInsEmergencyOneRec(db, pRow, True)
        Catch ex As Exception
            Throw
        Finally
            wk = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Converts the row into a record first, then inserts it through the record overload with the
    ''' bLastUpdate the caller chose.
    ''' </summary>
    Public Function execInsEmergencyOneRec(ByVal db As clsDB, _
                                           ByVal pRow As DataRow, _
                                           ByVal bLastUpdate As Boolean) As Integer
        Dim wk As datLORRIRIA_EMERGENCY_OneRec = Nothing
        Try
            ' A row that yields no values gives Nothing here, which the record overload answers
            ' with 0 and no insert.
            wk = getEmergencyRecFromDataRow(pRow)
            Return execInsEmergencyOneRec(db, wk, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            wk = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 救命救急情報を追加（１データ）
    ''' </summary>
    Public Function execInsEmergencyOneRec(ByVal db As clsDB, _
                                           ByVal pEmergencyRec As datLORRIRIA_EMERGENCY_OneRec, _
                                           ByVal bLastUpdate As Boolean) As Integer
        ' Writes a debug-level entry before the insert, including for a Nothing record that is
        ' then skipped.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod().Name, _
                        "共通基盤", "救命救急情報アクセスクラス", "救命救急情報１データを追加 Start")

        Try
            ' A Nothing record inserts nothing and returns 0.
            If pEmergencyRec Is Nothing Then
                Return 0
            End If

            ' Writes every column from the record. No chkParam runs here, so the key fields go to
            ' the table exactly as the record holds them, and a duplicate key is left to the
            ' database to handle.
            db.setSQL("INSERT INTO LORRIRIA_EMERGENCY (" & _
                        " PATIENT_NO" & _
                        ",HSP_HISTORY_NO" & _
                        ",CH_NO" & _
                        ",EMERGENCY_SERIAL_NO" & _
                        ",IN_METHOD_CD" & _
                        ",OUT_METHOD_CD" & _
                        ",ENTERING_DT" & _
                        ",ENTERING_TIME" & _
                        ",LEAVING_DT" & _
                        ",LEAVING_TIME" & _
                        ",ENTERING_AGE" & _
                        ",ENTERING_MONTH_AGE" & _
                        ",ENTERING_DAY_AGE" & _
                        ",LEAVING_AGE" & _
                        ",LEAVING_MONTH_AGE" & _
                        ",LEAVING_DAY_AGE" & _
                        ",IN_ROOM_DAYS" & _
                        ",SEVERE_CD" & _
                        ",MED_REQUIRED_TIME" & _
                        ",LASTUPDUSER_CD" & _
                        ",LASTUPD_DT" & _
                       ") VALUES (" & _
                        "@PATIENT_NO" & _
                        ",@HSP_HISTORY_NO" & _
                        ",@CH_NO" & _
                        ",@EMERGENCY_SERIAL_NO" & _
                        ",@IN_METHOD_CD" & _
                        ",@OUT_METHOD_CD" & _
                        ",@ENTERING_DT" & _
                        ",@ENTERING_TIME" & _
                        ",@LEAVING_DT" & _
                        ",@LEAVING_TIME" & _
                        ",@ENTERING_AGE" & _
                        ",@ENTERING_MONTH_AGE" & _
                        ",@ENTERING_DAY_AGE" & _
                        ",@LEAVING_AGE" & _
                        ",@LEAVING_MONTH_AGE" & _
                        ",@LEAVING_DAY_AGE" & _
                        ",@IN_ROOM_DAYS" & _
                        ",@SEVERE_CD" & _
                        ",@MED_REQUIRED_TIME" & _
                        ",@LASTUPDUSER_CD" & _
                        ",@LASTUPD_DT" & _
                        ")", False)

            ' Parameters are declared and valued in pairs, in the same column order as the INSERT
            ' list, which keeps each name next to its type.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pEmergencyRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pEmergencyRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pEmergencyRec.CH_NO, False)
            db.setParam("@EMERGENCY_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@EMERGENCY_SERIAL_NO", pEmergencyRec.EMERGENCY_SERIAL_NO, False)
            db.setParam("@IN_METHOD_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@IN_METHOD_CD", pEmergencyRec.IN_METHOD_CD)
            db.setParam("@OUT_METHOD_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OUT_METHOD_CD", pEmergencyRec.OUT_METHOD_CD)
            db.setParam("@ENTERING_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@ENTERING_DT", pEmergencyRec.ENTERING_DT)
            db.setParam("@ENTERING_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ENTERING_TIME", pEmergencyRec.ENTERING_TIME)
            db.setParam("@LEAVING_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@LEAVING_DT", pEmergencyRec.LEAVING_DT)
            db.setParam("@LEAVING_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@LEAVING_TIME", pEmergencyRec.LEAVING_TIME)
            db.setParam("@ENTERING_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@ENTERING_AGE", pEmergencyRec.ENTERING_AGE, False)
            db.setParam("@ENTERING_MONTH_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@ENTERING_MONTH_AGE", pEmergencyRec.ENTERING_MONTH_AGE, False)
            db.setParam("@ENTERING_DAY_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@ENTERING_DAY_AGE", pEmergencyRec.ENTERING_DAY_AGE, False)
            db.setParam("@LEAVING_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@LEAVING_AGE", pEmergencyRec.LEAVING_AGE, False)
            db.setParam("@LEAVING_MONTH_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@LEAVING_MONTH_AGE", pEmergencyRec.LEAVING_MONTH_AGE, False)
            db.setParam("@LEAVING_DAY_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@LEAVING_DAY_AGE", pEmergencyRec.LEAVING_DAY_AGE, False)
            db.setParam("@IN_ROOM_DAYS", clsDB.Enum_dbType.dbInt)
            db.setVal("@IN_ROOM_DAYS", pEmergencyRec.IN_ROOM_DAYS, False)
            db.setParam("@SEVERE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SEVERE_CD", pEmergencyRec.SEVERE_CD)
            db.setParam("@MED_REQUIRED_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MED_REQUIRED_TIME", pEmergencyRec.MED_REQUIRED_TIME)

            ' The user-code parameter is declared before the branch, so exactly one of the two
            ' setVal calls below fills it.
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' With bLastUpdate True, the login id from clsSysMst is always stored. With False, the
            ' record's own user code is kept unless it is Nothing or empty. Example: bLastUpdate
            ' False with LASTUPDUSER_CD "" still stores the login id.
            If Not bLastUpdate AndAlso Not String.IsNullOrEmpty(pEmergencyRec.LASTUPDUSER_CD) Then
                db.setVal("@LASTUPDUSER_CD", pEmergencyRec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
            End If

            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' Same rule for the timestamp: Date.MinValue counts as unset and is replaced by Now,
            ' the local clock at the moment of insert. A record carrying a real LASTUPD_DT keeps
            ' it only when bLastUpdate is False.
            If Not bLastUpdate AndAlso Not pEmergencyRec.LASTUPD_DT.Equals(Date.MinValue) Then
                db.setVal("@LASTUPD_DT", pEmergencyRec.LASTUPD_DT)
            Else
                db.setVal("@LASTUPD_DT", Now)
            End If

            ' Returns whatever execNonQuery reports. A Nothing record also returns 0, so a 0
            ' result alone does not say which case happened.
            Return db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
