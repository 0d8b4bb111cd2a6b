' Reads and writes rows of the LORRIRIA_CB table, where each row is identified by a patient
' number, a hospital history number and a CH_NO. Each read comes in two forms. One returns a list
' of datLORRIRIA_CB_OneRec filled by clsDB.execQuery, and the other returns a DataTable filled by
' the Da calls of clsDB. Each form has an overload that opens its own clsDB from
' clsSysMst.ctlConfigData and one that uses a clsDB the caller passes. Deletes and inserts take
' only a caller's clsDB, so several of them can share one connection whose lifetime the caller
' controls. Inserts accept either a record or a DataRow; getCbRecFromDataRow copies a DataRow into
' a record by reflection before the record overload binds the parameters.
Imports TELREMEX
''' <summary>
''' Data access for LORRIRIA_CB keyed by patient number, admission number and child number. Reads come as
''' lists or DataTables; delete and insert run on a caller-supplied clsDB.
''' </summary>
Public NotInheritable Class clsLORRIRIA_CB
    Implements IDisposable

    ''' <summary>
    ''' Set to True by Dispose(disposing); the class has no other field, and each query method
    ''' either opens a clsDB inside a Using block or works on the clsDB it is given.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' Can be called more than once: the flag check keeps the body from repeating, and with nothing
    ''' else held by the instance the call only records that disposal happened.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' Disposeメソッド（実体はDispose(disposing)で宣言)
    ''' </summary>
    ''' <remarks></remarks>
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        ' Tells the runtime not to finalize this instance, because Dispose has already run.
        System.GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' True only for a patient number with at least one non-white-space character; Nothing, "" and
    ''' "   " all fail, and the other two overloads build on this check.
    ''' </summary>
    Private Function chkParam(pPatientNo As String) As Boolean
        Try
            Return (Not (String.IsNullOrWhiteSpace(pPatientNo)))
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its original stack trace;
            ' every method in the class wraps its body in this pattern.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Adds the rule that the hospital history number must be positive, so ("P1", 0) and ("P1", -1)
    ''' return False even though the patient number passes.
    ''' </summary>
    Private Function chkParam(pPatientNo As String, pHspHistoryNo As Integer) As Boolean
        Try
            Return (chkParam(pPatientNo) AndAlso pHspHistoryNo > 0)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Chains both earlier checks and also requires a positive CH_NO: ("P1", 2, 0) fails on the
    ''' last test, while ("P1", 2, 1) passes all three.
    ''' </summary>
    Private Function chkParam(pPatientNo As String, pHspHistoryNo As Integer, pChNo As Integer) As Boolean
        Try
            Return (chkParam(pPatientNo, pHspHistoryNo) AndAlso pChNo > 0)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds a new datLORRIRIA_CB_OneRec from a DataRow by matching each public field name against
    ''' the row's column names, so values carry over only where the names match. Returns Nothing
    ''' when the row is missing, has no columns, or gives no non-null value for any field.
    ''' execInsCbOneRec then inserts nothing and returns 0.
    ''' </summary>
    Private Function getCbRecFromDataRow(pRow As System.Data.DataRow) As datLORRIRIA_CB_OneRec
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name, Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name, "共通基盤", "分娩情報アクセスクラス", "DataRow より分娩情報クラスを作成 Start")
        Dim setFlg As Boolean
        Dim objType As System.Type = Nothing
        Dim objFields() As System.Reflection.FieldInfo = Nothing

        Dim objField As System.Reflection.FieldInfo
        Dim objVal As Object = Nothing

        Dim rtn As datLORRIRIA_CB_OneRec

        setFlg = False
        Try
            ' A row whose table has no columns cannot fill any field, so it is treated the same as
            ' a missing row.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then
                Return Nothing
            End If

            rtn = New datLORRIRIA_CB_OneRec
            objType = rtn.GetType
            ' Only public instance fields declared on datLORRIRIA_CB_OneRec itself are filled.
            ' Properties and inherited fields are never set from the row.
            objFields = objType.GetFields(Reflection.BindingFlags.GetField _
                                        Or Reflection.BindingFlags.Instance _
                                        Or Reflection.BindingFlags.Public _
                                        Or Reflection.BindingFlags.DeclaredOnly)
            ' Each declared field is looked up by its own name as a column name; the field's type
            ' is not checked against the column's type here.
            For Each objField In objFields
                ' A field without a matching column keeps whatever value a new
                ' datLORRIRIA_CB_OneRec gives it, and it does not count toward setFlg.
                If Not pRow.Table.Columns.Contains(objField.Name) Then
                    '列がない場合無視
                    Continue For
                End If

                objVal = pRow(objField.Name)
                ' NULL cells are skipped as well, so the field keeps its initial value. A nullable
                ' field such as GESTATIONAL_WEEK_COUNT that stays without a value is later written
                ' as 0 by the insert.
                If objVal IsNot Nothing AndAlso objVal IsNot DBNull.Value Then
                    ' SetField assigns the cell value to the same-named field. A cell whose type
                    ' the field cannot accept raises an exception here, which the Catch rethrows
                    ' to the caller.
                    objType.InvokeMember(objField.Name, Reflection.BindingFlags.SetField Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly, Nothing, rtn, New Object(0) {objVal})
                    setFlg = True
                End If
            Next

            ' One non-null matching cell is enough: a row whose only non-null column is PATIENT_NO
            ' still returns a record, while a row of all NULLs returns Nothing.
            If setFlg Then
                Return (rtn)
            Else
                Return (Nothing)
            End If
        Catch ex As Exception
            Throw
        Finally
            objType = Nothing
            objFields = Nothing
            objVal = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Opens its own clsDB and runs the db overload. The Using block disposes the connection as
    ''' soon as that call returns or throws, and the Catch then rethrows any exception unchanged.
    ''' </summary>
    Public Function getCbPatient(pPatientNo As String) As ArrayList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return (getCbPatient(db, pPatientNo))
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns Nothing for a blank patient number but an empty ArrayList for a valid number with no
    ''' rows, so callers must handle both. Rows are sorted by HSP_HISTORY_NO, then CH_NO, both
    ''' descending: keys (1,1), (2,1), (2,2) come back as (2,2), (2,1), (1,1).
    ''' </summary>
    Public Function getCbPatient(db As clsDB, pPatientNo As String) As ArrayList
        Dim rtn As ArrayList = Nothing
        Dim iRows As Long = 0
        Try
            rtn = New ArrayList
            If Not chkParam(pPatientNo) Then
                Return Nothing
            End If

            db.setSQL("SELECT PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "CB_DT, " _
                    & "CB_AGE, " _
                    & "CB_MONTH_AGE, " _
                    & "GESTATIONAL_WEEK_COUNT, " _
                    & "GESTATIONAL_DAY_COUNT, " _
                    & "CHD_COUNT, " _
                    & "CB_DIV1, " _
                    & "CB_DIV2, " _
                    & "CB_DIV3, " _
                    & "CB_DIV4, " _
                    & "PREMATURE_BIRTH, " _
                    & "MISCARRIAGE, " _
                    & "BLEEDING_VOLUME, " _
                    & "CAESAREAN_OPE_CD, " _
                    & "CB_CHK1, " _
                    & "CB_CHK2, " _
                    & "CB_CHK3, " _
                    & "REMARKS, " _
                    & "DATA_CAPTURE_DT, " _
                    & "NEW_REG_DT, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT" _
                    & " FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " ORDER BY HSP_HISTORY_NO DESC, CH_NO DESC",
                      False)
            ' Each parameter is declared with setParam before setVal assigns it; every method in
            ' this class keeps that order.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pPatientNo)

            ' Fills rtn with datLORRIRIA_CB_OneRec objects; an empty result leaves the list empty
            ' rather than Nothing.
            iRows = db.execQuery(GetType(datLORRIRIA_CB_OneRec), rtn, True)
            Return (rtn)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Same wrapper pattern as getCbPatient: a private clsDB lives only for the one call, and the
    ''' DataTable is returned after the connection is disposed.
    ''' </summary>
    Public Function getCbPatientDa(pPatientNo As String) As System.Data.DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return (getCbPatientDa(db, pPatientNo))
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' No chkParam call runs here, so a blank patient number is still sent to the database rather
    ''' than returning Nothing as getCbPatient does. The columns and sort order match getCbPatient;
    ''' only the result type differs.
    ''' </summary>
    Public Function getCbPatientDa(db As clsDB, pPatientNo As String) As System.Data.DataTable
        Dim rtn As System.Data.DataTable = Nothing
        Try
            rtn = New System.Data.DataTable
            db.setSQLDa("SELECT PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "CB_DT, " _
                    & "CB_AGE, " _
                    & "CB_MONTH_AGE, " _
                    & "GESTATIONAL_WEEK_COUNT, " _
                    & "GESTATIONAL_DAY_COUNT, " _
                    & "CHD_COUNT, " _
                    & "CB_DIV1, " _
                    & "CB_DIV2, " _
                    & "CB_DIV3, " _
                    & "CB_DIV4, " _
                    & "PREMATURE_BIRTH, " _
                    & "MISCARRIAGE, " _
                    & "BLEEDING_VOLUME, " _
                    & "CAESAREAN_OPE_CD, " _
                    & "CB_CHK1, " _
                    & "CB_CHK2, " _
                    & "CB_CHK3, " _
                    & "REMARKS, " _
                    & "DATA_CAPTURE_DT, " _
                    & "NEW_REG_DT, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT" _
                    & " FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " ORDER BY HSP_HISTORY_NO DESC, CH_NO DESC",
                      False)
            ' The Da calls (setSQLDa, setParamDa, setValDa, execQueryDa) are used together as one
            ' family, apart from the setSQL, setParam and setVal calls used by the list reads.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.execQueryDa(rtn)

            Return (rtn)
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 分娩情報(のうちの入院に関するもの)を取得する
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getCbHsp(pPatientNo As String, pHspHistoryNo As Integer) As ArrayList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return (getCbHsp(db, pPatientNo, pHspHistoryNo))
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Requires a valid patient number and a positive history number, otherwise it returns Nothing.
    ''' Within the one history number, rows come back by CH_NO descending, so CH_NO 1, 2, 3 arrive
    ''' as 3, 2, 1.
    ''' </summary>
    Public Function getCbHsp(db As clsDB, pPatientNo As String, pHspHistoryNo As Integer) As ArrayList
        Dim rtn As ArrayList = Nothing
        Dim iRows As Long = 0
        Try
            rtn = New ArrayList
            ' The check runs after rtn is created, so an invalid input returns Nothing while a
            ' valid input with no rows returns the empty list.
            If Not chkParam(pPatientNo, pHspHistoryNo) Then
                Return Nothing
            End If

            db.setSQL("SELECT PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "CB_DT, " _
                    & "CB_AGE, " _
                    & "CB_MONTH_AGE, " _
                    & "GESTATIONAL_WEEK_COUNT, " _
                    & "GESTATIONAL_DAY_COUNT, " _
                    & "CHD_COUNT, " _
                    & "CB_DIV1, " _
                    & "CB_DIV2, " _
                    & "CB_DIV3, " _
                    & "CB_DIV4, " _
                    & "PREMATURE_BIRTH, " _
                    & "MISCARRIAGE, " _
                    & "BLEEDING_VOLUME, " _
                    & "CAESAREAN_OPE_CD, " _
                    & "CB_CHK1, " _
                    & "CB_CHK2, " _
                    & "CB_CHK3, " _
                    & "REMARKS, " _
                    & "DATA_CAPTURE_DT, " _
                    & "NEW_REG_DT, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT" _
                    & " FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                    & " ORDER BY CH_NO DESC",
                      False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            iRows = db.execQuery(GetType(datLORRIRIA_CB_OneRec), rtn, True)
            Return (rtn)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Wrapper that opens and disposes its own clsDB around the db overload of getCbHspDa.
    ''' </summary>
    Public Function getCbHspDa(pPatientNo As String, pHspHistoryNo As Integer) As System.Data.DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return (getCbHspDa(db, pPatientNo, pHspHistoryNo))
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Like getCbPatientDa, this skips chkParam, so a history number of 0 or a blank patient number
    ''' is still queried.
    ''' </summary>
    Public Function getCbHspDa(db As clsDB, pPatientNo As String, pHspHistoryNo As Integer) As System.Data.DataTable
        Dim rtn As System.Data.DataTable = Nothing
        Try
            rtn = New System.Data.DataTable
            db.setSQLDa("SELECT PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "CB_DT, " _
                    & "CB_AGE, " _
                    & "CB_MONTH_AGE, " _
                    & "GESTATIONAL_WEEK_COUNT, " _
                    & "GESTATIONAL_DAY_COUNT, " _
                    & "CHD_COUNT, " _
                    & "CB_DIV1, " _
                    & "CB_DIV2, " _
                    & "CB_DIV3, " _
                    & "CB_DIV4, " _
                    & "PREMATURE_BIRTH, " _
                    & "MISCARRIAGE, " _
                    & "BLEEDING_VOLUME, " _
                    & "CAESAREAN_OPE_CD, " _
                    & "CB_CHK1, " _
                    & "CB_CHK2, " _
                    & "CB_CHK3, " _
                    & "REMARKS, " _
                    & "DATA_CAPTURE_DT, " _
                    & "NEW_REG_DT, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT" _
                    & " FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                    & " ORDER BY CH_NO DESC",
                      False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.execQueryDa(rtn)

            Return (rtn)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' １データを取得する
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院番号</param>
    ''' <param name="pChNo">子番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getCbOneRec(pPatientNo As String, pHspHistoryNo As Integer, pChNo As Integer) As datLORRIRIA_CB_OneRec
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return (getCbOneRec(db, pPatientNo, pHspHistoryNo, pChNo))
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Filters on all three key columns and returns the first matching record. It returns Nothing
    ''' both when the inputs fail chkParam and when no row matches, so Nothing alone does not tell
    ''' the caller which case occurred.
    ''' </summary>
    Public Function getCbOneRec(db As clsDB, pPatientNo As String, pHspHistoryNo As Integer, pChNo As Integer) As datLORRIRIA_CB_OneRec
        Dim rtn As datLORRIRIA_CB_OneRec = Nothing
        Dim lst As ArrayList = Nothing
        Dim iRows As Long = 0

        Try
            lst = New ArrayList

            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                Return Nothing
            End If


            db.setSQL("SELECT PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "CB_DT, " _
                    & "CB_AGE, " _
                    & "CB_MONTH_AGE, " _
                    & "GESTATIONAL_WEEK_COUNT, " _
                    & "GESTATIONAL_DAY_COUNT, " _
                    & "CHD_COUNT, " _
                    & "CB_DIV1, " _
                    & "CB_DIV2, " _
                    & "CB_DIV3, " _
                    & "CB_DIV4, " _
                    & "PREMATURE_BIRTH, " _
                    & "MISCARRIAGE, " _
                    & "BLEEDING_VOLUME, " _
                    & "CAESAREAN_OPE_CD, " _
                    & "CB_CHK1, " _
                    & "CB_CHK2, " _
                    & "CB_CHK3, " _
                    & "REMARKS, " _
                    & "DATA_CAPTURE_DT, " _
                    & "NEW_REG_DT, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT" _
                    & " FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                    & " AND CH_NO = @CH_NO",
                      False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            ' Results go into the local list lst rather than being returned; only its first
            ' element is used below.
            iRows = db.execQuery(GetType(datLORRIRIA_CB_OneRec), lst, True)

            ' If the query ever yielded more than one row, only lst(0) would be returned and the
            ' rest dropped.
            If iRows > 0 Then
                rtn = CType(lst(0), datLORRIRIA_CB_OneRec)
            Else
                rtn = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Clearing lst does not affect rtn, which already refers to the record taken from the
            ' list.
            lst = Nothing
        End Try

        Return (rtn)
    End Function
    ''' <summary>
    ''' Wrapper that opens and disposes its own clsDB around the db overload of getCbOneRecDa.
    ''' </summary>
    Public Function getCbOneRecDa(pPatientNo As String, pHspHistoryNo As Integer, pChNo As Integer) As System.Data.DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return (getCbOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo))
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' No parameter check runs, so zero or negative numbers go to the database unchanged. The
    ''' result is a DataTable holding whatever rows match the three keys.
    ''' </summary>
    Public Function getCbOneRecDa(db As clsDB, pPatientNo As String, pHspHistoryNo As Integer, pChNo As Integer) As System.Data.DataTable
        Dim rtn As System.Data.DataTable = Nothing

        Try
            rtn = New System.Data.DataTable

            db.setSQLDa("SELECT PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "CB_DT, " _
                    & "CB_AGE, " _
                    & "CB_MONTH_AGE, " _
                    & "GESTATIONAL_WEEK_COUNT, " _
                    & "GESTATIONAL_DAY_COUNT, " _
                    & "CHD_COUNT, " _
                    & "CB_DIV1, " _
                    & "CB_DIV2, " _
                    & "CB_DIV3, " _
                    & "CB_DIV4, " _
                    & "PREMATURE_BIRTH, " _
                    & "MISCARRIAGE, " _
                    & "BLEEDING_VOLUME, " _
                    & "CAESAREAN_OPE_CD, " _
                    & "CB_CHK1, " _
                    & "CB_CHK2, " _
                    & "CB_CHK3, " _
                    & "REMARKS, " _
                    & "DATA_CAPTURE_DT, " _
                    & "NEW_REG_DT, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT" _
                    & " FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                    & " AND CH_NO = @CH_NO",
                      False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            db.execQueryDa(rtn)

            Return (rtn)
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 分娩情報（の うちの入院に関する物)を削除
    ''' </summary>
    ''' <param name="db">DBアクセスオブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <remarks></remarks>
    Public Sub execDelCbPatient(db As clsDB, pPatientNo As String)
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name, Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name, "共通基盤", "分娩情報アクセスクラス", "１患者分の分娩情報を削除 Start")
        Try
            ' With an invalid patient number the Sub returns without running any SQL, and since it
            ' is a Sub the caller gets no sign that nothing was deleted.
            If Not chkParam(pPatientNo) Then
                Return
            End If
            ' Removes every row of the patient across all history numbers and CH_NO values. The
            ' caller's db is not disposed here, so the caller decides when the connection ends.
            db.setSQL("DELETE FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO",
                      False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The count from execNonQuery is discarded, so deleting no rows looks the same to the
            ' caller as deleting several.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 分娩情報（の うちの入院に関する物)を削除
    ''' </summary>
    ''' <param name="db">DBアクセスオブジェクト</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院番号</param>
    ''' <remarks></remarks>
    Public Sub execDelCbHsp(db As clsDB, pPatientNo As String, pHspHistoryNo As Integer)
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name, Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name, "共通基盤", "分娩情報アクセスクラス", "１入退院分の分娩情報を削除 Start")
        Try
            ' A history number of 0 or less skips the delete entirely instead of widening it to
            ' the whole patient.
            If Not chkParam(pPatientNo, pHspHistoryNo) Then
                Return
            End If
            ' Only rows under this one history number are removed; other history numbers of the
            ' same patient remain.
            db.setSQL("DELETE FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO",
                      False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 分娩情報の１データを削除
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="pPatientNo"></param>
    ''' <param name="pHspHistoryNo"></param>
    ''' <param name="pChNo"></param>
    ''' <remarks></remarks>
    Public Sub execDelCbOneRec(db As clsDB, pPatientNo As String, pHspHistoryNo As Integer, pChNo As Integer)
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name, Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name, "共通基盤", "分娩情報アクセスクラス", "分娩情報１データを削除 Start")
        Try
            ' All three keys must pass chkParam. A CH_NO of 0 therefore deletes nothing, rather
            ' than deleting every child under that history number.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                Return
            End If
            ' The WHERE clause names the full key, so at most the rows matching that patient,
            ' history number and CH_NO are removed.
            db.setSQL("DELETE FROM LORRIRIA_CB" _
                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                    & " AND CH_NO = @CH_NO",
                      False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 分娩情報をINSERTする
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="pCbRec">分娩情報データ</param>
    ''' <returns>INSERTした件数</returns>
    ''' <remarks></remarks>
    Public Function execInsCbOneRec(db As clsDB, pCbRec As datLORRIRIA_CB_OneRec) As Integer
        Try
            ' Passes bLastUpdate as True, so LASTUPDUSER_CD and LASTUPD_DT are always replaced by
            ' the login id and the current time.
            Return (execInsCbOneRec(db, pCbRec, True))
        Catch ex As Exception
            Throw
        End Try
    End Function


    Public Function execInsCbOneRec(db As clsDB, pRow As System.Data.DataRow) As Integer
        Dim cb As datLORRIRIA_CB_OneRec = Nothing
        Try
            ' Also defaults bLastUpdate to True, then goes through the DataRow overload below.
            Return (execInsCbOneRec(db, pRow, True))
        Catch ex As Exception
            Throw
        Finally
            cb = Nothing
        End Try
    End Function
    ''' <summary>
    ''' A row that getCbRecFromDataRow cannot turn into a record yields Nothing, which the record
    ''' overload turns into a return value of 0 without touching the database.
    ''' </summary>
    Public Function execInsCbOneRec(db As clsDB, pRow As System.Data.DataRow, bLastUpdate As Boolean) As Integer
        Dim cb As datLORRIRIA_CB_OneRec = Nothing
        Try
            cb = getCbRecFromDataRow(pRow)
            Return (execInsCbOneRec(db, cb, bLastUpdate))
        Catch ex As Exception
            Throw
        Finally
            cb = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inserts one record into the same columns the reads select and returns the count from
    ''' execNonQuery, or 0 without any SQL when pCbRec is Nothing. Each placeholder in the VALUES
    ''' list needs its own setParam and setVal below; adding a column means extending the column
    ''' list, the VALUES list and the bindings together.
    ''' </summary>
    Public Function execInsCbOneRec(db As clsDB, pCbRec As datLORRIRIA_CB_OneRec, bLastUpdate As Boolean) As Integer
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name, Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name, "共通基盤", "分娩情報アクセスクラス", "分娩情報１データを追加 Start")
        Try
            ' A missing record counts as zero rows inserted; no SQL is prepared, and the db state
            ' is left as it was.
            If pCbRec Is Nothing Then
                Return (0)
            End If
            db.setSQL("INSERT INTO LORRIRIA_CB" _
                    & " ( " _
                    & "PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "CB_DT, " _
                    & "CB_AGE, " _
                    & "CB_MONTH_AGE, " _
                    & "GESTATIONAL_WEEK_COUNT, " _
                    & "GESTATIONAL_DAY_COUNT, " _
                    & "CHD_COUNT, " _
                    & "CB_DIV1, " _
                    & "CB_DIV2, " _
                    & "CB_DIV3, " _
                    & "CB_DIV4, " _
                    & "PREMATURE_BIRTH, " _
                    & "MISCARRIAGE, " _
                    & "BLEEDING_VOLUME, " _
                    & "CAESAREAN_OPE_CD, " _
                    & "CB_CHK1, " _
                    & "CB_CHK2, " _
                    & "CB_CHK3, " _
                    & "REMARKS, " _
                    & "DATA_CAPTURE_DT, " _
                    & "NEW_REG_DT, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT" _
                    & ") VALUES (" _
                    & "@PATIENT_NO," _
                    & "@HSP_HISTORY_NO," _
                    & "@CH_NO," _
                    & "@CB_DT," _
                    & "@CB_AGE," _
                    & "@CB_MONTH_AGE," _
                    & "@GESTATIONAL_WEEK_COUNT," _
                    & "@GESTATIONAL_DAY_COUNT," _
                    & "@CHD_COUNT," _
                    & "@CB_DIV1," _
                    & "@CB_DIV2," _
                    & "@CB_DIV3," _
                    & "@CB_DIV4," _
                    & "@PREMATURE_BIRTH," _
                    & "@MISCARRIAGE," _
                    & "@BLEEDING_VOLUME," _
                    & "@CAESAREAN_OPE_CD," _
                    & "@CB_CHK1," _
                    & "@CB_CHK2," _
                    & "@CB_CHK3," _
                    & "@REMARKS," _
                    & "@DATA_CAPTURE_DT," _
                    & "@NEW_REG_DT," _
                    & "@LASTUPDUSER_CD," _
                    & "@LASTUPD_DT" _
                    & ")",
                      False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pCbRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pCbRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pCbRec.CH_NO, False)
            db.setParam("@CB_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@CB_DT", pCbRec.CB_DT)
            db.setParam("@CB_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@CB_AGE", pCbRec.CB_AGE, False)
            db.setParam("@CB_MONTH_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@CB_MONTH_AGE", pCbRec.CB_MONTH_AGE, False)
            db.setParam("@GESTATIONAL_WEEK_COUNT", clsDB.Enum_dbType.dbInt)
            ' A week count without a value is written as 0 rather than NULL, so a later read
            ' cannot tell an unknown count from a real 0; a value of 38 is written as 38.
            If pCbRec.GESTATIONAL_WEEK_COUNT.HasValue Then
                db.setVal("@GESTATIONAL_WEEK_COUNT", pCbRec.GESTATIONAL_WEEK_COUNT.Value, False)
            Else
                db.setVal("@GESTATIONAL_WEEK_COUNT", 0)
            End If
            db.setParam("@GESTATIONAL_DAY_COUNT", clsDB.Enum_dbType.dbInt)
            ' Same rule for the day count: no value becomes 0, and any value present is passed
            ' through as it is.
            If pCbRec.GESTATIONAL_DAY_COUNT.HasValue Then
                db.setVal("@GESTATIONAL_DAY_COUNT", pCbRec.GESTATIONAL_DAY_COUNT.Value, False)
            Else
                db.setVal("@GESTATIONAL_DAY_COUNT", 0)
            End If
            db.setParam("@CHD_COUNT", clsDB.Enum_dbType.dbInt)
            db.setVal("@CHD_COUNT", pCbRec.CHD_COUNT, False)
            db.setParam("@CB_DIV1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CB_DIV1", pCbRec.CB_DIV1)
            db.setParam("@CB_DIV2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CB_DIV2", pCbRec.CB_DIV2)
            db.setParam("@CB_DIV3", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CB_DIV3", pCbRec.CB_DIV3)
            db.setParam("@CB_DIV4", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CB_DIV4", pCbRec.CB_DIV4)
            db.setParam("@PREMATURE_BIRTH", clsDB.Enum_dbType.dbInt)
            db.setVal("@PREMATURE_BIRTH", pCbRec.PREMATURE_BIRTH, False)
            db.setParam("@MISCARRIAGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@MISCARRIAGE", pCbRec.MISCARRIAGE, False)
            db.setParam("@BLEEDING_VOLUME", clsDB.Enum_dbType.dbInt)
            ' BLEEDING_VOLUME follows the same rule, so a record without a volume is stored with
            ' 0.
            If pCbRec.BLEEDING_VOLUME.HasValue Then
                db.setVal("@BLEEDING_VOLUME", pCbRec.BLEEDING_VOLUME.Value, False)
            Else
                db.setVal("@BLEEDING_VOLUME", 0)
            End If
            db.setParam("@CAESAREAN_OPE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CAESAREAN_OPE_CD", pCbRec.CAESAREAN_OPE_CD)
            db.setParam("@CB_CHK1", clsDB.Enum_dbType.dbInt)
            db.setVal("@CB_CHK1", pCbRec.CB_CHK1, False)
            db.setParam("@CB_CHK2", clsDB.Enum_dbType.dbInt)
            db.setVal("@CB_CHK2", pCbRec.CB_CHK2, False)
            db.setParam("@CB_CHK3", clsDB.Enum_dbType.dbInt)
            db.setVal("@CB_CHK3", pCbRec.CB_CHK3, False)
            db.setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REMARKS", pCbRec.REMARKS)
            db.setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DATA_CAPTURE_DT", pCbRec.DATA_CAPTURE_DT)
            db.setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@NEW_REG_DT", pCbRec.NEW_REG_DT)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' When bLastUpdate is False and the record carries a non-empty user code, that code is
            ' kept. In every other case, including False with an empty code, the current login id
            ' from clsSysMst.getLoginId is written.
            If Not bLastUpdate AndAlso Not String.IsNullOrEmpty(pCbRec.LASTUPDUSER_CD) Then
                db.setVal("@LASTUPDUSER_CD", pCbRec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' The timestamp follows the same rule. With bLastUpdate False, a LASTUPD_DT that is
            ' not DateTime.MinValue is kept; otherwise, and always when bLastUpdate is True, the
            ' current local time from Now is written.
            If Not bLastUpdate AndAlso Not pCbRec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                db.setVal("@LASTUPD_DT", pCbRec.LASTUPD_DT)
            Else
                db.setVal("@LASTUPD_DT", Now)
            End If


            ' The caller's db is not disposed here, so the same connection can run further deletes
            ' or inserts after this one.
            Return (db.execNonQuery(False))
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
