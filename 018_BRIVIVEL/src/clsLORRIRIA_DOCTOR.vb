''' <summary>
''' Reads, deletes and inserts rows of the LORRIRIA_DOCTOR table, keyed by patient ID,
''' admission-history number, department-history number and doctor serial number. Every read comes
''' as a pair: the overload without a db argument creates its own TELREMEX.clsDB in a Using block
''' and forwards to the overload that takes one, which builds the SQL, declares and fills its
''' parameters, then runs it. Reads return typed records (plain, or the PLUS type that adds division
''' and staff names through LEFT JOINs) or, in the Da variants, a DataTable. Deletes and inserts
''' only take the caller's db and never create one. The chkParam overloads guard the
''' record-returning reads and the deletes, but not the Da reads or the inserts, and a rejected key
''' gives Nothing or a skipped delete rather than an exception.
''' </summary>
Public NotInheritable Class clsLORRIRIA_DOCTOR
    Implements IDisposable

    ''' <summary>
    ''' Dispose確認用変数
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then

        End If
        Me.disposed = True
    End Sub
    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このインスタンスが破棄されるときに、リソースが解放されるようにする
        Me.Dispose(True)
        ' ガベージ コレクタに、このオブジェクトのデストラクタを呼び出さないよう指示する
        GC.SuppressFinalize(Me)
    End Sub

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region "入力チェック"
    ''' <summary>
    ''' 患者ID 入力チェック
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <returns>検証結果</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean

        ' Null, empty and whitespace-only IDs all fail, so Nothing, "" and "   " each give False.
        ' Any other string passes, however short, because nothing here checks length or format.
        Try
            Return Not String.IsNullOrWhiteSpace(pPatientNo)
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace. Every Catch
            ' block in this class does only this, so no method here swallows, wraps or logs an
            ' error on its way to the caller.
            Throw
        End Try

    End Function
    ''' <summary>
    ''' 患者ID,入退院歴連番・履歴番号 入力チェック
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <returns>検証結果</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean
        Try
            ' Builds on the one-argument check. The ID is tested first, and because of AndAlso the
            ' history number is only looked at when the ID passes. The number must be strictly
            ' positive, so ("P1", 1) passes while ("P1", 0) and ("P1", -3) fail.
            Return chkParam(pPatientNo) AndAlso _
                   0 < pHspHistoryNo
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 患者ID,入退院歴連番・履歴番号,科歴連番 入力チェック
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>検証結果</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Boolean
        Try
            ' Adds the department-history number to the chain, again requiring a value of at least
            ' 1. For example, ("P1", 2, 0) fails on this last test even though the first two parts
            ' pass, and ("", 2, 5) fails on the ID before either number is examined.
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso _
                   0 < pChNo
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 患者ID,入退院歴連番・履歴番号,科歴連番,医師連番 入力チェック
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>検証結果</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pDoctorSerialNo As Integer) As Boolean
        Try
            ' The full-key check used by the single-record reads and the single-record delete. All
            ' four parts must pass, so ("P1", 1, 1, 1) is the smallest accepted key, and a zero or
            ' negative value in any numeric slot rejects the whole key.
            Return chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso _
                   0 < pDoctorSerialNo
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "Private Function"
    ''' <summary>
    ''' DataRowから取得されるオブジェクトを設定
    ''' </summary>
    ''' <param name="pRow">DataRow</param>
    ''' <returns>医師情報</returns>
    ''' <remarks></remarks>
    Private Function getDoctorRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_DOCTOR_OneRec
        ' Writes a debug log entry on every call before the row is inspected, so an entry appears
        ' even when the method goes on to return Nothing.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod.Name, _
                            "共通基盤", _
                            "医師情報アクセスクラス", _
                            "DataRow より医師情報クラスを作成 Start")
        Dim type As Type = Nothing
        Dim fields() As System.Reflection.FieldInfo = Nothing
        Dim value As Object = Nothing
        ' Records whether at least one field received a value from the row. At the end it decides
        ' between returning the populated record and returning Nothing.
        Dim bFlg As Boolean = False
        Try
            ' A missing row, or a row whose table has no columns, gives Nothing at once. The
            ' DataRow insert overload that calls this method then turns that Nothing into a result
            ' of 0 without running any SQL.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then Return Nothing
            ' The record starts with every field at its default value. Only fields whose columns
            ' hold a non-null value are overwritten below, so the rest keep those defaults.
            Dim interimDoctor As New datLORRIRIA_DOCTOR_OneRec()
            type = interimDoctor.GetType()
            ' DeclaredOnly limits the list to fields written on datLORRIRIA_DOCTOR_OneRec itself,
            ' so fields inherited from a base type are never filled from the row. GetFields
            ' returns fields only, so properties are never set either.
            fields = type.GetFields(Reflection.BindingFlags.Instance _
                                  Or Reflection.BindingFlags.DeclaredOnly _
                                  Or Reflection.BindingFlags.Public _
                                  Or Reflection.BindingFlags.GetField)
            ' Copies a row into a new record by matching column names to the public instance
            ' fields declared directly on datLORRIRIA_DOCTOR_OneRec. A column with no matching field is
            ' ignored, and a field with no matching column keeps its default. Each value is passed
            ' as read from the row, so a column whose type the field cannot take makes
            ' InvokeMember throw, and that exception is rethrown.
            For Each f As Reflection.FieldInfo In fields
                'なければ次へ
                If Not pRow.Table.Columns.Contains(f.Name) Then Continue For
                'データ取得
                value = pRow(f.Name)
                'データなしなら次へ
                If value Is Nothing OrElse value Is DBNull.Value Then Continue For
                'データ設定
                type.InvokeMember(f.Name, _
                                  Reflection.BindingFlags.SetField _
                                  Or Reflection.BindingFlags.DeclaredOnly _
                                  Or Reflection.BindingFlags.Instance _
                                  Or Reflection.BindingFlags.Public, _
                                  Nothing, _
                                  interimDoctor, _
                                  New Object() {value})
                ' Set only after InvokeMember has succeeded, so a row whose matching columns are
                ' all DBNull leaves the flag False.
                bFlg = True
            Next
            ' Example: a row whose only column is PATIENT_NO holding "P1" returns a record with
            ' just that field set and the others at their defaults. A row where every matching
            ' column is DBNull returns Nothing, as does a row with no column matching any field.
            If bFlg Then Return interimDoctor
            Return Nothing
        Catch ex As Exception
            Throw
        Finally
            type = Nothing
            fields = Nothing
            value = Nothing
        End Try
    End Function
#End Region

#Region "診療科時拡張SELECT関数"
    ''' <summary>
    ''' 科歴連番の医師情報取得（読込専用トランザクションで取得）
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>In Success :検索医師情報数 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorCh(ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer, _
                                ByVal pChNo As Integer) As ArrayList
        Try
            ' The clsDB is created with the configured settings and disposed by Using as soon as
            ' the inner overload returns or throws. The caller never sees the db object, and the
            ' list it gets back has already been filled by the time the connection object goes
            ' away.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getDoctorCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 科歴連番の医師情報取得
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>In Success :検索医師情報数 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorCh(ByVal db As TELREMEX.clsDB, _
                                ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer, _
                                ByVal pChNo As Integer) As ArrayList
        Dim arylstResult As ArrayList = Nothing '結果格納ArrayList
        Dim iRecCount As Long = Nothing         '読込件数

        iRecCount = 0
        ' This method has two different "nothing found" results. A key that fails chkParam returns
        ' Nothing before any SQL runs, while a valid key with no matching rows returns an empty
        ' list. Callers must therefore test for Nothing before reading Count.
        Try
            '初期化
            arylstResult = New ArrayList
            'パラメタチェック
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then Return Nothing
            'SQL(DB接続は呼び元で)
            Call db.setSQL("SELECT PATIENT_NO" & _
                           ", HSP_HISTORY_NO" & _
                           ", CH_NO" & _
                           ", DOCTOR_SERIAL_NO" & _
                           ", MAIN_DOCTOR_FLG" & _
                           ", DOCTOR_DIV" & _
                           ", DOCTOR_CD" & _
                           ", ATTEND_START_DT" & _
                           ", ATTEND_END_DT" & _
                           ", LASTUPDUSER_CD" & _
                           ", LASTUPD_DT" & _
                           " FROM LORRIRIA_DOCTOR" & _
                           " WHERE PATIENT_NO = @PATIENT_NO" & _
                           " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                           " AND CH_NO = @CH_NO" & _
                           " ORDER BY DOCTOR_SERIAL_NO", False)
            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Each parameter is declared with its database type by setParam before setVal assigns
            ' it, and every name must match its placeholder in the SQL text exactly. The integer
            ' keys are declared as dbInt and the patient ID as dbNVarChar; the same pairing is
            ' used in every method of the class.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            'パラメータの値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            ' Both numbers have already passed chkParam at this point, so each is at least 1 when
            ' it is bound.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            'SQL 実行
            iRecCount = db.execQuery(GetType(datLORRIRIA_DOCTOR_OneRec), arylstResult, True)
        Catch ex As Exception
            Throw
        End Try
        ' The list holds datLORRIRIA_DOCTOR_OneRec items in DOCTOR_SERIAL_NO order, filled by
        ' execQuery, and may be empty.
        Return arylstResult
    End Function
    ''' <summary>
    ''' 科歴連番の医師情報取得_DataTable版（読込専用トランザクションで取得）
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>In Success :検索DataTable / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorChDa(ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer, _
                                  ByVal pChNo As Integer) As DataTable
        Try
            ' Same wrapper pattern as getDoctorCh: a fresh clsDB for each call, disposed on exit.
            ' The DataTable is returned only after the inner query has run against that
            ' connection.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getDoctorChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 科歴連番の医師情報取得_DataTable版
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>In Success :検索DataTable / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorChDa(ByVal db As TELREMEX.clsDB, _
                                  ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer, _
                                  ByVal pChNo As Integer) As DataTable
        ' Unlike the ArrayList version, this method makes no chkParam call. A blank patient ID, or
        ' a zero history or department number, is bound and sent to the database as given, and the
        ' caller gets whatever the query returns for that key rather than Nothing.
        Dim daResult As DataTable = Nothing '結果格納DataTable

        Try
            '初期化
            daResult = New DataTable
            'SQL(DB接続は呼び元で)
            Call db.setSQLDa("SELECT PATIENT_NO" & _
                             ", HSP_HISTORY_NO" & _
                             ", CH_NO" & _
                             ", DOCTOR_SERIAL_NO" & _
                             ", MAIN_DOCTOR_FLG" & _
                             ", DOCTOR_DIV" & _
                             ", DOCTOR_CD" & _
                             ", ATTEND_START_DT" & _
                             ", ATTEND_END_DT" & _
                             ", LASTUPDUSER_CD" & _
                             ", LASTUPD_DT" & _
                             " FROM LORRIRIA_DOCTOR" & _
                             " WHERE PATIENT_NO = @PATIENT_NO" & _
                             " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND CH_NO = @CH_NO" & _
                             " ORDER BY DOCTOR_SERIAL_NO", False)
            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The Da variants use the setSQLDa, setParamDa, setValDa and execQueryDa family
            ' instead of setSQL, setParam, setVal and execQuery. Each method here stays within one
            ' family from the SQL text through to execution.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            'パラメータの値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            'SQL 実行
            db.execQueryDa(daResult)
        Catch ex As Exception
            Throw
        End Try
        ' Always the DataTable created at the start of the Try and handed to execQueryDa, never
        ' Nothing. If execQueryDa throws, the exception propagates and no table is returned, so
        ' callers check Rows.Count rather than testing for Nothing.
        Return daResult
    End Function
    ''' <summary>
    ''' 科歴の医師情報取得（読込専用トランザクションで取得）
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>In Success :検索医師情報 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorOneRec(ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer, _
                                    ByVal pDoctorSerialNo As Integer) As datLORRIRIA_DOCTOR_OneRec
        Try
            ' Creates and disposes its own clsDB like the other wrappers. The record it returns is
            ' taken from the list before the connection object is disposed.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getDoctorOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pDoctorSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 科歴の医師情報取得
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>In Success :検索医師情報 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorOneRec(ByVal db As TELREMEX.clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer, _
                                    ByVal pDoctorSerialNo As Integer) As datLORRIRIA_DOCTOR_OneRec
        Dim retOneRecord As datLORRIRIA_DOCTOR_OneRec = Nothing '戻り値
        Dim ListInfo As ArrayList = Nothing     '医師情報配列
        Dim iRecCount As Long = Nothing         '読込件数

        iRecCount = 0
        ' A key that fails the four-part chkParam returns Nothing, which is the same value
        ' returned when the query finds no row. A caller therefore cannot tell a rejected key from
        ' a missing record by the result alone.
        Try
            '初期化
            ListInfo = New ArrayList
            'パラメタチェック
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pDoctorSerialNo) Then Return Nothing
            'SQL(DB接続は呼び元で)
            Call db.setSQL("SELECT PATIENT_NO" & _
                           ", HSP_HISTORY_NO" & _
                           ", CH_NO" & _
                           ", DOCTOR_SERIAL_NO" & _
                           ", MAIN_DOCTOR_FLG" & _
                           ", DOCTOR_DIV" & _
                           ", DOCTOR_CD" & _
                           ", ATTEND_START_DT" & _
                           ", ATTEND_END_DT" & _
                           ", LASTUPDUSER_CD" & _
                           ", LASTUPD_DT" & _
                           " FROM LORRIRIA_DOCTOR" & _
                           " WHERE PATIENT_NO = @PATIENT_NO" & _
                           " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                           " AND CH_NO = @CH_NO" & _
                           " AND DOCTOR_SERIAL_NO = @DOCTOR_SERIAL_NO", False)
            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The fourth key narrows the query to a single doctor serial number. Unlike the list
            ' query, this SQL has no ORDER BY.
            db.setParam("@DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            'パラメータの値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            ' All three integers have passed chkParam, so each is at least 1 when bound.
            db.setVal("@DOCTOR_SERIAL_NO", pDoctorSerialNo, False)
            'SQL 実行
            iRecCount = db.execQuery(GetType(datLORRIRIA_DOCTOR_OneRec), ListInfo, True)
            ' iRecCount is the count returned by execQuery. When it is above zero, only the first
            ' item in ListInfo is kept, so if several rows ever matched, the others would be
            ' dropped, and the SQL does not fix which one comes first.
            If 0 < iRecCount Then
                retOneRecord = ListInfo(0)
            Else
                ' Zero rows leaves the result Nothing, the same as a rejected key.
                retOneRecord = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Clearing ListInfo only drops the local list reference. The record already taken from
            ' it stays reachable through retOneRecord.
            ListInfo = Nothing
        End Try
        Return retOneRecord
    End Function
    ''' <summary>
    ''' 科歴の医師情報取得_DataTable版（読込専用トランザクションで取得）
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>In Success :検索DataTable / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorOneRecDa(ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer, _
                                      ByVal pChNo As Integer, _
                                      ByVal pDoctorSerialNo As Integer) As DataTable
        Try
            ' Same wrapper pattern: a fresh clsDB that Using disposes when the inner call returns
            ' or throws.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getDoctorOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pDoctorSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 科歴の医師情報取得_DataTable版
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>In Success :検索DataTable / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorOneRecDa(ByVal db As TELREMEX.clsDB, _
                                      ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer, _
                                      ByVal pChNo As Integer, _
                                      ByVal pDoctorSerialNo As Integer) As DataTable
        ' As in getDoctorChDa, no key check is made, so a zero doctor serial number is queried
        ' rather than rejected. The table may hold zero or more rows, and the caller must check
        ' Rows.Count instead of testing for Nothing.
        Dim daResult As DataTable = Nothing '結果格納DataTable

        Try
            '初期化
            daResult = New DataTable
            'SQL(DB接続は呼び元で)
            Call db.setSQLDa("SELECT PATIENT_NO" & _
                             ", HSP_HISTORY_NO" & _
                             ", CH_NO" & _
                             ", DOCTOR_SERIAL_NO" & _
                             ", MAIN_DOCTOR_FLG" & _
                             ", DOCTOR_DIV" & _
                             ", DOCTOR_CD" & _
                             ", ATTEND_START_DT" & _
                             ", ATTEND_END_DT" & _
                             ", LASTUPDUSER_CD" & _
                             ", LASTUPD_DT" & _
                             " FROM LORRIRIA_DOCTOR" & _
                             " WHERE PATIENT_NO = @PATIENT_NO" & _
                             " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND CH_NO = @CH_NO" & _
                             " AND DOCTOR_SERIAL_NO = @DOCTOR_SERIAL_NO", False)
            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The serial-number parameter is declared like the other integer keys. Its name must
            ' match the placeholder in the WHERE clause above.
            db.setParamDa("@DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            'パラメータの値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@DOCTOR_SERIAL_NO", pDoctorSerialNo, False)
            'SQL 実行
            db.execQueryDa(daResult)
        Catch ex As Exception
            Throw
        End Try
        ' Always the table created at the start of the Try, never Nothing.
        Return daResult
    End Function

#End Region

#Region "診療科詳細拡張SELECT関数"
    ''' <summary>
    ''' 科歴連番の医師情報詳細取得（読込専用トランザクションで取得）
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>In Success :検索医師情報詳細数 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorPlusCh(ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer) As ArrayList
        Try
            ' Creates and disposes its own clsDB. The list is filled with PLUS records before the
            ' connection object is released.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getDoctorPlusCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 科歴連番の医師情報取得
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>In Success :検索医師情報詳細数 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorPlusCh(ByVal db As TELREMEX.clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer) As ArrayList
        Dim arylstResult As ArrayList = Nothing '結果格納ArrayList
        Dim iRecCount As Long = Nothing         '読込件数

        iRecCount = 0
        ' The LEFT JOINs keep every LORRIRIA_DOCTOR row even when its DOCTOR_DIV has no
        ' MTM_DOCTOR_DIV entry or its DOCTOR_CD has no XTM_STAFF entry; the name columns then come
        ' back null. If a master table holds more than one row for a code, the doctor row is
        ' repeated once per match. The key check still runs first and returns Nothing for a
        ' rejected key.
        Try
            '初期化
            arylstResult = New ArrayList
            'パラメタチェック
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then Return Nothing
            'SQL(DB接続は呼び元で)
            Call db.setSQL("SELECT A.PATIENT_NO" & _
                           ", A.HSP_HISTORY_NO" & _
                           ", A.CH_NO" & _
                           ", A.DOCTOR_SERIAL_NO" & _
                           ", A.MAIN_DOCTOR_FLG" & _
                           ", A.DOCTOR_DIV" & _
                           ", A.DOCTOR_CD" & _
                           ", A.ATTEND_START_DT" & _
                           ", A.ATTEND_END_DT" & _
                           ", A.LASTUPDUSER_CD" & _
                           ", A.LASTUPD_DT" & _
                           ", B.DOCTOR_DIV_NM" & _
                           ", B.DOCTOR_DIV_RNM" & _
                           ", C.STAFF_NM AS DOCTOR_NM" & _
                           " FROM LORRIRIA_DOCTOR AS A" & _
                           " LEFT JOIN MTM_DOCTOR_DIV AS B" & _
                           " ON A.DOCTOR_DIV = B.DOCTOR_DIV_CD" & _
                           " LEFT JOIN XTM_STAFF AS C" & _
                           " ON A.DOCTOR_CD = C.STAFF_CD" & _
                           " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                           " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                           " AND A.CH_NO = @CH_NO" & _
                           " ORDER BY A.DOCTOR_SERIAL_NO", False)
            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Only A-table columns appear in the WHERE clause, so the joins never remove doctor
            ' rows. They only add DOCTOR_DIV_NM, DOCTOR_DIV_RNM and DOCTOR_NM, the last being
            ' STAFF_NM renamed by the alias in the select list.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            'パラメータの値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The history and department numbers are at least 1 here, having passed chkParam.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            'SQL 実行
            iRecCount = db.execQuery(GetType(datLORRIRIA_DOCTOR_PLUS_OneRec), arylstResult, True)
        Catch ex As Exception
            Throw
        End Try
        ' An empty list means the key was valid but matched no doctor row, while Nothing means
        ' chkParam rejected the key. Because of the joins, the list can hold more items than there
        ' are matching doctor rows.
        Return arylstResult
    End Function
    ''' <summary>
    ''' 科歴連番の医師情報詳細取得_DataTable版（読込専用トランザクションで取得）
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>In Success :検索DataTable / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorPlusChDa(ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer, _
                                      ByVal pChNo As Integer) As DataTable
        Try
            ' Same wrapper pattern: the clsDB exists only for the duration of the inner call.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getDoctorPlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 科歴連番の医師情報詳細取得_DataTable版
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <returns>In Success :検索DataTable / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorPlusChDa(ByVal db As TELREMEX.clsDB, _
                                      ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer, _
                                      ByVal pChNo As Integer) As DataTable
        ' No chkParam call here, as in the other Da variants. Invalid keys reach the database
        ' unchanged, and the caller inspects Rows.Count. The same LEFT JOINs apply, so the null
        ' name columns and the possible repeated rows described for the list query appear in this
        ' table too.
        Dim daResult As DataTable = Nothing '結果格納DataTable

        Try
            '初期化
            daResult = New DataTable
            'SQL(DB接続は呼び元で)
            Call db.setSQLDa("SELECT A.PATIENT_NO" & _
                             ", A.HSP_HISTORY_NO" & _
                             ", A.CH_NO" & _
                             ", A.DOCTOR_SERIAL_NO" & _
                             ", A.MAIN_DOCTOR_FLG" & _
                             ", A.DOCTOR_DIV" & _
                             ", A.DOCTOR_CD" & _
                             ", A.ATTEND_START_DT" & _
                             ", A.ATTEND_END_DT" & _
                             ", A.LASTUPDUSER_CD" & _
                             ", A.LASTUPD_DT" & _
                             ", B.DOCTOR_DIV_NM" & _
                             ", B.DOCTOR_DIV_RNM" & _
                             ", C.STAFF_NM AS DOCTOR_NM" & _
                             " FROM LORRIRIA_DOCTOR AS A" & _
                             " LEFT JOIN MTM_DOCTOR_DIV AS B" & _
                             " ON A.DOCTOR_DIV = B.DOCTOR_DIV_CD" & _
                             " LEFT JOIN XTM_STAFF AS C" & _
                             " ON A.DOCTOR_CD = C.STAFF_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " ORDER BY A.DOCTOR_SERIAL_NO", False)
            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Parameters go through the Da family, matching the setSQLDa call above.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            'パラメータの値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            'SQL 実行
            db.execQueryDa(daResult)
        Catch ex As Exception
            Throw
        End Try
        ' Always the table created in this method, never Nothing.
        Return daResult
    End Function
    ''' <summary>
    ''' 科歴の医師情報詳細取得（読込専用トランザクションで取得）
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>In Success :検索医師情報詳細 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorPlusOneRec(ByVal pPatientNo As String, _
                                        ByVal pHspHistoryNo As Integer, _
                                        ByVal pChNo As Integer, _
                                        ByVal pDoctorSerialNo As Integer) As datLORRIRIA_DOCTOR_PLUS_OneRec
        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Creates and disposes its own clsDB around the single-record lookup.
                Return getDoctorPlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pDoctorSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 科歴の医師情報詳細取得
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>In Success :検索医師情報詳細 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorPlusOneRec(ByVal db As TELREMEX.clsDB, _
                                        ByVal pPatientNo As String, _
                                        ByVal pHspHistoryNo As Integer, _
                                        ByVal pChNo As Integer, _
                                        ByVal pDoctorSerialNo As Integer) As datLORRIRIA_DOCTOR_PLUS_OneRec
        Dim retOneRecord As datLORRIRIA_DOCTOR_PLUS_OneRec = Nothing '戻り値
        Dim ListInfo As ArrayList = Nothing     '医師情報詳細配列
        Dim iRecCount As Long = Nothing         '読込件数

        iRecCount = 0
        ' The four-part key check runs first and returns Nothing on failure, the same value as a
        ' key with no row. There is no ORDER BY, so if a master-table join ever repeats the row,
        ' which copy ends up first is not fixed by the SQL.
        Try
            '初期化
            ListInfo = New ArrayList
            'パラメタチェック
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pDoctorSerialNo) Then Return Nothing
            'SQL(DB接続は呼び元で)
            Call db.setSQL("SELECT A.PATIENT_NO" & _
                           ", A.HSP_HISTORY_NO" & _
                           ", A.CH_NO" & _
                           ", A.DOCTOR_SERIAL_NO" & _
                           ", A.MAIN_DOCTOR_FLG" & _
                           ", A.DOCTOR_DIV" & _
                           ", A.DOCTOR_CD" & _
                           ", A.ATTEND_START_DT" & _
                           ", A.ATTEND_END_DT" & _
                           ", A.LASTUPDUSER_CD" & _
                           ", A.LASTUPD_DT" & _
                           ", B.DOCTOR_DIV_NM" & _
                           ", B.DOCTOR_DIV_RNM" & _
                           ", C.STAFF_NM AS DOCTOR_NM" & _
                           " FROM LORRIRIA_DOCTOR AS A" & _
                           " LEFT JOIN MTM_DOCTOR_DIV AS B" & _
                           " ON A.DOCTOR_DIV = B.DOCTOR_DIV_CD" & _
                           " LEFT JOIN XTM_STAFF AS C" & _
                           " ON A.DOCTOR_CD = C.STAFF_CD" & _
                           " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                           " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                           " AND A.CH_NO = @CH_NO" & _
                           " AND A.DOCTOR_SERIAL_NO = @DOCTOR_SERIAL_NO", False)
            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The doctor serial number joins the three other keys, all checked to be at least 1
            ' before binding.
            db.setParam("@DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            'パラメータの値設定
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@DOCTOR_SERIAL_NO", pDoctorSerialNo, False)
            'SQL 実行
            iRecCount = db.execQuery(GetType(datLORRIRIA_DOCTOR_PLUS_OneRec), ListInfo, True)
            ' Only the first item is kept when the count is above zero, so repeated rows caused by
            ' the joins are dropped here, unlike in getDoctorPlusCh.
            If 0 < iRecCount Then
                retOneRecord = ListInfo(0)
            Else
                ' No row leaves the result Nothing.
                retOneRecord = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Drops only the local list. The record returned through retOneRecord is unaffected.
            ListInfo = Nothing
        End Try
        Return retOneRecord
    End Function
    ''' <summary>
    ''' 科歴の医師情報詳細取得_DataTable版（読込専用トランザクションで取得）
    ''' </summary>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>In Success :検索DataTable / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorPlusOneRecDa(ByVal pPatientNo As String, _
                                          ByVal pHspHistoryNo As Integer, _
                                          ByVal pChNo As Integer, _
                                          ByVal pDoctorSerialNo As Integer) As DataTable
        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Same wrapper pattern: a fresh clsDB for each call, disposed when the inner call
                ' returns or throws.
                Return getDoctorPlusOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pDoctorSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 科歴の医師情報詳細取得_DataTable版
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <returns>In Success :検索DataTable / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function getDoctorPlusOneRecDa(ByVal db As TELREMEX.clsDB, _
                                          ByVal pPatientNo As String, _
                                          ByVal pHspHistoryNo As Integer, _
                                          ByVal pChNo As Integer, _
                                          ByVal pDoctorSerialNo As Integer) As DataTable
        ' No key check here, so a zero or negative serial number is queried rather than rejected.
        ' Because of the LEFT JOINs, the table can hold more than one row for a single key if a
        ' master table repeats a code.
        Dim daResult As DataTable = Nothing '結果格納DataTable

        Try
            '初期化
            daResult = New DataTable
            'SQL(DB接続は呼び元で)
            Call db.setSQLDa("SELECT A.PATIENT_NO" & _
                             ", A.HSP_HISTORY_NO" & _
                             ", A.CH_NO" & _
                             ", A.DOCTOR_SERIAL_NO" & _
                             ", A.MAIN_DOCTOR_FLG" & _
                             ", A.DOCTOR_DIV" & _
                             ", A.DOCTOR_CD" & _
                             ", A.ATTEND_START_DT" & _
                             ", A.ATTEND_END_DT" & _
                             ", A.LASTUPDUSER_CD" & _
                             ", A.LASTUPD_DT" & _
                             ", B.DOCTOR_DIV_NM" & _
                             ", B.DOCTOR_DIV_RNM" & _
                             ", C.STAFF_NM AS DOCTOR_NM" & _
                             " FROM LORRIRIA_DOCTOR AS A" & _
                             " LEFT JOIN MTM_DOCTOR_DIV AS B" & _
                             " ON A.DOCTOR_DIV = B.DOCTOR_DIV_CD" & _
                             " LEFT JOIN XTM_STAFF AS C" & _
                             " ON A.DOCTOR_CD = C.STAFF_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " AND A.DOCTOR_SERIAL_NO = @DOCTOR_SERIAL_NO", False)
            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' Declared like the other integer keys. The name must match the WHERE placeholder.
            db.setParamDa("@DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            'パラメータの値設定
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@DOCTOR_SERIAL_NO", pDoctorSerialNo, False)
            'SQL 実行
            db.execQueryDa(daResult)
        Catch ex As Exception
            Throw
        End Try
        ' Always the table created in this method, never Nothing.
        Return daResult
    End Function

#End Region

#Region "削除SQL関数"

    ''' <summary>
    ''' 患者の医師情報削除
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <remarks></remarks>
    Public Sub execDelDoctorPatient(ByVal db As TELREMEX.clsDB, _
                              ByVal pPatientNo As String)
        ' The log entry is written before the key check, so it appears even when nothing is
        ' deleted.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod.Name, _
                            "共通基盤", _
                            "医師情報アクセスクラス", _
                            "１患者分の医師情報を削除 Start")
        Try
            ' Removes every doctor row for the patient across all admission and department
            ' histories. A blank or whitespace ID skips the DELETE with no exception and no
            ' signal, since the method returns nothing.
            If chkParam(pPatientNo) Then
                With db
                    'SQL(DB接続は呼び元で)
                    Call .setSQL("DELETE FROM LORRIRIA_DOCTOR" & _
                                 " WHERE PATIENT_NO = @PATIENT_NO", False)
                    'パラメータの設定
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    'パラメータの値設定
                    .setVal("@PATIENT_NO", pPatientNo)
                    'SQL 実行
                    Call .execNonQuery(False)
                End With
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 入退院歴の医師情報削除
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <remarks></remarks>
    Public Sub execDelDoctorHsp(ByVal db As TELREMEX.clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer)
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod.Name, _
                            "共通基盤", _
                            "医師情報アクセスクラス", _
                            "１入退院分の医師情報を削除 Start")
        Try
            If chkParam(pPatientNo, pHspHistoryNo) Then
                ' A key that fails chkParam skips the DELETE silently. The value returned by
                ' execNonQuery is discarded, so the caller learns nothing about how many rows were
                ' removed.
                With db
                    'SQL(DB接続は呼び元で)
                    Call .setSQL("DELETE FROM LORRIRIA_DOCTOR" & _
                                 " WHERE PATIENT_NO = @PATIENT_NO" & _
                                 " AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                    'パラメータの設定
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    ' Scope example: patient "P1" with history 2 removes the rows for every
                    ' department history and doctor serial under that admission, and leaves the
                    ' rows under history 1 untouched.
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    'パラメータの値設定
                    .setVal("@PATIENT_NO", pPatientNo)
                    .setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                    'SQL 実行
                    Call .execNonQuery(False)
                End With
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 科歴単位の医師情報削除
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <remarks></remarks>
    Public Sub execDelDoctorCh(ByVal db As TELREMEX.clsDB, _
                               ByVal pPatientNo As String, _
                               ByVal pHspHistoryNo As Integer, _
                               ByVal pChNo As Integer)
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod.Name, _
                            "共通基盤", _
                            "医師情報アクセスクラス", _
                            "１科歴分の医師情報を削除 Start")
        Try
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                ' Narrows the delete to one department history. Every doctor serial under it is
                ' removed, and other department histories of the same admission are untouched. A
                ' zero or negative number in either numeric key skips the delete silently.
                With db
                    'SQL(DB接続は呼び元で)
                    Call .setSQL("DELETE FROM LORRIRIA_DOCTOR" & _
                                 " WHERE PATIENT_NO = @PATIENT_NO" & _
                                 " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                 " AND CH_NO = @CH_NO", False)
                    'パラメータの設定
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    'パラメータの値設定
                    .setVal("@PATIENT_NO", pPatientNo)
                    .setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                    .setVal("@CH_NO", pChNo, False)
                    'SQL 実行
                    Call .execNonQuery(False)
                End With
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 医師情報の削除
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pPatientNo">患者ID</param>
    ''' <param name="pHspHistoryNo">入退院歴連番（入退院歴番号）</param>
    ''' <param name="pChNo">科歴連番</param>
    ''' <param name="pDoctorSerialNo">医師連番</param>
    ''' <remarks></remarks>
    Public Sub execDelDoctorOneRec(ByVal db As TELREMEX.clsDB, _
                                   ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer, _
                                   ByVal pDoctorSerialNo As Integer)
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod.Name, _
                            "共通基盤", _
                            "医師情報アクセスクラス", _
                            "医師情報１データを削除 Start")
        Try
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pDoctorSerialNo) Then
                ' All four keys must pass chkParam, so this delete is limited by the full key. As
                ' in the other deletes, the row count from execNonQuery is not reported to the
                ' caller.
                With db
                    'SQL(DB接続は呼び元で)
                    Call .setSQL("DELETE FROM LORRIRIA_DOCTOR" & _
                                 " WHERE PATIENT_NO = @PATIENT_NO" & _
                                 " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                 " AND CH_NO = @CH_NO" & _
                                 " AND DOCTOR_SERIAL_NO = @DOCTOR_SERIAL_NO", False)
                    'パラメータの設定
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setParam("@DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                    'パラメータの値設定
                    .setVal("@PATIENT_NO", pPatientNo)
                    .setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                    .setVal("@CH_NO", pChNo, False)
                    .setVal("@DOCTOR_SERIAL_NO", pDoctorSerialNo, False)
                    'SQL 実行
                    Call .execNonQuery(False)
                End With
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "データ登録SQL関数"
    ''' <summary>
    ''' 医師情報の登録
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pDoctorRec">医師情報データ</param>
    ''' <returns>In Success :処理件数 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function execInsDoctorOneRec(ByVal db As TELREMEX.clsDB, _
                                        ByVal pDoctorRec As datLORRIRIA_DOCTOR_OneRec) As Integer
        Try
            ' Uses True for bLastUpdate, so LASTUPDUSER_CD and LASTUPD_DT are always replaced by
            ' the login ID and the current time, whatever the record holds.
            Return execInsDoctorOneRec(db, pDoctorRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 医師情報の登録
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pRow">対象データ</param>
    ''' <returns>In Success :処理件数 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function execInsDoctorOneRec(ByVal db As TELREMEX.clsDB, _
                                        ByVal pRow As DataRow) As Integer
        Dim doctorData As datLORRIRIA_DOCTOR_OneRec = Nothing

        Try
            ' Uses True for bLastUpdate in the DataRow form as well. The row is converted by the
            ' three-argument overload below.
            Return execInsDoctorOneRec(db, pRow, True)
        Catch ex As Exception
            Throw
        Finally
            doctorData = Nothing
        End Try
    End Function
    ''' <summary>
    ''' 医師情報の登録
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pRow">対象データ</param>
    ''' <param name="bLastUpdate">キーフィールド以外のフィールド設定フラグ</param>
    ''' <returns>In Success :処理件数 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function execInsDoctorOneRec(ByVal db As TELREMEX.clsDB, _
                                        ByVal pRow As DataRow, _
                                        ByVal bLastUpdate As Boolean) As Integer
        Dim doctorData As datLORRIRIA_DOCTOR_OneRec = Nothing

        Try
            ' A row that getDoctorRecFromDataRow cannot turn into a record gives Nothing here,
            ' which the record overload turns into a return value of 0 with no SQL run. A column
            ' value that its field cannot take throws instead.
            doctorData = getDoctorRecFromDataRow(pRow)
            Return execInsDoctorOneRec(db, doctorData, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            doctorData = Nothing
        End Try
    End Function
    ''' <summary>
    ''' 医師情報の登録
    ''' </summary>
    ''' <param name="db">データアクセスクラス</param>
    ''' <param name="pDoctorRec">医師情報データ</param>
    ''' <param name="bLastUpdate">キーフィールド以外のフィールド設定フラグ</param>
    ''' <returns>In Success :処理件数 / In Fail :Throw Exeption</returns>
    ''' <remarks></remarks>
    Public Function execInsDoctorOneRec(ByVal db As TELREMEX.clsDB, _
                                        ByVal pDoctorRec As datLORRIRIA_DOCTOR_OneRec, _
                                        ByVal bLastUpdate As Boolean) As Integer
        ' Logged before the Nothing check, so an entry appears even for an insert that returns 0.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod.Name, _
                            "共通基盤", _
                            "医師情報アクセスクラス", _
                            "医師情報１データを追加 Start")
        Try
            ' Nothing is the only input rejected here. The key fields do not go through chkParam,
            ' so a record with a blank PATIENT_NO or zero keys is inserted as it stands, and any
            ' rejection comes from the database.
            If pDoctorRec Is Nothing Then Return 0
            ' Each parameter is declared and immediately given the matching field of pDoctorRec.
            ' All eleven columns are always written, including both attendance dates, whatever
            ' values the record holds.
            With db
                'SQL(DB接続は呼び元で)
                Call .setSQL("INSERT INTO LORRIRIA_DOCTOR ( PATIENT_NO" & _
                             ", HSP_HISTORY_NO" & _
                             ", CH_NO" & _
                             ", DOCTOR_SERIAL_NO" & _
                             ", MAIN_DOCTOR_FLG" & _
                             ", DOCTOR_DIV" & _
                             ", DOCTOR_CD" & _
                             ", ATTEND_START_DT" & _
                             ", ATTEND_END_DT" & _
                             ", LASTUPDUSER_CD" & _
                             ", LASTUPD_DT" & _
                             ")" & _
                             " VALUES (" & _
                             "@PATIENT_NO" & _
                             ",@HSP_HISTORY_NO" & _
                             ",@CH_NO" & _
                             ",@DOCTOR_SERIAL_NO" & _
                             ",@MAIN_DOCTOR_FLG" & _
                             ",@DOCTOR_DIV" & _
                             ",@DOCTOR_CD" & _
                             ",@ATTEND_START_DT" & _
                             ",@ATTEND_END_DT" & _
                             ",@LASTUPDUSER_CD" & _
                             ",@LASTUPD_DT)", False)
                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", pDoctorRec.PATIENT_NO)         '患者ID
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", pDoctorRec.HSP_HISTORY_NO, False) '入退院歴番号
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", pDoctorRec.CH_NO, False)            '科歴連番
                .setParam("@DOCTOR_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@DOCTOR_SERIAL_NO", pDoctorRec.DOCTOR_SERIAL_NO, False)
                ' The flag is bound as an integer, the same as the numeric keys.
                .setParam("@MAIN_DOCTOR_FLG", clsDB.Enum_dbType.dbInt)
                .setVal("@MAIN_DOCTOR_FLG", pDoctorRec.MAIN_DOCTOR_FLG, False)
                .setParam("@DOCTOR_DIV", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@DOCTOR_DIV", pDoctorRec.DOCTOR_DIV)
                .setParam("@DOCTOR_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@DOCTOR_CD", pDoctorRec.DOCTOR_CD)
                ' The dates are passed exactly as the record holds them. Nothing in this method
                ' replaces or checks them, unlike LASTUPD_DT below.
                .setParam("@ATTEND_START_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@ATTEND_START_DT", pDoctorRec.ATTEND_START_DT)
                .setParam("@ATTEND_END_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@ATTEND_END_DT", pDoctorRec.ATTEND_END_DT)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                ' With bLastUpdate False, the record's own user code is kept when it is non-empty,
                ' and an empty or Nothing value falls back to the login ID. With True, the login
                ' ID is always used. Example: False with "U01" writes "U01", False with "" writes
                ' the login ID, and True with "U01" also writes the login ID.
                If Not bLastUpdate AndAlso
                   Not String.IsNullOrEmpty(pDoctorRec.LASTUPDUSER_CD) Then
                    .setVal("@LASTUPDUSER_CD", pDoctorRec.LASTUPDUSER_CD)
                Else
                    .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                End If
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' Date.MinValue is treated as no timestamp. With bLastUpdate False, a record date
                ' of Date.MinValue is replaced by Now and any other date is written as given. With
                ' True, Now is always written.
                If Not bLastUpdate AndAlso
                   Not pDoctorRec.LASTUPD_DT.Equals(Date.MinValue) Then
                    .setVal("@LASTUPD_DT", pDoctorRec.LASTUPD_DT)
                Else
                    ' Now is the local time of the machine running this code, not the database
                    ' server's clock.
                    .setVal("@LASTUPD_DT", Now)
                End If
                'SQL 実行
                Return .execNonQuery(False)
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "データ更新SQL関数"

#End Region

End Class
