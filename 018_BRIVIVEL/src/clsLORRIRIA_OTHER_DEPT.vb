''' <summary>
''' clsLORRIRIA_OTHER_DEPT クラス
''' </summary>
''' <remarks>
''' 対診科情報アクセスクラス
''' </remarks>
Public NotInheritable Class clsLORRIRIA_OTHER_DEPT
    Implements IDisposable

#Region "Dispose処理"

    '2回呼び出し検知用
    Protected disposed As Boolean = False

    ''' <summary>
    ''' Dispose処理
    ''' </summary>
    ''' <remarks>オーバーライド用(未使用)</remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        '2回呼ばれている場合は処理を行わない
        If Not disposed Then
            ' The disposing branch has no statements, so Dispose(True) only sets the flag. The
            ' only field the class keeps is disposed. Each query method either opens and closes
            ' its own clsDB or works on one the caller passes in.
            If (disposing) Then
                'メソッド実行毎にDisposeを呼ぶ等の処理を実装する場合に記述

            End If
        End If

        '処理済みフラグを設定
        disposed = True
    End Sub

    ''' <summary>
    ''' Dispose処理
    ''' </summary>
    ''' <remarks>デストラクタ</remarks>
    Public Sub Dispose() Implements IDisposable.Dispose

        ' Dispose(True) runs before SuppressFinalize. A second call finds disposed already True
        ' and skips the branch, and the flag is simply set to True again. None of the data methods
        ' read the flag, so calls made after Dispose still run normally.
        Dispose(True)
        ' This tells the runtime not to run a finalizer for this instance once it has been
        ' disposed explicitly.
        System.GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "変数定義"

#End Region

#Region "関数・プロシージャ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Sub New()

    End Sub

#Region "      <チェック処理>"

    ''' <summary>
    ''' パラメータをチェック
    ''' </summary>
    ''' <returns>チェック結果</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean

        ' The Try/Catch only rethrows with a bare Throw, which keeps the original stack trace. Any
        ' exception leaves the method unchanged, and the same pattern repeats in every method
        ' below.
        Try

            ' A patient number that is Nothing, empty or made only of spaces fails the check. For
            ' example, "   " gives False, and a number with any non-space character gives True.
            ' The other chkParam overloads build on this one.
            Return Not String.IsNullOrWhiteSpace(pPatientNo)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' パラメータをチェック
    ''' </summary>
    ''' <returns>チェック結果</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer) As Boolean

        Try

            ' AndAlso short-circuits, so a bad patient number returns False before the history
            ' number is looked at. The history number must be 1 or more. For example, ("A1", 0)
            ' fails and ("A1", 1) passes.
            Return chkParam(pPatientNo) AndAlso _
                   (pHspHistoryNo > 0)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' パラメータをチェック
    ''' </summary>
    ''' <returns>チェック結果</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As Boolean

        ' This overload is used by the one-record read and the one-record delete, which both
        ' address a row by all three key columns.
        Try

            ' The checks are chained, so all three must pass. For example, ("A1", 2, 0) gives
            ' False because CH_NO is not above 0, while ("A1", 2, 1) gives True. The order is
            ' patient number, then history number, then CH_NO.
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso _
                   (pChNo > 0)

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

#Region "      <refer処理>"

    ''' <summary>
    ''' 1レコード取得
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>datLORRIRIA_OTHER_DEPT_OneRec</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function getOtherDeptOneRec(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As datLORRIRIA_OTHER_DEPT_OneRec

        ' This convenience overload is for callers without a connection. It delegates everything
        ' to the overload that takes a clsDB.
        Try
            ' A clsDB is built from TELREMEX.clsSysMst.ctlConfigData for this call only. It is disposed
            ' when the Using block ends, on Return as well as on an exception, and the record is
            ' read before that.
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' The inner overload returns Nothing both for invalid keys and for no matching
                ' row. The caller cannot tell these two cases apart from the result.
                Return getOtherDeptOneRec(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using

        Catch ex As Exception
            ' Exceptions from opening the clsDB or from the query pass out unchanged after Using
            ' has disposed the connection.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 1レコード取得
    ''' </summary>
    ''' <param name="db">DB</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>datLORRIRIA_OTHER_DEPT_OneRec</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function getOtherDeptOneRec(ByVal db As TELREMEX.clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As datLORRIRIA_OTHER_DEPT_OneRec

        ' rtnRec stays Nothing unless a row is found. The final Return after the Try block hands
        ' it back.
        Dim rtnRec As datLORRIRIA_OTHER_DEPT_OneRec = Nothing
        ' rtn collects the rows that execQuery produces. The record is then taken from its first
        ' element.
        Dim rtn As ArrayList = Nothing
        ' dbRec holds the count returned by execQuery. A value of 0 or less is treated as "no
        ' row".
        Dim dbRec As Long = 0

        Try

            ' The list is created before parameter validation. An early Return leaves it for the
            ' Finally block to clear, the same as every other path.
            rtn = New ArrayList()

            ' Validation happens before any SQL is set on db. Invalid keys therefore never reach
            ' the database and leave the connection's command untouched.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then

                ' Returning from inside Try still runs the Finally block below.
                Return Nothing

            End If

            ' The SELECT names the three key columns PATIENT_NO, HSP_HISTORY_NO and CH_NO. It also
            ' names OTHER_DEPT01 to OTHER_DEPT52 and the last-update user and time. The WHERE
            ' clause filters on all three key columns, so at most the rows sharing those three
            ' values come back.
            db.setSQL("SELECT " & _
                      "PATIENT_NO" & _
                      ", HSP_HISTORY_NO" & _
                      ", CH_NO" & _
                      ", OTHER_DEPT01" & _
                      ", OTHER_DEPT02" & _
                      ", OTHER_DEPT03" & _
                      ", OTHER_DEPT04" & _
                      ", OTHER_DEPT05" & _
                      ", OTHER_DEPT06" & _
                      ", OTHER_DEPT07" & _
                      ", OTHER_DEPT08" & _
                      ", OTHER_DEPT09" & _
                      ", OTHER_DEPT10" & _
                      ", OTHER_DEPT11" & _
                      ", OTHER_DEPT12" & _
                      ", OTHER_DEPT13" & _
                      ", OTHER_DEPT14" & _
                      ", OTHER_DEPT15" & _
                      ", OTHER_DEPT16" & _
                      ", OTHER_DEPT17" & _
                      ", OTHER_DEPT18" & _
                      ", OTHER_DEPT19" & _
                      ", OTHER_DEPT20" & _
                      ", OTHER_DEPT21" & _
                      ", OTHER_DEPT22" & _
                      ", OTHER_DEPT23" & _
                      ", OTHER_DEPT24" & _
                      ", OTHER_DEPT25" & _
                      ", OTHER_DEPT26" & _
                      ", OTHER_DEPT27" & _
                      ", OTHER_DEPT28" & _
                      ", OTHER_DEPT29" & _
                      ", OTHER_DEPT30" & _
                      ", OTHER_DEPT31" & _
                      ", OTHER_DEPT32" & _
                      ", OTHER_DEPT33" & _
                      ", OTHER_DEPT34" & _
                      ", OTHER_DEPT35" & _
                      ", OTHER_DEPT36" & _
                      ", OTHER_DEPT37" & _
                      ", OTHER_DEPT38" & _
                      ", OTHER_DEPT39" & _
                      ", OTHER_DEPT40" & _
                      ", OTHER_DEPT41" & _
                      ", OTHER_DEPT42" & _
                      ", OTHER_DEPT43" & _
                      ", OTHER_DEPT44" & _
                      ", OTHER_DEPT45" & _
                      ", OTHER_DEPT46" & _
                      ", OTHER_DEPT47" & _
                      ", OTHER_DEPT48" & _
                      ", OTHER_DEPT49" & _
                      ", OTHER_DEPT50" & _
                      ", OTHER_DEPT51" & _
                      ", OTHER_DEPT52" & _
                      ", LASTUPDUSER_CD" & _
                      ", LASTUPD_DT" & _
                      " FROM LORRIRIA_OTHER_DEPT" & _
                      " WHERE PATIENT_NO = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " AND CH_NO = @CH_NO", False)

            ' Each parameter is declared with its database type before setVal assigns a value. The
            ' patient number goes as NVarChar and the two numbers as Int, matching the insert
            ' method's types.
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' The three @ names must match the placeholders in the SQL text exactly. A mismatch
            ' between setParam, setVal and the SQL would leave a placeholder without a value.
            db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            ' The patient number is bound as a parameter and never concatenated into the SQL text,
            ' so its characters cannot change the statement.
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' execQuery is given the record type and the list. The code then treats its return as
            ' a row count and takes rtn(0) as a datLORRIRIA_OTHER_DEPT_OneRec, so it relies on
            ' each row being added to rtn as an object of that type.
            dbRec = db.execQuery(GetType(datLORRIRIA_OTHER_DEPT_OneRec), rtn, True)

            '検索結果を設定
            If dbRec > 0 Then

                ' Only the first element is used. If several rows shared the same three keys, the
                ' rest would be ignored. rtn(0) is an Object converted implicitly to the record
                ' type on assignment.
                rtnRec = rtn(0)

            Else

                ' This matches the initial Nothing, so a count of 0 gives the same result as
                ' invalid keys.
                rtnRec = Nothing

            End If

        Catch ex As Exception

            ' When the query throws, rtnRec is not returned. The exception goes to the caller
            ' after Finally has run.
            Throw

        Finally

            ' Finally runs on the early Return, on success and on an exception. It clears the
            ' local list reference in each case.
            rtn = Nothing

        End Try

        ' This line is reached only when no exception occurred and validation passed. rtnRec is
        ' then either the found record or Nothing.
        Return rtnRec

    End Function


    ''' <summary>
    ''' 1レコード取得
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>datLORRIRIA_OTHER_DEPT_OneRec の DataTable</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function getOtherDeptOneRecDa(ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer) As DataTable

        ' This is the DataTable counterpart of getOtherDeptOneRec. It opens its own clsDB the same
        ' way and delegates to the overload that takes a db.
        Try
            ' The connection is disposed when Using ends. The DataTable returned by the inner call
            ' is a separate object and is returned to the caller.
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getOtherDeptOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using

        Catch ex As Exception
            ' Errors from building the clsDB or from filling the table pass to the caller
            ' unchanged.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 1レコード取得
    ''' </summary>
    ''' <param name="db">database</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <returns>datLORRIRIA_OTHER_DEPT_OneRec の DataTable</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function getOtherDeptOneRecDa(ByVal db As TELREMEX.clsDB, _
                                         ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer) As DataTable

        ' rtnDa is what the method returns. It is created inside Try so the same object is both
        ' filled and returned.
        Dim rtnDa As DataTable = Nothing

        Try

            ' The table exists before the query runs. When no row matches, the caller gets a
            ' DataTable with no rows rather than Nothing.
            rtnDa = New DataTable

            ' This path uses the Da-suffixed methods setSQLDa, setParamDa, setValDa and
            ' execQueryDa throughout. It does not mix them with setSQL or setParam. The SQL text
            ' and the key filter are the same as in getOtherDeptOneRec, so the table's columns
            ' match the record's fields. Unlike getOtherDeptOneRec, no chkParam step runs here, so
            ' the key values are sent to the query as given.
            db.setSQLDa("SELECT " & _
                        "PATIENT_NO" & _
                        ", HSP_HISTORY_NO" & _
                        ", CH_NO" & _
                        ", OTHER_DEPT01" & _
                        ", OTHER_DEPT02" & _
                        ", OTHER_DEPT03" & _
                        ", OTHER_DEPT04" & _
                        ", OTHER_DEPT05" & _
                        ", OTHER_DEPT06" & _
                        ", OTHER_DEPT07" & _
                        ", OTHER_DEPT08" & _
                        ", OTHER_DEPT09" & _
                        ", OTHER_DEPT10" & _
                        ", OTHER_DEPT11" & _
                        ", OTHER_DEPT12" & _
                        ", OTHER_DEPT13" & _
                        ", OTHER_DEPT14" & _
                        ", OTHER_DEPT15" & _
                        ", OTHER_DEPT16" & _
                        ", OTHER_DEPT17" & _
                        ", OTHER_DEPT18" & _
                        ", OTHER_DEPT19" & _
                        ", OTHER_DEPT20" & _
                        ", OTHER_DEPT21" & _
                        ", OTHER_DEPT22" & _
                        ", OTHER_DEPT23" & _
                        ", OTHER_DEPT24" & _
                        ", OTHER_DEPT25" & _
                        ", OTHER_DEPT26" & _
                        ", OTHER_DEPT27" & _
                        ", OTHER_DEPT28" & _
                        ", OTHER_DEPT29" & _
                        ", OTHER_DEPT30" & _
                        ", OTHER_DEPT31" & _
                        ", OTHER_DEPT32" & _
                        ", OTHER_DEPT33" & _
                        ", OTHER_DEPT34" & _
                        ", OTHER_DEPT35" & _
                        ", OTHER_DEPT36" & _
                        ", OTHER_DEPT37" & _
                        ", OTHER_DEPT38" & _
                        ", OTHER_DEPT39" & _
                        ", OTHER_DEPT40" & _
                        ", OTHER_DEPT41" & _
                        ", OTHER_DEPT42" & _
                        ", OTHER_DEPT43" & _
                        ", OTHER_DEPT44" & _
                        ", OTHER_DEPT45" & _
                        ", OTHER_DEPT46" & _
                        ", OTHER_DEPT47" & _
                        ", OTHER_DEPT48" & _
                        ", OTHER_DEPT49" & _
                        ", OTHER_DEPT50" & _
                        ", OTHER_DEPT51" & _
                        ", OTHER_DEPT52" & _
                        ", LASTUPDUSER_CD" & _
                        ", LASTUPD_DT" & _
                        " FROM LORRIRIA_OTHER_DEPT" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND CH_NO = @CH_NO", False)

            ' Parameters are declared with the same types as the record-based read. The patient
            ' number is NVarChar, and the history number and CH_NO are Int.
            db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            ' Values are bound to the declared Da parameters by the same @ names used in the SQL
            ' text.
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            ' execQueryDa receives rtnDa and fills it in place. Its return value is not used.
            db.execQueryDa(rtnDa)

        Catch ex As Exception

            ' If the fill fails, rtnDa is not returned to the caller.
            Throw

        End Try

        ' The table holds the rows that execQueryDa placed into it, and possibly none.
        Return rtnDa

    End Function

#End Region

#Region "      <delete処理>"

    ''' <summary>
    ''' 1患者削除
    ''' </summary>
    ''' <param name="db">DB</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub execDelOtherDeptPatient(ByVal db As TELREMEX.clsDB, _
                                               ByVal pPatientNo As String)

        'トレース開始ログを出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod().Name, _
                            "共通基盤", _
                            "対診科情報アクセスクラス", _
                            "１患者分の対診科情報を削除 Start" _
                            )

        ' The caller supplies db and this method does not dispose it. Several deletes and inserts
        ' in this class can therefore run on one clsDB. The start log above is written before
        ' validation, so it appears even when nothing is deleted.
        Try

            ' Only the patient number is checked, because it is the only filter.
            If Not chkParam(pPatientNo) Then

                ' An invalid patient number ends the method silently. No exception is raised and
                ' no SQL is set on db.
                Return

            End If

            ' This deletes every row for the patient across all history numbers and CH_NO values.
            ' For example, a patient with histories 1 and 2 and CH_NO 1 to 3 in each loses all six
            ' rows.
            db.setSQL("DELETE FROM LORRIRIA_OTHER_DEPT " & _
                      "WHERE PATIENT_NO = @PATIENT_NO", False)

            '●SQLパラメータを設定
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            '●パラメータに値をセット
            db.setVal("@PATIENT_NO", pPatientNo)

            '実行
            db.execNonQuery(False)

        Catch ex As Exception

            ' A failure in execNonQuery passes to the caller, who holds db and decides what to do
            ' with it.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 1入退院削除
    ''' </summary>
    ''' <param name="db">DB</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub execDelOtherDeptHsp(ByVal db As TELREMEX.clsDB, _
                                           ByVal pPatientNo As String, _
                                           ByVal pHspHistoryNo As Integer)

        'トレース開始ログを出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod().Name, _
                            "共通基盤", _
                            "対診科情報アクセスクラス", _
                            "１入退院分の対診科情報を削除 Start" _
                            )

        ' The method has the same structure as execDelOtherDeptPatient, narrowed to one history
        ' number of one patient.
        Try

            ' The two-argument check also requires the history number to be 1 or more. Zero or a
            ' negative number returns without deleting.
            If Not chkParam(pPatientNo, pHspHistoryNo) Then

                ' The early Return leaves db without new SQL, so the caller's connection state is
                ' unchanged.
                Return

            End If

            ' Every CH_NO row under the given patient and history number is removed. For example,
            ' histories 1 and 2 with CH_NO 1 to 3 lose the three rows of the chosen history only.
            db.setSQL("DELETE FROM LORRIRIA_OTHER_DEPT " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

            '●SQLパラメータを設定
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' The history number is declared as Int, matching the reads and the insert.
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            '●パラメータに値をセット
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The value is bound after setParam has declared it, in the same order used by the
            ' other methods.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            '実行
            db.execNonQuery(False)

        Catch ex As Exception

            ' The result of execNonQuery is discarded here, so this method reports neither the
            ' rows affected nor success.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 1レコード削除
    ''' </summary>
    ''' <param name="db">DB</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub execDelOtherDeptOneRec(ByVal db As TELREMEX.clsDB, _
                                              ByVal pPatientNo As String, _
                                              ByVal pHspHistoryNo As Integer, _
                                              ByVal pChNo As Integer)

        'トレース開始ログを出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod().Name, _
                            "共通基盤", _
                            "対診科情報アクセスクラス", _
                            "対診科情報１データを削除 Start" _
                            )

        ' This delete addresses one row by all three keys, the same key set used by
        ' getOtherDeptOneRec.
        Try

            '●入力チェック------------------------------------------------
            'パラメータの整合性チェック
            '--------------------------------------------------------------
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then

                ' When any of the three keys fails chkParam, the method returns silently and
                ' deletes nothing.
                Return

            End If

            '●SQL文を設定
            db.setSQL("DELETE FROM LORRIRIA_OTHER_DEPT " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                      "AND CH_NO = @CH_NO", False)

            '●SQLパラメータを設定
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' The history number is declared as Int, like every history number in this class.
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' CH_NO is declared as Int, matching the WHERE clause placeholder @CH_NO.
            db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

            '●パラメータに値をセット
            db.setVal("@PATIENT_NO", pPatientNo)
            ' Values are assigned after all three parameters are declared, with the same @ names
            ' as the SQL text.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' CH_NO is bound last. Together with the other two keys it narrows the DELETE to the
            ' single addressed row.
            db.setVal("@CH_NO", pChNo, False)

            '実行
            db.execNonQuery(False)

        Catch ex As Exception

            ' The execNonQuery result is dropped here, as in the other deletes.
            Throw

        End Try

    End Sub

#End Region

#Region "      <insert処理>"

    ''' <summary>
    ''' LORRIRIA_OTHER_DEPT1レコード挿入
    ''' </summary>
    ''' <param name="db">database</param>
    ''' <param name="pOtherDeptRec">挿入するレコード</param>
    ''' <returns>処理結果</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function execInsOtherDeptOneRec(ByVal db As TELREMEX.clsDB, _
                                           ByVal pOtherDeptRec As datLORRIRIA_OTHER_DEPT_OneRec) As Integer

        ' This overload always passes True. The stored LASTUPDUSER_CD and LASTUPD_DT therefore
        ' always become the login id and the current time, whatever the record holds.
        Try
            ' The overload taking bLastUpdate does the logging and all the work. This one only
            ' fixes that flag.
            Return execInsOtherDeptOneRec(db, pOtherDeptRec, True)

        Catch ex As Exception
            ' Exceptions from the three-argument overload pass through unchanged.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' LORRIRIA_OTHER_DEPT1レコード挿入
    ''' </summary>
    ''' <param name="db">database</param>
    ''' <param name="pOtherDeptRec">挿入するレコード</param>
    ''' <param name="bLastUpdate">最終更新設定有無(デフォルトTrue)</param>
    ''' <returns>処理結果</returns>
    ''' <remarks>
    ''' 最終更新設定を無効にしないと設定してしまうので注意!!
    ''' </remarks>
    Public Function execInsOtherDeptOneRec(ByVal db As TELREMEX.clsDB, _
                                           ByVal pOtherDeptRec As datLORRIRIA_OTHER_DEPT_OneRec, _
                                           ByVal bLastUpdate As Boolean) As Integer

        'トレース開始ログを出力
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType().Assembly.GetName().Name, _
                            Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod().Name, _
                            "共通基盤", _
                            "対診科情報アクセスクラス", _
                            "対診科情報１データを追加 Start" _
                            )

        ' The start log above is written before the Nothing check, so a call with no record is
        ' still logged.
        Try

            '挿入レコードがない場合
            If pOtherDeptRec Is Nothing Then

                ' A Nothing record returns 0 without setting any SQL on db. That is the same value
                ' a caller might get from an insert that affected nothing.
                Return 0

            End If

            '●SQL文を設定
            db.setSQL("INSERT INTO LORRIRIA_OTHER_DEPT ( " & _
                        "PATIENT_NO" & _
                        ", HSP_HISTORY_NO" & _
                        ", CH_NO" & _
                        ", OTHER_DEPT01" & _
                        ", OTHER_DEPT02" & _
                        ", OTHER_DEPT03" & _
                        ", OTHER_DEPT04" & _
                        ", OTHER_DEPT05" & _
                        ", OTHER_DEPT06" & _
                        ", OTHER_DEPT07" & _
                        ", OTHER_DEPT08" & _
                        ", OTHER_DEPT09" & _
                        ", OTHER_DEPT10" & _
                        ", OTHER_DEPT11" & _
                        ", OTHER_DEPT12" & _
                        ", OTHER_DEPT13" & _
                        ", OTHER_DEPT14" & _
                        ", OTHER_DEPT15" & _
                        ", OTHER_DEPT16" & _
                        ", OTHER_DEPT17" & _
                        ", OTHER_DEPT18" & _
                        ", OTHER_DEPT19" & _
                        ", OTHER_DEPT20" & _
                        ", OTHER_DEPT21" & _
                        ", OTHER_DEPT22" & _
                        ", OTHER_DEPT23" & _
                        ", OTHER_DEPT24" & _
                        ", OTHER_DEPT25" & _
                        ", OTHER_DEPT26" & _
                        ", OTHER_DEPT27" & _
                        ", OTHER_DEPT28" & _
                        ", OTHER_DEPT29" & _
                        ", OTHER_DEPT30" & _
                        ", OTHER_DEPT31" & _
                        ", OTHER_DEPT32" & _
                        ", OTHER_DEPT33" & _
                        ", OTHER_DEPT34" & _
                        ", OTHER_DEPT35" & _
                        ", OTHER_DEPT36" & _
                        ", OTHER_DEPT37" & _
                        ", OTHER_DEPT38" & _
                        ", OTHER_DEPT39" & _
                        ", OTHER_DEPT40" & _
                        ", OTHER_DEPT41" & _
                        ", OTHER_DEPT42" & _
                        ", OTHER_DEPT43" & _
                        ", OTHER_DEPT44" & _
                        ", OTHER_DEPT45" & _
                        ", OTHER_DEPT46" & _
                        ", OTHER_DEPT47" & _
                        ", OTHER_DEPT48" & _
                        ", OTHER_DEPT49" & _
                        ", OTHER_DEPT50" & _
                        ", OTHER_DEPT51" & _
                        ", OTHER_DEPT52" & _
                        ", LASTUPDUSER_CD" & _
                        ", LASTUPD_DT" & _
                      ") VALUES (" & _
                        "@PATIENT_NO" & _
                        ",@HSP_HISTORY_NO" & _
                        ",@CH_NO" & _
                        ",@OTHER_DEPT01" & _
                        ",@OTHER_DEPT02" & _
                        ",@OTHER_DEPT03" & _
                        ",@OTHER_DEPT04" & _
                        ",@OTHER_DEPT05" & _
                        ",@OTHER_DEPT06" & _
                        ",@OTHER_DEPT07" & _
                        ",@OTHER_DEPT08" & _
                        ",@OTHER_DEPT09" & _
                        ",@OTHER_DEPT10" & _
                        ",@OTHER_DEPT11" & _
                        ",@OTHER_DEPT12" & _
                        ",@OTHER_DEPT13" & _
                        ",@OTHER_DEPT14" & _
                        ",@OTHER_DEPT15" & _
                        ",@OTHER_DEPT16" & _
                        ",@OTHER_DEPT17" & _
                        ",@OTHER_DEPT18" & _
                        ",@OTHER_DEPT19" & _
                        ",@OTHER_DEPT20" & _
                        ",@OTHER_DEPT21" & _
                        ",@OTHER_DEPT22" & _
                        ",@OTHER_DEPT23" & _
                        ",@OTHER_DEPT24" & _
                        ",@OTHER_DEPT25" & _
                        ",@OTHER_DEPT26" & _
                        ",@OTHER_DEPT27" & _
                        ",@OTHER_DEPT28" & _
                        ",@OTHER_DEPT29" & _
                        ",@OTHER_DEPT30" & _
                        ",@OTHER_DEPT31" & _
                        ",@OTHER_DEPT32" & _
                        ",@OTHER_DEPT33" & _
                        ",@OTHER_DEPT34" & _
                        ",@OTHER_DEPT35" & _
                        ",@OTHER_DEPT36" & _
                        ",@OTHER_DEPT37" & _
                        ",@OTHER_DEPT38" & _
                        ",@OTHER_DEPT39" & _
                        ",@OTHER_DEPT40" & _
                        ",@OTHER_DEPT41" & _
                        ",@OTHER_DEPT42" & _
                        ",@OTHER_DEPT43" & _
                        ",@OTHER_DEPT44" & _
                        ",@OTHER_DEPT45" & _
                        ",@OTHER_DEPT46" & _
                        ",@OTHER_DEPT47" & _
                        ",@OTHER_DEPT48" & _
                        ",@OTHER_DEPT49" & _
                        ",@OTHER_DEPT50" & _
                        ",@OTHER_DEPT51" & _
                        ",@OTHER_DEPT52" & _
                        ",@LASTUPDUSER_CD" & _
                        ",@LASTUPD_DT" & _
                    ")", False)

            '●SQLパラメータを設定
            db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' The key values come from the record as they are. No chkParam check runs here, so
            ' validating the keys is the caller's responsibility.
            db.setVal("@PATIENT_NO", pOtherDeptRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pOtherDeptRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pOtherDeptRec.CH_NO, False)

            ' All 52 OTHER_DEPT columns are declared as Int, and each value is bound right after
            ' its declaration. Adding a column means changing the INSERT column list, its VALUES
            ' list and this block together, with the same @ name each time.
            db.setParam("@OTHER_DEPT01", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT01", pOtherDeptRec.OTHER_DEPT01, False)
            db.setParam("@OTHER_DEPT02", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT02", pOtherDeptRec.OTHER_DEPT02, False)
            db.setParam("@OTHER_DEPT03", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT03", pOtherDeptRec.OTHER_DEPT03, False)
            db.setParam("@OTHER_DEPT04", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT04", pOtherDeptRec.OTHER_DEPT04, False)
            db.setParam("@OTHER_DEPT05", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT05", pOtherDeptRec.OTHER_DEPT05, False)
            db.setParam("@OTHER_DEPT06", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT06", pOtherDeptRec.OTHER_DEPT06, False)
            db.setParam("@OTHER_DEPT07", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT07", pOtherDeptRec.OTHER_DEPT07, False)
            db.setParam("@OTHER_DEPT08", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT08", pOtherDeptRec.OTHER_DEPT08, False)
            db.setParam("@OTHER_DEPT09", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT09", pOtherDeptRec.OTHER_DEPT09, False)
            db.setParam("@OTHER_DEPT10", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT10", pOtherDeptRec.OTHER_DEPT10, False)
            db.setParam("@OTHER_DEPT11", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT11", pOtherDeptRec.OTHER_DEPT11, False)
            db.setParam("@OTHER_DEPT12", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT12", pOtherDeptRec.OTHER_DEPT12, False)
            db.setParam("@OTHER_DEPT13", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT13", pOtherDeptRec.OTHER_DEPT13, False)
            db.setParam("@OTHER_DEPT14", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT14", pOtherDeptRec.OTHER_DEPT14, False)
            db.setParam("@OTHER_DEPT15", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT15", pOtherDeptRec.OTHER_DEPT15, False)
            db.setParam("@OTHER_DEPT16", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT16", pOtherDeptRec.OTHER_DEPT16, False)
            db.setParam("@OTHER_DEPT17", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT17", pOtherDeptRec.OTHER_DEPT17, False)
            db.setParam("@OTHER_DEPT18", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT18", pOtherDeptRec.OTHER_DEPT18, False)
            db.setParam("@OTHER_DEPT19", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT19", pOtherDeptRec.OTHER_DEPT19, False)
            db.setParam("@OTHER_DEPT20", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT20", pOtherDeptRec.OTHER_DEPT20, False)
            db.setParam("@OTHER_DEPT21", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT21", pOtherDeptRec.OTHER_DEPT21, False)
            db.setParam("@OTHER_DEPT22", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT22", pOtherDeptRec.OTHER_DEPT22, False)
            db.setParam("@OTHER_DEPT23", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT23", pOtherDeptRec.OTHER_DEPT23, False)
            db.setParam("@OTHER_DEPT24", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT24", pOtherDeptRec.OTHER_DEPT24, False)
            db.setParam("@OTHER_DEPT25", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT25", pOtherDeptRec.OTHER_DEPT25, False)
            db.setParam("@OTHER_DEPT26", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT26", pOtherDeptRec.OTHER_DEPT26, False)
            db.setParam("@OTHER_DEPT27", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT27", pOtherDeptRec.OTHER_DEPT27, False)
            db.setParam("@OTHER_DEPT28", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT28", pOtherDeptRec.OTHER_DEPT28, False)
            db.setParam("@OTHER_DEPT29", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT29", pOtherDeptRec.OTHER_DEPT29, False)
            db.setParam("@OTHER_DEPT30", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT30", pOtherDeptRec.OTHER_DEPT30, False)
            db.setParam("@OTHER_DEPT31", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT31", pOtherDeptRec.OTHER_DEPT31, False)
            db.setParam("@OTHER_DEPT32", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT32", pOtherDeptRec.OTHER_DEPT32, False)
            db.setParam("@OTHER_DEPT33", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT33", pOtherDeptRec.OTHER_DEPT33, False)
            db.setParam("@OTHER_DEPT34", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT34", pOtherDeptRec.OTHER_DEPT34, False)
            db.setParam("@OTHER_DEPT35", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT35", pOtherDeptRec.OTHER_DEPT35, False)
            db.setParam("@OTHER_DEPT36", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT36", pOtherDeptRec.OTHER_DEPT36, False)
            db.setParam("@OTHER_DEPT37", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT37", pOtherDeptRec.OTHER_DEPT37, False)
            db.setParam("@OTHER_DEPT38", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT38", pOtherDeptRec.OTHER_DEPT38, False)
            db.setParam("@OTHER_DEPT39", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT39", pOtherDeptRec.OTHER_DEPT39, False)
            db.setParam("@OTHER_DEPT40", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT40", pOtherDeptRec.OTHER_DEPT40, False)
            db.setParam("@OTHER_DEPT41", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT41", pOtherDeptRec.OTHER_DEPT41, False)
            db.setParam("@OTHER_DEPT42", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT42", pOtherDeptRec.OTHER_DEPT42, False)
            db.setParam("@OTHER_DEPT43", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT43", pOtherDeptRec.OTHER_DEPT43, False)
            db.setParam("@OTHER_DEPT44", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT44", pOtherDeptRec.OTHER_DEPT44, False)
            db.setParam("@OTHER_DEPT45", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT45", pOtherDeptRec.OTHER_DEPT45, False)
            db.setParam("@OTHER_DEPT46", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT46", pOtherDeptRec.OTHER_DEPT46, False)
            db.setParam("@OTHER_DEPT47", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT47", pOtherDeptRec.OTHER_DEPT47, False)
            db.setParam("@OTHER_DEPT48", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT48", pOtherDeptRec.OTHER_DEPT48, False)
            db.setParam("@OTHER_DEPT49", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT49", pOtherDeptRec.OTHER_DEPT49, False)
            db.setParam("@OTHER_DEPT50", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT50", pOtherDeptRec.OTHER_DEPT50, False)
            db.setParam("@OTHER_DEPT51", TELREMEX.clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER_DEPT51", pOtherDeptRec.OTHER_DEPT51, False)
            db.setParam("@OTHER_DEPT52", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' OTHER_DEPT52 is the last of the 52 columns. The two last-update parameters below are
            ' bound according to bLastUpdate.
            db.setVal("@OTHER_DEPT52", pOtherDeptRec.OTHER_DEPT52, False)


            ' The parameter is declared once. Only the value chosen below depends on bLastUpdate
            ' and the record's contents.
            db.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            ' The login id is used when bLastUpdate is True, or when the record's user code is
            ' Nothing or empty. For example, (False, "U9") keeps "U9", while (False, "") and
            ' (True, "U9") both store getLoginId().
            If bLastUpdate OrElse _
               String.IsNullOrEmpty(pOtherDeptRec.LASTUPDUSER_CD) Then

                ' getLoginId is evaluated at the time of the insert, so it stores the user logged
                ' in when the call runs.
                db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())

            Else

                ' This branch is reached only with bLastUpdate False and a non-empty user code. It
                ' keeps the user code supplied by the caller.
                db.setVal("@LASTUPDUSER_CD", pOtherDeptRec.LASTUPDUSER_CD)

            End If

            ' LASTUPD_DT is declared as DateTime before one of the two values below is assigned.
            db.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

            ' DateTime.MinValue marks a time that was not set. It is replaced by Now even when
            ' bLastUpdate is False. For example, (False, MinValue) stores Now, while (False, any
            ' other time) keeps that time.
            If bLastUpdate OrElse _
               pOtherDeptRec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                ' Now is the local current date and time, taken at the moment this line runs.
                db.setVal("@LASTUPD_DT", Now)
            Else
                ' The caller's time is written unchanged. This lets copied or migrated rows keep
                ' their original update time.
                db.setVal("@LASTUPD_DT", pOtherDeptRec.LASTUPD_DT)
            End If

            ' The method returns the execNonQuery result as its Integer result. This is the only
            ' value besides the 0 for a Nothing record.
            Return db.execNonQuery(False)

        Catch ex As Exception

            ' An insert error, such as a duplicate key, goes to the caller, who owns db.
            Throw

        End Try

    End Function

#End Region

#End Region

End Class
