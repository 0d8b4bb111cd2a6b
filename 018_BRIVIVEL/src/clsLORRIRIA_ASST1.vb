Imports TELREMEX

''' <summary>
''' Data access for LORRIRIA_ASST1 rows keyed by patient number, admission history number and branch
''' number. The class holds no connection of its own. Overloads without a db argument open and
''' dispose their own clsDB, and the rest work on the one the caller passes in.
''' </summary>
Public NotInheritable Class clsLORRIRIA_ASST1
    Implements IDisposable

    ''' <summary>
    ''' Starts False and becomes True on the first call to Dispose(Boolean), then stays True. Only
    ''' Dispose(Boolean) reads it. None of the query, delete or insert methods test it, so they
    ''' still run on an instance that has been disposed. Each of them gets its connection either
    ''' from a new clsDB of its own or from the caller's argument, never from this object.
    ''' </summary>
    Protected disposed As Boolean = False
    ''' <summary>
    ''' Called only from the public Dispose below, and always with True in this class. The class
    ''' holds no connection or other field besides the flag. The clsDB instances used by the other
    ''' methods are disposed by their own Using blocks or stay with the caller that supplied them.
    ''' </summary>
    Protected Overloads Sub Dispose(disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        ' The flag is set on every call, so a second Dispose call has no further effect.
        Me.disposed = True
    End Sub
    ''' <summary>
    ''' This public entry lets callers wrap the class in a Using block, the same way the methods
    ''' here wrap clsDB. It forwards True, so Dispose(Boolean) always takes its disposing branch
    ''' when reached this way.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        ' SuppressFinalize removes the object from the runtime's finalization queue. The class
        ' declares no Finalize override, so this method is the only path into Dispose(Boolean).
        GC.SuppressFinalize(Me)
    End Sub


#Region "定数定義"
#End Region

#Region "内部定数定義"
#End Region

#Region "メンバー変数"
#End Region

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     パラメーターチェック</summary>
    ''' <param name="pPatientNo">
    '''     [In]患者番号</param>
    ''' <returns>
    '''     True：OK、False：NG</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Private Function chkParam(ByVal pPatientNo As String) As Boolean

        ' For example, Nothing, an empty string and a string of only spaces or tabs all return
        ' False. A value such as " 12 " returns True and reaches the queries unchanged, spaces
        ' included, because no trimming or length check is done here or by any caller in this
        ' class.
        Try
            ' Nothing, empty and whitespace-only patient numbers fail. The content is not checked
            ' any further, so any string with at least one non-blank character passes.
            Return (Not String.IsNullOrWhiteSpace(pPatientNo))
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its stack trace intact. The
            ' same pattern is used throughout this class.
            Throw
        End Try

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     パラメーターチェック</summary>
    ''' <param name="pPatientNo">
    '''     [In]患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [In]入退院履歴番号</param>
    ''' <returns>
    '''     True：OK、False：NG</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean

        ' For example, ("A1", 0) and ("A1", -3) return False, and ("A1", 1) returns True. ("", 5)
        ' returns False without the history test being evaluated. The history number is an
        ' Integer, so it can never be Nothing, and its upper limit is Integer.MaxValue with no
        ' lower cap applied here.
        Try
            ' This builds on the one-argument check. AndAlso tests the history number only after
            ' the patient number has passed. Zero and negative history numbers fail, so 1 is the
            ' lowest value accepted.
            Return (chkParam(pPatientNo) AndAlso
                    0 < pHspHistoryNo)
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     パラメーターチェック</summary>
    ''' <param name="pPatientNo">
    '''     [In]患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [In]入退院履歴番号</param>
    ''' <param name="pChNo">
    '''     [In]入力情報枝番号</param>
    ''' <returns>
    '''     True：OK、False：NG</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Boolean

        ' For example, ("A1", 2, 0) returns False and ("A1", 2, 1) returns True. ("A1", 0, 5)
        ' already fails at the two-key check, so the branch test is never reached. Each higher
        ' level can only refuse more inputs than the level beneath it, which keeps the one-, two-
        ' and three-key methods consistent with each other.
        Try
            ' This chains the two-key check and adds the branch number, so all three keys must
            ' pass and a branch number of 0 or below is refused. The insert does not apply this
            ' check, so a CH_NO of 0 or below is not refused there. getAsst1OneRec and
            ' execDelAsst1OneRec do refuse it.
            Return (chkParam(pPatientNo, pHspHistoryNo) AndAlso
                    0 < pChNo)
        Catch ex As Exception
            Throw
        End Try

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     １患者１入退院分の補足項目１情報リストを取得(DB接続あり)</summary>
    ''' <param name="pPatientNo">
    '''     [in]取得条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [in]取得条件：入退院履歴番号</param>
    ''' <returns>
    '''     データクラスのArrayList</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function getAsst1Hsp(ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer) As ArrayList

        ' The Using block disposes this clsDB both on return and when an exception is rethrown.
        ' The list is fully built before the Return completes, so the caller can still use it
        ' after the connection is gone.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            ' The db created by Using is handed to the db overload, so parameter setup, execution
            ' and list building all happen on this one short-lived instance. The constructor gets
            ' clsSysMst.ctlConfigData and False here and in every other self-opening overload, so
            ' all of them are built from the same arguments.
            Try
                '-- 戻り値作成
                Return getAsst1Hsp(db, pPatientNo, pHspHistoryNo)

            Catch ex As Exception
                ' The exception is rethrown unchanged, and the Using block still disposes db on
                ' the way out.
                Throw
            End Try
        End Using

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     １患者１入退院分の補足項目１情報リストを取得(DB接続は必要)</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pPatientNo">
    '''     [in]取得条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [in]取得条件：入退院履歴番号</param>
    ''' <returns>
    '''     データクラスのArrayList</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function getAsst1Hsp(ByVal db As clsDB, _
                                ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer) As ArrayList

        ' alReturns is replaced by an empty list before the parameter check, so Nothing comes back
        ' only for invalid keys, never for an empty result.
        Dim alReturns As ArrayList = Nothing
        Dim lngCount As Long = 0

        ' The Catch has no step of its own. An exception from setSQL, setParam, setVal or
        ' execQuery reaches the caller as raised, and nothing that execQuery placed in alReturns
        ' before failing is returned.
        Try
            '-- 戻り値作成
            alReturns = New ArrayList

            '----------------------------------------
            ' パラメーターチェック
            '----------------------------------------
            If False = chkParam(pPatientNo, pHspHistoryNo) Then
                ' Invalid keys return Nothing, while valid keys that match no rows return the
                ' empty ArrayList created above. Callers have to test for Nothing before reading
                ' Count.
                Return Nothing
            End If

            '----------------------------------------
            ' SQL生成
            '----------------------------------------
            db.setSQL("SELECT " & _
                        "PATIENT_NO, " & _
                        "HSP_HISTORY_NO, " & _
                        "CH_NO, " & _
                        "ASST_ITM001, " & _
                        "ASST_ITM002, " & _
                        "ASST_ITM003, " & _
                        "ASST_ITM004, " & _
                        "ASST_ITM005, " & _
                        "ASST_ITM006, " & _
                        "ASST_ITM007, " & _
                        "ASST_ITM008, " & _
                        "ASST_ITM009, " & _
                        "ASST_ITM010, " & _
                        "ASST_ITM011, " & _
                        "ASST_ITM012, " & _
                        "ASST_ITM013, " & _
                        "ASST_ITM014, " & _
                        "ASST_ITM015, " & _
                        "ASST_ITM016, " & _
                        "ASST_ITM017, " & _
                        "ASST_ITM018, " & _
                        "ASST_ITM019, " & _
                        "ASST_ITM020, " & _
                        "ASST_ITM021, " & _
                        "ASST_ITM022, " & _
                        "ASST_ITM023, " & _
                        "ASST_ITM024, " & _
                        "ASST_ITM025, " & _
                        "ASST_ITM026, " & _
                        "ASST_ITM027, " & _
                        "ASST_ITM028, " & _
                        "ASST_ITM029, " & _
                        "ASST_ITM030, " & _
                        "ASST_ITM031, " & _
                        "ASST_ITM032, " & _
                        "ASST_ITM033, " & _
                        "ASST_ITM034, " & _
                        "ASST_ITM035, " & _
                        "ASST_ITM036, " & _
                        "ASST_ITM037, " & _
                        "ASST_ITM038, " & _
                        "ASST_ITM039, " & _
                        "ASST_ITM040, " & _
                        "ASST_ITM041, " & _
                        "ASST_ITM042, " & _
                        "ASST_ITM043, " & _
                        "ASST_ITM044, " & _
                        "ASST_ITM045, " & _
                        "ASST_ITM046, " & _
                        "ASST_ITM047, " & _
                        "ASST_ITM048, " & _
                        "ASST_ITM049, " & _
                        "ASST_ITM050, " & _
                        "ASST_ITM051, " & _
                        "ASST_ITM052, " & _
                        "ASST_ITM053, " & _
                        "ASST_ITM054, " & _
                        "ASST_ITM055, " & _
                        "ASST_ITM056, " & _
                        "ASST_ITM057, " & _
                        "ASST_ITM058, " & _
                        "ASST_ITM059, " & _
                        "ASST_ITM060, " & _
                        "ASST_ITM061, " & _
                        "ASST_ITM062, " & _
                        "ASST_ITM063, " & _
                        "ASST_ITM064, " & _
                        "ASST_ITM065, " & _
                        "ASST_ITM066, " & _
                        "ASST_ITM067, " & _
                        "ASST_ITM068, " & _
                        "ASST_ITM069, " & _
                        "ASST_ITM070, " & _
                        "ASST_ITM071, " & _
                        "ASST_ITM072, " & _
                        "ASST_ITM073, " & _
                        "ASST_ITM074, " & _
                        "ASST_ITM075, " & _
                        "ASST_ITM076, " & _
                        "ASST_ITM077, " & _
                        "ASST_ITM078, " & _
                        "ASST_ITM079, " & _
                        "ASST_ITM080, " & _
                        "ASST_ITM081, " & _
                        "ASST_ITM082, " & _
                        "ASST_ITM083, " & _
                        "ASST_ITM084, " & _
                        "ASST_ITM085, " & _
                        "ASST_ITM086, " & _
                        "ASST_ITM087, " & _
                        "ASST_ITM088, " & _
                        "ASST_ITM089, " & _
                        "ASST_ITM090, " & _
                        "ASST_ITM091, " & _
                        "ASST_ITM092, " & _
                        "ASST_ITM093, " & _
                        "ASST_ITM094, " & _
                        "ASST_ITM095, " & _
                        "ASST_ITM096, " & _
                        "ASST_ITM097, " & _
                        "ASST_ITM098, " & _
                        "ASST_ITM099, " & _
                        "ASST_ITM100, " & _
                        "ASST_ITM101, " & _
                        "ASST_ITM102, " & _
                        "ASST_ITM103, " & _
                        "ASST_ITM104, " & _
                        "ASST_ITM105, " & _
                        "ASST_ITM106, " & _
                        "ASST_ITM107, " & _
                        "ASST_ITM108, " & _
                        "ASST_ITM109, " & _
                        "ASST_ITM110, " & _
                        "ASST_ITM111, " & _
                        "ASST_ITM112, " & _
                        "ASST_ITM113, " & _
                        "ASST_ITM114, " & _
                        "ASST_ITM115, " & _
                        "ASST_ITM116, " & _
                        "ASST_ITM117, " & _
                        "ASST_ITM118, " & _
                        "ASST_ITM119, " & _
                        "ASST_ITM120, " & _
                        "ASST_ITM121, " & _
                        "ASST_ITM122, " & _
                        "ASST_ITM123, " & _
                        "ASST_ITM124, " & _
                        "ASST_ITM125, " & _
                        "ASST_ITM126, " & _
                        "ASST_ITM127, " & _
                        "ASST_ITM128, " & _
                        "ASST_ITM129, " & _
                        "ASST_ITM130, " & _
                        "ASST_ITM131, " & _
                        "ASST_ITM132, " & _
                        "LASTUPDUSER_CD, " & _
                        "LASTUPD_DT " & _
                      "FROM LORRIRIA_ASST1 " & _
                      "WHERE " & _
                        "PATIENT_NO = @PATIENT_NO AND " & _
                        "HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                      "ORDER BY " & _
                        "CH_NO DESC", False)
            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Every parameter is declared with its type before any value is set. The names must
            ' match the @ tokens in the WHERE clause above character for character. @PATIENT_NO is
            ' typed NVarChar and @HSP_HISTORY_NO Int, and every query in the class pairs these two
            ' keys with these types.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '-- SQL実行
            db.setVal("@PATIENT_NO", pPatientNo)
            ' pHspHistoryNo has passed chkParam by this point, so the value bound is 1 or higher.
            ' A call with 0 has already returned Nothing and binds nothing. The string value above
            ' uses the two-argument setVal, while this Integer, like every Integer value in the
            ' class, passes a third argument of False.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' execQuery fills alReturns in place with objects of the type passed here. The same
            ' call form is used in getAsst1OneRec, which casts the first element to
            ' datLORRIRIA_ASST1_OneRec.
            lngCount = db.execQuery(GetType(datLORRIRIA_ASST1_OneRec), alReturns, True)

            ' The list is in CH_NO descending order, so index 0 holds the highest branch number
            ' for this admission. For example, branches 1, 2 and 3 come back as 3, 2, 1.
            Return alReturns

        Catch ex As Exception
            Throw
        End Try

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     １患者１入退院分の補足項目１情報リストを取得（データアダプタ）(DB接続あり)</summary>
    ''' <param name="pPatientNo">
    '''     [In]取得条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [In]取得条件：入退院履歴番号</param>
    ''' <returns>
    '''     データクラスのArrayList</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function getAsst1HspDa(ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As DataTable


        ' This overload opens and disposes its own clsDB. The DataTable is filled before the Using
        ' block ends and keeps its rows in memory, so it stays readable after the connection is
        ' disposed.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            ' This mirrors the self-opening getAsst1Hsp, but the caller gets the DataTable built
            ' by the Da overload rather than a list of record objects. Since that overload runs no
            ' parameter check, neither overload here has a branch that returns Nothing for bad
            ' keys.
            Try

                Return getAsst1HspDa(db, pPatientNo, pHspHistoryNo)

            Catch ex As Exception
                Throw
            End Try
        End Using


    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     １患者１入退院分の補足項目１情報リストを取得（データアダプタ）(DB接続は必要)</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pPatientNo">
    '''     [In]取得条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [In]取得条件：入退院履歴番号</param>
    ''' <returns>
    '''     データクラスのArrayList</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function getAsst1HspDa(ByVal db As clsDB, _
                                  ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As DataTable

        ' The table is created before the query is prepared, so the method has no branch that
        ' returns Nothing. The only way out other than returning this table is a rethrown
        ' exception.
        Dim dtData As DataTable = Nothing

        ' Exceptions from setSQLDa, setParamDa, setValDa or execQueryDa pass through unchanged,
        ' and the table created above is not returned in that case.
        Try

            ' Unlike getAsst1Hsp, this path runs no chkParam step. A blank patient number or a
            ' history number of 0 or below is sent to the query as given, and there is no Nothing
            ' return for invalid keys.
            dtData = New DataTable

            '----------------------------------------
            ' SQL生成
            '----------------------------------------
            db.setSQLDa("SELECT " & _
                        "PATIENT_NO, " & _
                        "HSP_HISTORY_NO, " & _
                        "CH_NO, " & _
                        "ASST_ITM001, " & _
                        "ASST_ITM002, " & _
                        "ASST_ITM003, " & _
                        "ASST_ITM004, " & _
                        "ASST_ITM005, " & _
                        "ASST_ITM006, " & _
                        "ASST_ITM007, " & _
                        "ASST_ITM008, " & _
                        "ASST_ITM009, " & _
                        "ASST_ITM010, " & _
                        "ASST_ITM011, " & _
                        "ASST_ITM012, " & _
                        "ASST_ITM013, " & _
                        "ASST_ITM014, " & _
                        "ASST_ITM015, " & _
                        "ASST_ITM016, " & _
                        "ASST_ITM017, " & _
                        "ASST_ITM018, " & _
                        "ASST_ITM019, " & _
                        "ASST_ITM020, " & _
                        "ASST_ITM021, " & _
                        "ASST_ITM022, " & _
                        "ASST_ITM023, " & _
                        "ASST_ITM024, " & _
                        "ASST_ITM025, " & _
                        "ASST_ITM026, " & _
                        "ASST_ITM027, " & _
                        "ASST_ITM028, " & _
                        "ASST_ITM029, " & _
                        "ASST_ITM030, " & _
                        "ASST_ITM031, " & _
                        "ASST_ITM032, " & _
                        "ASST_ITM033, " & _
                        "ASST_ITM034, " & _
                        "ASST_ITM035, " & _
                        "ASST_ITM036, " & _
                        "ASST_ITM037, " & _
                        "ASST_ITM038, " & _
                        "ASST_ITM039, " & _
                        "ASST_ITM040, " & _
                        "ASST_ITM041, " & _
                        "ASST_ITM042, " & _
                        "ASST_ITM043, " & _
                        "ASST_ITM044, " & _
                        "ASST_ITM045, " & _
                        "ASST_ITM046, " & _
                        "ASST_ITM047, " & _
                        "ASST_ITM048, " & _
                        "ASST_ITM049, " & _
                        "ASST_ITM050, " & _
                        "ASST_ITM051, " & _
                        "ASST_ITM052, " & _
                        "ASST_ITM053, " & _
                        "ASST_ITM054, " & _
                        "ASST_ITM055, " & _
                        "ASST_ITM056, " & _
                        "ASST_ITM057, " & _
                        "ASST_ITM058, " & _
                        "ASST_ITM059, " & _
                        "ASST_ITM060, " & _
                        "ASST_ITM061, " & _
                        "ASST_ITM062, " & _
                        "ASST_ITM063, " & _
                        "ASST_ITM064, " & _
                        "ASST_ITM065, " & _
                        "ASST_ITM066, " & _
                        "ASST_ITM067, " & _
                        "ASST_ITM068, " & _
                        "ASST_ITM069, " & _
                        "ASST_ITM070, " & _
                        "ASST_ITM071, " & _
                        "ASST_ITM072, " & _
                        "ASST_ITM073, " & _
                        "ASST_ITM074, " & _
                        "ASST_ITM075, " & _
                        "ASST_ITM076, " & _
                        "ASST_ITM077, " & _
                        "ASST_ITM078, " & _
                        "ASST_ITM079, " & _
                        "ASST_ITM080, " & _
                        "ASST_ITM081, " & _
                        "ASST_ITM082, " & _
                        "ASST_ITM083, " & _
                        "ASST_ITM084, " & _
                        "ASST_ITM085, " & _
                        "ASST_ITM086, " & _
                        "ASST_ITM087, " & _
                        "ASST_ITM088, " & _
                        "ASST_ITM089, " & _
                        "ASST_ITM090, " & _
                        "ASST_ITM091, " & _
                        "ASST_ITM092, " & _
                        "ASST_ITM093, " & _
                        "ASST_ITM094, " & _
                        "ASST_ITM095, " & _
                        "ASST_ITM096, " & _
                        "ASST_ITM097, " & _
                        "ASST_ITM098, " & _
                        "ASST_ITM099, " & _
                        "ASST_ITM100, " & _
                        "ASST_ITM101, " & _
                        "ASST_ITM102, " & _
                        "ASST_ITM103, " & _
                        "ASST_ITM104, " & _
                        "ASST_ITM105, " & _
                        "ASST_ITM106, " & _
                        "ASST_ITM107, " & _
                        "ASST_ITM108, " & _
                        "ASST_ITM109, " & _
                        "ASST_ITM110, " & _
                        "ASST_ITM111, " & _
                        "ASST_ITM112, " & _
                        "ASST_ITM113, " & _
                        "ASST_ITM114, " & _
                        "ASST_ITM115, " & _
                        "ASST_ITM116, " & _
                        "ASST_ITM117, " & _
                        "ASST_ITM118, " & _
                        "ASST_ITM119, " & _
                        "ASST_ITM120, " & _
                        "ASST_ITM121, " & _
                        "ASST_ITM122, " & _
                        "ASST_ITM123, " & _
                        "ASST_ITM124, " & _
                        "ASST_ITM125, " & _
                        "ASST_ITM126, " & _
                        "ASST_ITM127, " & _
                        "ASST_ITM128, " & _
                        "ASST_ITM129, " & _
                        "ASST_ITM130, " & _
                        "ASST_ITM131, " & _
                        "ASST_ITM132, " & _
                        "LASTUPDUSER_CD, " & _
                        "LASTUPD_DT " & _
                      "FROM LORRIRIA_ASST1 " & _
                      "WHERE " & _
                        "PATIENT_NO = @PATIENT_NO AND " & _
                        "HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                      "ORDER BY " & _
                        "CH_NO DESC", False)
            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The Da variants use setParamDa and setValDa in place of setParam and setVal. Each
            ' query here uses only one of the two sets from declaration through execution.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '-- SQL実行
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' A history number of 0 or below is bound as given, and the query then looks for rows
            ' stored with that value. For example, ("A1", 0) returns whatever rows carry
            ' HSP_HISTORY_NO 0, where getAsst1Hsp would return Nothing for the same keys.
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The rows are in CH_NO descending order, as in getAsst1Hsp, so row 0 holds the
            ' highest branch number.
            db.execQueryDa(dtData)

            ' The table returned is the same instance handed to execQueryDa. No result of
            ' execQueryDa is read, so the rows reach the caller only through this object.
            Return dtData

        Catch ex As Exception
            Throw
        End Try

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     補足項目１情報１データを取得(DB接続あり)</summary>
    ''' <param name="pPatientNo">
    '''     [in]取得条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [in]取得条件：入退院履歴番号</param>
    ''' <param name="pChNo">
    '''     [in]取得条件：入力情報枝番号</param>
    ''' <returns>
    '''     データクラス</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function getAsst1OneRec(ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As datLORRIRIA_ASST1_OneRec

        ' This overload opens and disposes its own clsDB. The returned record is read out before
        ' disposal.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            ' Uses the same constructor arguments as the other self-opening overloads. A Nothing
            ' result from the db overload, whether for refused keys or for a missing row, passes
            ' through unchanged, and db is disposed before the caller receives it.
            Try

                Return getAsst1OneRec(db, pPatientNo, pHspHistoryNo, pChNo)

            Catch ex As Exception
                Throw
            End Try
        End Using

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     補足項目１情報１データを取得(DB接続は必要)</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pPatientNo">
    '''     [in]取得条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [in]取得条件：入退院履歴番号</param>
    ''' <param name="pChNo">
    '''     [in]取得条件：入力情報枝番号</param>
    ''' <returns>
    '''     データクラス</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function getAsst1OneRec(ByVal db As clsDB, _
                                   ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As datLORRIRIA_ASST1_OneRec

        ' Holds the single record that is handed back. It is only ever set from element 0 of
        ' alData or to Nothing, so the caller never receives the list itself.
        Dim datReturn As datLORRIRIA_ASST1_OneRec = Nothing
        ' A new ArrayList is made for every call, so rows from an earlier call cannot carry over
        ' into this one. execQuery fills it in place, as in getAsst1Hsp.
        Dim alData As ArrayList = Nothing
        ' The row count from execQuery, used only to guard the read of element 0. For example, 0
        ' gives Nothing, 1 gives that row, and 2 gives whichever row execQuery placed first. This
        ' query has no ORDER BY, so the order of duplicates is not fixed.
        Dim cnt As Long = 0

        Try
            '-- 戻り値作成
            alData = New ArrayList

            '----------------------------------------
            ' パラメーターチェック
            '----------------------------------------
            If False = chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                ' Invalid keys return Nothing, and so does a search that matches no row. Callers
                ' cannot tell the two cases apart from the result.
                Return Nothing
            End If

            '----------------------------------------
            ' SQL生成
            '----------------------------------------
            db.setSQL("SELECT " & _
                        "PATIENT_NO, " & _
                        "HSP_HISTORY_NO, " & _
                        "CH_NO, " & _
                        "ASST_ITM001, " & _
                        "ASST_ITM002, " & _
                        "ASST_ITM003, " & _
                        "ASST_ITM004, " & _
                        "ASST_ITM005, " & _
                        "ASST_ITM006, " & _
                        "ASST_ITM007, " & _
                        "ASST_ITM008, " & _
                        "ASST_ITM009, " & _
                        "ASST_ITM010, " & _
                        "ASST_ITM011, " & _
                        "ASST_ITM012, " & _
                        "ASST_ITM013, " & _
                        "ASST_ITM014, " & _
                        "ASST_ITM015, " & _
                        "ASST_ITM016, " & _
                        "ASST_ITM017, " & _
                        "ASST_ITM018, " & _
                        "ASST_ITM019, " & _
                        "ASST_ITM020, " & _
                        "ASST_ITM021, " & _
                        "ASST_ITM022, " & _
                        "ASST_ITM023, " & _
                        "ASST_ITM024, " & _
                        "ASST_ITM025, " & _
                        "ASST_ITM026, " & _
                        "ASST_ITM027, " & _
                        "ASST_ITM028, " & _
                        "ASST_ITM029, " & _
                        "ASST_ITM030, " & _
                        "ASST_ITM031, " & _
                        "ASST_ITM032, " & _
                        "ASST_ITM033, " & _
                        "ASST_ITM034, " & _
                        "ASST_ITM035, " & _
                        "ASST_ITM036, " & _
                        "ASST_ITM037, " & _
                        "ASST_ITM038, " & _
                        "ASST_ITM039, " & _
                        "ASST_ITM040, " & _
                        "ASST_ITM041, " & _
                        "ASST_ITM042, " & _
                        "ASST_ITM043, " & _
                        "ASST_ITM044, " & _
                        "ASST_ITM045, " & _
                        "ASST_ITM046, " & _
                        "ASST_ITM047, " & _
                        "ASST_ITM048, " & _
                        "ASST_ITM049, " & _
                        "ASST_ITM050, " & _
                        "ASST_ITM051, " & _
                        "ASST_ITM052, " & _
                        "ASST_ITM053, " & _
                        "ASST_ITM054, " & _
                        "ASST_ITM055, " & _
                        "ASST_ITM056, " & _
                        "ASST_ITM057, " & _
                        "ASST_ITM058, " & _
                        "ASST_ITM059, " & _
                        "ASST_ITM060, " & _
                        "ASST_ITM061, " & _
                        "ASST_ITM062, " & _
                        "ASST_ITM063, " & _
                        "ASST_ITM064, " & _
                        "ASST_ITM065, " & _
                        "ASST_ITM066, " & _
                        "ASST_ITM067, " & _
                        "ASST_ITM068, " & _
                        "ASST_ITM069, " & _
                        "ASST_ITM070, " & _
                        "ASST_ITM071, " & _
                        "ASST_ITM072, " & _
                        "ASST_ITM073, " & _
                        "ASST_ITM074, " & _
                        "ASST_ITM075, " & _
                        "ASST_ITM076, " & _
                        "ASST_ITM077, " & _
                        "ASST_ITM078, " & _
                        "ASST_ITM079, " & _
                        "ASST_ITM080, " & _
                        "ASST_ITM081, " & _
                        "ASST_ITM082, " & _
                        "ASST_ITM083, " & _
                        "ASST_ITM084, " & _
                        "ASST_ITM085, " & _
                        "ASST_ITM086, " & _
                        "ASST_ITM087, " & _
                        "ASST_ITM088, " & _
                        "ASST_ITM089, " & _
                        "ASST_ITM090, " & _
                        "ASST_ITM091, " & _
                        "ASST_ITM092, " & _
                        "ASST_ITM093, " & _
                        "ASST_ITM094, " & _
                        "ASST_ITM095, " & _
                        "ASST_ITM096, " & _
                        "ASST_ITM097, " & _
                        "ASST_ITM098, " & _
                        "ASST_ITM099, " & _
                        "ASST_ITM100, " & _
                        "ASST_ITM101, " & _
                        "ASST_ITM102, " & _
                        "ASST_ITM103, " & _
                        "ASST_ITM104, " & _
                        "ASST_ITM105, " & _
                        "ASST_ITM106, " & _
                        "ASST_ITM107, " & _
                        "ASST_ITM108, " & _
                        "ASST_ITM109, " & _
                        "ASST_ITM110, " & _
                        "ASST_ITM111, " & _
                        "ASST_ITM112, " & _
                        "ASST_ITM113, " & _
                        "ASST_ITM114, " & _
                        "ASST_ITM115, " & _
                        "ASST_ITM116, " & _
                        "ASST_ITM117, " & _
                        "ASST_ITM118, " & _
                        "ASST_ITM119, " & _
                        "ASST_ITM120, " & _
                        "ASST_ITM121, " & _
                        "ASST_ITM122, " & _
                        "ASST_ITM123, " & _
                        "ASST_ITM124, " & _
                        "ASST_ITM125, " & _
                        "ASST_ITM126, " & _
                        "ASST_ITM127, " & _
                        "ASST_ITM128, " & _
                        "ASST_ITM129, " & _
                        "ASST_ITM130, " & _
                        "ASST_ITM131, " & _
                        "ASST_ITM132, " & _
                        "LASTUPDUSER_CD, " & _
                        "LASTUPD_DT " & _
                      "FROM LORRIRIA_ASST1 " & _
                      "WHERE " & _
                        "PATIENT_NO = @PATIENT_NO AND " & _
                        "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
                        "CH_NO = @CH_NO", False)
            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' @CH_NO joins the two keys that getAsst1Hsp uses. All three names must match the
            ' tokens in the WHERE clause, and each is declared before any value is set.
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            '-- SQL実行
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' chkParam has accepted all three keys by this point, so both Integers bound here are
            ' 1 or higher. For example, ("A1", 2, 0) has already returned Nothing and binds
            ' nothing.
            db.setVal("@CH_NO", pChNo, False)
            ' cnt decides below whether alData holds a row to read, so element 0 is never read
            ' from an empty list.
            cnt = db.execQuery(GetType(datLORRIRIA_ASST1_OneRec), alData, True)

            ' Only the first row is used. If more than one row matches all three keys, the others
            ' are dropped and no error is raised.
            If 0 < cnt Then
                ' The list holds objects built for GetType(datLORRIRIA_ASST1_OneRec) by the
                ' execQuery call above, so the type passed there and the type named in this CType
                ' have to be the same type.
                datReturn = CType(alData(0), datLORRIRIA_ASST1_OneRec)
            Else
                ' Reached when cnt is 0 or below. The record then stays Nothing, the same value it
                ' had at declaration.
                datReturn = Nothing
            End If

            Return datReturn

        Catch ex As Exception
            Throw
        Finally
            ' alData is cleared on every exit path, including the Return above and a rethrow.
            ' datReturn was already taken from it, so the returned record is unaffected.
            alData = Nothing
        End Try

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     １患者１入退院分の補足項目１情報１データを取得（データアダプタ）(DB接続あり)</summary>
    ''' <param name="pPatientNo">
    '''     [In]取得条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [In]取得条件：入退院履歴番号</param>
    ''' <param name="pChNo">
    '''     [In]取得条件：入力情報枝番号</param>
    ''' <returns>
    '''     データクラスのArrayList</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function getAsst1OneRecDa(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As DataTable


        ' This overload opens and disposes its own clsDB. The DataTable keeps its rows after the
        ' connection is gone.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            Try

                Return getAsst1OneRecDa(db, pPatientNo, pHspHistoryNo, pChNo)

            Catch ex As Exception
                Throw
            End Try
        End Using

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     １患者１入退院分の補足項目１情報１データを取得（データアダプタ）(DB接続は必要)</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pPatientNo">
    '''     [In]取得条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [In]取得条件：入退院履歴番号</param>
    ''' <param name="pChNo">
    '''     [In]取得条件：入力情報枝番号</param>
    ''' <returns>
    '''     データクラスのArrayList</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function getAsst1OneRecDa(ByVal db As clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As DataTable

        ' For keys such as ("A1", 2, 0), getAsst1OneRec returns Nothing, while this method runs
        ' the query with CH_NO 0 and returns a table. The two cannot be swapped for each other
        ' without adding a key check.
        Dim dtData As DataTable = Nothing

        Try

            dtData = New DataTable

            '----------------------------------------
            ' SQL生成
            '----------------------------------------
            db.setSQLDa("SELECT " & _
                        "PATIENT_NO, " & _
                        "HSP_HISTORY_NO, " & _
                        "CH_NO, " & _
                        "ASST_ITM001, " & _
                        "ASST_ITM002, " & _
                        "ASST_ITM003, " & _
                        "ASST_ITM004, " & _
                        "ASST_ITM005, " & _
                        "ASST_ITM006, " & _
                        "ASST_ITM007, " & _
                        "ASST_ITM008, " & _
                        "ASST_ITM009, " & _
                        "ASST_ITM010, " & _
                        "ASST_ITM011, " & _
                        "ASST_ITM012, " & _
                        "ASST_ITM013, " & _
                        "ASST_ITM014, " & _
                        "ASST_ITM015, " & _
                        "ASST_ITM016, " & _
                        "ASST_ITM017, " & _
                        "ASST_ITM018, " & _
                        "ASST_ITM019, " & _
                        "ASST_ITM020, " & _
                        "ASST_ITM021, " & _
                        "ASST_ITM022, " & _
                        "ASST_ITM023, " & _
                        "ASST_ITM024, " & _
                        "ASST_ITM025, " & _
                        "ASST_ITM026, " & _
                        "ASST_ITM027, " & _
                        "ASST_ITM028, " & _
                        "ASST_ITM029, " & _
                        "ASST_ITM030, " & _
                        "ASST_ITM031, " & _
                        "ASST_ITM032, " & _
                        "ASST_ITM033, " & _
                        "ASST_ITM034, " & _
                        "ASST_ITM035, " & _
                        "ASST_ITM036, " & _
                        "ASST_ITM037, " & _
                        "ASST_ITM038, " & _
                        "ASST_ITM039, " & _
                        "ASST_ITM040, " & _
                        "ASST_ITM041, " & _
                        "ASST_ITM042, " & _
                        "ASST_ITM043, " & _
                        "ASST_ITM044, " & _
                        "ASST_ITM045, " & _
                        "ASST_ITM046, " & _
                        "ASST_ITM047, " & _
                        "ASST_ITM048, " & _
                        "ASST_ITM049, " & _
                        "ASST_ITM050, " & _
                        "ASST_ITM051, " & _
                        "ASST_ITM052, " & _
                        "ASST_ITM053, " & _
                        "ASST_ITM054, " & _
                        "ASST_ITM055, " & _
                        "ASST_ITM056, " & _
                        "ASST_ITM057, " & _
                        "ASST_ITM058, " & _
                        "ASST_ITM059, " & _
                        "ASST_ITM060, " & _
                        "ASST_ITM061, " & _
                        "ASST_ITM062, " & _
                        "ASST_ITM063, " & _
                        "ASST_ITM064, " & _
                        "ASST_ITM065, " & _
                        "ASST_ITM066, " & _
                        "ASST_ITM067, " & _
                        "ASST_ITM068, " & _
                        "ASST_ITM069, " & _
                        "ASST_ITM070, " & _
                        "ASST_ITM071, " & _
                        "ASST_ITM072, " & _
                        "ASST_ITM073, " & _
                        "ASST_ITM074, " & _
                        "ASST_ITM075, " & _
                        "ASST_ITM076, " & _
                        "ASST_ITM077, " & _
                        "ASST_ITM078, " & _
                        "ASST_ITM079, " & _
                        "ASST_ITM080, " & _
                        "ASST_ITM081, " & _
                        "ASST_ITM082, " & _
                        "ASST_ITM083, " & _
                        "ASST_ITM084, " & _
                        "ASST_ITM085, " & _
                        "ASST_ITM086, " & _
                        "ASST_ITM087, " & _
                        "ASST_ITM088, " & _
                        "ASST_ITM089, " & _
                        "ASST_ITM090, " & _
                        "ASST_ITM091, " & _
                        "ASST_ITM092, " & _
                        "ASST_ITM093, " & _
                        "ASST_ITM094, " & _
                        "ASST_ITM095, " & _
                        "ASST_ITM096, " & _
                        "ASST_ITM097, " & _
                        "ASST_ITM098, " & _
                        "ASST_ITM099, " & _
                        "ASST_ITM100, " & _
                        "ASST_ITM101, " & _
                        "ASST_ITM102, " & _
                        "ASST_ITM103, " & _
                        "ASST_ITM104, " & _
                        "ASST_ITM105, " & _
                        "ASST_ITM106, " & _
                        "ASST_ITM107, " & _
                        "ASST_ITM108, " & _
                        "ASST_ITM109, " & _
                        "ASST_ITM110, " & _
                        "ASST_ITM111, " & _
                        "ASST_ITM112, " & _
                        "ASST_ITM113, " & _
                        "ASST_ITM114, " & _
                        "ASST_ITM115, " & _
                        "ASST_ITM116, " & _
                        "ASST_ITM117, " & _
                        "ASST_ITM118, " & _
                        "ASST_ITM119, " & _
                        "ASST_ITM120, " & _
                        "ASST_ITM121, " & _
                        "ASST_ITM122, " & _
                        "ASST_ITM123, " & _
                        "ASST_ITM124, " & _
                        "ASST_ITM125, " & _
                        "ASST_ITM126, " & _
                        "ASST_ITM127, " & _
                        "ASST_ITM128, " & _
                        "ASST_ITM129, " & _
                        "ASST_ITM130, " & _
                        "ASST_ITM131, " & _
                        "ASST_ITM132, " & _
                        "LASTUPDUSER_CD, " & _
                        "LASTUPD_DT " & _
                      "FROM LORRIRIA_ASST1 " & _
                      "WHERE " & _
                        "PATIENT_NO = @PATIENT_NO AND " & _
                        "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
                        "CH_NO = @CH_NO", False)
            'パラメータ設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The three Da parameters get the same types as in getAsst1OneRec, so the Da and
            ' non-Da reads bind the keys the same way, apart from the missing check.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            '-- SQL実行
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' Both Integers are bound as given, so zero or negative values take part in the WHERE
            ' match exactly like positive ones.
            db.setValDa("@CH_NO", pChNo, False)
            ' Unlike getAsst1OneRec, every matching row is placed in dtData, not just the first.
            ' No parameter check runs beforehand either, so keys that getAsst1OneRec would refuse
            ' are sent to the query as given.
            db.execQueryDa(dtData)

            ' The table is returned on every path that does not throw, so a missing row shows up
            ' in the table's contents rather than as Nothing. Callers have to check the row count
            ' before reading row 0.
            Return dtData

        Catch ex As Exception
            Throw
        End Try

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     患者指定で補足項目１情報を物理削除するSQL発行（データ操作）</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pPatientNo">
    '''     [in]削除条件：患者番号</param>
    ''' <returns>
    '''     なし</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Sub execDelAsst1Patient(ByVal db As clsDB, _
                                   ByVal pPatientNo As String)

        ' The Start entry is logged before the parameter check, so it appears even when nothing is
        ' deleted. The delete methods take the caller's db and do not dispose it, so connection
        ' lifetime stays with the caller. Several deletes and an insert can therefore run on one
        ' instance.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
             Me.GetType().Assembly.GetName().Name, Me.GetType().Name, _
             System.Reflection.MethodBase.GetCurrentMethod().Name, _
             "共通基盤", _
             "補足項目１情報アクセスクラス", "１患者分の補足項目１情報を削除 Start")

        ' No End log is written on any path, so the Start entry alone marks the call, whether it
        ' deleted rows, skipped the delete or threw.
        Try

            '----------------------------------------
            ' パラメーターチェック
            '----------------------------------------
            If False = chkParam(pPatientNo) Then
                ' A Nothing, empty or whitespace-only patient number ends the call without
                ' touching the table and without an error. Callers get no sign that the delete was
                ' skipped.
                Exit Sub
            End If

            '----------------------------------------
            ' SQL生成
            '----------------------------------------
            db.setSQL("DELETE FROM LORRIRIA_ASST1 WHERE PATIENT_NO = @PATIENT_NO", False)
            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            '-- SQL実行
            db.setVal("@PATIENT_NO", pPatientNo)
            ' This removes every row for the patient, across all admission histories and branch
            ' numbers. The affected-row count from execNonQuery is discarded, so matching no rows
            ' is not reported to the caller.
            db.execNonQuery(False)

        Catch ex As Exception
            ' The exception is rethrown and this method rolls nothing back. Undoing earlier
            ' statements run on the same db, such as other deletes or an insert in one sequence,
            ' is up to the caller that owns db.
            Throw
        End Try

    End Sub

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     補足項目１情報１入退院分を物理削除するSQL発行（データ操作）</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pPatientNo">
    '''     [in]削除条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [in]削除条件：入退院履歴番号</param>
    ''' <returns>
    '''     なし</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Sub execDelAsst1Hsp(ByVal db As clsDB, _
                               ByVal pPatientNo As String, _
                               ByVal pHspHistoryNo As Integer)

        ' The Start entry is logged before the parameter check, so it appears even when the keys
        ' are refused.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
             Me.GetType().Assembly.GetName().Name, Me.GetType().Name, _
             System.Reflection.MethodBase.GetCurrentMethod().Name, _
             "共通基盤", _
             "補足項目１情報アクセスクラス", "１入退院分の補足項目１情報を削除 Start")

        ' Scope of the three deletes, for patient A1 with histories 1 and 2:
        ' execDelAsst1Patient(db, "A1") removes both histories, this method with history 2 removes
        ' only the rows of history 2, and execDelAsst1OneRec removes one branch within one
        ' history.
        Try

            '----------------------------------------
            ' パラメーターチェック
            '----------------------------------------
            If False = chkParam(pPatientNo, pHspHistoryNo) Then
                ' The call exits without error when the patient number is blank or the history
                ' number is 0 or below. Nothing is deleted in that case.
                Exit Sub
            End If

            '----------------------------------------
            ' SQL生成
            '----------------------------------------
            db.setSQL("DELETE FROM LORRIRIA_ASST1 " & _
                      "WHERE " & _
                        "PATIENT_NO = @PATIENT_NO AND " & _
                        "HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' These parameter types match those used for the same keys in the reads. For the same
            ' key values, this statement therefore removes exactly the row set that getAsst1Hsp
            ' returns.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '-- SQL実行
            db.setVal("@PATIENT_NO", pPatientNo)
            ' Both values have passed chkParam, so the history number bound here is at least 1. A
            ' call with 0 has already left without running the DELETE.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' This deletes every branch number under this patient and history in one statement,
            ' and the patient's other histories are kept. The row count is discarded.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     補足項目１情報１データを物理削除するSQL発行（データ操作）</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pPatientNo">
    '''     [in]削除条件：患者番号</param>
    ''' <param name="pHspHistoryNo">
    '''     [in]削除条件：入退院履歴番号</param>
    ''' <param name="pChNo">
    '''     [in]削除条件：入力情報枝番号</param>
    ''' <returns>
    '''     なし</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Sub execDelAsst1OneRec(ByVal db As clsDB, _
                                  ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer, _
                                  ByVal pChNo As Integer)

        ' The Start entry is logged before the parameter check, so it appears even when the keys
        ' are refused.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
             Me.GetType().Assembly.GetName().Name, Me.GetType().Name, _
             System.Reflection.MethodBase.GetCurrentMethod().Name, _
             "共通基盤", _
             "補足項目１情報アクセスクラス", "補足項目１情報１データを削除 Start")

        ' The WHERE clause here is the same as in getAsst1OneRec. The rows removed are exactly
        ' those that query would see for these keys, including any duplicates beyond the first one
        ' it returns.
        Try

            '----------------------------------------
            ' パラメーターチェック
            '----------------------------------------
            If False = chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                ' The call exits without error when any of the three keys fails chkParam,
                ' including a branch number of 0 or below. Nothing is deleted in that case.
                Exit Sub
            End If

            '----------------------------------------
            ' SQL生成
            '----------------------------------------
            db.setSQL("DELETE FROM LORRIRIA_ASST1 " & _
                      "WHERE " & _
                        "PATIENT_NO = @PATIENT_NO AND " & _
                        "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & _
                        "CH_NO = @CH_NO", False)
            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            '-- SQL実行
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' pChNo is at least 1 here, and a branch of 0 or below never reaches the DELETE. The
            ' insert does not refuse such a branch, so a row stored with CH_NO 0 cannot be removed
            ' through this method, only through execDelAsst1Hsp or execDelAsst1Patient.
            db.setVal("@CH_NO", pChNo, False)
            ' Only rows matching all three keys are removed. Zero matches is not reported, because
            ' the row count is discarded.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     補足項目１情報１データを追加</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pAsst1Rec">
    '''     [in]新規追加データ</param>
    ''' <returns>
    '''     更新件数</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function execInsAsst1OneRec(ByVal db As clsDB, _
                                       ByVal pAsst1Rec As datLORRIRIA_ASST1_OneRec) As Integer

        ' The two-argument form adds no check of its own. It returns the three-argument overload's
        ' result unchanged, including 0 for a Nothing or all-zero record.
        Try
            ' This overload always passes True, so LASTUPDUSER_CD and LASTUPD_DT on the record are
            ' replaced by the login ID and Now(). A caller that needs the record's own values
            ' written must use the three-argument overload with False.
            Return execInsAsst1OneRec(db, pAsst1Rec, True)

        Catch ex As Exception
            Throw
        End Try

    End Function

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     補足項目１情報１データを追加2</summary>
    ''' <param name="db">
    '''     [in]DBインスタンス</param>
    ''' <param name="pAsst1Rec">
    '''     [in]新規追加データ</param>
    ''' <param name="bLastUpdate">
    '''     [in]最終更新情報制御 True：自動制御・False：指定のとおり</param>
    ''' <returns>
    '''     更新件数</returns>
    ''' <remarks>
    ''' </remarks>
    '''-------------------------------------------------------------------------------
    Public Function execInsAsst1OneRec(ByVal db As clsDB, _
                                       ByVal pAsst1Rec As datLORRIRIA_ASST1_OneRec, _
                                       ByVal bLastUpdate As Boolean) As Integer

        ' The Start entry is logged before the Nothing and all-zero checks, so it appears even for
        ' calls that insert nothing.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
             Me.GetType().Assembly.GetName().Name, Me.GetType().Name, _
             System.Reflection.MethodBase.GetCurrentMethod().Name, _
             "共通基盤", _
             "補足項目１情報アクセスクラス", "補足項目１情報１データを追加 Start")

        ' The steps run in this order: the Nothing check, the all-zero check, SQL and parameter
        ' setup, then execution. The Nothing test has to come first, because the item comparisons
        ' below read members of pAsst1Rec and would fail on Nothing.
        Try
            '----------------------------------------
            ' パラメーターチェック
            '----------------------------------------
            If pAsst1Rec Is Nothing Then
                ' A Nothing record returns 0 instead of throwing. A caller cannot tell this case
                ' apart from the all-zero skip below, since both give 0 and neither writes a row.
                Return 0
            End If
            ' bDataExists is never set from the record. It only serves as the False constant that
            ' each item comparison below is tested against.
            Dim bDataExists As Boolean
            ' The whole test below depends on this value being False. If it were True, each
            ' comparison would be True only for a zero item. The insert would then run as soon as
            ' any item is 0 and be skipped only when all 132 items are nonzero, the reverse of the
            ' present rule.
            bDataExists = False
            ' bDataExists is False here, so each test "bDataExists = (item = 0)" is True only when
            ' that item is nonzero. The whole condition is therefore True as soon as any one of
            ' the 132 items is nonzero, and the insert goes ahead. It is False only when all 132
            ' items are zero, which falls to the Else branch. For example, items 001 to 131 at 0
            ' and item 132 at 1 passes, while all 132 at 0 is skipped. A new item column has to be
            ' added to this list as well as to the INSERT, or a record whose only nonzero value is
            ' in that column is never written.
            If bDataExists = (pAsst1Rec.ASST_ITM001 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM002 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM003 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM004 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM005 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM006 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM007 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM008 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM009 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM010 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM011 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM012 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM013 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM014 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM015 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM016 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM017 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM018 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM019 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM020 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM021 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM022 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM023 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM024 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM025 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM026 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM027 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM028 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM029 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM030 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM031 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM032 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM033 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM034 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM035 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM036 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM037 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM038 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM039 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM040 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM041 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM042 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM043 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM044 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM045 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM046 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM047 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM048 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM049 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM050 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM051 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM052 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM053 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM054 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM055 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM056 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM057 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM058 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM059 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM060 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM061 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM062 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM063 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM064 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM065 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM066 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM067 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM068 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM069 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM070 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM071 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM072 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM073 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM074 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM075 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM076 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM077 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM078 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM079 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM080 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM081 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM082 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM083 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM084 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM085 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM086 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM087 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM088 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM089 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM090 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM091 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM092 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM093 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM094 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM095 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM096 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM097 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM098 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM099 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM100 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM101 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM102 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM103 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM104 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM105 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM106 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM107 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM108 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM109 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM110 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM111 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM112 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM113 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM114 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM115 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM116 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM117 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM118 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM119 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM120 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM121 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM122 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM123 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM124 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM125 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM126 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM127 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM128 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM129 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM130 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM131 = 0) OrElse _
               bDataExists = (pAsst1Rec.ASST_ITM132 = 0) Then
            Else
                ' A record with every item at zero is not written, and the caller gets 0, the same
                ' result as for a Nothing record. The key fields and the last-update values play
                ' no part in this decision, so a record with valid keys but all-zero items is
                ' still skipped.
                Return 0
            End If

            '----------------------------------------
            ' SQL生成
            '----------------------------------------
            db.setSQL("INSERT INTO LORRIRIA_ASST1 ( " & _
                        "PATIENT_NO, " & _
                        "HSP_HISTORY_NO, " & _
                        "CH_NO, " & _
                        "ASST_ITM001, " & _
                        "ASST_ITM002, " & _
                        "ASST_ITM003, " & _
                        "ASST_ITM004, " & _
                        "ASST_ITM005, " & _
                        "ASST_ITM006, " & _
                        "ASST_ITM007, " & _
                        "ASST_ITM008, " & _
                        "ASST_ITM009, " & _
                        "ASST_ITM010, " & _
                        "ASST_ITM011, " & _
                        "ASST_ITM012, " & _
                        "ASST_ITM013, " & _
                        "ASST_ITM014, " & _
                        "ASST_ITM015, " & _
                        "ASST_ITM016, " & _
                        "ASST_ITM017, " & _
                        "ASST_ITM018, " & _
                        "ASST_ITM019, " & _
                        "ASST_ITM020, " & _
                        "ASST_ITM021, " & _
                        "ASST_ITM022, " & _
                        "ASST_ITM023, " & _
                        "ASST_ITM024, " & _
                        "ASST_ITM025, " & _
                        "ASST_ITM026, " & _
                        "ASST_ITM027, " & _
                        "ASST_ITM028, " & _
                        "ASST_ITM029, " & _
                        "ASST_ITM030, " & _
                        "ASST_ITM031, " & _
                        "ASST_ITM032, " & _
                        "ASST_ITM033, " & _
                        "ASST_ITM034, " & _
                        "ASST_ITM035, " & _
                        "ASST_ITM036, " & _
                        "ASST_ITM037, " & _
                        "ASST_ITM038, " & _
                        "ASST_ITM039, " & _
                        "ASST_ITM040, " & _
                        "ASST_ITM041, " & _
                        "ASST_ITM042, " & _
                        "ASST_ITM043, " & _
                        "ASST_ITM044, " & _
                        "ASST_ITM045, " & _
                        "ASST_ITM046, " & _
                        "ASST_ITM047, " & _
                        "ASST_ITM048, " & _
                        "ASST_ITM049, " & _
                        "ASST_ITM050, " & _
                        "ASST_ITM051, " & _
                        "ASST_ITM052, " & _
                        "ASST_ITM053, " & _
                        "ASST_ITM054, " & _
                        "ASST_ITM055, " & _
                        "ASST_ITM056, " & _
                        "ASST_ITM057, " & _
                        "ASST_ITM058, " & _
                        "ASST_ITM059, " & _
                        "ASST_ITM060, " & _
                        "ASST_ITM061, " & _
                        "ASST_ITM062, " & _
                        "ASST_ITM063, " & _
                        "ASST_ITM064, " & _
                        "ASST_ITM065, " & _
                        "ASST_ITM066, " & _
                        "ASST_ITM067, " & _
                        "ASST_ITM068, " & _
                        "ASST_ITM069, " & _
                        "ASST_ITM070, " & _
                        "ASST_ITM071, " & _
                        "ASST_ITM072, " & _
                        "ASST_ITM073, " & _
                        "ASST_ITM074, " & _
                        "ASST_ITM075, " & _
                        "ASST_ITM076, " & _
                        "ASST_ITM077, " & _
                        "ASST_ITM078, " & _
                        "ASST_ITM079, " & _
                        "ASST_ITM080, " & _
                        "ASST_ITM081, " & _
                        "ASST_ITM082, " & _
                        "ASST_ITM083, " & _
                        "ASST_ITM084, " & _
                        "ASST_ITM085, " & _
                        "ASST_ITM086, " & _
                        "ASST_ITM087, " & _
                        "ASST_ITM088, " & _
                        "ASST_ITM089, " & _
                        "ASST_ITM090, " & _
                        "ASST_ITM091, " & _
                        "ASST_ITM092, " & _
                        "ASST_ITM093, " & _
                        "ASST_ITM094, " & _
                        "ASST_ITM095, " & _
                        "ASST_ITM096, " & _
                        "ASST_ITM097, " & _
                        "ASST_ITM098, " & _
                        "ASST_ITM099, " & _
                        "ASST_ITM100, " & _
                        "ASST_ITM101, " & _
                        "ASST_ITM102, " & _
                        "ASST_ITM103, " & _
                        "ASST_ITM104, " & _
                        "ASST_ITM105, " & _
                        "ASST_ITM106, " & _
                        "ASST_ITM107, " & _
                        "ASST_ITM108, " & _
                        "ASST_ITM109, " & _
                        "ASST_ITM110, " & _
                        "ASST_ITM111, " & _
                        "ASST_ITM112, " & _
                        "ASST_ITM113, " & _
                        "ASST_ITM114, " & _
                        "ASST_ITM115, " & _
                        "ASST_ITM116, " & _
                        "ASST_ITM117, " & _
                        "ASST_ITM118, " & _
                        "ASST_ITM119, " & _
                        "ASST_ITM120, " & _
                        "ASST_ITM121, " & _
                        "ASST_ITM122, " & _
                        "ASST_ITM123, " & _
                        "ASST_ITM124, " & _
                        "ASST_ITM125, " & _
                        "ASST_ITM126, " & _
                        "ASST_ITM127, " & _
                        "ASST_ITM128, " & _
                        "ASST_ITM129, " & _
                        "ASST_ITM130, " & _
                        "ASST_ITM131, " & _
                        "ASST_ITM132, " & _
                        "LASTUPDUSER_CD, " & _
                        "LASTUPD_DT" & _
                      ") VALUES (" & _
                        "@PATIENT_NO," & _
                        "@HSP_HISTORY_NO," & _
                        "@CH_NO," & _
                        "@ASST_ITM001," & _
                        "@ASST_ITM002," & _
                        "@ASST_ITM003," & _
                        "@ASST_ITM004," & _
                        "@ASST_ITM005," & _
                        "@ASST_ITM006," & _
                        "@ASST_ITM007," & _
                        "@ASST_ITM008," & _
                        "@ASST_ITM009," & _
                        "@ASST_ITM010," & _
                        "@ASST_ITM011," & _
                        "@ASST_ITM012," & _
                        "@ASST_ITM013," & _
                        "@ASST_ITM014," & _
                        "@ASST_ITM015," & _
                        "@ASST_ITM016," & _
                        "@ASST_ITM017," & _
                        "@ASST_ITM018," & _
                        "@ASST_ITM019," & _
                        "@ASST_ITM020," & _
                        "@ASST_ITM021," & _
                        "@ASST_ITM022," & _
                        "@ASST_ITM023," & _
                        "@ASST_ITM024," & _
                        "@ASST_ITM025," & _
                        "@ASST_ITM026," & _
                        "@ASST_ITM027," & _
                        "@ASST_ITM028," & _
                        "@ASST_ITM029," & _
                        "@ASST_ITM030," & _
                        "@ASST_ITM031," & _
                        "@ASST_ITM032," & _
                        "@ASST_ITM033," & _
                        "@ASST_ITM034," & _
                        "@ASST_ITM035," & _
                        "@ASST_ITM036," & _
                        "@ASST_ITM037," & _
                        "@ASST_ITM038," & _
                        "@ASST_ITM039," & _
                        "@ASST_ITM040," & _
                        "@ASST_ITM041," & _
                        "@ASST_ITM042," & _
                        "@ASST_ITM043," & _
                        "@ASST_ITM044," & _
                        "@ASST_ITM045," & _
                        "@ASST_ITM046," & _
                        "@ASST_ITM047," & _
                        "@ASST_ITM048," & _
                        "@ASST_ITM049," & _
                        "@ASST_ITM050," & _
                        "@ASST_ITM051," & _
                        "@ASST_ITM052," & _
                        "@ASST_ITM053," & _
                        "@ASST_ITM054," & _
                        "@ASST_ITM055," & _
                        "@ASST_ITM056," & _
                        "@ASST_ITM057," & _
                        "@ASST_ITM058," & _
                        "@ASST_ITM059," & _
                        "@ASST_ITM060," & _
                        "@ASST_ITM061," & _
                        "@ASST_ITM062," & _
                        "@ASST_ITM063," & _
                        "@ASST_ITM064," & _
                        "@ASST_ITM065," & _
                        "@ASST_ITM066," & _
                        "@ASST_ITM067," & _
                        "@ASST_ITM068," & _
                        "@ASST_ITM069," & _
                        "@ASST_ITM070," & _
                        "@ASST_ITM071," & _
                        "@ASST_ITM072," & _
                        "@ASST_ITM073," & _
                        "@ASST_ITM074," & _
                        "@ASST_ITM075," & _
                        "@ASST_ITM076," & _
                        "@ASST_ITM077," & _
                        "@ASST_ITM078," & _
                        "@ASST_ITM079," & _
                        "@ASST_ITM080," & _
                        "@ASST_ITM081," & _
                        "@ASST_ITM082," & _
                        "@ASST_ITM083," & _
                        "@ASST_ITM084," & _
                        "@ASST_ITM085," & _
                        "@ASST_ITM086," & _
                        "@ASST_ITM087," & _
                        "@ASST_ITM088," & _
                        "@ASST_ITM089," & _
                        "@ASST_ITM090," & _
                        "@ASST_ITM091," & _
                        "@ASST_ITM092," & _
                        "@ASST_ITM093," & _
                        "@ASST_ITM094," & _
                        "@ASST_ITM095," & _
                        "@ASST_ITM096," & _
                        "@ASST_ITM097," & _
                        "@ASST_ITM098," & _
                        "@ASST_ITM099," & _
                        "@ASST_ITM100," & _
                        "@ASST_ITM101," & _
                        "@ASST_ITM102," & _
                        "@ASST_ITM103," & _
                        "@ASST_ITM104," & _
                        "@ASST_ITM105," & _
                        "@ASST_ITM106," & _
                        "@ASST_ITM107," & _
                        "@ASST_ITM108," & _
                        "@ASST_ITM109," & _
                        "@ASST_ITM110," & _
                        "@ASST_ITM111," & _
                        "@ASST_ITM112," & _
                        "@ASST_ITM113," & _
                        "@ASST_ITM114," & _
                        "@ASST_ITM115," & _
                        "@ASST_ITM116," & _
                        "@ASST_ITM117," & _
                        "@ASST_ITM118," & _
                        "@ASST_ITM119," & _
                        "@ASST_ITM120," & _
                        "@ASST_ITM121," & _
                        "@ASST_ITM122," & _
                        "@ASST_ITM123," & _
                        "@ASST_ITM124," & _
                        "@ASST_ITM125," & _
                        "@ASST_ITM126," & _
                        "@ASST_ITM127," & _
                        "@ASST_ITM128," & _
                        "@ASST_ITM129," & _
                        "@ASST_ITM130," & _
                        "@ASST_ITM131," & _
                        "@ASST_ITM132," & _
                        "@LASTUPDUSER_CD," & _
                        "@LASTUPD_DT" & _
                       ")", False)
            'パラメータ設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The three key values are not passed through chkParam here, unlike in the reads and
            ' deletes. A blank patient number, or a history or branch number of 0 or below, is
            ' sent to the insert as given. No lookup for an existing row with the same three keys
            ' is made first.
            db.setVal("@PATIENT_NO", pAsst1Rec.PATIENT_NO)
            ' The insert declares and assigns each parameter in turn, while the reads and deletes
            ' declare all parameters before setting any value. Both orders are used in this class,
            ' and in each one every setVal comes after the setParam for its own name.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pAsst1Rec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' CH_NO is taken from the record as given. Nothing here works out or assigns a branch
            ' number, so the value written is whatever the caller placed in the record, and the
            ' same key values can reach the table in two separate inserts.
            db.setVal("@CH_NO", pAsst1Rec.CH_NO, False)
            ' Each item is declared with setParam and then given its value at once, one pair per
            ' column, 132 pairs in all. Every name string has to match its @ name in the VALUES
            ' list exactly. The same setParam code is used for a given column in every method of
            ' this class, so a change to a column's type has to be repeated in every query that
            ' names it.
            db.setParam("@ASST_ITM001", clsDB.Enum_dbType.dbInt)
            ' The INSERT names 137 columns: 3 keys, 132 items and 2 last-update columns. The
            ' VALUES list has the same 137 @ names in the same order. Each name needs one setParam
            ' and one setVal here, and the SELECTs in the reads list the same 137 columns.
            db.setVal("@ASST_ITM001", pAsst1Rec.ASST_ITM001, False)
            ' Items are written exactly as the record holds them, zeros included. The all-zero
            ' test above only decides whether the statement runs at all. For example, a record
            ' with item 005 at 2 and every other item at 0 writes 131 zeros and one 2.
            db.setParam("@ASST_ITM002", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM002", pAsst1Rec.ASST_ITM002, False)
            ' Every item uses dbInt and a third setVal argument of False, the same form as the
            ' keys @HSP_HISTORY_NO and @CH_NO. The string values PATIENT_NO and LASTUPDUSER_CD,
            ' and the date, use the two-argument setVal.
            db.setParam("@ASST_ITM003", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM003", pAsst1Rec.ASST_ITM003, False)
            db.setParam("@ASST_ITM004", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM004", pAsst1Rec.ASST_ITM004, False)
            db.setParam("@ASST_ITM005", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM005", pAsst1Rec.ASST_ITM005, False)
            db.setParam("@ASST_ITM006", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM006", pAsst1Rec.ASST_ITM006, False)
            db.setParam("@ASST_ITM007", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM007", pAsst1Rec.ASST_ITM007, False)
            db.setParam("@ASST_ITM008", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM008", pAsst1Rec.ASST_ITM008, False)
            db.setParam("@ASST_ITM009", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM009", pAsst1Rec.ASST_ITM009, False)
            db.setParam("@ASST_ITM010", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM010", pAsst1Rec.ASST_ITM010, False)
            db.setParam("@ASST_ITM011", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM011", pAsst1Rec.ASST_ITM011, False)
            db.setParam("@ASST_ITM012", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM012", pAsst1Rec.ASST_ITM012, False)
            db.setParam("@ASST_ITM013", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM013", pAsst1Rec.ASST_ITM013, False)
            db.setParam("@ASST_ITM014", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM014", pAsst1Rec.ASST_ITM014, False)
            db.setParam("@ASST_ITM015", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM015", pAsst1Rec.ASST_ITM015, False)
            db.setParam("@ASST_ITM016", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM016", pAsst1Rec.ASST_ITM016, False)
            db.setParam("@ASST_ITM017", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM017", pAsst1Rec.ASST_ITM017, False)
            db.setParam("@ASST_ITM018", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM018", pAsst1Rec.ASST_ITM018, False)
            db.setParam("@ASST_ITM019", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM019", pAsst1Rec.ASST_ITM019, False)
            db.setParam("@ASST_ITM020", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM020", pAsst1Rec.ASST_ITM020, False)
            db.setParam("@ASST_ITM021", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM021", pAsst1Rec.ASST_ITM021, False)
            db.setParam("@ASST_ITM022", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM022", pAsst1Rec.ASST_ITM022, False)
            db.setParam("@ASST_ITM023", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM023", pAsst1Rec.ASST_ITM023, False)
            db.setParam("@ASST_ITM024", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM024", pAsst1Rec.ASST_ITM024, False)
            db.setParam("@ASST_ITM025", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM025", pAsst1Rec.ASST_ITM025, False)
            db.setParam("@ASST_ITM026", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM026", pAsst1Rec.ASST_ITM026, False)
            db.setParam("@ASST_ITM027", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM027", pAsst1Rec.ASST_ITM027, False)
            db.setParam("@ASST_ITM028", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM028", pAsst1Rec.ASST_ITM028, False)
            db.setParam("@ASST_ITM029", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM029", pAsst1Rec.ASST_ITM029, False)
            db.setParam("@ASST_ITM030", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM030", pAsst1Rec.ASST_ITM030, False)
            db.setParam("@ASST_ITM031", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM031", pAsst1Rec.ASST_ITM031, False)
            db.setParam("@ASST_ITM032", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM032", pAsst1Rec.ASST_ITM032, False)
            db.setParam("@ASST_ITM033", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM033", pAsst1Rec.ASST_ITM033, False)
            db.setParam("@ASST_ITM034", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM034", pAsst1Rec.ASST_ITM034, False)
            db.setParam("@ASST_ITM035", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM035", pAsst1Rec.ASST_ITM035, False)
            db.setParam("@ASST_ITM036", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM036", pAsst1Rec.ASST_ITM036, False)
            db.setParam("@ASST_ITM037", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM037", pAsst1Rec.ASST_ITM037, False)
            db.setParam("@ASST_ITM038", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM038", pAsst1Rec.ASST_ITM038, False)
            db.setParam("@ASST_ITM039", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM039", pAsst1Rec.ASST_ITM039, False)
            db.setParam("@ASST_ITM040", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM040", pAsst1Rec.ASST_ITM040, False)
            db.setParam("@ASST_ITM041", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM041", pAsst1Rec.ASST_ITM041, False)
            db.setParam("@ASST_ITM042", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM042", pAsst1Rec.ASST_ITM042, False)
            db.setParam("@ASST_ITM043", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM043", pAsst1Rec.ASST_ITM043, False)
            db.setParam("@ASST_ITM044", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM044", pAsst1Rec.ASST_ITM044, False)
            db.setParam("@ASST_ITM045", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM045", pAsst1Rec.ASST_ITM045, False)
            db.setParam("@ASST_ITM046", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM046", pAsst1Rec.ASST_ITM046, False)
            db.setParam("@ASST_ITM047", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM047", pAsst1Rec.ASST_ITM047, False)
            db.setParam("@ASST_ITM048", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM048", pAsst1Rec.ASST_ITM048, False)
            db.setParam("@ASST_ITM049", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM049", pAsst1Rec.ASST_ITM049, False)
            db.setParam("@ASST_ITM050", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM050", pAsst1Rec.ASST_ITM050, False)
            db.setParam("@ASST_ITM051", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM051", pAsst1Rec.ASST_ITM051, False)
            db.setParam("@ASST_ITM052", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM052", pAsst1Rec.ASST_ITM052, False)
            db.setParam("@ASST_ITM053", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM053", pAsst1Rec.ASST_ITM053, False)
            db.setParam("@ASST_ITM054", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM054", pAsst1Rec.ASST_ITM054, False)
            db.setParam("@ASST_ITM055", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM055", pAsst1Rec.ASST_ITM055, False)
            db.setParam("@ASST_ITM056", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM056", pAsst1Rec.ASST_ITM056, False)
            db.setParam("@ASST_ITM057", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM057", pAsst1Rec.ASST_ITM057, False)
            db.setParam("@ASST_ITM058", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM058", pAsst1Rec.ASST_ITM058, False)
            db.setParam("@ASST_ITM059", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM059", pAsst1Rec.ASST_ITM059, False)
            db.setParam("@ASST_ITM060", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM060", pAsst1Rec.ASST_ITM060, False)
            db.setParam("@ASST_ITM061", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM061", pAsst1Rec.ASST_ITM061, False)
            db.setParam("@ASST_ITM062", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM062", pAsst1Rec.ASST_ITM062, False)
            db.setParam("@ASST_ITM063", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM063", pAsst1Rec.ASST_ITM063, False)
            db.setParam("@ASST_ITM064", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM064", pAsst1Rec.ASST_ITM064, False)
            db.setParam("@ASST_ITM065", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM065", pAsst1Rec.ASST_ITM065, False)
            db.setParam("@ASST_ITM066", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM066", pAsst1Rec.ASST_ITM066, False)
            ' If a pair is missing here while its @ token stays in VALUES, or a name is mistyped
            ' in one of the two strings, that placeholder does not receive the value the record
            ' holds. The all-zero test above gives no protection against this.
            db.setParam("@ASST_ITM067", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM067", pAsst1Rec.ASST_ITM067, False)
            db.setParam("@ASST_ITM068", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM068", pAsst1Rec.ASST_ITM068, False)
            db.setParam("@ASST_ITM069", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM069", pAsst1Rec.ASST_ITM069, False)
            db.setParam("@ASST_ITM070", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM070", pAsst1Rec.ASST_ITM070, False)
            db.setParam("@ASST_ITM071", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM071", pAsst1Rec.ASST_ITM071, False)
            db.setParam("@ASST_ITM072", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM072", pAsst1Rec.ASST_ITM072, False)
            db.setParam("@ASST_ITM073", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM073", pAsst1Rec.ASST_ITM073, False)
            db.setParam("@ASST_ITM074", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM074", pAsst1Rec.ASST_ITM074, False)
            db.setParam("@ASST_ITM075", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM075", pAsst1Rec.ASST_ITM075, False)
            db.setParam("@ASST_ITM076", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM076", pAsst1Rec.ASST_ITM076, False)
            db.setParam("@ASST_ITM077", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM077", pAsst1Rec.ASST_ITM077, False)
            db.setParam("@ASST_ITM078", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM078", pAsst1Rec.ASST_ITM078, False)
            db.setParam("@ASST_ITM079", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM079", pAsst1Rec.ASST_ITM079, False)
            db.setParam("@ASST_ITM080", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM080", pAsst1Rec.ASST_ITM080, False)
            db.setParam("@ASST_ITM081", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM081", pAsst1Rec.ASST_ITM081, False)
            db.setParam("@ASST_ITM082", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM082", pAsst1Rec.ASST_ITM082, False)
            db.setParam("@ASST_ITM083", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM083", pAsst1Rec.ASST_ITM083, False)
            db.setParam("@ASST_ITM084", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM084", pAsst1Rec.ASST_ITM084, False)
            db.setParam("@ASST_ITM085", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM085", pAsst1Rec.ASST_ITM085, False)
            db.setParam("@ASST_ITM086", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM086", pAsst1Rec.ASST_ITM086, False)
            db.setParam("@ASST_ITM087", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM087", pAsst1Rec.ASST_ITM087, False)
            db.setParam("@ASST_ITM088", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM088", pAsst1Rec.ASST_ITM088, False)
            db.setParam("@ASST_ITM089", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM089", pAsst1Rec.ASST_ITM089, False)
            db.setParam("@ASST_ITM090", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM090", pAsst1Rec.ASST_ITM090, False)
            db.setParam("@ASST_ITM091", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM091", pAsst1Rec.ASST_ITM091, False)
            db.setParam("@ASST_ITM092", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM092", pAsst1Rec.ASST_ITM092, False)
            db.setParam("@ASST_ITM093", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM093", pAsst1Rec.ASST_ITM093, False)
            db.setParam("@ASST_ITM094", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM094", pAsst1Rec.ASST_ITM094, False)
            db.setParam("@ASST_ITM095", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM095", pAsst1Rec.ASST_ITM095, False)
            db.setParam("@ASST_ITM096", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM096", pAsst1Rec.ASST_ITM096, False)
            db.setParam("@ASST_ITM097", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM097", pAsst1Rec.ASST_ITM097, False)
            db.setParam("@ASST_ITM098", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM098", pAsst1Rec.ASST_ITM098, False)
            db.setParam("@ASST_ITM099", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM099", pAsst1Rec.ASST_ITM099, False)
            ' Item names always use three zero-padded digits, so item 100 is ASST_ITM100 and item
            ' 1 is ASST_ITM001. A new name such as ASST_ITM133 has to keep that width in the
            ' column list, the VALUES list, the setParam and setVal strings and the record member
            ' alike.
            db.setParam("@ASST_ITM100", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM100", pAsst1Rec.ASST_ITM100, False)
            db.setParam("@ASST_ITM101", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM101", pAsst1Rec.ASST_ITM101, False)
            db.setParam("@ASST_ITM102", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM102", pAsst1Rec.ASST_ITM102, False)
            db.setParam("@ASST_ITM103", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM103", pAsst1Rec.ASST_ITM103, False)
            db.setParam("@ASST_ITM104", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM104", pAsst1Rec.ASST_ITM104, False)
            db.setParam("@ASST_ITM105", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM105", pAsst1Rec.ASST_ITM105, False)
            db.setParam("@ASST_ITM106", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM106", pAsst1Rec.ASST_ITM106, False)
            db.setParam("@ASST_ITM107", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM107", pAsst1Rec.ASST_ITM107, False)
            db.setParam("@ASST_ITM108", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM108", pAsst1Rec.ASST_ITM108, False)
            db.setParam("@ASST_ITM109", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM109", pAsst1Rec.ASST_ITM109, False)
            db.setParam("@ASST_ITM110", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM110", pAsst1Rec.ASST_ITM110, False)
            db.setParam("@ASST_ITM111", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM111", pAsst1Rec.ASST_ITM111, False)
            db.setParam("@ASST_ITM112", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM112", pAsst1Rec.ASST_ITM112, False)
            db.setParam("@ASST_ITM113", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM113", pAsst1Rec.ASST_ITM113, False)
            db.setParam("@ASST_ITM114", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM114", pAsst1Rec.ASST_ITM114, False)
            db.setParam("@ASST_ITM115", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM115", pAsst1Rec.ASST_ITM115, False)
            db.setParam("@ASST_ITM116", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM116", pAsst1Rec.ASST_ITM116, False)
            db.setParam("@ASST_ITM117", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM117", pAsst1Rec.ASST_ITM117, False)
            db.setParam("@ASST_ITM118", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM118", pAsst1Rec.ASST_ITM118, False)
            db.setParam("@ASST_ITM119", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM119", pAsst1Rec.ASST_ITM119, False)
            db.setParam("@ASST_ITM120", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM120", pAsst1Rec.ASST_ITM120, False)
            db.setParam("@ASST_ITM121", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM121", pAsst1Rec.ASST_ITM121, False)
            db.setParam("@ASST_ITM122", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM122", pAsst1Rec.ASST_ITM122, False)
            db.setParam("@ASST_ITM123", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM123", pAsst1Rec.ASST_ITM123, False)
            db.setParam("@ASST_ITM124", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM124", pAsst1Rec.ASST_ITM124, False)
            db.setParam("@ASST_ITM125", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM125", pAsst1Rec.ASST_ITM125, False)
            db.setParam("@ASST_ITM126", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM126", pAsst1Rec.ASST_ITM126, False)
            db.setParam("@ASST_ITM127", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM127", pAsst1Rec.ASST_ITM127, False)
            db.setParam("@ASST_ITM128", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM128", pAsst1Rec.ASST_ITM128, False)
            db.setParam("@ASST_ITM129", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM129", pAsst1Rec.ASST_ITM129, False)
            db.setParam("@ASST_ITM130", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM130", pAsst1Rec.ASST_ITM130, False)
            db.setParam("@ASST_ITM131", clsDB.Enum_dbType.dbInt)
            db.setVal("@ASST_ITM131", pAsst1Rec.ASST_ITM131, False)
            db.setParam("@ASST_ITM132", clsDB.Enum_dbType.dbInt)
            ' After this pair, 135 parameters have been declared and set: 3 keys plus 132 items.
            ' The two last-update parameters that follow bring the count to 137, matching the
            ' column list.
            db.setVal("@ASST_ITM132", pAsst1Rec.ASST_ITM132, False)
            ' Declared NVarChar, the same type used for @PATIENT_NO. Its value comes from one of
            ' two sources below, chosen on each call.
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The record's own user code is written only when bLastUpdate is False and
            ' LASTUPDUSER_CD is neither Nothing nor empty. In every other case the current login
            ' ID is written, so with bLastUpdate True any value the caller placed in
            ' LASTUPDUSER_CD is ignored.
            If False = bLastUpdate AndAlso False = String.IsNullOrEmpty(pAsst1Rec.LASTUPDUSER_CD) Then
                ' For example, with bLastUpdate False, a LASTUPDUSER_CD of "U01" writes "U01", and
                ' Nothing or an empty string writes the login ID. With bLastUpdate True, the login
                ' ID is written whatever the record holds. A value of only spaces counts as set,
                ' because IsNullOrEmpty is used here, not IsNullOrWhiteSpace as in chkParam.
                db.setVal("@LASTUPDUSER_CD", pAsst1Rec.LASTUPDUSER_CD)
            Else
                ' The user code and the date fall back independently of each other. A caller
                ' passing bLastUpdate False with a date set but LASTUPDUSER_CD empty gets the
                ' login ID together with its own date.
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
            End If
            ' Declared dbDateTime. The record's LASTUPD_DT is compared below against
            ' DateTime.MinValue, which is the default of a DateTime that was never assigned. A
            ' record built without setting the date is therefore treated as having none.
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' DateTime.MinValue counts as "not set" for the timestamp. With bLastUpdate False and
            ' LASTUPD_DT at MinValue, Now() is written. With bLastUpdate False and any other date,
            ' that date is kept as given. With bLastUpdate True, Now() is always written.
            If False = bLastUpdate AndAlso False = pAsst1Rec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                ' With bLastUpdate False, a LASTUPD_DT holding any real date and time is written
                ' exactly as held. Equals compares the full value, so a value even one tick after
                ' MinValue counts as set and is written instead of Now().
                db.setVal("@LASTUPD_DT", pAsst1Rec.LASTUPD_DT)
            Else
                ' Now() is the local time of the machine running this code, not the database
                ' server's clock.
                db.setVal("@LASTUPD_DT", Now())
            End If

            '-- SQL実行
            Return db.execNonQuery(False)

        Catch ex As Exception
            ' Any exception, including one from the login-ID lookup or from execNonQuery, reaches
            ' the caller as raised. A return of 0 therefore never stands for a failure: 0 comes
            ' only from the two skip checks or from execNonQuery itself.
            Throw
        End Try

    End Function
End Class
