' Reads, deletes and inserts rows of the LORRIRIA_PATH table through clsDB, and can also fetch
' display names from master tables through LEFT JOINs. Every public read comes as a pair: one
' overload opens its own clsDB from clsSysMst.ctlConfigData and hands it to the other, which
' builds the SQL, declares each parameter with setParam, assigns it with setVal and runs the
' query. Deletes and inserts take only a caller's clsDB, so they run on whatever connection and
' scope the caller controls. All insert overloads end in the one taking a datLORRIRIA_PATH_OneRec
' and a bLastUpdate flag. DataRows reach it through a reflection mapper, and Plus records reach it
' through OrgCopy.
Option Strict On
Option Explicit On

Imports TELREMEX
Imports System.Reflection

''' <summary>
''' Data access for LORRIRIA_PATH, keyed by patient ID, admission count (HSP_HISTORY_NO), department
''' history order (CH_NO) and path serial number. Each read has a form that opens its own clsDB
''' and one that takes the caller's. The ArrayList and single-record reads validate the keys,
''' while the DataTable forms ending in Da do not.
''' </summary>
Public NotInheritable Class clsLORRIRIA_PATH : Implements IDisposable

#Region "Implement IDisposable"
    ''' <summary>
    ''' Records whether Dispose(Boolean) has run. The class declares no other fields, so this flag
    ''' is the only state an instance holds.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' Both cleanup branches are empty, so a call here only sets the disposed flag. A later call
    ''' finds the flag already True and skips the empty blocks.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                ' Add code here to release the unmanaged resource.

                ' Add code here to release the managed resource.

            End If
            ' Add code here to release the unmanaged resource.

        End If
        ' Set outside the If, so it is assigned on every call, including repeat calls where it is
        ' already True.
        Me.disposed = True
    End Sub
    ''' <summary>
    ''' Public entry point used by a Using block around an instance of this class. It passes True,
    ''' meaning the call comes from user code rather than from a finalizer.
    ''' </summary>
    Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        ' Tells the runtime not to run a finalizer for this object once it has been disposed. The
        ' class declares no Finalize of its own.
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Needs no setup, because every method works only on its arguments and on the clsDB passed in
    ''' or opened locally.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "汎用 クラス変数"
#End Region

#Region "汎用 関数"

    ''' <summary>
    ''' 検索パラメータをチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者ＩＤ</param>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean

        Try

            ' A patient ID that is Nothing, empty or only whitespace fails. For example, "   "
            ' returns False, while " A1 " passes unchanged because it is not trimmed. Every wider
            ' chkParam overload starts from this check.
            If String.IsNullOrWhiteSpace(pPatientNo) Then Return False

            Return True

        Catch ex As Exception
            ' Rethrows the original exception unchanged. The same Try/Catch/Throw pattern recurs
            ' in every method of this class and adds no handling.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 検索パラメータをチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者ＩＤ</param>
    ''' <param name="pHspHistoryNo">入退院回数</param>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer) As Boolean

        Try

            ' Reuses the one-key check first, so the patient ID rule is applied once, in a single
            ' place, for every overload in the chain.
            If Not chkParam(pPatientNo) Then Return False
            ' Admission counts start at 1. For example, ("A1", 0) fails here, and so does ("A1",
            ' -3), while ("A1", 1) passes.
            If pHspHistoryNo <= 0 Then Return False

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 検索パラメータをチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者ＩＤ</param>
    ''' <param name="pHspHistoryNo">入退院回数</param>
    ''' <param name="pChNo">科歴順序</param>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As Boolean

        Try

            ' Runs the patient and admission checks before adding the department history order, so
            ' a three-key call fails on whichever key is bad first.
            If Not chkParam(pPatientNo, pHspHistoryNo) Then Return False
            ' For example, ("A1", 2, 0) passes both earlier checks but fails here, because CH_NO
            ' must be at least 1.
            If pChNo <= 0 Then Return False

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 検索パラメータをチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者ＩＤ</param>
    ''' <param name="pHspHistoryNo">入退院回数</param>
    ''' <param name="pChNo">科歴順序</param>
    ''' <param name="pPathSerialNo">パス適用シリアルNo</param>
    ''' <returns>True/False</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pPathSerialNo As Integer) As Boolean

        Try

            ' Builds on the three-key check. The four overloads form a ladder, and each one adds
            ' exactly one positive-integer key to the check below it.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then Return False
            ' For example, ("A1", 1, 1, 0) returns False here. This is the check used by the
            ' single-record read and by the single-record delete.
            If pPathSerialNo <= 0 Then Return False

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' DataRowからdatLORRIRIA_PATH_OneRecを作成
    ''' </summary>
    ''' <param name="pRow">[I/ ]DataRow</param>
    ''' <returns>パス情報クラス</returns>
    ''' <remarks></remarks>
    Private Function getPathRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_PATH_OneRec

        ' Logs at debug level with the assembly, type and method name taken by reflection, so
        ' renaming the method changes the logged name without any edit here.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        MethodBase.GetCurrentMethod.Name, _
                        "共通基盤", "パス情報アクセスクラス", "DataRow よりパス情報クラスを作成 Start")

        ' These are declared outside the Try so that the Finally block can clear them. Clearing
        ' them does not affect the record being returned.
        Dim ty As Type = Nothing
        Dim Fie() As FieldInfo = Nothing
        Dim val As Object = Nothing
        Dim bAdd As Boolean = False

        Try

            Dim oRec As datLORRIRIA_PATH_OneRec

            ' A missing row, or a row whose table has no columns, cannot fill any field. In that
            ' case the method returns Nothing rather than an empty record.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then Return Nothing

            ' Starts from a fresh record. Any field the row does not supply keeps the value a new
            ' datLORRIRIA_PATH_OneRec gives it.
            oRec = New datLORRIRIA_PATH_OneRec

            ty = oRec.GetType
            ' Only public instance fields declared on datLORRIRIA_PATH_OneRec itself are collected.
            ' DeclaredOnly skips anything inherited, so such fields are never filled from the
            ' row.
            Fie = ty.GetFields(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.GetField Or BindingFlags.DeclaredOnly)

            ' Walks the record's fields rather than the row's columns. Row columns with no
            ' matching field are therefore ignored, and so are extra columns such as master names.
            For Each Fi As FieldInfo In Fie

                ' DataColumnCollection.Contains matches names without regard to case. A column
                ' "patient_no" therefore matches the field PATIENT_NO, and the lookup on the next
                ' line finds it the same way.
                If Not pRow.Table.Columns.Contains(Fi.Name) Then Continue For

                ' Reads the cell by name. The value keeps its database type, and the field must be
                ' able to accept it when it is set below.
                val = pRow(Fi.Name)

                ' Null and DBNull cells are skipped, so a REMARKS column holding DBNull leaves the
                ' record's REMARKS at its default instead of making the assignment fail.
                If Not (val Is Nothing OrElse val Is DBNull.Value) Then
                    ty.InvokeMember(Fi.Name, _
                                    (BindingFlags.SetField Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly), _
                                    Nothing, _
                                    oRec, _
                                    New Object() { val })
                    ' Marks that at least one field was copied. If a row only holds DBNull in its
                    ' matching columns, this stays False.
                    bAdd = True
                End If

            Next

            ' For example, a row with PATIENT_NO = "A1" and every other matching column DBNull
            ' still returns a record, with only PATIENT_NO set. A row with all matches null
            ' returns Nothing.
            If bAdd = True Then Return oRec

            Return Nothing

        Catch ex As Exception
            Throw
        Finally
            ' Only clears local references. The returned oRec was already handed back before this
            ' runs, so the caller's record is unaffected.
            ty = Nothing
            Fie = Nothing
            val = Nothing
        End Try

    End Function

#End Region

#Region "I/F"

#Region "パス情報を取得"

    ''' <summary>
    ''' パス情報を取得
    ''' </summary>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <returns>ArrayListのインスタンス</returns>
    ''' <remarks>データがない場合、List.Count = 0 となる</remarks>
    Public Function getPathCh(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As ArrayList

        Try
            ' The connection belongs to this call. Using disposes db when getPathCh returns or
            ' throws, after the ArrayList has already been filled in memory.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' All query logic lives in the db overload, so changes to the SQL or parameters
                ' need to be made in one place only.
                Return getPathCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報を取得
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <returns>ArrayListのインスタンス</returns>
    ''' <remarks>データがない場合、List.Count = 0 となる</remarks>
    Public Function getPathCh(ByVal db As clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As ArrayList

        Dim List As ArrayList = Nothing
        Dim cnt As Long = 0

        Try
            ' The list is created before validation, but an invalid key returns Nothing on the
            ' next line, not this empty list.
            List = New ArrayList()

            ' Callers can therefore receive two different empty results. Bad keys give Nothing,
            ' while valid keys with no matching rows give an empty ArrayList, so they must test
            ' for both.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then Return Nothing

            'パス情報を取得
            db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                       "PATH_SERIAL_NO, PATH_CD, START_DT, END_DT, " & _
                       "DOCTOR_CD, VARIANCE_DAY, CHK_CD, TYPE_CD, " & _
                       "REASON1_CD, REASON2_CD, REASON3_CD, REASON4_CD, REMARKS, " & _
                       "LASTUPDUSER_CD, LASTUPD_DT " & _
                       "FROM LORRIRIA_PATH " & _
                       "WHERE PATIENT_NO = @PATIENT_NO " & _
                       "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                       "AND CH_NO = @CH_NO " & _
                       "ORDER BY PATH_SERIAL_NO", False)

            ' The parameter names must match the @ names in the SQL text above, and each setParam
            ' declares the database type that the matching setVal fills.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            ' The patient ID is passed exactly as given. chkParam only rejects blank IDs, so
            ' surrounding spaces become part of the search value.
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' Maps each result row onto a datLORRIRIA_PATH_OneRec and appends it to List. The rows
            ' arrive in ascending PATH_SERIAL_NO because of the ORDER BY clause.
            cnt = db.execQuery(GetType(datLORRIRIA_PATH_OneRec), List, True)

            ' Returns the filled list. When no rows match, this is the empty ArrayList created at
            ' the top of the method.
            Return List

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報を取得
    ''' </summary>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>データがない場合、DataTable.Rows.Count = 0 となる</remarks>
    Public Function getPathChDa(ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer, _
                                ByVal pChNo As Integer) As DataTable

        Try
            ' Same ownership as getPathCh: the DataTable is filled before Using disposes the
            ' connection, so the table stays usable afterwards.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getPathChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報を取得
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>データがない場合、DataTable.Rows.Count = 0 となる</remarks>
    Public Function getPathChDa(ByVal db As clsDB, _
                                ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer, _
                                ByVal pChNo As Integer) As DataTable

        Dim returnDt As DataTable = Nothing

        Try
            ' The Da forms skip chkParam. A key such as 0 or a blank patient ID goes straight into
            ' the query instead of making the method return Nothing.
            returnDt = New DataTable

            'パス情報を取得
            db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                       "PATH_SERIAL_NO, PATH_CD, START_DT, END_DT, " & _
                       "DOCTOR_CD, VARIANCE_DAY, CHK_CD, TYPE_CD, " & _
                       "REASON1_CD, REASON2_CD, REASON3_CD, REASON4_CD, REMARKS, " & _
                       "LASTUPDUSER_CD, LASTUPD_DT " & _
                       "FROM LORRIRIA_PATH " & _
                       "WHERE PATIENT_NO = @PATIENT_NO " & _
                       "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                       "AND CH_NO = @CH_NO " & _
                       "ORDER BY PATH_SERIAL_NO", False)

            ' Uses the Da family of clsDB calls (setSQLDa, setParamDa, setValDa, execQueryDa),
            ' which differ from the setSQL family used by the ArrayList reads. The two families
            ' are not mixed within one query.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            ' Parameters are bound by name, so the values are not spliced into the SQL text,
            ' whatever the patient ID contains.
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            ' Fills the caller-visible table in place. Its columns come from the SELECT list, so
            ' renaming a column in the SQL changes the DataTable's column names.
            db.execQueryDa(returnDt)

        Catch ex As Exception
            Throw
        End Try

        ' Placed after the Try, so it is reached only when no exception was raised. The result is
        ' a new DataTable on every call.
        Return returnDt
    End Function

    ''' <summary>
    ''' パス情報を取得
    ''' </summary>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <returns>datLORRIRIA_PATH_OneRecのインスタンス</returns>
    ''' <remarks>データがない場合、Nothingとなる</remarks>
    Public Function getPathOneRec(ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer, _
                                  ByVal pChNo As Integer, _
                                  ByVal pPathSerialNo As Integer) As datLORRIRIA_PATH_OneRec

        Try
            ' Opens and disposes its own clsDB, like the other self-contained reads, and passes
            ' all four keys through unchanged.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getPathOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pPathSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報を取得
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <returns>datLORRIRIA_PATH_OneRecのインスタンス</returns>
    ''' <remarks>データがない場合、Nothingとなる</remarks>
    Public Function getPathOneRec(ByVal db As clsDB, _
                                  ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer, _
                                  ByVal pChNo As Integer, _
                                  ByVal pPathSerialNo As Integer) As datLORRIRIA_PATH_OneRec

        Dim List As ArrayList = Nothing
        Dim cnt As Long = 0
        Dim returnRec As datLORRIRIA_PATH_OneRec = Nothing

        Try
            List = New ArrayList()

            ' Returns Nothing for a bad key. The same Nothing is returned when no row matches, so
            ' a caller cannot tell these two outcomes apart.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pPathSerialNo) Then Return Nothing

            'パス情報を取得
            db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                       "PATH_SERIAL_NO, PATH_CD, START_DT, END_DT, " & _
                       "DOCTOR_CD, VARIANCE_DAY, CHK_CD, TYPE_CD, " & _
                       "REASON1_CD, REASON2_CD, REASON3_CD, REASON4_CD, REMARKS, " & _
                       "LASTUPDUSER_CD, LASTUPD_DT " & _
                       "FROM LORRIRIA_PATH " & _
                       "WHERE PATIENT_NO = @PATIENT_NO " & _
                       "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                       "AND CH_NO = @CH_NO " & _
                       "AND PATH_SERIAL_NO = @PATH_SERIAL_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@PATH_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@PATH_SERIAL_NO", pPathSerialNo, False)

            ' The WHERE clause fixes all four keys, and the returned count is used below to decide
            ' whether a record was found.
            cnt = db.execQuery(GetType(datLORRIRIA_PATH_OneRec), List, True)

            ' Takes the first element when at least one row came back. The query has no ORDER BY,
            ' so if several rows matched, which one comes first is up to the database.
            If cnt > 0 Then
                ' The cast relies on execQuery having filled List with objects of the type passed
                ' to it, here datLORRIRIA_PATH_OneRec.
                returnRec = CType(List(0), datLORRIRIA_PATH_OneRec)
            Else
                ' A count of zero returns Nothing, which matches the documented result for no
                ' data.
                Return Nothing
            End If

            ' Returns the record from List. The list itself is dropped in Finally, but the record
            ' stays referenced by the caller.
            Return returnRec

        Catch ex As Exception
            Throw
        Finally
            ' Clears only the local reference to the list. It runs after the Return value has been
            ' chosen, so it does not change what the caller receives.
            List = Nothing
        End Try
    End Function

    ''' <summary>
    ''' パス情報を取得
    ''' </summary>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>データがない場合、DataTable.Rows.Count = 0 となる</remarks>
    Public Function getPathOneRecDa(ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer, _
                                    ByVal pPathSerialNo As Integer) As DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getPathOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pPathSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報を取得
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>データがない場合、DataTable.Rows.Count = 0 となる</remarks>
    Public Function getPathOneRecDa(ByVal db As clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer, _
                                    ByVal pPathSerialNo As Integer) As DataTable

        Dim returnDt As DataTable = Nothing

        Try

            returnDt = New DataTable

            'パス情報を取得
            db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                       "PATH_SERIAL_NO, PATH_CD, START_DT, END_DT, " & _
                       "DOCTOR_CD, VARIANCE_DAY, CHK_CD, TYPE_CD, " & _
                       "REASON1_CD, REASON2_CD, REASON3_CD, REASON4_CD, REMARKS, " & _
                       "LASTUPDUSER_CD, LASTUPD_DT " & _
                       "FROM LORRIRIA_PATH " & _
                       "WHERE PATIENT_NO = @PATIENT_NO " & _
                       "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                       "AND CH_NO = @CH_NO " & _
                       "AND PATH_SERIAL_NO = @PATH_SERIAL_NO", False)

            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@PATH_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@PATH_SERIAL_NO", pPathSerialNo, False)

            db.execQueryDa(returnDt)

        Catch ex As Exception
            Throw
        End Try

        Return returnDt
    End Function

#End Region

#Region "パス情報をリスト + マスタ名称取得"

    ''' <summary>
    ''' パス情報+マスタ名称を取得
    ''' </summary>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <returns>ArrayListのインスタンス</returns>
    ''' <remarks>データがない場合、List.Count = 0 となる</remarks>
    Public Function getPathPlusCh(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As ArrayList

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Same pattern as getPathCh: a private clsDB opened for this call and disposed by
                ' Using once the list has been filled.
                Return getPathPlusCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報+マスタ名称を取得
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <returns>ArrayListのインスタンス</returns>
    ''' <remarks>データがない場合、List.Count = 0 となる</remarks>
    Public Function getPathPlusCh(ByVal db As clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As ArrayList

        Dim List As ArrayList = Nothing
        Dim cnt As Long = 0

        Try
            List = New ArrayList()

            ' Uses the same three-key check as getPathCh, so bad keys return Nothing here too,
            ' rather than an empty list.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then Return Nothing

            'パス情報を取得
            db.setSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                         "A.PATH_SERIAL_NO, A.PATH_CD, A.START_DT, A.END_DT, " & _
                         "A.DOCTOR_CD, A.VARIANCE_DAY, A.CHK_CD, A.TYPE_CD, " & _
                         "A.REASON1_CD, A.REASON2_CD, A.REASON3_CD, A.REASON4_CD, A.REMARKS, " & _
                         "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                         "B.PATH_NM, C.STAFF_NM AS DOCTOR_NM, D.VARIANCE_CHK_NM, E.VARIANCE_TYPE_NM, " & _
                         "F.REASON_NM AS REASON1_NM, G.REASON_NM AS REASON2_NM, H.REASON_NM AS REASON3_NM, I.REASON_NM AS REASON4_NM " & _
                       "FROM LORRIRIA_PATH AS A " & _
                       "LEFT JOIN MTM_PATH AS B ON A.PATH_CD = B.PATH_CD " & _
                       "LEFT JOIN XTM_STAFF AS C ON A.DOCTOR_CD = C.STAFF_CD " & _
                       "LEFT JOIN MTM_VARIANCE_CHK AS D ON A.CHK_CD = D.VARIANCE_CHK_CD " & _
                       "LEFT JOIN MTM_VARIANCE_TYPE AS E ON A.TYPE_CD = E.VARIANCE_TYPE_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS F ON A.REASON1_CD = F.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS G ON A.REASON2_CD = G.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS H ON A.REASON3_CD = H.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS I ON A.REASON4_CD = I.REASON_CD " & _
                       "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                       "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                       "AND A.CH_NO = @CH_NO " & _
                       "ORDER BY PATH_SERIAL_NO", False)

            ' The LEFT JOINs above keep every LORRIRIA_PATH row even when a code has no master
            ' entry; the matching name columns then come back null. MTM_VARIANCE_REASON is
            ' joined four times, once per reason slot, and the aliases REASON1_NM to
            ' REASON4_NM keep the four names apart.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The parameters and values are identical to getPathCh. Only the SQL and the record
            ' type passed to execQuery differ.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' Maps rows onto datLORRIRIA_PATH_PLUS_OneRec, whose fields are expected to include
            ' the aliased names such as DOCTOR_NM and REASON1_NM to REASON4_NM.
            cnt = db.execQuery(GetType(datLORRIRIA_PATH_PLUS_OneRec), List, True)

            ' A code with no master entry still yields a record, with its name field taken from a
            ' null column.
            Return List

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報+マスタ名称を取得
    ''' </summary>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>データがない場合、DataTable.Rows.Count = 0 となる</remarks>
    Public Function getPathPlusChDa(ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer, _
                                ByVal pChNo As Integer) As DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The DataTable variant of getPathPlusCh. Like the other Da forms, it does no key
                ' validation.
                Return getPathPlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報+マスタ名称を取得
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>データがない場合、DataTable.Rows.Count = 0 となる</remarks>
    Public Function getPathPlusChDa(ByVal db As clsDB, _
                                ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer, _
                                ByVal pChNo As Integer) As DataTable

        Dim returnDt As DataTable = Nothing

        Try
            ' The resulting table has the base columns plus PATH_NM, DOCTOR_NM, VARIANCE_CHK_NM,
            ' VARIANCE_TYPE_NM and REASON1_NM to REASON4_NM, as named in the SELECT list.
            returnDt = New DataTable

            'パス情報を取得
            db.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                         "A.PATH_SERIAL_NO, A.PATH_CD, A.START_DT, A.END_DT, " & _
                         "A.DOCTOR_CD, A.VARIANCE_DAY, A.CHK_CD, A.TYPE_CD, " & _
                         "A.REASON1_CD, A.REASON2_CD, A.REASON3_CD, A.REASON4_CD, A.REMARKS, " & _
                         "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                         "B.PATH_NM, C.STAFF_NM AS DOCTOR_NM, D.VARIANCE_CHK_NM, E.VARIANCE_TYPE_NM, " & _
                         "F.REASON_NM AS REASON1_NM, G.REASON_NM AS REASON2_NM, H.REASON_NM AS REASON3_NM, I.REASON_NM AS REASON4_NM " & _
                       "FROM LORRIRIA_PATH AS A " & _
                       "LEFT JOIN MTM_PATH AS B ON A.PATH_CD = B.PATH_CD " & _
                       "LEFT JOIN XTM_STAFF AS C ON A.DOCTOR_CD = C.STAFF_CD " & _
                       "LEFT JOIN MTM_VARIANCE_CHK AS D ON A.CHK_CD = D.VARIANCE_CHK_CD " & _
                       "LEFT JOIN MTM_VARIANCE_TYPE AS E ON A.TYPE_CD = E.VARIANCE_TYPE_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS F ON A.REASON1_CD = F.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS G ON A.REASON2_CD = G.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS H ON A.REASON3_CD = H.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS I ON A.REASON4_CD = I.REASON_CD " & _
                       "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                       "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                       "AND A.CH_NO = @CH_NO " & _
                       "ORDER BY PATH_SERIAL_NO", False)

            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            ' Rows come back in ascending PATH_SERIAL_NO. An empty table means no match, or keys
            ' that could not match because they were never checked.
            db.execQueryDa(returnDt)

        Catch ex As Exception
            Throw
        End Try

        Return returnDt
    End Function

    ''' <summary>
    ''' パス情報+マスタ名称を取得
    ''' </summary>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <returns>datLORRIRIA_PATH_PLUS_OneRecのインスタンス</returns>
    ''' <remarks>データがない場合、Nothingとなる</remarks>
    Public Function getPathPlusOneRec(ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer, _
                                  ByVal pChNo As Integer, _
                                  ByVal pPathSerialNo As Integer) As datLORRIRIA_PATH_PLUS_OneRec

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Opens its own connection and forwards all four keys to the db overload below.
                Return getPathPlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pPathSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報+マスタ名称を取得
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <returns>datLORRIRIA_PATH_PLUS_OneRecのインスタンス</returns>
    ''' <remarks>データがない場合、Nothingとなる</remarks>
    Public Function getPathPlusOneRec(ByVal db As clsDB, _
                                  ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer, _
                                  ByVal pChNo As Integer, _
                                  ByVal pPathSerialNo As Integer) As datLORRIRIA_PATH_PLUS_OneRec

        Dim List As ArrayList = Nothing
        Dim cnt As Long = 0
        Dim returnRec As datLORRIRIA_PATH_PLUS_OneRec = Nothing

        Try
            List = New ArrayList()

            ' Validates all four keys. A zero PATH_SERIAL_NO returns Nothing without running any
            ' SQL.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pPathSerialNo) Then Return Nothing

            'パス情報を取得
            db.setSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                         "A.PATH_SERIAL_NO, A.PATH_CD, A.START_DT, A.END_DT, " & _
                         "A.DOCTOR_CD, A.VARIANCE_DAY, A.CHK_CD, A.TYPE_CD, " & _
                         "A.REASON1_CD, A.REASON2_CD, A.REASON3_CD, A.REASON4_CD, A.REMARKS, " & _
                         "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                         "B.PATH_NM, C.STAFF_NM AS DOCTOR_NM, D.VARIANCE_CHK_NM, E.VARIANCE_TYPE_NM, " & _
                         "F.REASON_NM AS REASON1_NM, G.REASON_NM AS REASON2_NM, H.REASON_NM AS REASON3_NM, I.REASON_NM AS REASON4_NM " & _
                       "FROM LORRIRIA_PATH AS A " & _
                       "LEFT JOIN MTM_PATH AS B ON A.PATH_CD = B.PATH_CD " & _
                       "LEFT JOIN XTM_STAFF AS C ON A.DOCTOR_CD = C.STAFF_CD " & _
                       "LEFT JOIN MTM_VARIANCE_CHK AS D ON A.CHK_CD = D.VARIANCE_CHK_CD " & _
                       "LEFT JOIN MTM_VARIANCE_TYPE AS E ON A.TYPE_CD = E.VARIANCE_TYPE_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS F ON A.REASON1_CD = F.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS G ON A.REASON2_CD = G.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS H ON A.REASON3_CD = H.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS I ON A.REASON4_CD = I.REASON_CD " & _
                       "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                       "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                       "AND A.CH_NO = @CH_NO " & _
                       "AND A.PATH_SERIAL_NO = @PATH_SERIAL_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@PATH_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@PATH_SERIAL_NO", pPathSerialNo, False)

            ' Fills List with datLORRIRIA_PATH_PLUS_OneRec objects. The cast below must stay in
            ' step with this type.
            cnt = db.execQuery(GetType(datLORRIRIA_PATH_PLUS_OneRec), List, True)

            ' As in getPathOneRec, the first row wins when the count is above zero, and the method
            ' returns Nothing when it is zero.
            If cnt > 0 Then
                returnRec = CType(List(0), datLORRIRIA_PATH_PLUS_OneRec)
            Else
                Return Nothing
            End If

            Return returnRec

        Catch ex As Exception
            Throw
        Finally
            List = Nothing
        End Try
    End Function

    ''' <summary>
    ''' パス情報+マスタ名称を取得
    ''' </summary>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>データがない場合、DataTable.Rows.Count = 0 となる</remarks>
    Public Function getPathPlusOneRecDa(ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer, _
                                    ByVal pPathSerialNo As Integer) As DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Opens and disposes its own clsDB, so no caller transaction is involved in this
                ' read.
                Return getPathPlusOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pPathSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報+マスタ名称を取得
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>データがない場合、DataTable.Rows.Count = 0 となる</remarks>
    Public Function getPathPlusOneRecDa(ByVal db As clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer, _
                                    ByVal pPathSerialNo As Integer) As DataTable

        Dim returnDt As DataTable = Nothing

        Try

            ' No key validation. The fresh table is returned after execQueryDa fills it, with zero
            ' rows when nothing matches.
            returnDt = New DataTable

            'パス情報を取得
            db.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                         "A.PATH_SERIAL_NO, A.PATH_CD, A.START_DT, A.END_DT, " & _
                         "A.DOCTOR_CD, A.VARIANCE_DAY, A.CHK_CD, A.TYPE_CD, " & _
                         "A.REASON1_CD, A.REASON2_CD, A.REASON3_CD, A.REASON4_CD, A.REMARKS, " & _
                         "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                         "B.PATH_NM, C.STAFF_NM AS DOCTOR_NM, D.VARIANCE_CHK_NM, E.VARIANCE_TYPE_NM, " & _
                         "F.REASON_NM AS REASON1_NM, G.REASON_NM AS REASON2_NM, H.REASON_NM AS REASON3_NM, I.REASON_NM AS REASON4_NM " & _
                       "FROM LORRIRIA_PATH AS A " & _
                       "LEFT JOIN MTM_PATH AS B ON A.PATH_CD = B.PATH_CD " & _
                       "LEFT JOIN XTM_STAFF AS C ON A.DOCTOR_CD = C.STAFF_CD " & _
                       "LEFT JOIN MTM_VARIANCE_CHK AS D ON A.CHK_CD = D.VARIANCE_CHK_CD " & _
                       "LEFT JOIN MTM_VARIANCE_TYPE AS E ON A.TYPE_CD = E.VARIANCE_TYPE_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS F ON A.REASON1_CD = F.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS G ON A.REASON2_CD = G.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS H ON A.REASON3_CD = H.REASON_CD " & _
                       "LEFT JOIN MTM_VARIANCE_REASON AS I ON A.REASON4_CD = I.REASON_CD " & _
                       "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                       "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                       "AND A.CH_NO = @CH_NO " & _
                       "AND A.PATH_SERIAL_NO = @PATH_SERIAL_NO", False)

            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@PATH_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@PATH_SERIAL_NO", pPathSerialNo, False)

            ' Fills returnDt in place. Its columns follow the Plus SELECT list, including the
            ' aliased master names.
            db.execQueryDa(returnDt)

        Catch ex As Exception
            Throw
        End Try

        Return returnDt
    End Function

#End Region

#Region "パス情報の削除"

    ''' <summary>
    ''' 患者のパス情報を削除
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <remarks></remarks>
    Public Sub execDelPathPatient(ByVal db As clsDB, _
                                  ByVal pPatientNo As String)

        ' The log entry is written before the patient ID is checked, so a call with a blank ID
        ' still logs a start even though nothing is deleted.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        MethodBase.GetCurrentMethod.Name, _
                        "共通基盤", "パス情報アクセスクラス", "１患者分のパス情報を削除 Start")

        Try

            ' A blank patient ID returns silently. Without this check, the delete would run with
            ' an empty or null key.
            If chkParam(pPatientNo) = False Then Return

            db.setSQL("DELETE FROM LORRIRIA_PATH " & _
                      "WHERE PATIENT_NO = @PATIENT_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            db.setVal("@PATIENT_NO", pPatientNo)

            ' Removes every path row for the patient across all admissions and departments. The
            ' affected-row count is discarded, so the caller cannot see how many rows went.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 入退院回数単位でパス情報を削除
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <remarks></remarks>
    Public Sub execDelPathHsp(ByVal db As clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer)

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        MethodBase.GetCurrentMethod.Name, _
                        "共通基盤", "パス情報アクセスクラス", "１入退院分のパス情報を削除 Start")

        Try

            ' Both keys must be valid. For example, ("A1", 0) returns without deleting, instead of
            ' deleting nothing or everything.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then Return

            db.setSQL("DELETE FROM LORRIRIA_PATH " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' Deletes all departments and serial numbers under one admission. The row count from
            ' execNonQuery is not returned to the caller.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 科歴の順序単位でパス情報を削除
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <remarks></remarks>
    Public Sub execDelPathCh(ByVal db As clsDB, _
                             ByVal pPatientNo As String, _
                             ByVal pHspHistoryNo As Integer, _
                             ByVal pChNo As Integer)

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        MethodBase.GetCurrentMethod.Name, _
                        "共通基盤", "パス情報アクセスクラス", "１科歴分のパス情報を削除 Start")

        Try

            ' Any key that fails the check makes the Sub return with no error raised, so the
            ' caller gets no signal that nothing was deleted.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Return

            db.setSQL("DELETE FROM LORRIRIA_PATH " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                      "AND CH_NO = @CH_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' Deletes every PATH_SERIAL_NO under one department history order. This is the same
            ' scope that getPathCh reads.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' １件分のパス情報を削除
    ''' </summary>
    ''' <param name="db">[I/ ]clsDB instance</param>
    ''' <param name="pPatientNo">[I/ ]患者ID</param>
    ''' <param name="pHspHistoryNo">[I/ ]入退院回数 1..</param>
    ''' <param name="pChNo">[I/ ]科歴順序 1..</param>
    ''' <param name="pPathSerialNo">[I/ ]パス適用シリアルNo 1..</param>
    ''' <remarks></remarks>
    Public Sub execDelPathOneRec(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer, _
                                 ByVal pPathSerialNo As Integer)

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        MethodBase.GetCurrentMethod.Name, _
                        "共通基盤", "パス情報アクセスクラス", "パス情報１データを削除 Start")

        Try
            ' Needs all four keys to be valid. This is the narrowest delete, matching the scope of
            ' getPathOneRec.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pPathSerialNo) = False Then Return

            db.setSQL("DELETE FROM LORRIRIA_PATH " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                      "AND CH_NO = @CH_NO " & _
                      "AND PATH_SERIAL_NO = @PATH_SERIAL_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@PATH_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@PATH_SERIAL_NO", pPathSerialNo, False)

            ' Deletes at most the rows matching the full four-key WHERE clause. The count is
            ' discarded here too.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "パス情報の追加"

    ''' <summary>
    ''' パス情報(1データ)の追加処理
    ''' </summary>
    ''' <param name="db">[I/ ]DBクラス</param>
    ''' <param name="pPathRec">[I/ ]追加データ</param>
    ''' <returns>追加された行数</returns>
    ''' <remarks>最終更新者コード、最終更新日時は、システムにより更新される。</remarks>
    Public Function execInsPathOneRec(ByVal db As clsDB, _
                                      ByVal pPathRec As datLORRIRIA_PATH_OneRec) As Integer
        Try
            ' Defaults bLastUpdate to True, so LASTUPDUSER_CD and LASTUPD_DT are replaced with the
            ' login ID and the current time.
            Return execInsPathOneRec(db, pPathRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報(1データ)の追加処理
    ''' </summary>
    ''' <param name="db">[I/ ]DBクラス</param>
    ''' <param name="pRow">[I/ ]追加データ</param>
    ''' <returns>追加された行数</returns>
    ''' <remarks>最終更新者コード、最終更新日時は、システムにより更新される。</remarks>
    Public Function execInsPathOneRec(ByVal db As clsDB, _
                                      ByVal pRow As DataRow) As Integer

        Dim oRec As datLORRIRIA_PATH_OneRec = Nothing

        Try

            ' Forwards with bLastUpdate True. The row is converted to a record in the
            ' three-argument DataRow overload.
            Return execInsPathOneRec(db, pRow, True)

        Catch ex As Exception
            Throw
        Finally
            oRec = Nothing
        End Try
    End Function

    ''' <summary>
    ''' パス情報(1データ)の追加処理
    ''' </summary>
    ''' <param name="db">[I/ ]DBクラス</param>
    ''' <param name="pRow">[I/ ]追加データ</param>
    ''' <param name="bLastUpdate">[I/ ]最終更新項目を設定するか？</param>
    ''' <returns>追加された行数</returns>
    ''' <remarks></remarks>
    Public Function execInsPathOneRec(ByVal db As clsDB, _
                                      ByVal pRow As DataRow, _
                                      ByVal bLastUpdate As Boolean) As Integer

        Dim oRec As datLORRIRIA_PATH_OneRec = Nothing

        Try

            ' Nothing comes back when the row is missing, has no columns, or has no non-null
            ' matching column. That Nothing flows on to the insert.
            oRec = getPathRecFromDataRow(pRow)

            ' A Nothing record makes the final overload return 0 without touching db, so an
            ' all-null row inserts nothing.
            Return execInsPathOneRec(db, oRec, bLastUpdate)

        Catch ex As Exception
            Throw
        Finally
            oRec = Nothing
        End Try
    End Function

    ''' <summary>
    ''' パス情報(1データ)の追加処理
    ''' </summary>
    ''' <param name="db">[I/ ]DBクラス</param>
    ''' <param name="pPathPlusRec">[I/ ]追加データ</param>
    ''' <returns>追加された行数</returns>
    ''' <remarks>最終更新者コード、最終更新日時は、システムにより更新される。</remarks>
    Public Function execInsPathOneRec(ByVal db As clsDB, _
                                      ByVal pPathPlusRec As datLORRIRIA_PATH_PLUS_OneRec) As Integer
        Try
            Return execInsPathOneRec(db, pPathPlusRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パス情報(1データ)の追加処理
    ''' </summary>
    ''' <param name="db">[I/ ]DBクラス</param>
    ''' <param name="pPathPlusRec">[I/ ]追加データ</param>
    ''' <param name="bLastUpdate">[I/ ]最終更新項目を設定するか？</param>
    ''' <returns>追加された行数</returns>
    ''' <remarks></remarks>
    Public Function execInsPathOneRec(ByVal db As clsDB, _
                                      ByVal pPathPlusRec As datLORRIRIA_PATH_PLUS_OneRec, _
                                      ByVal bLastUpdate As Boolean) As Integer
        Dim oRec As datLORRIRIA_PATH_OneRec = Nothing

        Try

            ' A Nothing Plus record skips the copy and leaves oRec as Nothing. The call below then
            ' returns 0.
            If Not pPathPlusRec Is Nothing Then
                ' OrgCopy yields a plain datLORRIRIA_PATH_OneRec. The insert below lists only
                ' LORRIRIA_PATH columns, so the master names carried by the Plus record are never
                ' written.
                oRec = pPathPlusRec.OrgCopy
            End If

            ' All record-based inserts meet in the overload below, so the SQL and last-update
            ' rules live there only.
            Return execInsPathOneRec(db, oRec, bLastUpdate)

        Catch ex As Exception
            Throw
        Finally
            oRec = Nothing
        End Try
    End Function

    ''' <summary>
    ''' パス情報(1データ)の追加処理
    ''' </summary>
    ''' <param name="db">[I/ ]DBクラス</param>
    ''' <param name="pPathRec">[I/ ]追加データ</param>
    ''' <param name="bLastUpdate">[I/ ]最終更新項目を設定するか？</param>
    ''' <returns>追加された行数</returns>
    ''' <remarks></remarks>
    Public Function execInsPathOneRec(ByVal db As clsDB, _
                                      ByVal pPathRec As datLORRIRIA_PATH_OneRec, _
                                      ByVal bLastUpdate As Boolean) As Integer

        ' Logged before the Nothing check, so a start entry appears even when no row is inserted.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        MethodBase.GetCurrentMethod.Name, _
                        "共通基盤", "パス情報アクセスクラス", "パス情報１データを追加 Start")

        Try

            ' A missing record gives 0 added rows rather than an exception, which is the same
            ' result the DataRow and Plus paths give for empty input.
            If pPathRec Is Nothing Then Return 0

            'データを追加
            db.setSQL("INSERT INTO LORRIRIA_PATH ( " & _
                         "PATIENT_NO, HSP_HISTORY_NO, CH_NO, PATH_SERIAL_NO, " & _
                         "PATH_CD, START_DT, END_DT, DOCTOR_CD, VARIANCE_DAY, " & _
                         "CHK_CD, TYPE_CD, REASON1_CD, REASON2_CD, REASON3_CD, REASON4_CD, REMARKS, " & _
                         "LASTUPDUSER_CD, LASTUPD_DT" & _
                         ") VALUES (" & _
                         "@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@PATH_SERIAL_NO," & _
                         "@PATH_CD,@START_DT,@END_DT,@DOCTOR_CD,@VARIANCE_DAY," & _
                         "@CHK_CD,@TYPE_CD,@REASON1_CD,@REASON2_CD,@REASON3_CD,@REASON4_CD,@REMARKS," & _
                         "@LASTUPDUSER_CD,@LASTUPD_DT)", False)

            ' No chkParam is applied here. The four key values, including PATH_SERIAL_NO, are
            ' written exactly as the record holds them.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pPathRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pPathRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pPathRec.CH_NO, False)
            db.setParam("@PATH_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATH_SERIAL_NO", pPathRec.PATH_SERIAL_NO, False)
            db.setParam("@PATH_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATH_CD", pPathRec.PATH_CD)
            db.setParam("@START_DT", clsDB.Enum_dbType.dbDateTime)
            ' START_DT, END_DT and VARIANCE_DAY are all declared as date-time parameters, so the
            ' record's values for these fields must be dates.
            db.setVal("@START_DT", pPathRec.START_DT)
            db.setParam("@END_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@END_DT", pPathRec.END_DT)
            db.setParam("@DOCTOR_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DOCTOR_CD", pPathRec.DOCTOR_CD)
            db.setParam("@VARIANCE_DAY", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@VARIANCE_DAY", pPathRec.VARIANCE_DAY)
            db.setParam("@CHK_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CHK_CD", pPathRec.CHK_CD)
            db.setParam("@TYPE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TYPE_CD", pPathRec.TYPE_CD)
            db.setParam("@REASON1_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REASON1_CD", pPathRec.REASON1_CD)
            db.setParam("@REASON2_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REASON2_CD", pPathRec.REASON2_CD)
            db.setParam("@REASON3_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REASON3_CD", pPathRec.REASON3_CD)
            db.setParam("@REASON4_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REASON4_CD", pPathRec.REASON4_CD)
            db.setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REMARKS", pPathRec.REMARKS)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)

            ' The login ID is used when bLastUpdate is True, or when the record carries no user.
            ' For example, bLastUpdate False with LASTUPDUSER_CD "U1" writes "U1", while False
            ' with an empty value writes clsSysMst.getLoginId.
            If bLastUpdate = True OrElse String.IsNullOrEmpty(pPathRec.LASTUPDUSER_CD) Then
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
            Else
                db.setVal("@LASTUPDUSER_CD", pPathRec.LASTUPDUSER_CD)
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' DateTime.MinValue counts as no timestamp. For example, bLastUpdate False with
            ' LASTUPD_DT equal to MinValue writes Now, and any other value is kept, which lets
            ' copied rows preserve their original timestamp.
            If bLastUpdate = True OrElse pPathRec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                ' Now is the local clock of the machine running this code, not a server-side time.
                db.setVal("@LASTUPD_DT", Now)
            Else
                db.setVal("@LASTUPD_DT", pPathRec.LASTUPD_DT)
            End If

            ' Returns the count reported by execNonQuery, which the summary describes as the
            ' number of rows added.
            Return db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#End Region

End Class
