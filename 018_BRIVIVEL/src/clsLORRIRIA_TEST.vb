Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>
''' Reads, deletes and inserts LORRIRIA_TEST rows keyed by PATIENT_NO, HSP_HISTORY_NO, CH_NO and
''' TEST_SERIAL_NO. Reads return an ArrayList of records or, for the ...Da methods, a DataTable, and
''' the Plus methods add MTM_TEST_DIV columns. Overloads without db open and dispose their own
''' clsDB. Deletes and inserts exist only with db, so the caller owns that connection. The
''' constructor fixes the sort order of list reads for the life of the instance.
''' </summary>
Public NotInheritable Class clsLORRIRIA_TEST : Implements IDisposable
    ''' <summary>
    ''' 並び順
    ''' </summary>
    Private strOrderBy As String = "A.TEST_SERIAL_NO"


    ''' <summary>
    ''' 二重呼び出しを検出するには
    ''' </summary>
    Protected disposed As Boolean

    ''' <summary>
    ''' 各インスタンスの終了処理
    ''' </summary>
    ''' <param name="disposing"></param>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then

        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' インスタンスの破棄
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()

        ' Dispose Status
        Me.disposed = False

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pSort">検査情報取得時のソート順</param>
    ''' <remarks></remarks>
    Sub New(ByVal pSort As Enum_SortTest)

        ' Me.New() runs first, so disposed is reset before the sort clause is chosen. At that
        ' point the field initializer has already put "A.TEST_SERIAL_NO" into strOrderBy, and that
        ' value stays if no Case below matches.
        Me.New()

        ' The Select has no Case Else. A pSort value outside these three cases keeps the
        ' initializer's A.TEST_SERIAL_NO, which gives the same ordering as NoSort.
        Select Case pSort
            Case Enum_SortTest.NoSort
                ' This sets the same text as the field initializer, so an instance built with
                ' NoSort sorts exactly like one built with the parameterless constructor.
                strOrderBy = "A.TEST_SERIAL_NO"

            Case Enum_SortTest.Sort
                ' With Sort, the date comes first. In getTestPatient the executed clause becomes
                ' A.HSP_HISTORY_NO DESC, A.CH_NO DESC, A.TEST_DT, B.DSPORDER, A.TEST_DIV,
                ' A.TEST_SERIAL_NO. Within one CH_NO, earlier TEST_DT rows come first, and
                ' B.DSPORDER only breaks ties between equal dates. B.DSPORDER is also why the
                ' non-Plus reads keep the MTM_TEST_DIV join even though they select no B column.
                strOrderBy = "A.TEST_DT, B.DSPORDER, A.TEST_DIV, A.TEST_SERIAL_NO"

            Case Enum_SortTest.SortDivDt
                ' With SortDivDt, the display order and division come first and dates only order
                ' rows inside one TEST_DIV. A test whose TEST_DIV has no MTM_TEST_DIV row gets
                ' NULL for B.DSPORDER through the LEFT JOIN, so all such tests sort together as
                ' one group.
                strOrderBy = "B.DSPORDER, A.TEST_DIV, A.TEST_DT, A.TEST_SERIAL_NO"
        End Select

    End Sub

#Region "プライベート function"

    ''' <summary>
    ''' PatientNo のチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>true : OK,  false : NG</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean

        Try
            ' IsNullOrWhiteSpace rejects Nothing and any key made only of blanks. For example, "
            ' " fails this check just as Nothing does.
            Return Not String.IsNullOrWhiteSpace(pPatientNo)

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack trace intact. Every Catch in
            ' this class does only this, so no method here swallows, wraps or logs an error on its
            ' way out.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' PatientNo、HspHistoryNo のチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院歴No</param>
    ''' <returns>true : OK,  false : NG</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean

        Try
            ' AndAlso short-circuits, so a blank patient number fails before the history number is
            ' looked at. Zero and negative HSP_HISTORY_NO values both fail, so the checked reads
            ' and deletes never send 0 as a key.
            Return chkParam(pPatientNo) AndAlso 0 < pHspHistoryNo

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' PatientNo、HspHistoryNo、ChNo のチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院歴No</param>
    ''' <param name="pChNo">科歴No</param>
    ''' <returns>true : OK,  false : NG</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As Boolean

        Try
            ' This builds on the two-key check. Example: ("P1", 2, 0) passes the patient and
            ' history tests, then 0 < 0 is False, so the whole result is False and the caller
            ' returns Nothing or skips its delete.
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso 0 < pChNo

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' PatientNo、HspHistoryNo、ChNo、TestSerialNo のチェック
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院歴No</param>
    ''' <param name="pChNo">科歴No</param>
    ''' <param name="pTestSerialNo">検査通し番号</param>
    ''' <returns>true : OK,  false : NG</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, ByVal pTestSerialNo As Integer) As Boolean

        Try
            ' The full-key check requires every one of the four parts: a non-blank patient and
            ' three positive integers. getTestOneRec, getTestPlusOneRec and execDelTestOneRec rely
            ' on it before they touch a single row.
            Return chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso 0 < pTestSerialNo

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' SQL取得
    ''' </summary>
    ''' <param name="strSQL">SQL</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getSQL(ByVal strSQL As String) As String

        Try
            ' Replace substitutes every occurrence of the exact marker text, spaces included. Text
            ' without the marker, as in the OneRec reads, comes back unchanged. A marker written
            ' differently would stay in the SQL as a plain comment, and in getTestCh, whose ORDER
            ' BY holds nothing else, the statement would then end at ORDER BY.
            Return strSQL.Replace("/* ORDER_BY */", strOrderBy)

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

    ''' <summary>
    ''' DataRow から検査情報クラスを取得する
    ''' </summary>
    ''' <param name="pRow">検査情報取得データ行</param>
    ''' <returns>検査情報クラス</returns>
    ''' <remarks></remarks>
    Public Function getTestRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_TEST_OneRec

        ' Logs at DBG on every call, so mapping a table row by row writes one log entry per
        ' row.
        logEx(logLevel.DBG _
            , Me.GetType.Assembly.GetName.Name _
            , Me.GetType.Name _
            , MethodBase.GetCurrentMethod.Name _
            , "共通基盤" _
            , "検査情報アクセスクラス" _
            , "DataRow より検査情報クラスを作成 Start" _
            )

        Dim objType As Type = Nothing
        Dim aryFields() As System.Reflection.FieldInfo = Nothing
        Dim objVal As Object = Nothing
        Dim blnHit As Boolean = False

        Try
            ' For a missing row or a table with no columns, this returns Nothing rather than an
            ' empty record. The DataRow insert overload passes that Nothing on, and the main
            ' insert then returns 0 without running SQL.
            If pRow Is Nothing OrElse
                pRow.Table.Columns.Count = 0 Then

                Return Nothing
            End If

            ' Assigning to the function name makes the new record the pending result. The explicit
            ' Returns below still decide whether this record or Nothing reaches the caller.
            getTestRecFromDataRow = New datLORRIRIA_TEST_OneRec

            ' クラスの型を取得 
            objType = getTestRecFromDataRow.GetType()

            ' フィールドの一覧を取得 
            aryFields = objType.GetFields(BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.GetField)

            ' Only public instance fields declared on datLORRIRIA_TEST_OneRec itself are visited
            ' (DeclaredOnly). Properties, and fields inherited from a base type, are never filled.
            ' Matching is by column name, so a query alias that differs from the field name leaves
            ' that field at its default.
            For Each aryField As FieldInfo In aryFields
                ' A field with no matching column is skipped and keeps its type default. A row
                ' from a narrower query therefore still maps whatever columns it does carry.
                If Not pRow.Table.Columns.Contains(aryField.Name) Then '  DataRow に対象フィールドが無い場合
                    Continue For
                End If

                ' The indexer reads the row's current values. A row in the Deleted state cannot be
                ' read this way and raises an exception, which the Catch rethrows unchanged.
                objVal = pRow(aryField.Name)

                ' Nothing and DBNull both leave the field at its default and do not count as a
                ' hit. A Date field left this way stays Date.MinValue, which the main insert later
                ' treats as "no LASTUPD_DT given". A value whose type the field cannot accept
                ' makes InvokeMember throw instead.
                If objVal Is Nothing OrElse
                    objVal Is DBNull.Value Then
                    'メンバー値が無い場合

                Else
                    ' 値をメンバーに設定
                    objType.InvokeMember(aryField.Name, BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.SetField, Nothing, getTestRecFromDataRow, New Object() {objVal})
                    ' blnHit only records that at least one column carried a value. Example: if
                    ' PATIENT_NO = "P1" and REMARKS1 is DBNull, PATIENT_NO is set, blnHit becomes
                    ' True and the record is returned. If PATIENT_NO were DBNull as well, the
                    ' method would return Nothing.
                    blnHit = True
                End If
            Next

            ' A row whose matching columns are all DBNull gives Nothing, not an empty record, so
            ' callers must test for Nothing even when the row itself was valid.
            If blnHit Then
                Return getTestRecFromDataRow
            Else
                Return Nothing
            End If


        Catch ex As Exception
            Throw

        Finally
            objType = Nothing
            aryFields = Nothing
            objVal = Nothing
        End Try

    End Function

    ''' <summary>
    ''' DataRow から検査情報＋名称クラスを取得する
    ''' </summary>
    ''' <param name="pRow">検査情報取得データ行（名称を含む）</param>
    ''' <returns>検査情報クラス</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_TEST_PLUS_OneRec

        ' Like the plain mapper, this logs at DBG once per call, so converting a whole table row
        ' by row writes one entry per row.
        logEx(logLevel.DBG _
            , Me.GetType.Assembly.GetName.Name _
            , Me.GetType.Name _
            , MethodBase.GetCurrentMethod.Name _
            , "共通基盤" _
            , "検査情報アクセスクラス" _
            , "DataRow より検査情報＋名称クラスを作成 Start" _
            )

        Dim objType As Type = Nothing
        Dim aryFields() As System.Reflection.FieldInfo = Nothing
        Dim objVal As Object = Nothing
        Dim blnHit As Boolean = False

        Try
            ' The guards match the plain mapper: a missing row or a column-less table returns
            ' Nothing before any record is created.
            If pRow Is Nothing OrElse
                pRow.Table.Columns.Count = 0 Then

                Return Nothing
            End If

            ' The PLUS record is the pending result; blnHit below decides whether it or Nothing is
            ' returned.
            getTestPlusRecFromDataRow = New datLORRIRIA_TEST_PLUS_OneRec

            ' クラスの型を取得 
            objType = getTestPlusRecFromDataRow.GetType()

            ' フィールドの一覧を取得 
            aryFields = objType.GetFields(BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.GetField)

            ' Because of DeclaredOnly, any fields datLORRIRIA_TEST_PLUS_OneRec inherits from a base
            ' type are not set by this loop.
            For Each aryField As FieldInfo In aryFields
                ' Rows read by the Plus queries carry the MTM_TEST_DIV values under the names
                ' TEST_DIV_NM, TEST_DIV_RNM, TEST_DIV_FIXED_CD and TEST_DIV_DSPORDER. Those are
                ' the names a field must carry to be filled. A row from a non-Plus query lacks
                ' these columns, so those fields keep their defaults.
                If Not pRow.Table.Columns.Contains(aryField.Name) Then '  DataRow に対象フィールドが無い場合
                    Continue For
                End If

                ' The column is read by the field's name, the same name that Contains just
                ' matched.
                objVal = pRow(aryField.Name)

                If objVal Is Nothing OrElse
                    objVal Is DBNull.Value Then
                    'メンバー値が無い場合

                Else
                    ' 値をメンバーに設定
                    objType.InvokeMember(aryField.Name, BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.SetField, Nothing, getTestPlusRecFromDataRow, New Object() {objVal})
                    ' A LEFT JOIN miss gives DBNull in every B column. Such a row still counts as
                    ' a hit through its A columns, so the record comes back with its name fields
                    ' left at their defaults.
                    blnHit = True
                End If
            Next

            ' The record is returned only when at least one column held a value; otherwise the
            ' result is Nothing, as in the plain mapper.
            If blnHit Then
                Return getTestPlusRecFromDataRow
            Else
                Return Nothing
            End If


        Catch ex As Exception
            Throw

        Finally
            objType = Nothing
            aryFields = Nothing
            objVal = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <returns>検査情報クラスのArrayList</returns>
    ''' <remarks></remarks>
    Public Function getTestPatient(ByVal pPatientNo As String _
                                  ) As ArrayList

        ' The Using block builds a clsDB even when pPatientNo is blank, because the key check
        ' happens only in the inner overload. End Using disposes that clsDB after the inner
        ' overload has filled and returned the list, so the caller keeps the data.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPatient(db, pPatientNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <returns>検査情報クラスのArrayList</returns>
    ''' <remarks></remarks>
    Public Function getTestPatient(ByVal db As clsDB _
                                  , ByVal pPatientNo As String _
                                  ) As ArrayList

        ' The list is created before the key check. Callers can therefore tell an invalid key
        ' (Nothing) from a query that matched nothing (the list left empty).
        Dim aryTest As ArrayList = Nothing
        Dim RecCnt As Long = 0
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New ArrayList

            '----------------------------------------------
            ' パラメータ未設定の場合、処理しない
            '----------------------------------------------
            If Not chkParam(pPatientNo) Then
                ' A blank patient number returns here without any SQL being sent through db.
                Return Nothing
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "ORDER BY " & _
                    "A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setVal("@PATIENT_NO", pPatientNo)

            ' SQL実行
            RecCnt = db.execQuery(GetType(datLORRIRIA_TEST_OneRec), aryTest, True)

            ' With the default sort the executed ordering is A.HSP_HISTORY_NO DESC, A.CH_NO DESC,
            ' A.TEST_SERIAL_NO. The highest HSP_HISTORY_NO comes first, and tests inside one CH_NO
            ' rise by serial. execQuery received GetType(datLORRIRIA_TEST_OneRec) as the record
            ' type for the rows it adds.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <returns>検査情報クラスのDataTable</returns>
    ''' <remarks></remarks>
    Public Function getTestPatientDa(ByVal pPatientNo As String _
                                  ) As DataTable

        ' The clsDB made here is disposed at End Using. The DataTable was already filled by the
        ' inner overload before the Return left the block, so the caller keeps its rows.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPatientDa(db, pPatientNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <returns>検査情報クラスのDataTable</returns>
    ''' <remarks></remarks>
    Public Function getTestPatientDa(ByVal db As clsDB _
                                  , ByVal pPatientNo As String _
                                  ) As DataTable

        ' The Da reads run no chkParam. A blank pPatientNo is still bound and queried, and this
        ' path returns a DataTable, never Nothing, unless an exception is rethrown.
        Dim aryTest As DataTable = Nothing

        ' Each Da method uses only the setSQLDa, setParamDa, setValDa and execQueryDa calls, while
        ' the list methods use the plain setSQL, setParam, setVal and execQuery. The two sets are
        ' never mixed within one method.
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New DataTable

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQLDa(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "ORDER BY " & _
                    "A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setValDa("@PATIENT_NO", pPatientNo)

            ' SQL実行
            db.execQueryDa(aryTest)

            ' The result columns carry bare names such as PATIENT_NO, not A.PATIENT_NO. A row of
            ' this table can therefore go to getTestRecFromDataRow or to the DataRow insert
            ' overload, which match those names against fields.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <returns>検査情報クラスのArrayList</returns>
    ''' <remarks></remarks>
    Public Function getTestHsp(ByVal pPatientNo As String _
                               , ByVal pHspHistoryNo As Integer _
                              ) As ArrayList

        ' This has the same ownership pattern as getTestPatient: the clsDB lives only for this
        ' call. An invalid history number is rejected inside the inner overload after the clsDB
        ' already exists.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestHsp(db, pPatientNo, pHspHistoryNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <returns>検査情報クラスのArrayList</returns>
    ''' <remarks></remarks>
    Public Function getTestHsp(ByVal db As clsDB _
                               , ByVal pPatientNo As String _
                               , ByVal pHspHistoryNo As Integer _
                              ) As ArrayList

        ' The list exists before validation, so Nothing means a bad key and an empty list means no
        ' matching rows.
        Dim aryTest As ArrayList = Nothing
        Dim RecCnt As Long = 0
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New ArrayList

            '----------------------------------------------
            ' パラメータ未設定の場合、処理しない
            '----------------------------------------------
            If Not chkParam(pPatientNo, pHspHistoryNo) Then
                ' Both checks run in order. Example: ("P1", 0) passes the patient test, then fails
                ' 0 < 0, so the method returns Nothing.
                Return Nothing
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "ORDER BY " & _
                    "A.CH_NO DESC, /* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' In every method here, setParam for a name comes before setVal for that name. The
            ' name must match the @HSP_HISTORY_NO text in the WHERE clause exactly.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setVal("@PATIENT_NO", pPatientNo)
            ' Every integer value in this class is passed with the third argument False. Only the
            ' REMARKS2 insert path, when it has no value, passes True.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' SQL実行
            RecCnt = db.execQuery(GetType(datLORRIRIA_TEST_OneRec), aryTest, True)

            ' HSP_HISTORY_NO is fixed by the WHERE clause, so the ordering starts at A.CH_NO DESC.
            ' With Sort the clause becomes A.CH_NO DESC, A.TEST_DT, B.DSPORDER, A.TEST_DIV,
            ' A.TEST_SERIAL_NO.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <returns>検査情報クラスのDataTable</returns>
    ''' <remarks></remarks>
    Public Function getTestHspDa(ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                            ) As DataTable

        ' This wrapper builds and disposes its own clsDB. Because no check runs on this path, a
        ' zero pHspHistoryNo is still sent to the query.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestHspDa(db, pPatientNo, pHspHistoryNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <returns>検査情報クラスのDataTable</returns>
    ''' <remarks></remarks>
    Public Function getTestHspDa(ByVal db As clsDB _
                                 , ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                            ) As DataTable

        ' The DataTable starts empty and is returned as filled. A query that matches nothing
        ' yields an empty table rather than Nothing.
        Dim aryTest As DataTable = Nothing

        ' Nothing here validates pPatientNo or pHspHistoryNo before binding them.
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New DataTable

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQLDa(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "ORDER BY " & _
                    "A.CH_NO DESC, /* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The SQL type is dbInt to match the Integer argument. The name must equal the
            ' placeholder in the WHERE text.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' The third argument False is the same flag the list methods use for integer keys.
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' SQL実行
            db.execQueryDa(aryTest)

            ' The table holds the same columns as getTestHsp selects and follows the same CH_NO
            ' DESC, then sort-clause ordering.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <returns>検査情報クラスのArrayList</returns>
    ''' <remarks></remarks>
    Public Function getTestCh(ByVal pPatientNo As String _
                               , ByVal pHspHistoryNo As Integer _
                               , ByVal pChNo As Integer _
                              ) As ArrayList

        ' The wrapper passes its three keys straight to the overload that takes db. That overload
        ' rejects a non-positive CH_NO before any SQL is set.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestCh(db, pPatientNo, pHspHistoryNo, pChNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <returns>検査情報クラスのArrayList</returns>
    ''' <remarks></remarks>
    Public Function getTestCh(ByVal db As clsDB _
                               , ByVal pPatientNo As String _
                               , ByVal pHspHistoryNo As Integer _
                               , ByVal pChNo As Integer _
                              ) As ArrayList

        ' RecCnt receives execQuery's result, but this method returns the list itself.
        Dim aryTest As ArrayList = Nothing
        Dim RecCnt As Long = 0
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New ArrayList

            '----------------------------------------------
            ' パラメータ未設定の場合、処理しない
            '----------------------------------------------
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                ' Example: ("P1", 2, -1) fails on CH_NO, so Nothing is returned without touching
                ' db.
                Return Nothing
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND A.CH_NO = @CH_NO " & _
                    "ORDER BY " & _
                    "/* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Each key is declared with the type matching its argument: NVarChar for the patient
            ' number and Int for the three counters.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' @CH_NO must appear in the WHERE text under exactly this name for the bound value to
            ' apply.
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The integer values follow the same pattern as getTestHsp: the value, then False.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The last key value is set before execQuery, which runs the statement with all three
            ' bound values.
            db.setVal("@CH_NO", pChNo, False)

            ' SQL実行
            RecCnt = db.execQuery(GetType(datLORRIRIA_TEST_OneRec), aryTest, True)

            ' All three keys are fixed, so the ordering is only the sort clause. For SortDivDt
            ' that is B.DSPORDER, A.TEST_DIV, A.TEST_DT, A.TEST_SERIAL_NO.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <returns>検査情報クラスのDataTable</returns>
    ''' <remarks></remarks>
    Public Function getTestChDa(ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                            ) As DataTable

        ' This wrapper builds its own clsDB and returns the inner overload's table after disposing
        ' that clsDB.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestChDa(db, pPatientNo, pHspHistoryNo, pChNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <returns>検査情報クラスのDataTable</returns>
    ''' <remarks></remarks>
    Public Function getTestChDa(ByVal db As clsDB _
                                 , ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                            ) As DataTable

        ' The table is created before any SQL and is returned even when no row matches.
        Dim aryTest As DataTable = Nothing

        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New DataTable

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQLDa(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND A.CH_NO = @CH_NO " & _
                    "ORDER BY " & _
                    "/* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Binding order matches the list version. The Da calls keep their own parameter set
            ' separate from the plain setParam calls.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' No chkParam guards these values, so zero or negative numbers are queried as given.
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            ' SQL実行
            db.execQueryDa(aryTest)

            ' The column list is the same as getTestCh, so rows map with getTestRecFromDataRow in
            ' the same way.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <returns>検査情報クラスのOneRec</returns>
    ''' <remarks></remarks>
    Public Function getTestOneRec(ByVal pPatientNo As String _
                                  , ByVal pHspHistoryNo As Integer _
                                  , ByVal pChNo As Integer _
                                  , ByVal pTestSerialNo As Integer _
                                 ) As datLORRIRIA_TEST_OneRec

        ' This returns Nothing in two cases, an invalid key or no matching row, and the caller
        ' cannot tell which from the result alone.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pTestSerialNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <returns>検査情報クラスのOneRec</returns>
    ''' <remarks></remarks>
    Public Function getTestOneRec(ByVal db As clsDB _
                                  , ByVal pPatientNo As String _
                                  , ByVal pHspHistoryNo As Integer _
                                  , ByVal pChNo As Integer _
                                  , ByVal pTestSerialNo As Integer _
                                 ) As datLORRIRIA_TEST_OneRec

        ' A list is still used for one record, because execQuery fills a list; the first element
        ' is unwrapped below.
        Dim aryTest As ArrayList = Nothing
        Dim RecCnt As Long = 0
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New ArrayList

            '----------------------------------------------
            ' パラメータ未設定の場合、処理しない
            '----------------------------------------------
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pTestSerialNo) Then
                ' All four keys must pass before any SQL is set on db.
                Return Nothing
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND A.CH_NO = @CH_NO " & _
                    "AND A.TEST_SERIAL_NO = @TEST_SERIAL_NO"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The WHERE clause names all four key columns and has no ORDER BY. getSQL therefore
            ' finds no marker and returns the text unchanged.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@TEST_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            ' TEST_SERIAL_NO completes the key, so the statement is aimed at a single row.
            db.setVal("@TEST_SERIAL_NO", pTestSerialNo, False)

            ' SQL実行
            RecCnt = db.execQuery(GetType(datLORRIRIA_TEST_OneRec), aryTest, True)

            ' RecCnt, the value execQuery returned, decides between a record and Nothing.
            If RecCnt > 0 Then
                ' aryTest(0) is an Object converted implicitly to datLORRIRIA_TEST_OneRec. If more
                ' than one row came back, the first is taken and the rest are ignored.
                Return aryTest(0)
            Else
                ' 0件の時は、Nothingを戻す
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local in Finally does not touch the record already chosen as the return
            ' value.
            aryTest = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <returns>検査情報クラスのDataTable</returns>
    ''' <remarks></remarks>
    Public Function getTestOneRecDa(ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                                 , ByVal pTestSerialNo As Integer _
                            ) As DataTable

        ' The wrapper returns the inner overload's table, which may be empty but is never Nothing.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pTestSerialNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <returns>検査情報クラスのDataTable</returns>
    ''' <remarks></remarks>
    Public Function getTestOneRecDa(ByVal db As clsDB _
                                 , ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                                 , ByVal pTestSerialNo As Integer _
                            ) As DataTable

        ' No key check runs before the query. A blank patient or a zero number still produces a
        ' query and an empty table.
        Dim aryTest As DataTable = Nothing

        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New DataTable

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQLDa(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND A.CH_NO = @CH_NO " & _
                    "AND A.TEST_SERIAL_NO = @TEST_SERIAL_NO"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' All four parameters are declared before any value is set, the same order the list
            ' version uses.
            db.setParamDa("@TEST_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@TEST_SERIAL_NO", pTestSerialNo, False)

            ' SQL実行
            db.execQueryDa(aryTest)

            ' Unlike getTestOneRec, this returns an empty DataTable, not Nothing, when no row
            ' matches. Callers should test Rows.Count.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <returns>検査情報クラスのArrayList（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusPatient(ByVal pPatientNo As String _
                                  ) As ArrayList

        ' The wrapper owns the clsDB for one call. The elements of the returned list are PLUS
        ' records, unlike getTestPatient's.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPlusPatient(db, pPatientNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <returns>検査情報クラスのArrayList（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusPatient(ByVal db As clsDB _
                                  , ByVal pPatientNo As String _
                                  ) As ArrayList

        ' The list is created before the key check, so Nothing and an empty list still mean
        ' different things here.
        Dim aryTest As ArrayList = Nothing
        Dim RecCnt As Long = 0
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New ArrayList

            '----------------------------------------------
            ' パラメータ未設定の場合、処理しない
            '----------------------------------------------
            If Not chkParam(pPatientNo) Then
                ' A blank patient number returns Nothing before the longer Plus SELECT is set.
                Return Nothing
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT" & _
                    ", B.TEST_DIV_NM" & _
                    ", B.TEST_DIV_RNM" & _
                    ", B.FIXED_CD AS TEST_DIV_FIXED_CD" & _
                    ", B.DSPORDER AS TEST_DIV_DSPORDER " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "ORDER BY " & _
                    "A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setVal("@PATIENT_NO", pPatientNo)

            ' SQL実行
            RecCnt = db.execQuery(GetType(datLORRIRIA_TEST_PLUS_OneRec), aryTest, True)

            ' Elements are datLORRIRIA_TEST_PLUS_OneRec, not datLORRIRIA_TEST_OneRec.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <returns>検査情報クラスのDataTable（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusPatientDa(ByVal pPatientNo As String _
                                  ) As DataTable

        ' The clsDB is disposed at End Using after the inner overload has filled the table with
        ' the A and B columns.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPlusPatientDa(db, pPatientNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <returns>検査情報クラスのDataTable（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusPatientDa(ByVal db As clsDB _
                                  , ByVal pPatientNo As String _
                                  ) As DataTable

        ' No chkParam runs here, so any patient value is bound and queried.
        Dim aryTest As DataTable = Nothing

        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New DataTable

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQLDa(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT" & _
                    ", B.TEST_DIV_NM" & _
                    ", B.TEST_DIV_RNM" & _
                    ", B.FIXED_CD AS TEST_DIV_FIXED_CD" & _
                    ", B.DSPORDER AS TEST_DIV_DSPORDER " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "ORDER BY " & _
                    "A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setValDa("@PATIENT_NO", pPatientNo)

            ' SQL実行
            db.execQueryDa(aryTest)

            ' Beyond the A columns, the table has TEST_DIV_NM, TEST_DIV_RNM, TEST_DIV_FIXED_CD and
            ' TEST_DIV_DSPORDER, which are DBNull where the LEFT JOIN found no MTM_TEST_DIV row.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <returns>検査情報クラスのArrayList（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusHsp(ByVal pPatientNo As String _
                               , ByVal pHspHistoryNo As Integer _
                              ) As ArrayList

        ' This wrapper follows the same pattern: a short-lived clsDB and key validation in the
        ' inner overload.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPlusHsp(db, pPatientNo, pHspHistoryNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <returns>検査情報クラスのArrayList（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusHsp(ByVal db As clsDB _
                               , ByVal pPatientNo As String _
                               , ByVal pHspHistoryNo As Integer _
                              ) As ArrayList

        ' RecCnt is captured, but the filled list is the result.
        Dim aryTest As ArrayList = Nothing
        Dim RecCnt As Long = 0
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New ArrayList

            '----------------------------------------------
            ' パラメータ未設定の場合、処理しない
            '----------------------------------------------
            If Not chkParam(pPatientNo, pHspHistoryNo) Then
                ' Example: ("", 3) fails on the patient number before HSP_HISTORY_NO is checked,
                ' and Nothing is returned.
                Return Nothing
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT" & _
                    ", B.TEST_DIV_NM" & _
                    ", B.TEST_DIV_RNM" & _
                    ", B.FIXED_CD AS TEST_DIV_FIXED_CD" & _
                    ", B.DSPORDER AS TEST_DIV_DSPORDER " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "ORDER BY " & _
                    "A.CH_NO DESC, /* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The parameter names and types are the same as in getTestHsp; only the SELECT list
            ' differs.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The integer value is given with False, like every key value in this class.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' SQL実行
            RecCnt = db.execQuery(GetType(datLORRIRIA_TEST_PLUS_OneRec), aryTest, True)

            ' execQuery was given GetType(datLORRIRIA_TEST_PLUS_OneRec), so the elements carry the
            ' joined names as well as the test columns.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <returns>検査情報クラスのDataTable（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusHspDa(ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                            ) As DataTable

        ' This wrapper returns a table that is never Nothing, because the inner overload creates
        ' it before querying.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPlusHspDa(db, pPatientNo, pHspHistoryNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <returns>検査情報クラスのDataTable（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusHspDa(ByVal db As clsDB _
                                 , ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                            ) As DataTable

        ' The table is created first and returned whatever the key values are, since nothing
        ' validates them here.
        Dim aryTest As DataTable = Nothing

        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New DataTable

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQLDa(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT" & _
                    ", B.TEST_DIV_NM" & _
                    ", B.TEST_DIV_RNM" & _
                    ", B.FIXED_CD AS TEST_DIV_FIXED_CD" & _
                    ", B.DSPORDER AS TEST_DIV_DSPORDER " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "ORDER BY " & _
                    "A.CH_NO DESC, /* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The Da parameter set mirrors the list version, binding @HSP_HISTORY_NO as Int.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' The value is passed with the same False flag the list version uses.
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' SQL実行
            db.execQueryDa(aryTest)

            ' The ordering is A.CH_NO DESC followed by the instance's sort clause, as in
            ' getTestPlusHsp.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <returns>検査情報クラスのArrayList（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusCh(ByVal pPatientNo As String _
                               , ByVal pHspHistoryNo As Integer _
                               , ByVal pChNo As Integer _
                              ) As ArrayList

        ' The three keys go unchanged to the overload that takes db, which validates them and runs
        ' the Plus query.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPlusCh(db, pPatientNo, pHspHistoryNo, pChNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <returns>検査情報クラスのArrayList（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusCh(ByVal db As clsDB _
                               , ByVal pPatientNo As String _
                               , ByVal pHspHistoryNo As Integer _
                               , ByVal pChNo As Integer _
                              ) As ArrayList

        ' The list is created before validation, so a rejected key and an empty result stay
        ' distinguishable.
        Dim aryTest As ArrayList = Nothing
        Dim RecCnt As Long = 0
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New ArrayList

            '----------------------------------------------
            ' パラメータ未設定の場合、処理しない
            '----------------------------------------------
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                ' Any blank patient or non-positive HSP_HISTORY_NO or CH_NO ends the call here
                ' with Nothing.
                Return Nothing
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT" & _
                    ", B.TEST_DIV_NM" & _
                    ", B.TEST_DIV_RNM" & _
                    ", B.FIXED_CD AS TEST_DIV_FIXED_CD" & _
                    ", B.DSPORDER AS TEST_DIV_DSPORDER " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND A.CH_NO = @CH_NO " & _
                    "ORDER BY " & _
                    "/* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The names declared here must match the @HSP_HISTORY_NO and @CH_NO placeholders in
            ' the WHERE clause.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' All three values are bound before execQuery, whose record type is the PLUS class.
            db.setVal("@CH_NO", pChNo, False)

            ' SQL実行
            RecCnt = db.execQuery(GetType(datLORRIRIA_TEST_PLUS_OneRec), aryTest, True)

            ' With the three keys fixed, the ordering is only the sort clause, so an instance
            ' built with NoSort returns the rows by TEST_SERIAL_NO.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <returns>検査情報クラスのDataTable（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusChDa(ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                            ) As DataTable

        ' The wrapper creates and disposes its own clsDB around the inner Da read.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <returns>検査情報クラスのDataTable（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusChDa(ByVal db As clsDB _
                                 , ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                            ) As DataTable

        ' Nothing checks the three keys before they are bound on this path.
        Dim aryTest As DataTable = Nothing

        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New DataTable

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQLDa(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT" & _
                    ", B.TEST_DIV_NM" & _
                    ", B.TEST_DIV_RNM" & _
                    ", B.FIXED_CD AS TEST_DIV_FIXED_CD" & _
                    ", B.DSPORDER AS TEST_DIV_DSPORDER " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND A.CH_NO = @CH_NO " & _
                    "ORDER BY " & _
                    "/* ORDER_BY */"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' @HSP_HISTORY_NO and @CH_NO are declared as Int, matching the Integer arguments.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The CH_NO value is bound with False like the other integer keys.
            db.setValDa("@CH_NO", pChNo, False)

            ' SQL実行
            db.execQueryDa(aryTest)

            ' The table has the Plus columns ordered by the sort clause alone, matching
            ' getTestPlusCh's list.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <returns>検査情報クラスのOneRec（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusOneRec(ByVal pPatientNo As String _
                                  , ByVal pHspHistoryNo As Integer _
                                  , ByVal pChNo As Integer _
                                  , ByVal pTestSerialNo As Integer _
                                 ) As datLORRIRIA_TEST_PLUS_OneRec

        ' As with getTestOneRec, a Nothing result here covers both a rejected key and a row that
        ' does not exist.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pTestSerialNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <returns>検査情報クラスのOneRec（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusOneRec(ByVal db As clsDB _
                                  , ByVal pPatientNo As String _
                                  , ByVal pHspHistoryNo As Integer _
                                  , ByVal pChNo As Integer _
                                  , ByVal pTestSerialNo As Integer _
                                 ) As datLORRIRIA_TEST_PLUS_OneRec

        ' A list receives the query result, and only its first element is returned.
        Dim aryTest As ArrayList = Nothing
        Dim RecCnt As Long = 0
        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New ArrayList

            '----------------------------------------------
            ' パラメータ未設定の場合、処理しない
            '----------------------------------------------
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pTestSerialNo) Then
                ' All four keys must be valid, otherwise Nothing comes back without any SQL being
                ' set.
                Return Nothing
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT" & _
                    ", B.TEST_DIV_NM" & _
                    ", B.TEST_DIV_RNM" & _
                    ", B.FIXED_CD AS TEST_DIV_FIXED_CD" & _
                    ", B.DSPORDER AS TEST_DIV_DSPORDER " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND A.CH_NO = @CH_NO " & _
                    "AND A.TEST_SERIAL_NO = @TEST_SERIAL_NO"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The fourth key, @TEST_SERIAL_NO, narrows the WHERE clause to one test, and the
            ' statement has no ORDER BY marker.
            db.setParam("@TEST_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            ' After this the statement has every placeholder bound and is run through execQuery
            ' with the PLUS record type.
            db.setVal("@TEST_SERIAL_NO", pTestSerialNo, False)

            ' SQL実行
            RecCnt = db.execQuery(GetType(datLORRIRIA_TEST_PLUS_OneRec), aryTest, True)

            ' A zero count falls through to Nothing, the same contract as getTestOneRec.
            If RecCnt > 0 Then
                ' The first element is converted implicitly to datLORRIRIA_TEST_PLUS_OneRec; any
                ' further rows are ignored.
                Return aryTest(0)
            Else
                ' 0件の時は、Nothingを戻す
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the list does not affect the record already selected for return.
            aryTest = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <returns>検査情報クラスのDataTable（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusOneRecDa(ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                                 , ByVal pTestSerialNo As Integer _
                            ) As DataTable

        ' This wrapper returns an empty table rather than Nothing when the key matches no row.
        Try
            '----------------------------------------------
            ' 共通DBオープン
            '----------------------------------------------
            Using db As New clsDB(ctlConfigData, False)

                '----------------------------------------------
                ' データ取得実施
                '----------------------------------------------
                Return getTestPlusOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pTestSerialNo)

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報＋名称取得
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <returns>検査情報クラスのDataTable（名称を含む）</returns>
    ''' <remarks></remarks>
    Public Function getTestPlusOneRecDa(ByVal db As clsDB _
                                 , ByVal pPatientNo As String _
                                 , ByVal pHspHistoryNo As Integer _
                                 , ByVal pChNo As Integer _
                                 , ByVal pTestSerialNo As Integer _
                            ) As DataTable

        ' No chkParam runs, so invalid keys simply produce an empty result table.
        Dim aryTest As DataTable = Nothing

        Try

            '----------------------------------------------
            ' 検査情報クラスのArray生成
            '----------------------------------------------
            aryTest = New DataTable

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQLDa(getSQL(
                    "SELECT " & _
                    "A.PATIENT_NO" & _
                    ", A.HSP_HISTORY_NO" & _
                    ", A.CH_NO" & _
                    ", A.TEST_SERIAL_NO" & _
                    ", A.TEST_DIV" & _
                    ", A.TEST_NM" & _
                    ", A.TEST_DT" & _
                    ", A.ASST_DIV" & _
                    ", A.REMARKS1" & _
                    ", A.REMARKS2" & _
                    ", A.ICD9CM_CD" & _
                    ", A.L_GRP_CD" & _
                    ", A.M_GRP_CD" & _
                    ", A.DIGS3_GRP_CD" & _
                    ", A.MNG_DIV" & _
                    ", A.MNG_NO" & _
                    ", A.SCORE_CD" & _
                    ", A.HSP_OPE_CD" & _
                    ", A.DATA_CAPTURE_DT" & _
                    ", A.NEW_REG_DT" & _
                    ", A.LASTUPDUSER_CD" & _
                    ", A.LASTUPD_DT" & _
                    ", B.TEST_DIV_NM" & _
                    ", B.TEST_DIV_RNM" & _
                    ", B.FIXED_CD AS TEST_DIV_FIXED_CD" & _
                    ", B.DSPORDER AS TEST_DIV_DSPORDER " & _
                    "FROM " & _
                    "LORRIRIA_TEST AS A " & _
                    "LEFT JOIN MTM_TEST_DIV AS B ON A.TEST_DIV = B.TEST_DIV_CD " & _
                    "WHERE " & _
                    "A.PATIENT_NO = @PATIENT_NO " & _
                    "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                    "AND A.CH_NO = @CH_NO " & _
                    "AND A.TEST_SERIAL_NO = @TEST_SERIAL_NO"), False)

            '----------------------------------------------
            ' パラメータバインド
            '----------------------------------------------
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' All four key parameters are declared on the Da set before their values are set.
            db.setParamDa("@TEST_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '----------------------------------------------
            ' 値設定
            '----------------------------------------------
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            ' The four values are bound in the same order as the declarations above.
            db.setValDa("@TEST_SERIAL_NO", pTestSerialNo, False)

            ' SQL実行
            db.execQueryDa(aryTest)

            ' Rows of this table carry the Plus alias names, so getTestPlusRecFromDataRow can map
            ' them into PLUS records.
            Return aryTest

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報削除
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <remarks></remarks>
    Public Sub execDelTestPatient(ByVal db As clsDB _
                                  , ByVal pPatientNo As String _
                                 )

        ' The DBG log is written before the key check, so a call with a blank patient number still
        ' logs a Start entry.
        logEx(logLevel.DBG _
            , Me.GetType.Assembly.GetName.Name _
            , Me.GetType.Name _
            , MethodBase.GetCurrentMethod.Name _
            , "共通基盤" _
            , "検査情報アクセスクラス" _
            , "１患者分の検査情報を削除 Start" _
            )

        ' If the check fails, the method returns without error and deletes nothing; the caller
        ' gets no signal that nothing ran.
        Try

            ' パラメータチェック
            If chkParam(pPatientNo) Then

                '----------------------------------------------
                ' SQL文格納
                '----------------------------------------------
                db.setSQL("DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO = @PATIENT_NO", False)

                '----------------------------------------------
                ' パラメータバインド
                '----------------------------------------------
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                '----------------------------------------------
                ' 値設定
                '----------------------------------------------
                db.setVal("@PATIENT_NO", pPatientNo)

                ' SQL実行
                db.execNonQuery(False)

            End If

        Catch ex As Exception
            ' Any exception from clsDB propagates to the caller, whose db owns whatever work it
            ' began.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検査情報削除
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <remarks></remarks>
    Public Sub execDelTestHsp(ByVal db As clsDB _
                              , ByVal pPatientNo As String _
                              , ByVal pHspHistoryNo As Integer _
                             )

        ' This logs at DBG before validating, the same order as the other deletes.
        logEx(logLevel.DBG _
            , Me.GetType.Assembly.GetName.Name _
            , Me.GetType.Name _
            , MethodBase.GetCurrentMethod.Name _
            , "共通基盤" _
            , "検査情報アクセスクラス" _
            , "１入退院分の検査情報を削除 Start" _
            )

        ' Both the patient and the positive HSP_HISTORY_NO must pass, otherwise no DELETE is set
        ' on db.
        Try

            ' パラメータチェック
            If chkParam(pPatientNo, pHspHistoryNo) Then

                '----------------------------------------------
                ' SQL文格納
                '----------------------------------------------
                db.setSQL("DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

                '----------------------------------------------
                ' パラメータバインド
                '----------------------------------------------
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' The DELETE text names @PATIENT_NO and @HSP_HISTORY_NO, and both are declared
                ' here before their values.
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

                '----------------------------------------------
                ' 値設定
                '----------------------------------------------
                db.setVal("@PATIENT_NO", pPatientNo)
                ' The history number is bound with False like every integer key, then execNonQuery
                ' runs and its count is discarded.
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

                ' SQL実行
                db.execNonQuery(False)

            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検査情報削除
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <remarks></remarks>
    Public Sub execDelTestCh(ByVal db As clsDB _
                             , ByVal pPatientNo As String _
                              , ByVal pHspHistoryNo As Integer _
                              , ByVal pChNo As Integer _
                             )

        ' The log entry comes first, so calls with invalid keys still appear in the log.
        logEx(logLevel.DBG _
            , Me.GetType.Assembly.GetName.Name _
            , Me.GetType.Name _
            , MethodBase.GetCurrentMethod.Name _
            , "共通基盤" _
            , "検査情報アクセスクラス" _
            , "１科歴分の検査情報を削除 Start" _
            )

        ' This requires three valid keys, so a zero CH_NO skips the delete rather than matching
        ' every CH_NO.
        Try

            ' パラメータチェック
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) Then

                '----------------------------------------------
                ' SQL文格納
                '----------------------------------------------
                db.setSQL("DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", False)

                '----------------------------------------------
                ' パラメータバインド
                '----------------------------------------------
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                ' @CH_NO completes the three-part WHERE clause; a parameter missing here would
                ' leave a placeholder without a value.
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                '----------------------------------------------
                ' 値設定
                '----------------------------------------------
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                ' The three values are set before execNonQuery. Unlike the insert, this Sub does
                ' not return the affected count.
                db.setVal("@CH_NO", pChNo, False)

                ' SQL実行
                db.execNonQuery(False)

            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検査情報削除
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pPatientNo">[KEY]患者番号</param>
    ''' <param name="pHspHistoryNo">[KEY]入退院歴No</param>
    ''' <param name="pChNo">[KEY]科歴No</param>
    ''' <param name="pTestSerialNo">[KEY]検査通し番号</param>
    ''' <remarks></remarks>
    Public Sub execDelTestOneRec(ByVal db As clsDB _
                              , ByVal pPatientNo As String _
                              , ByVal pHspHistoryNo As Integer _
                              , ByVal pChNo As Integer _
                              , ByVal pTestSerialNo As Integer _
                             )

        ' This logs once per call, before the four-key check.
        logEx(logLevel.DBG _
            , Me.GetType.Assembly.GetName.Name _
            , Me.GetType.Name _
            , MethodBase.GetCurrentMethod.Name _
            , "共通基盤" _
            , "検査情報アクセスクラス" _
            , "検査情報１データを削除 Start" _
            )

        ' Only a fully valid four-part key reaches the DELETE, so the statement is limited to the
        ' one test row.
        Try

            ' パラメータチェック
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pTestSerialNo) Then

                '----------------------------------------------
                ' SQL文格納
                '----------------------------------------------
                db.setSQL("DELETE FROM LORRIRIA_TEST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND TEST_SERIAL_NO = @TEST_SERIAL_NO", False)

                '----------------------------------------------
                ' パラメータバインド
                '----------------------------------------------
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                ' All four placeholders in the DELETE text are declared, each with the type used
                ' by the reads.
                db.setParam("@TEST_SERIAL_NO", clsDB.Enum_dbType.dbInt)

                '----------------------------------------------
                ' 値設定
                '----------------------------------------------
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                db.setVal("@CH_NO", pChNo, False)
                ' The last key value is bound immediately before execNonQuery runs the DELETE.
                db.setVal("@TEST_SERIAL_NO", pTestSerialNo, False)

                ' SQL実行
                db.execNonQuery(False)

            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 検査情報追加
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pTestRec">[IN]検査情報クラス</param>
    ''' <returns>処理件数</returns>
    ''' <remarks></remarks>
    Public Function execInsTestOneRec(ByVal db As clsDB _
                                 , ByVal pTestRec As datLORRIRIA_TEST_OneRec _
                                ) As Integer

        ' This entry point always stamps the last-update fields: it forwards bLastUpdate = True to
        ' the main insert.
        Try

            ' True means LASTUPDUSER_CD and LASTUPD_DT come from getLoginId() and Now, whatever
            ' the record holds.
            Return execInsTestOneRec(db, pTestRec, True)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報追加
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pRow">[IN]検査情報データ行</param>
    ''' <returns>処理件数</returns>
    ''' <remarks></remarks>
    Public Function execInsTestOneRec(ByVal db As clsDB _
                                 , ByVal pRow As DataRow _
                                ) As Integer
        Dim objRec As datLORRIRIA_TEST_OneRec = Nothing
        Try

            ' This forwards to the DataRow overload with bLastUpdate True, which maps the row and
            ' then inserts.
            Return execInsTestOneRec(db, pRow, True)

        Catch ex As Exception
            Throw
        Finally
            objRec = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 検査情報追加
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pRow">[IN]検査情報データ行</param>
    ''' <param name="bLastUpdate">ユーザー変更の時：true</param>
    ''' <returns>処理件数</returns>
    ''' <remarks></remarks>
    Public Function execInsTestOneRec(ByVal db As clsDB _
                                 , ByVal pRow As DataRow _
                                 , ByVal bLastUpdate As Boolean _
                                ) As Integer
        Dim objRec As datLORRIRIA_TEST_OneRec = Nothing
        Try

            ' The mapper returns Nothing for a missing, column-less or all-DBNull row. The main
            ' insert then returns 0 and runs no SQL.
            objRec = getTestRecFromDataRow(pRow)

            ' Fields with no column in pRow stay at their defaults. A missing LASTUPD_DT, for
            ' example, is still Date.MinValue here.
            Return execInsTestOneRec(db, objRec, bLastUpdate)

        Catch ex As Exception
            Throw
        Finally
            objRec = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 検査情報追加
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pTestPlusRec">[IN]検査情報クラス + α</param>
    ''' <returns>処理件数</returns>
    ''' <remarks></remarks>
    Public Function execInsTestOneRec(ByVal db As clsDB _
                                 , ByVal pTestPlusRec As datLORRIRIA_TEST_PLUS_OneRec _
                                ) As Integer

        Try

            ' This forwards the PLUS record with bLastUpdate True, so the stored last-update
            ' values come from the login and the clock.
            Return execInsTestOneRec(db, pTestPlusRec, True)

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検査情報追加
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pTestPlusRec">[IN]検査情報クラス + α</param>
    ''' <param name="bLastUpdate">ユーザー変更の時：true</param>
    ''' <returns>処理件数</returns>
    ''' <remarks></remarks>
    Public Function execInsTestOneRec(ByVal db As clsDB _
                                 , ByVal pTestPlusRec As datLORRIRIA_TEST_PLUS_OneRec _
                                 , ByVal bLastUpdate As Boolean _
                                ) As Integer
        Dim objRec As datLORRIRIA_TEST_OneRec = Nothing
        Try

            ' A Nothing PLUS record leaves objRec as Nothing, so the main insert returns 0.
            If Not pTestPlusRec Is Nothing Then
                ' OrgCopy gives the plain record type that the main insert binds. The INSERT lists
                ' only LORRIRIA_TEST columns, so the MTM_TEST_DIV names are never written.
                objRec = pTestPlusRec.OrgCopy
            End If

            ' Every insert path arrives here with a plain record, or with Nothing, and the chosen
            ' bLastUpdate.
            Return execInsTestOneRec(db, objRec, bLastUpdate)

        Catch ex As Exception
            Throw
        Finally
            objRec = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 検査情報追加
    ''' </summary>
    ''' <param name="db">[IN]DB接続クラス</param>
    ''' <param name="pTestRec">[IN]検査情報クラス</param>
    ''' <param name="bLastUpdate">ユーザー変更の時：true</param>
    ''' <returns>処理件数</returns>
    ''' <remarks></remarks>
    Public Function execInsTestOneRec(ByVal db As clsDB _
                                 , ByVal pTestRec As datLORRIRIA_TEST_OneRec _
                                 , ByVal bLastUpdate As Boolean _
                                ) As Integer

        ' This is the single place the INSERT is built. Each overload above logs nothing itself,
        ' so one insert writes one DBG entry here.
        logEx(logLevel.DBG _
            , Me.GetType.Assembly.GetName.Name _
            , Me.GetType.Name _
            , MethodBase.GetCurrentMethod.Name _
            , "共通基盤" _
            , "検査情報アクセスクラス" _
            , "検査情報１データを追加 Start" _
            )

        Try

            ' A Nothing record returns 0 before any SQL is set. Callers can read 0 as nothing
            ' inserted, the same meaning as a zero count from execNonQuery.
            If pTestRec Is Nothing Then
                Return 0
            End If

            '----------------------------------------------
            ' SQL文格納
            '----------------------------------------------
            db.setSQL("INSERT INTO LORRIRIA_TEST ( " _
                        & "PATIENT_NO" _
                        & ", HSP_HISTORY_NO" _
                        & ", CH_NO" _
                        & ", TEST_SERIAL_NO" _
                        & ", TEST_DIV" _
                        & ", TEST_NM" _
                        & ", TEST_DT" _
                        & ", ASST_DIV" _
                        & ",REMARKS1" _
                        & ", REMARKS2" _
                        & ", ICD9CM_CD" _
                        & ", L_GRP_CD" _
                        & ", M_GRP_CD" _
                        & ", DIGS3_GRP_CD" _
                        & ", MNG_DIV" _
                        & ", MNG_NO" _
                        & ", SCORE_CD" _
                        & ", HSP_OPE_CD" _
                        & ", DATA_CAPTURE_DT" _
                        & ", NEW_REG_DT" _
                        & ", LASTUPDUSER_CD" _
                        & ", LASTUPD_DT" _
                        & ") VALUES (" _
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
                        & ")" _
                       , False)

            '----------------------------------------------
            ' パラメータバインド、値設定
            '----------------------------------------------
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' String and date values are passed to setVal with two arguments; only integer values
            ' carry the third flag.
            db.setVal("@PATIENT_NO", pTestRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pTestRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pTestRec.CH_NO, False)
            db.setParam("@TEST_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@TEST_SERIAL_NO", pTestRec.TEST_SERIAL_NO, False)
            db.setParam("@TEST_DIV", clsDB.Enum_dbType.dbNVarChar)
            ' TEST_DIV is stored as NVarChar, and the reads join it to MTM_TEST_DIV.TEST_DIV_CD.
            db.setVal("@TEST_DIV", pTestRec.TEST_DIV)
            db.setParam("@TEST_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@TEST_NM", pTestRec.TEST_NM)
            db.setParam("@TEST_DT", clsDB.Enum_dbType.dbDateTime)
            ' TEST_DT is written as held in the record; a record mapped from a DBNull date still
            ' holds Date.MinValue here.
            db.setVal("@TEST_DT", pTestRec.TEST_DT)
            db.setParam("@ASST_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ASST_DIV", pTestRec.ASST_DIV)
            db.setParam("@REMARKS1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REMARKS1", pTestRec.REMARKS1)
            ' REMARKS2 is declared as Int, and the record holds it as a nullable value, as the
            ' HasValue test shows.
            db.setParam("@REMARKS2", clsDB.Enum_dbType.dbInt)
            ' REMARKS2 is the one field with a HasValue branch. A value is passed with False like
            ' other integers, while no value is passed as 0 with True.
            If pTestRec.REMARKS2.HasValue Then
                db.setVal("@REMARKS2", pTestRec.REMARKS2.Value, False)
            Else
                db.setVal("@REMARKS2", 0, True)
            End If
            db.setParam("@ICD9CM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9CM_CD", pTestRec.ICD9CM_CD)
            db.setParam("@L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@L_GRP_CD", pTestRec.L_GRP_CD)
            db.setParam("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@M_GRP_CD", pTestRec.M_GRP_CD)
            db.setParam("@DIGS3_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DIGS3_GRP_CD", pTestRec.DIGS3_GRP_CD)
            db.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNG_DIV", pTestRec.MNG_DIV)
            db.setParam("@MNG_NO", clsDB.Enum_dbType.dbInt)
            ' MNG_NO has no HasValue branch and is passed straight through with False.
            db.setVal("@MNG_NO", pTestRec.MNG_NO, False)
            db.setParam("@SCORE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SCORE_CD", pTestRec.SCORE_CD)
            db.setParam("@HSP_OPE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@HSP_OPE_CD", pTestRec.HSP_OPE_CD)
            db.setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DATA_CAPTURE_DT", pTestRec.DATA_CAPTURE_DT)
            db.setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
            ' NEW_REG_DT is written from the record; this method does not stamp a registration
            ' time of its own.
            db.setVal("@NEW_REG_DT", pTestRec.NEW_REG_DT)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The record's user is kept only when bLastUpdate is False and LASTUPDUSER_CD is
            ' non-empty. Example: with bLastUpdate False and LASTUPDUSER_CD Nothing, getLoginId()
            ' is written.
            If bLastUpdate OrElse String.IsNullOrEmpty(pTestRec.LASTUPDUSER_CD) Then
                db.setVal("@LASTUPDUSER_CD", getLoginId())
            Else
                ' This branch runs only for a caller passing False with a filled LASTUPDUSER_CD,
                ' such as when copying rows that already have one.
                db.setVal("@LASTUPDUSER_CD", pTestRec.LASTUPDUSER_CD)
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' Date.MinValue is the default of an unset Date, so a record whose LASTUPD_DT was
            ' never set is stamped with Now even when bLastUpdate is False.
            If bLastUpdate OrElse pTestRec.LASTUPD_DT.Equals(Date.MinValue) Then
                ' Now is the local date and time of the machine running this code, not a
                ' database-side time.
                db.setVal("@LASTUPD_DT", Now)
            Else
                ' The record's own LASTUPD_DT is kept only when bLastUpdate is False and the date
                ' is not Date.MinValue. The user and the date are decided independently, so one
                ' can be kept while the other is stamped.
                db.setVal("@LASTUPD_DT", pTestRec.LASTUPD_DT)
            End If

            ' SQL実行
            Return db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
