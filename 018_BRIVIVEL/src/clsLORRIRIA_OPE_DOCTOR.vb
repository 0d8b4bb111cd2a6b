' Reads, deletes and inserts rows of the LORRIRIA_OPE_DOCTOR table, whose rows are addressed by a
' five-part key: PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO and OPE_DOCTOR_SERIAL_NO. Each
' overload without a clsDB opens its own clsDB from clsSysMst.ctlConfigData inside a Using block
' and hands it to the matching overload that takes one. That overload drives the clsDB in a fixed
' order: SQL text, then parameter declarations, then parameter values, then execution. The "Plus"
' reads LEFT JOIN XTM_STAFF to add DOCTOR_NM. Every insert path, whether it starts from a record,
' a DataRow or a Plus record, ends in the one overload that builds the INSERT.
Imports System.Reflection
Imports TELREMEX
''' <summary>
''' Data access for LORRIRIA_OPE_DOCTOR rows. Every read has a list form (ArrayList of record objects)
''' and a DataTable form ("Da"), each with and without a caller-supplied clsDB. Deletes and
''' inserts always run on the caller's clsDB.
''' </summary>
Public NotInheritable Class clsLORRIRIA_OPE_DOCTOR
  Implements System.IDisposable

  ''' <summary>
  ''' Only Dispose(Boolean) sets this flag, so a second Dispose call returns early. It is the only
  ''' field the class declares, so one instance keeps no query state between calls.
  ''' </summary>
  Protected disposed As Boolean = False

  ' Public implementation of Dispose pattern callable by consumers.
  Public Sub Dispose() Implements IDisposable.Dispose
    ' Standard Dispose pattern. The instance holds nothing but the flag, so disposing it only
    ' marks it as disposed and does not stop later calls from working.
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

  ' Protected implementation of Dispose pattern.
  Protected Sub Dispose(ByVal disposing As Boolean)
    ' A repeated Dispose call ends here without doing anything.
    If Me.disposed Then
      Return
    End If

    ' Setting the flag is the whole of the cleanup. The clsDB objects used elsewhere in the class
    ' are either disposed by their own Using blocks or belong to the caller.
    Me.disposed = True
  End Sub

  ''' <summary>
  ''' The constructor does nothing, because all the work is in the methods and each method takes its
  ''' inputs as arguments.
  ''' </summary>
  Public Sub New()

  End Sub

  ''' <summary>
  ''' Base of the chkParam chain, which checks a key prefix before any SQL is built. The patient
  ''' number passes only if it contains at least one non-whitespace character, so Nothing, "" and "
  ''' " all give False.
  ''' </summary>
  Private Function chkParam(ByVal pPatientNo As String) As Boolean
    Try
      ' String.IsNullOrWhiteSpace does not throw on Nothing, so a null patient number gives False
      ' here and never reaches the database.
      chkParam = Not String.IsNullOrWhiteSpace(pPatientNo)
    Catch ex As Exception
      Throw
    End Try

  End Function

  ''' <summary>
  ''' Each chkParam overload calls the one with one fewer argument and adds one more test, a strict
  ''' "greater than zero" on the new integer. For example, ("P1", 0) gives False because 0 &lt; 0 is
  ''' false, and ("P1", 1) gives True.
  ''' </summary>
  Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) _
                                                                                As Boolean
    Try
      ' AndAlso short-circuits, so a blank patient number fails before the integer is looked at.
      ' Zero and negative history numbers are both rejected.
      chkParam = (chkParam(pPatientNo) _
                  AndAlso 0 < pHspHistoryNo)

    Catch ex As Exception
      Throw
    End Try

  End Function

  ''' <summary>
  ''' This is the three-part check used by the CH_NO-level reads and deletes. For example, ("P1", 2,
  ''' 0) gives False because the third test fails even though the first two pass.
  ''' </summary>
  Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer) As Boolean
    Try
      chkParam = (chkParam(pPatientNo, pHspHistoryNo) _
                  AndAlso 0 < pChNo)

    Catch ex As Exception
      Throw
    End Try

  End Function

  ''' <summary>
  ''' This is the four-part check used by the OPE_SERIAL_NO-level reads and deletes. It adds "0 &lt;
  ''' pOpeSerialNo" to the three-part result.
  ''' </summary>
  Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pOpeSerialNo As Integer) As Boolean
    Try
      chkParam = (chkParam(pPatientNo, pHspHistoryNo, pChNo) _
                  AndAlso 0 < pOpeSerialNo)

    Catch ex As Exception
      Throw
    End Try

  End Function

  ''' <summary>
  ''' This is the full five-part key check. For example, ("P1", 1, 2, 3, 0) fails only on the last
  ''' test, so the caller treats the whole key as invalid.
  ''' </summary>
  Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pOpeSerialNo As Integer, _
                            ByVal pOpeDoctorSerialNo As Integer) As Boolean
    Try
      chkParam = (chkParam(pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo) _
                  AndAlso 0 < pOpeDoctorSerialNo)

    Catch ex As Exception
      Throw
    End Try

  End Function

  ''' <summary>
  ''' Builds a datLORRIRIA_OPE_DOCTOR_OneRec from a DataRow by matching column names to the public
  ''' instance fields declared on that type, and copying each non-null value. It returns Nothing
  ''' when the row is Nothing, when its table has no columns, or when no field receives a value. The
  ''' DataRow overloads of execInsOpeDoctorOneRec use it for conversion.
  ''' </summary>
  Public Function getOpeDoctorRecFromDataRow(ByVal pRow As DataRow) _
                                                          As datLORRIRIA_OPE_DOCTOR_OneRec

    ' Debug log entry on every call, written before any check, so even a Nothing row leaves a log
    ' line.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                    Me.GetType.Assembly.GetName.Name, Me.GetType.Name _
                    , MethodBase.GetCurrentMethod.Name _
                    , "共通基盤", "手術医師情報アクセスクラス", _
                    "DataRow より手術医師情報クラスを作成 Start")

    Dim objType As Type = Nothing
    Dim objFlds() As FieldInfo = Nothing
    Dim objValue As Object = Nothing

    Dim bGet As Boolean = False

    Try
      ' The checks short-circuit, so pRow.Table is read only when pRow is not Nothing. In either
      ' case no record object is created.
      If (pRow Is Nothing) OrElse (pRow.Table.Columns.Count = 0) Then
        Return Nothing
      End If

      Dim objOneRec As New datLORRIRIA_OPE_DOCTOR_OneRec
      ' The field list comes from the record's runtime type, so the copy follows whatever public
      ' fields that type declares.
      objType = objOneRec.GetType

      ' DeclaredOnly limits the copy to fields written on this type itself. Fields inherited from
      ' a base type are never filled, even when a column with the same name exists.
      objFlds = objType.GetFields(BindingFlags.DeclaredOnly Or BindingFlags.Public Or _
                                  BindingFlags.GetField Or _
                                  BindingFlags.Instance)

      For Each objFld As FieldInfo In objFlds
        ' Columns.Contains compares names the way the DataTable is set up to compare them. A field
        ' with no matching column keeps the value the new record started with.
        If Not pRow.Table.Columns.Contains(objFld.Name) Then
          Continue For
        End If

        ' Reads the value in the column that has the field's name.
        objValue = pRow(objFld.Name)
        ' DBNull and Nothing values are skipped, so the field keeps its initial value instead of
        ' being set. Such a column does not count toward bGet.
        If (Not objValue Is Nothing) AndAlso
           (Not objValue Is DBNull.Value) Then
          ' InvokeMember with SetField writes the column value into the field named objFld.Name.
          ' If the value cannot be stored in that field, the exception goes up through the Catch
          ' block unchanged.
          objType.InvokeMember(objFld.Name, _
                               BindingFlags.DeclaredOnly Or _
                               BindingFlags.Instance Or BindingFlags.Public Or _
                               BindingFlags.SetField, _
                               Nothing, _
                               objOneRec, _
                               New [Object]() {objValue})
          ' Records that at least one field came from the row, which decides below between a
          ' record and Nothing.
          bGet = True
        End If

      Next


      ' A row whose matching columns are all DBNull returns Nothing, not an empty record. For
      ' example, a row with PATIENT_NO = DBNull and no other matching column yields Nothing, and
      ' the insert path then returns 0.
      If bGet Then
        Return objOneRec
      End If

      Return Nothing

    Catch ex As Exception
      Throw
    Finally
      ' Clearing the locals in Finally does not touch objOneRec, which has already been returned.
      objType = Nothing
      objFlds = Nothing
      objValue = Nothing
    End Try

  End Function

  ''' <summary>
  ''' Same reflection copy as getOpeDoctorRecFromDataRow, but it targets
  ''' datLORRIRIA_OPE_DOCTOR_PLUS_OneRec, so a joined DOCTOR_NM column can be picked up when that
  ''' type declares the field. It returns Nothing on a Nothing row, a table with no columns, or a
  ''' row that yields no non-null value.
  ''' </summary>
  Public Function getOpeDoctorPlusRecFromDataRow(ByVal pRow As DataRow) _
                                                      As datLORRIRIA_OPE_DOCTOR_PLUS_OneRec

    clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                    Me.GetType.Assembly.GetName.Name, Me.GetType.Name _
                    , MethodBase.GetCurrentMethod.Name _
                    , "共通基盤", "手術医師情報アクセスクラス", _
                    "DataRow より手術医師情報＋名称クラスを作成 Start")

    Dim objType As Type = Nothing
    Dim objFlds() As FieldInfo = Nothing
    Dim objValue As Object = Nothing

    Dim bGet As Boolean = False

    Try
      ' Same guard as the base copy: no record is created for a Nothing row or a table with no
      ' columns.
      If (pRow Is Nothing) OrElse (pRow.Table.Columns.Count = 0) Then
        Return Nothing
      End If

      Dim objOneRec As New datLORRIRIA_OPE_DOCTOR_PLUS_OneRec
      objType = objOneRec.GetType

      ' Same rule as the base copy: only fields declared on datLORRIRIA_OPE_DOCTOR_PLUS_OneRec itself
      ' are set, never inherited ones.
      objFlds = objType.GetFields(BindingFlags.DeclaredOnly Or BindingFlags.Public Or _
                                  BindingFlags.GetField Or _
                                  BindingFlags.Instance)

      ' Fields without a same-named column are left at their initial values.
      For Each objFld As FieldInfo In objFlds
        If Not pRow.Table.Columns.Contains(objFld.Name) Then
          Continue For
        End If

        ' Reads the column whose name matches the current field.
        objValue = pRow(objFld.Name)
        ' DBNull values, such as a DOCTOR_NM left empty by the LEFT JOIN, leave the field unset.
        If (Not objValue Is Nothing) AndAlso
           (Not objValue Is DBNull.Value) Then
          objType.InvokeMember(objFld.Name, _
                               BindingFlags.DeclaredOnly Or _
                               BindingFlags.Instance Or BindingFlags.Public Or _
                               BindingFlags.SetField, _
                               Nothing, _
                               objOneRec, _
                               New [Object]() {objValue})
          ' At least one field was copied, so a record will be returned.
          bGet = True
        End If

      Next

      ' If no field was copied, the caller gets Nothing rather than a blank record.
      If bGet Then
        Return objOneRec
      End If

      Return Nothing

    Catch ex As Exception
      Throw
    Finally
      ' Only the locals are released. The returned record is untouched.
      objType = Nothing
      objFlds = Nothing
      objValue = Nothing
    End Try

  End Function

#Region "手術医師情報 Select 通常"
  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorCh(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As ArrayList
    Try

      ' This clsDB belongs to this call: the Using block disposes it after the inner overload
      ' returns or throws. Callers that need several reads on one clsDB should call the overload
      ' that takes db.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        ' Assigning to the function name sets the return value. Once the Using block ends, the
        ' function returns it.
        getOpeDoctorCh = getOpeDoctorCh(db, pPatientNo, pHspHistoryNo, pChNo)

      End Using

    Catch ex As Exception
      ' Exceptions from opening the connection or from the query are rethrown unchanged.
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     db               DBアクセスクラス
  '　　　：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorCh(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As ArrayList

    Dim objList As ArrayList = Nothing
    Dim lngRecordCount As Long = 0

    Try
      ' The list is created before the key check, but an invalid key returns Nothing, not this
      ' empty list. Callers must therefore handle both Nothing (bad key) and an empty list (no
      ' matching rows).
      objList = New ArrayList

      ' Needs a non-blank patient number and history and CH numbers greater than 0. For example,
      ' pChNo = 0 returns Nothing without touching db.
      If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
        Return Nothing
      End If

      ' Values are passed as named parameters rather than joined into the SQL text. The ORDER BY
      ' groups each operation's doctors together, in doctor serial order.
      db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                "OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD, " & _
                "LASTUPDUSER_CD, LASTUPD_DT " & _
                "FROM LORRIRIA_OPE_DOCTOR " & _
                "WHERE PATIENT_NO = @PATIENT_NO " & _
                "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                "AND CH_NO = @CH_NO " & _
                "ORDER BY OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO", _
                False)

      ' Each parameter is declared with its database type before its value is set. Every method in
      ' this class keeps that order.
      db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

      db.setVal("@PATIENT_NO", pPatientNo)
      ' The integer values pass False as a third argument, while the string value uses the
      ' two-argument form. All key integers in the class follow this pattern.
      db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setVal("@CH_NO", pChNo, False)

      ' execQuery adds one datLORRIRIA_OPE_DOCTOR_OneRec to objList per row, in the ORDER BY
      ' sequence.
      lngRecordCount = db.execQuery(GetType(datLORRIRIA_OPE_DOCTOR_OneRec), objList, True)

    Catch ex As Exception
      Throw
    End Try

    ' Returns the filled list, which is empty when the key is valid but no row matches.
    Return objList

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorChDa(ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As DataTable
    Try

      ' Opens a clsDB just for this DataTable read, and the Using block disposes it afterwards.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        ' The result is the DataTable filled by the overload that takes db.
        getOpeDoctorChDa = getOpeDoctorChDa(db, pPatientNo, pHspHistoryNo, pChNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     db               DBアクセスクラス
  '　　　：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorChDa(ByVal db As clsDB, _
                                   ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As DataTable

    Dim objDataTable As DataTable = Nothing

    Try
      ' Unlike the list form, this path has no chkParam check, so the values go to the query as
      ' given. The method returns a DataTable even when nothing matches.
      objDataTable = New DataTable

      ' The DataTable path uses only the Da-suffixed clsDB calls (setSQLDa, setParamDa, setValDa,
      ' execQueryDa), mirroring the list path step by step. Its SELECT text matches
      ' getOpeDoctorCh.
      db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                    "OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD, " & _
                    "LASTUPDUSER_CD, LASTUPD_DT " & _
                    "FROM LORRIRIA_OPE_DOCTOR " & _
                    "WHERE PATIENT_NO = @PATIENT_NO " & _
                    "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND CH_NO = @CH_NO " & _
                    "ORDER BY OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO", _
                    False)

      ' Declares the three Da parameters before their values are set, in the same order as the
      ' list form.
      db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

      db.setValDa("@PATIENT_NO", pPatientNo)
      db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setValDa("@CH_NO", pChNo, False)

      ' execQueryDa fills the table passed in, so the columns are named as in the SELECT list.
      db.execQueryDa(objDataTable)

    Catch ex As Exception
      Throw
    End Try

    ' The same DataTable instance created above is returned, whether or not it received rows.
    Return objDataTable

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorSerial(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer, _
                                     ByVal pOpeSerialNo As Integer) As ArrayList
    Try

      ' A private clsDB for a single read at operation level, disposed when the Using block ends.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        ' The fourth key part, pOpeSerialNo, narrows the read to one operation's doctors.
        getOpeDoctorSerial = getOpeDoctorSerial(db, pPatientNo, pHspHistoryNo, _
                                                pChNo, pOpeSerialNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     db               DBアクセスクラス
  '　　　：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorSerial(ByVal db As clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer, _
                                     ByVal pOpeSerialNo As Integer) As ArrayList

    Dim objList As ArrayList = Nothing
    Dim lngRecordCount As Long = 0

    Try
      ' As in getOpeDoctorCh, an invalid key returns Nothing even though this list already exists.
      objList = New ArrayList

      ' Four parts must pass. For example, ("P1", 1, 1, -1) fails on the operation serial and
      ' returns Nothing.
      If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo) Then
        Return Nothing
      End If

      ' OPE_SERIAL_NO is fixed by the WHERE clause, so only OPE_DOCTOR_SERIAL_NO is left to order
      ' the rows.
      db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                "OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD, " & _
                "LASTUPDUSER_CD, LASTUPD_DT " & _
                "FROM LORRIRIA_OPE_DOCTOR " & _
                "WHERE PATIENT_NO = @PATIENT_NO " & _
                "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                "AND CH_NO = @CH_NO " & _
                "AND OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                "ORDER BY OPE_DOCTOR_SERIAL_NO", _
                False)

      db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

      db.setVal("@PATIENT_NO", pPatientNo)
      db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setVal("@CH_NO", pChNo, False)
      db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)

      ' Each returned row becomes one datLORRIRIA_OPE_DOCTOR_OneRec in objList.
      lngRecordCount = db.execQuery(GetType(datLORRIRIA_OPE_DOCTOR_OneRec), objList, True)

    Catch ex As Exception
      Throw
    End Try

    ' An empty list means the key was valid but the operation has no doctor rows.
    Return objList

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorSerialDa(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pOpeSerialNo As Integer) As DataTable
    Try

      ' A private clsDB for an operation-level DataTable read.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        getOpeDoctorSerialDa = getOpeDoctorSerialDa(db, pPatientNo, pHspHistoryNo, _
                                                    pChNo, pOpeSerialNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     db               DBアクセスクラス
  '　　　：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorSerialDa(ByVal db As clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pOpeSerialNo As Integer) As DataTable

    Dim objDataTable As DataTable = Nothing

    Try
      ' No chkParam check on this path either: the four values are sent as given.
      objDataTable = New DataTable

      ' Same SELECT and ordering as getOpeDoctorSerial, run through the Da calls.
      db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                    "OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD, " & _
                    "LASTUPDUSER_CD, LASTUPD_DT " & _
                    "FROM LORRIRIA_OPE_DOCTOR " & _
                    "WHERE PATIENT_NO = @PATIENT_NO " & _
                    "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND CH_NO = @CH_NO " & _
                    "AND OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                    "ORDER BY OPE_DOCTOR_SERIAL_NO", _
                    False)

      db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

      db.setValDa("@PATIENT_NO", pPatientNo)
      db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setValDa("@CH_NO", pChNo, False)
      db.setValDa("@OPE_SERIAL_NO", pOpeSerialNo, False)

      ' Fills objDataTable with the matching rows, in doctor serial order.
      db.execQueryDa(objDataTable)

    Catch ex As Exception
      Throw
    End Try

    Return objDataTable

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報情報 １レコード取得
  '　引数：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorOneRec(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer, _
                                     ByVal pOpeSerialNo As Integer, _
                                     ByVal pOpeDoctorSerialNo As Integer) _
                                                          As datLORRIRIA_OPE_DOCTOR_OneRec
    Try

      ' A private clsDB for the single-record lookup, disposed once the record is returned.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        getOpeDoctorOneRec = getOpeDoctorOneRec(db, pPatientNo, pHspHistoryNo, _
                                                pChNo, pOpeSerialNo, pOpeDoctorSerialNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １レコード取得
  '　引数：(In)     db                   DBアクセスクラス
  '　　　：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorOneRec(ByVal db As clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer, _
                                     ByVal pOpeSerialNo As Integer, _
                                     ByVal pOpeDoctorSerialNo As Integer) _
                                                        As datLORRIRIA_OPE_DOCTOR_OneRec

    Dim objList As ArrayList = Nothing
    Dim lngRecordCount As Long = 0

    Try
      ' The list only collects what execQuery returns. The caller gets at most its first element.
      objList = New ArrayList

      ' All five key parts must pass, or the method returns Nothing without a query. So Nothing
      ' means either "bad key" or "no row".
      If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, _
                      pOpeSerialNo, pOpeDoctorSerialNo) Then
        Return Nothing
      End If

      ' No ORDER BY is needed here, because all five key columns are matched.
      db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                "OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD, " & _
                "LASTUPDUSER_CD, LASTUPD_DT " & _
                "FROM LORRIRIA_OPE_DOCTOR " & _
                "WHERE PATIENT_NO = @PATIENT_NO " & _
                "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                "AND CH_NO = @CH_NO " & _
                "AND OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                "AND OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO", _
                False)

      db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@OPE_DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)

      db.setVal("@PATIENT_NO", pPatientNo)
      db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setVal("@CH_NO", pChNo, False)
      db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)
      db.setVal("@OPE_DOCTOR_SERIAL_NO", pOpeDoctorSerialNo, False)

      ' lngRecordCount is the count execQuery returns, and it decides below whether objList(0) is
      ' read.
      lngRecordCount = db.execQuery(GetType(datLORRIRIA_OPE_DOCTOR_OneRec), objList, True)

      ' With a count of 0, objList(0) is never read, so an empty list cannot cause an index error.
      ' If more than one row came back, only the first is kept.
      If (lngRecordCount > 0) Then
        ' The ArrayList element is assigned to the typed return value. Elements come from
        ' execQuery called with datLORRIRIA_OPE_DOCTOR_OneRec.
        getOpeDoctorOneRec = objList(0)
      Else
        ' No matching row gives Nothing.
        getOpeDoctorOneRec = Nothing
      End If

      ' Returns the value stored in the function name above.
      Return getOpeDoctorOneRec

    Catch ex As Exception
      Throw
    Finally
      ' Clearing objList does not affect the record already picked from it.
      objList = Nothing
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １レコード取得Da
  '　引数：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorOneRecDa(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pOpeSerialNo As Integer, _
                                       ByVal pOpeDoctorSerialNo As Integer) As DataTable

    Try

      ' A private clsDB for the single-key DataTable read.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        getOpeDoctorOneRecDa = getOpeDoctorOneRecDa(db, pPatientNo, pHspHistoryNo, _
                                                    pChNo, pOpeSerialNo, _
                                                    pOpeDoctorSerialNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １レコード取得Da
  '　引数：(In)     db                   DBアクセスクラス
  '　　　：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorOneRecDa(ByVal db As clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pOpeSerialNo As Integer, _
                                       ByVal pOpeDoctorSerialNo As Integer) _
                                                         As DataTable

    Dim objDataTable As DataTable = Nothing

    Try
      ' This path has no chkParam check: the five values are sent as given, and the table is
      ' returned even with zero rows.
      objDataTable = New DataTable

      ' Matches on all five key columns. The returned table has the same nine columns as the other
      ' plain reads.
      db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & _
                  "OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD, " & _
                  "LASTUPDUSER_CD, LASTUPD_DT " & _
                  "FROM LORRIRIA_OPE_DOCTOR " & _
                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                  "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                  "AND CH_NO = @CH_NO " & _
                  "AND OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                  "AND OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO", _
                  False)

      db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@OPE_DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)

      db.setValDa("@PATIENT_NO", pPatientNo)
      db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setValDa("@CH_NO", pChNo, False)
      db.setValDa("@OPE_SERIAL_NO", pOpeSerialNo, False)
      db.setValDa("@OPE_DOCTOR_SERIAL_NO", pOpeDoctorSerialNo, False)

      ' Fills objDataTable. The caller checks Rows.Count to tell found from not found.
      db.execQueryDa(objDataTable)

    Catch ex As Exception
      Throw
    End Try

    Return objDataTable

  End Function

#End Region

#Region "手術医師情報 Select 名称付"
  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusCh(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As ArrayList
    Try

      ' A private clsDB for the name-joined read at CH_NO level.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        ' Delegates to the overload that takes db, which adds DOCTOR_NM to each row.
        getOpeDoctorPlusCh = getOpeDoctorPlusCh(db, pPatientNo, pHspHistoryNo, _
                                                pChNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     db               DBアクセスクラス
  '　　　：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusCh(ByVal db As clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As ArrayList

    Dim objList As ArrayList = Nothing
    Dim lngRecordCount As Long = 0

    Try
      ' As in the plain reads, an invalid key gives Nothing, not this empty list.
      objList = New ArrayList

      ' Same three-part check as getOpeDoctorCh.
      If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
        Return Nothing
      End If

      ' The LEFT JOIN keeps every LORRIRIA_OPE_DOCTOR row even when no XTM_STAFF row has STAFF_CD
      ' equal to DOCTOR_CD, and DOCTOR_NM is then null. If several staff rows share that STAFF_CD,
      ' the doctor row appears once for each of them.
      db.setSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                "A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO, " & _
                "A.OPE_DOCTOR_DIV, A.DOCTOR_CD, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                "B.STAFF_NM AS DOCTOR_NM " & _
                "FROM LORRIRIA_OPE_DOCTOR AS A LEFT JOIN XTM_STAFF AS B " & _
                "ON A.DOCTOR_CD = B.STAFF_CD " & _
                "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                "AND A.CH_NO = @CH_NO " & _
                "ORDER BY A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO", _
                False)

      ' Same three parameters as the plain CH_NO read. The join adds no parameters.
      db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

      db.setVal("@PATIENT_NO", pPatientNo)
      db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setVal("@CH_NO", pChNo, False)

      ' Rows are read into datLORRIRIA_OPE_DOCTOR_PLUS_OneRec, the only type here that carries the
      ' joined DOCTOR_NM.
      lngRecordCount = db.execQuery(GetType(datLORRIRIA_OPE_DOCTOR_PLUS_OneRec), objList, True)

    Catch ex As Exception
      Throw
    End Try

    ' Holds one datLORRIRIA_OPE_DOCTOR_PLUS_OneRec per joined row, in operation and doctor serial
    ' order.
    Return objList

  End Function


  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusChDa(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As DataTable
    Try

      ' A private clsDB for the joined DataTable read.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        getOpeDoctorPlusChDa = getOpeDoctorPlusChDa(db, pPatientNo, pHspHistoryNo, _
                                                    pChNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     db               DBアクセスクラス
  '　　　：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusChDa(ByVal db As clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As DataTable

    Dim objDataTable As DataTable = Nothing

    Try
      ' No chkParam check here: the DataTable is returned even for a blank patient number or zero
      ' serials.
      objDataTable = New DataTable

      ' Same join and ordering as getOpeDoctorPlusCh. DOCTOR_NM is the tenth column of the table.
      db.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                  "A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO, " & _
                  "A.OPE_DOCTOR_DIV, A.DOCTOR_CD, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                  "B.STAFF_NM AS DOCTOR_NM " & _
                  "FROM LORRIRIA_OPE_DOCTOR AS A LEFT JOIN XTM_STAFF AS B " & _
                  "ON A.DOCTOR_CD = B.STAFF_CD " & _
                  "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                  "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                  "AND A.CH_NO = @CH_NO " & _
                  "ORDER BY A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO", _
                  False)

      db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

      db.setValDa("@PATIENT_NO", pPatientNo)
      db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setValDa("@CH_NO", pChNo, False)

      ' Fills objDataTable with the joined rows.
      db.execQueryDa(objDataTable)

    Catch ex As Exception
      Throw
    End Try

    Return objDataTable

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusSerial(ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer, _
                                         ByVal pOpeSerialNo As Integer) As ArrayList
    Try

      ' A private clsDB for the joined read at operation level.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        getOpeDoctorPlusSerial = getOpeDoctorPlusSerial(db, pPatientNo, pHspHistoryNo, _
                                                        pChNo, pOpeSerialNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     db               DBアクセスクラス
  '　　　：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusSerial(ByVal db As clsDB, _
                                         ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer, _
                                         ByVal pOpeSerialNo As Integer) As ArrayList

    Dim objList As ArrayList = Nothing
    Dim lngRecordCount As Long = 0

    Try
      ' The list exists before the check, but an invalid key returns Nothing.
      objList = New ArrayList

      ' Four key parts must pass before the joined query is built.
      If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo) Then
        Return Nothing
      End If

      ' Narrowed to one operation and ordered by doctor serial only. The LEFT JOIN rules of the
      ' CH_NO form apply here too.
      db.setSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                "A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO, " & _
                "A.OPE_DOCTOR_DIV, A.DOCTOR_CD, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                "B.STAFF_NM AS DOCTOR_NM " & _
                "FROM LORRIRIA_OPE_DOCTOR AS A LEFT JOIN XTM_STAFF AS B " & _
                "ON A.DOCTOR_CD = B.STAFF_CD " & _
                "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                "AND A.CH_NO = @CH_NO " & _
                "AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                "ORDER BY A.OPE_DOCTOR_SERIAL_NO", _
                False)

      db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

      db.setVal("@PATIENT_NO", pPatientNo)
      db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setVal("@CH_NO", pChNo, False)
      db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)

      ' Rows are read into datLORRIRIA_OPE_DOCTOR_PLUS_OneRec so that DOCTOR_NM is kept.
      lngRecordCount = db.execQuery(GetType(datLORRIRIA_OPE_DOCTOR_PLUS_OneRec), objList, True)

    Catch ex As Exception
      Throw
    End Try

    ' An empty list means the operation exists in the key space but has no doctor rows.
    Return objList

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusSerialDa(ByVal pPatientNo As String, _
                                           ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, _
                                           ByVal pOpeSerialNo As Integer) As DataTable
    Try

      ' A private clsDB for the joined operation-level DataTable read.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        getOpeDoctorPlusSerialDa = getOpeDoctorPlusSerialDa(db, pPatientNo, _
                                                            pHspHistoryNo, _
                                                            pChNo, pOpeSerialNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 科歴分 Select
  '　引数：(In)     db               DBアクセスクラス
  '　　　：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusSerialDa(ByVal db As clsDB, _
                                           ByVal pPatientNo As String, _
                                           ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, _
                                           ByVal pOpeSerialNo As Integer) As DataTable

    Dim objDataTable As DataTable = Nothing

    Try
      ' No key check: the four values reach setValDa as given.
      objDataTable = New DataTable

      ' Same join and ordering as getOpeDoctorPlusSerial, through the Da calls.
      db.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                  "A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO, " & _
                  "A.OPE_DOCTOR_DIV, A.DOCTOR_CD, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                  "B.STAFF_NM AS DOCTOR_NM " & _
                  "FROM LORRIRIA_OPE_DOCTOR AS A LEFT JOIN XTM_STAFF AS B " & _
                  "ON A.DOCTOR_CD = B.STAFF_CD " & _
                  "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                  "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                  "AND A.CH_NO = @CH_NO " & _
                  "AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                  "ORDER BY A.OPE_DOCTOR_SERIAL_NO", _
                  False)

      db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

      db.setValDa("@PATIENT_NO", pPatientNo)
      db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setValDa("@CH_NO", pChNo, False)
      db.setValDa("@OPE_SERIAL_NO", pOpeSerialNo, False)

      ' Fills objDataTable, DOCTOR_NM column included.
      db.execQueryDa(objDataTable)

    Catch ex As Exception
      Throw
    End Try

    Return objDataTable

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報情報 １レコード取得
  '　引数：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusOneRec(ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer, _
                                         ByVal pOpeSerialNo As Integer, _
                                         ByVal pOpeDoctorSerialNo As Integer) _
                                                  As datLORRIRIA_OPE_DOCTOR_PLUS_OneRec
    Try

      ' A private clsDB for the joined single-record lookup.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        getOpeDoctorPlusOneRec = getOpeDoctorPlusOneRec(db, pPatientNo, pHspHistoryNo, _
                                                        pChNo, pOpeSerialNo, _
                                                        pOpeDoctorSerialNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １レコード取得
  '　引数：(In)     db                   DBアクセスクラス
  '　　　：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusOneRec(ByVal db As clsDB, _
                                         ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer, _
                                         ByVal pOpeSerialNo As Integer, _
                                         ByVal pOpeDoctorSerialNo As Integer) _
                                                          As datLORRIRIA_OPE_DOCTOR_PLUS_OneRec

    Dim objList As ArrayList = Nothing
    Dim lngRecordCount As Long = 0

    Try
      ' Only the first element of this list is ever returned.
      objList = New ArrayList

      ' Five-part check. A failed check returns Nothing, the same value as a missing row.
      If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, _
                      pOpeSerialNo, pOpeDoctorSerialNo) Then
        Return Nothing
      End If

      ' The full key is matched, but the LEFT JOIN can still return more than one row if XTM_STAFF
      ' holds repeated STAFF_CD values. The check below then keeps only the first.
      db.setSQL("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                "A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO, " & _
                "A.OPE_DOCTOR_DIV, A.DOCTOR_CD, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                "B.STAFF_NM AS DOCTOR_NM " & _
                "FROM LORRIRIA_OPE_DOCTOR AS A LEFT JOIN XTM_STAFF AS B " & _
                "ON A.DOCTOR_CD = B.STAFF_CD " & _
                "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                "AND A.CH_NO = @CH_NO " & _
                "AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                "AND A.OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO", _
                False)

      db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
      db.setParam("@OPE_DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)

      db.setVal("@PATIENT_NO", pPatientNo)
      db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setVal("@CH_NO", pChNo, False)
      db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)
      db.setVal("@OPE_DOCTOR_SERIAL_NO", pOpeDoctorSerialNo, False)

      ' The Plus type is used so that the joined DOCTOR_NM reaches the returned record.
      lngRecordCount = db.execQuery(GetType(datLORRIRIA_OPE_DOCTOR_PLUS_OneRec), objList, True)

      ' The count guard keeps objList(0) from being read when nothing matched.
      If (lngRecordCount > 0) Then
        ' The ArrayList element becomes the typed return value. It was created by execQuery as a
        ' datLORRIRIA_OPE_DOCTOR_PLUS_OneRec.
        getOpeDoctorPlusOneRec = objList(0)
      Else
        getOpeDoctorPlusOneRec = Nothing
      End If

      ' Returns the record, or Nothing when the count was 0.
      Return getOpeDoctorPlusOneRec

    Catch ex As Exception
      Throw
    Finally
      ' Clearing the list reference leaves the returned record intact.
      objList = Nothing
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １レコード取得Da
  '　引数：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusOneRecDa(ByVal pPatientNo As String, _
                                           ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, _
                                           ByVal pOpeSerialNo As Integer, _
                                           ByVal pOpeDoctorSerialNo As Integer) As DataTable

    Try

      ' A private clsDB for the joined single-key DataTable read.
      Using db As New clsDB(clsSysMst.ctlConfigData, False)

        getOpeDoctorPlusOneRecDa = getOpeDoctorPlusOneRecDa(db, pPatientNo, _
                                                            pHspHistoryNo, _
                                                            pChNo, pOpeSerialNo, _
                                                            pOpeDoctorSerialNo)

      End Using

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １レコード取得Da
  '　引数：(In)     db                   DBアクセスクラス
  '　　　：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '  戻値：取得情報
  '-------------------------------------------------------------------------------
  Public Function getOpeDoctorPlusOneRecDa(ByVal db As clsDB, _
                                           ByVal pPatientNo As String, _
                                           ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, _
                                           ByVal pOpeSerialNo As Integer, _
                                           ByVal pOpeDoctorSerialNo As Integer) _
                                                          As DataTable

    Dim objDataTable As DataTable = Nothing

    Try
      ' No key check: an invalid key still runs the query and returns a table.
      objDataTable = New DataTable

      ' Joined lookup on all five key columns, through the Da calls.
      db.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, " & _
                  "A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO, " & _
                  "A.OPE_DOCTOR_DIV, A.DOCTOR_CD, A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                  "B.STAFF_NM AS DOCTOR_NM " & _
                  "FROM LORRIRIA_OPE_DOCTOR AS A LEFT JOIN XTM_STAFF AS B " & _
                  "ON A.DOCTOR_CD = B.STAFF_CD " & _
                  "WHERE A.PATIENT_NO = @PATIENT_NO " & _
                  "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                  "AND A.CH_NO = @CH_NO " & _
                  "AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                  "AND A.OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO", _
                  False)

      db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
      db.setParamDa("@OPE_DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)

      db.setValDa("@PATIENT_NO", pPatientNo)
      db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
      db.setValDa("@CH_NO", pChNo, False)
      db.setValDa("@OPE_SERIAL_NO", pOpeSerialNo, False)
      db.setValDa("@OPE_DOCTOR_SERIAL_NO", pOpeDoctorSerialNo, False)

      ' Fills objDataTable, and the caller checks its row count.
      db.execQueryDa(objDataTable)

    Catch ex As Exception
      Throw
    End Try

    Return objDataTable

  End Function

#End Region

#Region "手術医師情報 Delete"
  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １患者分 Ｄｅｌｅｔｅ
  '　引数：(In)     pPatientNo   患者番号
  '-------------------------------------------------------------------------------
  Public Sub execDelOpeDoctorPatient(ByVal db As clsDB, ByVal pPatientNo As String)

    ' Logged before the key check, so a skipped delete still leaves a debug line.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                    Me.GetType.Assembly.GetName.Name, Me.GetType.Name _
                     , MethodBase.GetCurrentMethod.Name _
                     , "共通基盤", "手術医師情報アクセスクラス", _
                     "１患者分の手術医師情報を削除 Start")
    Try

      ' An invalid patient number skips the DELETE without raising anything. The caller cannot
      ' tell a skipped delete from one that removed no rows.
      If chkParam(pPatientNo) Then
        ' Deletes every row for the patient across all history, CH, operation and doctor serials.
        ' It is the widest of the five deletes.
        db.setSQL("DELETE FROM LORRIRIA_OPE_DOCTOR " & _
                  "WHERE PATIENT_NO = @PATIENT_NO", _
                  False)

        db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

        db.setVal("@PATIENT_NO", pPatientNo)

        ' The count from execNonQuery is discarded. These Subs never create or dispose a clsDB, so
        ' the caller's db decides the scope of the work.
        db.execNonQuery(False)
      End If

    Catch ex As Exception
      Throw
    End Try

  End Sub

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １入退院分 Ｄｅｌｅｔｅ
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '-------------------------------------------------------------------------------
  Public Sub execDelOpeDoctorHsp(ByVal db As clsDB, ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer)

    ' Start log, written even if the key check then fails.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                    Me.GetType.Assembly.GetName.Name, Me.GetType.Name _
                     , MethodBase.GetCurrentMethod.Name _
                     , "共通基盤", "手術医師情報アクセスクラス", _
                     "１入退院分の手術医師情報を削除 Start")
    Try

      ' Needs a non-blank patient number and a history number greater than 0. Otherwise nothing
      ' runs and no error is raised.
      If chkParam(pPatientNo, pHspHistoryNo) Then
        ' Removes every row of one history number for the patient, covering all its CH, operation
        ' and doctor serials.
        db.setSQL("DELETE FROM LORRIRIA_OPE_DOCTOR " & _
                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                  "AND HSP_HISTORY_NO = @HSP_HISTORY_NO", _
                  False)

        db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
        db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

        db.setVal("@PATIENT_NO", pPatientNo)
        db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

        ' The row count is discarded, as in the other deletes.
        db.execNonQuery(False)
      End If

    Catch ex As Exception
      Throw
    End Try

  End Sub

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １科歴分 Ｄｅｌｅｔｅ
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '-------------------------------------------------------------------------------
  Public Sub execDelOpeDoctorCh(ByVal db As clsDB, ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)

    ' Start log for the CH_NO-level delete.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                    Me.GetType.Assembly.GetName.Name, Me.GetType.Name _
                     , MethodBase.GetCurrentMethod.Name _
                     , "共通基盤", "手術医師情報アクセスクラス", _
                     "１科歴分の手術医師情報を削除 Start")
    Try

      ' A three-part key is needed. For example, pChNo = 0 skips the DELETE without raising
      ' anything.
      If chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
        ' Removes every operation and doctor row under one CH_NO.
        db.setSQL("DELETE FROM LORRIRIA_OPE_DOCTOR " & _
                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                  "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                  "AND CH_NO = @CH_NO", _
                  False)

        db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
        db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
        db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

        db.setVal("@PATIENT_NO", pPatientNo)
        db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
        db.setVal("@CH_NO", pChNo, False)

        ' Runs on the caller's clsDB. The affected count is not returned.
        db.execNonQuery(False)
      End If

    Catch ex As Exception
      Throw
    End Try

  End Sub

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報 １手術分 Ｄｅｌｅｔｅ
  '　引数：(In)     pPatientNo       患者番号
  '        (In)     pHspHistoryNo    入退院履歴番号
  '        (In)     pChNo            科歴通番
  '        (In)     pOpeSerialNo     手術通番
  '-------------------------------------------------------------------------------
  Public Sub execDelOpeDoctorSerial(ByVal db As clsDB, ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                    ByVal pOpeSerialNo As Integer)

    ' Start log for the operation-level delete.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                    Me.GetType.Assembly.GetName.Name, Me.GetType.Name _
                     , MethodBase.GetCurrentMethod.Name _
                     , "共通基盤", "手術医師情報アクセスクラス", _
                     "１手術分の手術医師情報を削除 Start")
    Try

      ' A four-part key is needed. An invalid key skips the delete without raising anything.
      If chkParam(pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo) Then
        ' Removes all doctor rows of one operation, which is the same row set getOpeDoctorSerial
        ' reads.
        db.setSQL("DELETE FROM LORRIRIA_OPE_DOCTOR " & _
                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                  "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                  "AND CH_NO = @CH_NO " & _
                  "AND OPE_SERIAL_NO = @OPE_SERIAL_NO", _
                  False)

        db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
        db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
        db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
        db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

        db.setVal("@PATIENT_NO", pPatientNo)
        db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
        db.setVal("@CH_NO", pChNo, False)
        db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)

        ' Uses the caller's clsDB and discards the count.
        db.execNonQuery(False)
      End If

    Catch ex As Exception
      Throw
    End Try

  End Sub

  '-------------------------------------------------------------------------------
  '　機能：手術医師情報１データ Ｄｅｌｅｔｅ
  '　引数：(In)     pPatientNo           患者番号
  '        (In)     pHspHistoryNo        入退院履歴番号
  '        (In)     pChNo                科歴通番
  '        (In)     pOpeSerialNo         手術通番
  '        (In)     pOpeDoctorSerialNo   手術医師通番
  '-------------------------------------------------------------------------------
  Public Sub execDelOpeDoctorOneRec(ByVal db As clsDB, ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                    ByVal pOpeSerialNo As Integer, _
                                    ByVal pOpeDoctorSerialNo As Integer)

    ' Start log for the single-row delete.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                    Me.GetType.Assembly.GetName.Name, Me.GetType.Name _
                    , MethodBase.GetCurrentMethod.Name _
                    , "共通基盤", "手術医師情報アクセスクラス", _
                    "手術医師情報１データを削除 Start")

    Try

      ' All five key parts must pass. Otherwise no SQL is set on db at all.
      If chkParam(pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo, pOpeDoctorSerialNo) Then
        ' Matches the full key, the same row that getOpeDoctorOneRec reads.
        db.setSQL("DELETE FROM LORRIRIA_OPE_DOCTOR " & _
                  "WHERE PATIENT_NO = @PATIENT_NO " & _
                  "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                  "AND CH_NO = @CH_NO " & _
                  "AND OPE_SERIAL_NO = @OPE_SERIAL_NO " & _
                  "AND OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO", _
                  False)

        db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
        db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
        db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
        db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
        db.setParam("@OPE_DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)

        db.setVal("@PATIENT_NO", pPatientNo)
        db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
        db.setVal("@CH_NO", pChNo, False)
        db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)
        db.setVal("@OPE_DOCTOR_SERIAL_NO", pOpeDoctorSerialNo, False)

        ' The number of deleted rows is discarded, so a key with no row looks the same as a
        ' successful delete.
        db.execNonQuery(False)
      End If

    Catch ex As Exception
      Throw
    End Try

  End Sub
#End Region

#Region "手術医師情報 Insert"
  '-------------------------------------------------------------------------------
  '　機能：手術医師情報１データ Insert
  '  引数：(In)     db
  '        (I/O)    pOpeDoctorRec
  '　戻値：INSERTできた件数（1件のはず・・・）
  '-------------------------------------------------------------------------------
  Public Function execInsOpeDoctorOneRec(ByVal db As clsDB, _
                                    ByVal pOpeDoctorRec As datLORRIRIA_OPE_DOCTOR_OneRec) As Integer
    Try

      ' The two-argument form passes bLastUpdate = True, so LASTUPDUSER_CD and LASTUPD_DT always
      ' come from the login id and Now(), whatever the record holds.
      Return execInsOpeDoctorOneRec(db, pOpeDoctorRec, True)


    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '  機能：手術医師情報１データ Insert
  '  引数：(In)     db
  '        (I/O)    pOpeDoctorRec
  '  戻値：INSERTできた件数（1件のはず・・・）
  '-------------------------------------------------------------------------------
  Public Function execInsOpeDoctorOneRec(ByVal db As clsDB, _
                                      ByVal pRow As DataRow) As Integer

    Dim objOneRec As datLORRIRIA_OPE_DOCTOR_OneRec = Nothing

    Try

      ' Passes True, so the audit columns are filled by this class, not taken from the DataRow.
      Return execInsOpeDoctorOneRec(db, pRow, True)

    Catch ex As Exception
      Throw
    Finally
      objOneRec = Nothing
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '  機能：手術医師情報１データ Insert
  '  引数：(In)     db
  '        (I/O)    pOpeDoctorRec
  '        (In)     bLastUpdate    True:引数のRec.LASTUPDUSER_CD,LASTUPD_DTは使わない
  '  戻値：INSERTできた件数（1件のはず・・・）
  '-------------------------------------------------------------------------------
  Public Function execInsOpeDoctorOneRec(ByVal db As clsDB, _
                                      ByVal pRow As DataRow, _
                                      ByVal bLastUpdate As Boolean) As Integer

    Dim objOneRec As datLORRIRIA_OPE_DOCTOR_OneRec = Nothing

    Try

      ' The reflection copy gives Nothing for a Nothing row, a table with no columns, or a row
      ' that is all DBNull. In those cases the final overload returns 0 without running SQL.
      objOneRec = getOpeDoctorRecFromDataRow(pRow)

      ' bLastUpdate is passed through unchanged, so False lets the row's own LASTUPDUSER_CD and
      ' LASTUPD_DT be used.
      Return execInsOpeDoctorOneRec(db, objOneRec, bLastUpdate)

    Catch ex As Exception
      Throw
    Finally
      objOneRec = Nothing
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '  機能：手術医師情報＋名称１データ Insert
  '  引数：(In)     db
  '        (I/O)    pOpeDoctorPlusRec
  '  戻値：INSERTできた件数（1件のはず・・・）
  '-------------------------------------------------------------------------------
  Public Function execInsOpeDoctorOneRec(ByVal db As clsDB, _
                                         ByVal pOpeDoctorPlusRec As datLORRIRIA_OPE_DOCTOR_PLUS_OneRec) As Integer
    Try

      ' Plus records also default to bLastUpdate = True.
      Return execInsOpeDoctorOneRec(db, pOpeDoctorPlusRec, True)

    Catch ex As Exception
      Throw
    End Try

  End Function

  '-------------------------------------------------------------------------------
  '  機能：手術医師情報＋名称１データ Insert
  '  引数：(In)     db
  '        (I/O)    pOpeDoctorPlusRec
  '        (In)     bLastUpdate    True:引数のRec.LASTUPDUSER_CD,LASTUPD_DTは使わない
  '  戻値：INSERTできた件数（1件のはず・・・）
  '-------------------------------------------------------------------------------
  Public Function execInsOpeDoctorOneRec(ByVal db As clsDB, _
                                         ByVal pOpeDoctorPlusRec As datLORRIRIA_OPE_DOCTOR_PLUS_OneRec, _
                                         ByVal bLastUpdate As Boolean) As Integer

    Dim objOneRec As datLORRIRIA_OPE_DOCTOR_OneRec = Nothing

    Try

      ' A Nothing Plus record leaves objOneRec as Nothing, and the final overload returns 0.
      If Not pOpeDoctorPlusRec Is Nothing Then
        ' OrgCopy supplies the datLORRIRIA_OPE_DOCTOR_OneRec that is inserted. DOCTOR_NM is not
        ' among the inserted columns.
        objOneRec = pOpeDoctorPlusRec.OrgCopy
      End If

      ' Every Plus insert runs through the same single INSERT builder as the plain record.
      Return execInsOpeDoctorOneRec(db, objOneRec, bLastUpdate)

    Catch ex As Exception
      Throw
    Finally
      objOneRec = Nothing
    End Try

  End Function


  '-------------------------------------------------------------------------------
  '  機能：手術医師情報１データ Insert
  '  引数：(In)     db
  '        (I/O)    pOpeDoctorRec
  '        (In)     bLastUpdate    True:引数のRec.LASTUPDUSER_CD,LASTUPD_DTは使わない
  '  戻値：INSERTできた件数（1件のはず・・・）
  '-------------------------------------------------------------------------------
  Public Function execInsOpeDoctorOneRec(ByVal db As clsDB, _
                                      ByVal pOpeDoctorRec As datLORRIRIA_OPE_DOCTOR_OneRec, _
                                      ByVal bLastUpdate As Boolean) As Integer

    ' Logged on every call, including calls that return 0 for a Nothing record.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                    Me.GetType.Assembly.GetName.Name, Me.GetType.Name _
                     , MethodBase.GetCurrentMethod.Name _
                     , "共通基盤", "手術医師情報アクセスクラス", _
                     "手術医師情報１データを追加 Start")

    Try
      ' A Nothing record returns 0 rows inserted, and no SQL is set on db.
      If pOpeDoctorRec Is Nothing Then
        Return 0
      End If

      ' Nine columns are inserted from the record. There is no chkParam check, so the key values
      ' are sent as the record holds them.
      db.setSQL("INSERT INTO LORRIRIA_OPE_DOCTOR ( " & _
                "PATIENT_NO, " & _
                "HSP_HISTORY_NO, " & _
                "CH_NO, " & _
                "OPE_SERIAL_NO, " & _
                "OPE_DOCTOR_SERIAL_NO, " & _
                "OPE_DOCTOR_DIV, " & _
                "DOCTOR_CD, " & _
                "LASTUPDUSER_CD, " & _
                "LASTUPD_DT) " & _
                "VALUES (" & _
                "@PATIENT_NO," & _
                "@HSP_HISTORY_NO," & _
                "@CH_NO," & _
                "@OPE_SERIAL_NO," & _
                "@OPE_DOCTOR_SERIAL_NO," & _
                "@OPE_DOCTOR_DIV," & _
                "@DOCTOR_CD," & _
                "@LASTUPDUSER_CD," & _
                "@LASTUPD_DT" & _
                ")", _
                False)

      ' Here each setParam is followed at once by its setVal, where other methods group them.
      ' Every name is still declared before its value is set.
      db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
      db.setVal("@PATIENT_NO", pOpeDoctorRec.PATIENT_NO)
      db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
      db.setVal("@HSP_HISTORY_NO", pOpeDoctorRec.HSP_HISTORY_NO, False)
      db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
      db.setVal("@CH_NO", pOpeDoctorRec.CH_NO, False)
      db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
      db.setVal("@OPE_SERIAL_NO", pOpeDoctorRec.OPE_SERIAL_NO, False)
      db.setParam("@OPE_DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)
      db.setVal("@OPE_DOCTOR_SERIAL_NO", pOpeDoctorRec.OPE_DOCTOR_SERIAL_NO, False)
      ' OPE_DOCTOR_DIV and DOCTOR_CD are sent as NVarChar straight from the record.
      db.setParam("@OPE_DOCTOR_DIV", clsDB.Enum_dbType.dbNVarChar)
      db.setVal("@OPE_DOCTOR_DIV", pOpeDoctorRec.OPE_DOCTOR_DIV)
      db.setParam("@DOCTOR_CD", clsDB.Enum_dbType.dbNVarChar)
      db.setVal("@DOCTOR_CD", pOpeDoctorRec.DOCTOR_CD)
      db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)

      ' Rule for LASTUPDUSER_CD: when bLastUpdate is True, or the record's value is Nothing or "",
      ' clsSysMst.getLoginId is used. For example, bLastUpdate = False with LASTUPDUSER_CD = ""
      ' still stores the login id, while False with a non-empty value keeps that value.
      If (bLastUpdate) OrElse _
         (String.IsNullOrEmpty(pOpeDoctorRec.LASTUPDUSER_CD)) Then
        db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
      Else
        db.setVal("@LASTUPDUSER_CD", pOpeDoctorRec.LASTUPDUSER_CD)
      End If

      db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
      ' Same rule for LASTUPD_DT: when bLastUpdate is True, or the record's value equals
      ' DateTime.MinValue, Now() is stored. Only a record with a real date and bLastUpdate = False
      ' keeps its own time.
      If (bLastUpdate) OrElse _
         (pOpeDoctorRec.LASTUPD_DT.Equals(DateTime.MinValue)) Then
        ' Now() is the local time of the machine running this code, not a database server time.
        db.setVal("@LASTUPD_DT", Now())
      Else
        db.setVal("@LASTUPD_DT", pOpeDoctorRec.LASTUPD_DT)
      End If


      ' Returns the count from execNonQuery, which the header expects to be 1. Exceptions, such as
      ' a duplicate key reported by the database, are rethrown below.
      Return db.execNonQuery(False)

    Catch ex As System.Exception
      Throw
    End Try

  End Function
#End Region
End Class
