''' <summary>
''' Reads and deletes LORRIRIA_INSPECT rows keyed by patient number, admission history number and chart
''' number. The key is hierarchical, so the three delete methods remove progressively narrower sets:
''' a whole patient, one admission, or one record.
''' </summary>
Public NotInheritable Class clsLORRIRIA_INSPECT
    Implements IDisposable

    ' 重複するコードを検出します
    Protected disposed As Boolean
    ''' <summary>
    ''' Receives True from the public Dispose. The flag is set after the check whether or not this
    ''' is the first call, so calling Dispose again leaves it True. The class holds no connection of
    ''' its own: each clsDB it uses is either created and disposed inside a Using block here, or
    ''' passed in and owned by the caller.
    ''' </summary>
    Protected Overloads Sub Dispose(disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub
    ''' <summary>
    ''' Runs the shared cleanup with disposing set to True, then calls GC.SuppressFinalize so the
    ''' runtime does not queue a finalizer for this instance.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' The disposed flag is the only instance state. No method stores anything between calls, so
    ''' one instance can serve any number of reads and deletes, in any order.
    ''' </summary>
    Public Sub New()
        Me.disposed = False
    End Sub

    ' ------------------------------------------------------------------------------------------
    ' 検査時の値取得
    ' ------------------------------------------------------------------------------------------
    Private Function chkParam(pPatientNo As String) As Boolean
        ' This is the base check that all three overloads build on. A patient number that is
        ' Nothing, empty or only whitespace returns False, so both "" and "   " are rejected. The
        ' Try/Catch only rethrows and does not change the result.
        Try
            Return Not String.IsNullOrWhiteSpace(pPatientNo)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Adds the admission history number, which must be strictly positive. Zero and negative values
    ''' fail. For example, a valid patient with history number 0 returns False, and the same patient
    ''' with 3 returns True.
    ''' </summary>
    Private Function chkParam(pPatientNo As String,
                              pHspHistoryNo As Integer) As Boolean
        Try
            Return chkParam(pPatientNo) AndAlso pHspHistoryNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Adds the chart number, which must also be above zero. AndAlso short-circuits, so once the
    ''' patient or admission check fails, the later comparisons never run. A key such as (valid
    ''' patient, 2, 0) fails only on the last test.
    ''' </summary>
    Private Function chkParam(pPatientNo As String,
                              pHspHistoryNo As Integer,
                              pChNo As Integer) As Boolean
        Try
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso pChNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Opens its own connection from the system configuration, runs the shared overload, and lets
    ''' Using close it. The Return inside Using still disposes the connection, and so does an
    ''' exception thrown by the inner call.
    ''' </summary>
    Public Function getInspectOneRec(pPatientNo As String,
                                     pHspHistoryNo As Integer,
                                     pChNo As Integer) As datLORRIRIA_INSPECT_OneRec
        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getInspectOneRec(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' This overload takes the caller's clsDB. A read can then run on a connection the caller
    ''' already holds, such as the one passed to the delete methods below, which accept only an
    ''' existing clsDB.
    ''' </summary>
    Public Function getInspectOneRec(db As TELREMEX.clsDB,
                                     pPatientNo As String,
                                     pHspHistoryNo As Integer,
                                     pChNo As Integer) As datLORRIRIA_INSPECT_OneRec

        ' rtn stays Nothing unless a row is found. lst receives the rows that execQuery maps into
        ' datLORRIRIA_INSPECT_OneRec objects, and n receives the count that call returns.
        Dim rtn As datLORRIRIA_INSPECT_OneRec = Nothing
        Dim lst As ArrayList = Nothing
        Dim n As Long = 0

        Try
            lst = New ArrayList

            ' An invalid key returns Nothing before any SQL is set, so no database call is made. A
            ' caller therefore gets Nothing both for a bad key and for a key with no matching row,
            ' and cannot tell the two apart from the result.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                Return Nothing
            End If
            ' The select list has 171 columns: 3 key columns, 3 date columns, 40 numbered groups
            ' (001 to 040) of three INSPECT values plus one DOCTOR code (160 columns), then 5
            ' audit, finishing and last-update columns. The WHERE clause filters on all three key
            ' parts. Changing a group number or a column name here must match both the table and
            ' the mapped type.
            db.setSQL("SELECT PATIENT_NO" _
                      & ", HSP_HISTORY_NO" _
                      & ", CH_NO" _
                      & ", INSPECT1_DT" _
                      & ", INSPECT2_DT" _
                      & ", INSPECT3_DT" _
                      & ", INSPECT001_1" _
                      & ", INSPECT001_2" _
                      & ", INSPECT001_3" _
                      & ", DOCTOR001_CD" _
                      & ", INSPECT002_1" _
                      & ", INSPECT002_2" _
                      & ", INSPECT002_3" _
                      & ", DOCTOR002_CD" _
                      & ", INSPECT003_1" _
                      & ", INSPECT003_2" _
                      & ", INSPECT003_3" _
                      & ", DOCTOR003_CD" _
                      & ", INSPECT004_1" _
                      & ", INSPECT004_2" _
                      & ", INSPECT004_3" _
                      & ", DOCTOR004_CD" _
                      & ", INSPECT005_1" _
                      & ", INSPECT005_2" _
                      & ", INSPECT005_3" _
                      & ", DOCTOR005_CD" _
                      & ", INSPECT006_1" _
                      & ", INSPECT006_2" _
                      & ", INSPECT006_3" _
                      & ", DOCTOR006_CD" _
                      & ", INSPECT007_1" _
                      & ", INSPECT007_2" _
                      & ", INSPECT007_3" _
                      & ", DOCTOR007_CD" _
                      & ", INSPECT008_1" _
                      & ", INSPECT008_2" _
                      & ", INSPECT008_3" _
                      & ", DOCTOR008_CD" _
                      & ", INSPECT009_1" _
                      & ", INSPECT009_2" _
                      & ", INSPECT009_3" _
                      & ", DOCTOR009_CD" _
                      & ", INSPECT010_1" _
                      & ", INSPECT010_2" _
                      & ", INSPECT010_3" _
                      & ", DOCTOR010_CD" _
                      & ", INSPECT011_1" _
                      & ", INSPECT011_2" _
                      & ", INSPECT011_3" _
                      & ", DOCTOR011_CD" _
                      & ", INSPECT012_1" _
                      & ", INSPECT012_2" _
                      & ", INSPECT012_3" _
                      & ", DOCTOR012_CD" _
                      & ", INSPECT013_1" _
                      & ", INSPECT013_2" _
                      & ", INSPECT013_3" _
                      & ", DOCTOR013_CD" _
                      & ", INSPECT014_1" _
                      & ", INSPECT014_2" _
                      & ", INSPECT014_3" _
                      & ", DOCTOR014_CD" _
                      & ", INSPECT015_1" _
                      & ", INSPECT015_2" _
                      & ", INSPECT015_3" _
                      & ", DOCTOR015_CD" _
                      & ", INSPECT016_1" _
                      & ", INSPECT016_2" _
                      & ", INSPECT016_3" _
                      & ", DOCTOR016_CD" _
                      & ", INSPECT017_1" _
                      & ", INSPECT017_2" _
                      & ", INSPECT017_3" _
                      & ", DOCTOR017_CD" _
                      & ", INSPECT018_1" _
                      & ", INSPECT018_2" _
                      & ", INSPECT018_3" _
                      & ", DOCTOR018_CD" _
                      & ", INSPECT019_1" _
                      & ", INSPECT019_2" _
                      & ", INSPECT019_3" _
                      & ", DOCTOR019_CD" _
                      & ", INSPECT020_1" _
                      & ", INSPECT020_2" _
                      & ", INSPECT020_3" _
                      & ", DOCTOR020_CD" _
                      & ", INSPECT021_1" _
                      & ", INSPECT021_2" _
                      & ", INSPECT021_3" _
                      & ", DOCTOR021_CD" _
                      & ", INSPECT022_1" _
                      & ", INSPECT022_2" _
                      & ", INSPECT022_3" _
                      & ", DOCTOR022_CD" _
                      & ", INSPECT023_1" _
                      & ", INSPECT023_2" _
                      & ", INSPECT023_3" _
                      & ", DOCTOR023_CD" _
                      & ", INSPECT024_1" _
                      & ", INSPECT024_2" _
                      & ", INSPECT024_3" _
                      & ", DOCTOR024_CD" _
                      & ", INSPECT025_1" _
                      & ", INSPECT025_2" _
                      & ", INSPECT025_3" _
                      & ", DOCTOR025_CD" _
                      & ", INSPECT026_1" _
                      & ", INSPECT026_2" _
                      & ", INSPECT026_3" _
                      & ", DOCTOR026_CD" _
                      & ", INSPECT027_1" _
                      & ", INSPECT027_2" _
                      & ", INSPECT027_3" _
                      & ", DOCTOR027_CD" _
                      & ", INSPECT028_1" _
                      & ", INSPECT028_2" _
                      & ", INSPECT028_3" _
                      & ", DOCTOR028_CD" _
                      & ", INSPECT029_1" _
                      & ", INSPECT029_2" _
                      & ", INSPECT029_3" _
                      & ", DOCTOR029_CD" _
                      & ", INSPECT030_1" _
                      & ", INSPECT030_2" _
                      & ", INSPECT030_3" _
                      & ", DOCTOR030_CD" _
                      & ", INSPECT031_1" _
                      & ", INSPECT031_2" _
                      & ", INSPECT031_3" _
                      & ", DOCTOR031_CD" _
                      & ", INSPECT032_1" _
                      & ", INSPECT032_2" _
                      & ", INSPECT032_3" _
                      & ", DOCTOR032_CD" _
                      & ", INSPECT033_1" _
                      & ", INSPECT033_2" _
                      & ", INSPECT033_3" _
                      & ", DOCTOR033_CD" _
                      & ", INSPECT034_1" _
                      & ", INSPECT034_2" _
                      & ", INSPECT034_3" _
                      & ", DOCTOR034_CD" _
                      & ", INSPECT035_1" _
                      & ", INSPECT035_2" _
                      & ", INSPECT035_3" _
                      & ", DOCTOR035_CD" _
                      & ", INSPECT036_1" _
                      & ", INSPECT036_2" _
                      & ", INSPECT036_3" _
                      & ", DOCTOR036_CD" _
                      & ", INSPECT037_1" _
                      & ", INSPECT037_2" _
                      & ", INSPECT037_3" _
                      & ", DOCTOR037_CD" _
                      & ", INSPECT038_1" _
                      & ", INSPECT038_2" _
                      & ", INSPECT038_3" _
                      & ", DOCTOR038_CD" _
                      & ", INSPECT039_1" _
                      & ", INSPECT039_2" _
                      & ", INSPECT039_3" _
                      & ", DOCTOR039_CD" _
                      & ", INSPECT040_1" _
                      & ", INSPECT040_2" _
                      & ", INSPECT040_3" _
                      & ", DOCTOR040_CD" _
                      & ", AUDITOR_CD" _
                      & ", FINISHING_FLG" _
                      & ", INSPECT_FINISHING_DT" _
                      & ", LASTUPDUSER_CD" _
                      & ", LASTUPD_DT" _
                      & " FROM LORRIRIA_INSPECT" _
                      & " WHERE PATIENT_NO = @PATIENT_NO" _
                      & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                      & " AND CH_NO = @CH_NO" _
                , False)
            ' Each placeholder is declared with its database type before a value is bound. The
            ' names, including the @ sign, must match the placeholders in the SQL text exactly.
            ' The patient number is text, while the history and chart numbers are integers.
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            ' Values are bound after their parameters are declared, in the same order. The patient
            ' number goes in as a string. The two integer key parts are passed with the extra
            ' False argument, the same way as in every other setVal call in this class.
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' The row is read into the type datLORRIRIA_INSPECT_OneRec. Renaming or dropping a selected
            ' column can break that mapping even though the SQL itself still runs.
            n = db.execQuery(GetType(datLORRIRIA_INSPECT_OneRec), lst, True)
            ' Only the first mapped row is used. With n = 0, rtn stays Nothing. With n = 2, item 0
            ' is returned and the second row is ignored. The CType cast relies on execQuery having
            ' filled lst with objects of the type it was given.
            If n > 0 Then
                rtn = CType(lst.Item(0), datLORRIRIA_INSPECT_OneRec)
            Else
                rtn = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            ' The Finally block clears the list reference whether the query succeeded or threw. By
            ' this point rtn already points at the record taken from the list, so clearing the
            ' list does not affect the value returned.
            lst = Nothing
        End Try

        ' The success path and the not-found path both reach this Return. An exception is rethrown
        ' from the Catch block and never gets here.
        Return rtn

    End Function
    ''' <summary>
    ''' This is the DataTable counterpart of the first getInspectOneRec. It opens its own connection
    ''' from the system configuration, delegates to the overload below, and disposes the connection
    ''' through Using on return or on an exception.
    ''' </summary>
    Public Function getInspectOneRecDa(pPatientNo As String,
                                       pHspHistoryNo As Integer,
                                       pChNo As Integer) As DataTable
        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getInspectOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' This overload uses the Da-suffixed calls (setSQLDa, setParamDa, setValDa, execQueryDa)
    ''' instead of the ones used for the typed record. It does not call chkParam. A blank patient
    ''' number or a zero history or chart number is bound and queried as given, and the table holds
    ''' whatever rows match.
    ''' </summary>
    Public Function getInspectOneRecDa(db As TELREMEX.clsDB,
                                       pPatientNo As String,
                                       pHspHistoryNo As Integer,
                                       pChNo As Integer) As DataTable

        Dim rtn As DataTable = Nothing

        Try
            ' The table is created before the query runs. When the query succeeds, the caller
            ' always gets a DataTable object, with zero rows if nothing matched, never Nothing. A
            ' failing query rethrows instead of returning.
            rtn = New DataTable
            ' This column list is a copy of the one in getInspectOneRec: the same 171 columns in
            ' the same order, with the same three-part filter. A column added to or removed from
            ' the table has to be changed in both places, or the typed record and the DataTable
            ' will differ.
            db.setSQLDa("SELECT PATIENT_NO" _
                        & ", HSP_HISTORY_NO" _
                        & ", CH_NO" _
                        & ", INSPECT1_DT" _
                        & ", INSPECT2_DT" _
                        & ", INSPECT3_DT" _
                        & ", INSPECT001_1" _
                        & ", INSPECT001_2" _
                        & ", INSPECT001_3" _
                        & ", DOCTOR001_CD" _
                        & ", INSPECT002_1" _
                        & ", INSPECT002_2" _
                        & ", INSPECT002_3" _
                        & ", DOCTOR002_CD" _
                        & ", INSPECT003_1" _
                        & ", INSPECT003_2" _
                        & ", INSPECT003_3" _
                        & ", DOCTOR003_CD" _
                        & ", INSPECT004_1" _
                        & ", INSPECT004_2" _
                        & ", INSPECT004_3" _
                        & ", DOCTOR004_CD" _
                        & ", INSPECT005_1" _
                        & ", INSPECT005_2" _
                        & ", INSPECT005_3" _
                        & ", DOCTOR005_CD" _
                        & ", INSPECT006_1" _
                        & ", INSPECT006_2" _
                        & ", INSPECT006_3" _
                        & ", DOCTOR006_CD" _
                        & ", INSPECT007_1" _
                        & ", INSPECT007_2" _
                        & ", INSPECT007_3" _
                        & ", DOCTOR007_CD" _
                        & ", INSPECT008_1" _
                        & ", INSPECT008_2" _
                        & ", INSPECT008_3" _
                        & ", DOCTOR008_CD" _
                        & ", INSPECT009_1" _
                        & ", INSPECT009_2" _
                        & ", INSPECT009_3" _
                        & ", DOCTOR009_CD" _
                        & ", INSPECT010_1" _
                        & ", INSPECT010_2" _
                        & ", INSPECT010_3" _
                        & ", DOCTOR010_CD" _
                        & ", INSPECT011_1" _
                        & ", INSPECT011_2" _
                        & ", INSPECT011_3" _
                        & ", DOCTOR011_CD" _
                        & ", INSPECT012_1" _
                        & ", INSPECT012_2" _
                        & ", INSPECT012_3" _
                        & ", DOCTOR012_CD" _
                        & ", INSPECT013_1" _
                        & ", INSPECT013_2" _
                        & ", INSPECT013_3" _
                        & ", DOCTOR013_CD" _
                        & ", INSPECT014_1" _
                        & ", INSPECT014_2" _
                        & ", INSPECT014_3" _
                        & ", DOCTOR014_CD" _
                        & ", INSPECT015_1" _
                        & ", INSPECT015_2" _
                        & ", INSPECT015_3" _
                        & ", DOCTOR015_CD" _
                        & ", INSPECT016_1" _
                        & ", INSPECT016_2" _
                        & ", INSPECT016_3" _
                        & ", DOCTOR016_CD" _
                        & ", INSPECT017_1" _
                        & ", INSPECT017_2" _
                        & ", INSPECT017_3" _
                        & ", DOCTOR017_CD" _
                        & ", INSPECT018_1" _
                        & ", INSPECT018_2" _
                        & ", INSPECT018_3" _
                        & ", DOCTOR018_CD" _
                        & ", INSPECT019_1" _
                        & ", INSPECT019_2" _
                        & ", INSPECT019_3" _
                        & ", DOCTOR019_CD" _
                        & ", INSPECT020_1" _
                        & ", INSPECT020_2" _
                        & ", INSPECT020_3" _
                        & ", DOCTOR020_CD" _
                        & ", INSPECT021_1" _
                        & ", INSPECT021_2" _
                        & ", INSPECT021_3" _
                        & ", DOCTOR021_CD" _
                        & ", INSPECT022_1" _
                        & ", INSPECT022_2" _
                        & ", INSPECT022_3" _
                        & ", DOCTOR022_CD" _
                        & ", INSPECT023_1" _
                        & ", INSPECT023_2" _
                        & ", INSPECT023_3" _
                        & ", DOCTOR023_CD" _
                        & ", INSPECT024_1" _
                        & ", INSPECT024_2" _
                        & ", INSPECT024_3" _
                        & ", DOCTOR024_CD" _
                        & ", INSPECT025_1" _
                        & ", INSPECT025_2" _
                        & ", INSPECT025_3" _
                        & ", DOCTOR025_CD" _
                        & ", INSPECT026_1" _
                        & ", INSPECT026_2" _
                        & ", INSPECT026_3" _
                        & ", DOCTOR026_CD" _
                        & ", INSPECT027_1" _
                        & ", INSPECT027_2" _
                        & ", INSPECT027_3" _
                        & ", DOCTOR027_CD" _
                        & ", INSPECT028_1" _
                        & ", INSPECT028_2" _
                        & ", INSPECT028_3" _
                        & ", DOCTOR028_CD" _
                        & ", INSPECT029_1" _
                        & ", INSPECT029_2" _
                        & ", INSPECT029_3" _
                        & ", DOCTOR029_CD" _
                        & ", INSPECT030_1" _
                        & ", INSPECT030_2" _
                        & ", INSPECT030_3" _
                        & ", DOCTOR030_CD" _
                        & ", INSPECT031_1" _
                        & ", INSPECT031_2" _
                        & ", INSPECT031_3" _
                        & ", DOCTOR031_CD" _
                        & ", INSPECT032_1" _
                        & ", INSPECT032_2" _
                        & ", INSPECT032_3" _
                        & ", DOCTOR032_CD" _
                        & ", INSPECT033_1" _
                        & ", INSPECT033_2" _
                        & ", INSPECT033_3" _
                        & ", DOCTOR033_CD" _
                        & ", INSPECT034_1" _
                        & ", INSPECT034_2" _
                        & ", INSPECT034_3" _
                        & ", DOCTOR034_CD" _
                        & ", INSPECT035_1" _
                        & ", INSPECT035_2" _
                        & ", INSPECT035_3" _
                        & ", DOCTOR035_CD" _
                        & ", INSPECT036_1" _
                        & ", INSPECT036_2" _
                        & ", INSPECT036_3" _
                        & ", DOCTOR036_CD" _
                        & ", INSPECT037_1" _
                        & ", INSPECT037_2" _
                        & ", INSPECT037_3" _
                        & ", DOCTOR037_CD" _
                        & ", INSPECT038_1" _
                        & ", INSPECT038_2" _
                        & ", INSPECT038_3" _
                        & ", DOCTOR038_CD" _
                        & ", INSPECT039_1" _
                        & ", INSPECT039_2" _
                        & ", INSPECT039_3" _
                        & ", DOCTOR039_CD" _
                        & ", INSPECT040_1" _
                        & ", INSPECT040_2" _
                        & ", INSPECT040_3" _
                        & ", DOCTOR040_CD" _
                        & ", AUDITOR_CD" _
                        & ", FINISHING_FLG" _
                        & ", INSPECT_FINISHING_DT" _
                        & ", LASTUPDUSER_CD" _
                        & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_INSPECT" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                        & " AND CH_NO = @CH_NO" _
                  , False)
            ' The Da parameters are declared with the same names and types as in the typed read.
            ' They belong to the Da set of calls, so they must be set up through setParamDa and
            ' not through setParam.
            db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            ' Values are bound in the same order as the declarations. Here too the integer key
            ' parts carry the extra False argument.
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            ' execQueryDa fills the table passed in instead of returning a new one, so rtn,
            ' created above, is the object that ends up holding the rows.
            db.execQueryDa(rtn)
        Catch ex As Exception
            Throw
        End Try

        Return rtn

    End Function

    ''' <summary>
    ''' This method deletes every row for one patient, across all admissions and charts. It accepts
    ''' only a caller-owned clsDB and never opens or closes a connection. The start entry is logged
    ''' before the key check, so the log shows a start even when a blank patient number causes
    ''' nothing to be deleted.
    ''' </summary>
    Public Sub execDelInspectPatient(db As TELREMEX.clsDB,
                                     pPatientNo As String)
        ' The debug entry records the assembly name, the class name and the current method name,
        ' all obtained through reflection. The remaining three arguments are fixed category and
        ' message strings.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG,
                            Me.GetType.Assembly.GetName.Name,
                            Me.GetType.Name,
                            System.Reflection.MethodBase.GetCurrentMethod.Name,
                            "共通基盤", "監査情報アクセスクラス", "１患者分の監査情報を削除 Start")
        Try
            ' Only a non-blank patient number reaches the DELETE. A blank one makes the method
            ' return without setting any SQL and without raising an error. The WHERE clause tests
            ' PATIENT_NO alone, so each history number and chart number stored under that patient
            ' is removed.
            If chkParam(pPatientNo) Then
                db.setSQL("DELETE FROM LORRIRIA_INSPECT" _
                         & " WHERE PATIENT_NO = @PATIENT_NO" _
                  , False)
                db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@PATIENT_NO", pPatientNo)

                ' The statement runs on the caller's connection. Whether the delete is part of a
                ' larger unit of work depends on how the caller set up that clsDB.
                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' This method deletes every chart row under one admission of one patient. It is narrower than
    ''' execDelInspectPatient and wider than execDelInspectOneRec. Like the other deletes, it uses
    ''' the caller's clsDB and logs the start before validating the key.
    ''' </summary>
    Public Sub execDelInspectHsp(db As TELREMEX.clsDB,
                                 pPatientNo As String,
                                 pHspHistoryNo As Integer)
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG,
                            Me.GetType.Assembly.GetName.Name,
                            Me.GetType.Name,
                            System.Reflection.MethodBase.GetCurrentMethod.Name,
                            "共通基盤", "監査情報アクセスクラス", "１入退院分の監査情報を削除 Start")
        Try
            ' Both the patient number and a history number above zero are required. For example,
            ' (valid patient, 0) skips the delete entirely, while (valid patient, 2) removes each
            ' chart row stored under admission 2 for that patient.
            If chkParam(pPatientNo, pHspHistoryNo) Then
                db.setSQL("DELETE FROM LORRIRIA_INSPECT" _
                         & " WHERE PATIENT_NO = @PATIENT_NO" _
                         & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                  , False)
                db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

                ' The DELETE filters on two of the three key columns, so rows with any chart
                ' number under that admission are removed in one statement.
                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' This method deletes at most the rows matching the full three-part key, which is the same key
    ''' getInspectOneRec reads. It uses the caller's clsDB, so a read and a delete can run on one
    ''' connection.
    ''' </summary>
    Public Sub execDelInspectOneRec(db As TELREMEX.clsDB,
                                    pPatientNo As String,
                                    pHspHistoryNo As Integer,
                                    pChNo As Integer)
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG,
                            Me.GetType.Assembly.GetName.Name,
                            Me.GetType.Name,
                            System.Reflection.MethodBase.GetCurrentMethod.Name,
                            "共通基盤", "監査情報アクセスクラス", "監査情報１データを削除 Start")
        Try
            ' All three key parts must pass. A zero or negative chart number skips the statement
            ' without an error, so the caller cannot tell from this method whether anything was
            ' removed.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                db.setSQL("DELETE FROM LORRIRIA_INSPECT" _
                         & " WHERE PATIENT_NO = @PATIENT_NO" _
                         & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                         & " AND CH_NO = @CH_NO" _
                  , False)
                db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                db.setVal("@CH_NO", pChNo, False)

                ' The statement runs with the three values bound above. The count of affected rows
                ' is not read here, so deleting a key that does not exist completes the same way
                ' as deleting one that does.
                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
