' Reads, inserts and deletes patient base records in QUAVOTEC_BASICINFO through clsDB, and the
' reads and deletes are all keyed on the patient number. Methods that take no clsDB open their own
' connection from clsSysMst.ctlConfigData in a Using block and release it before returning.
' Methods that take a clsDB run on the caller's object and leave its lifetime, and any grouping of
' several statements, to the caller. Reads either map rows onto typed record classes through
' execQuery and an ArrayList, or fill a DataTable through the Da-suffixed clsDB calls, and the
' Plus variants add display names from lookup tables by LEFT JOIN. Every statement follows the
' same order on clsDB: set the SQL text, declare each parameter, set its value, then execute.
Option Strict On

''' <summary>
''' 基本情報アクセスクラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsQUAVOTEC_BASICINFO
    Implements IDisposable

    ''★ Dispose (パターン) ********************************************************************************************

    Protected disposed As Boolean = False

    ' IDisposable
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Once disposed is True the body is skipped, so calling Dispose a second time makes no
        ' further change.
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        ' The flag is set on every call, repeats included; disposed is the only field this class
        ' declares, so setting it is the only state change Dispose makes.
        Me.disposed = True
    End Sub

    ' Public Implementation of Dispose pattern callable by consumers.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passes True to mark a call made from user code, the path on which managed members would
        ' be released in this pattern.
        Dispose(True)
        ' Tells the runtime that no finalizer needs to run for this instance once Dispose has been
        ' called.
        GC.SuppressFinalize(Me)
    End Sub

    '******************************************************************************************************************

    Public Function isExist(ByVal strPATIENT_NO As String, ByRef strPatient_NM As String) As Boolean

        ' Starting from False means every exit path, including the empty-number branch just below,
        ' reports not found unless a row is actually read.
        isExist = False

        ' A Nothing or empty patient number never reaches the database. The out name is set to
        ' Nothing here, whereas a well-formed number that matches no row sets it to String.Empty
        ' further down, so a caller can tell an empty input apart from a missing patient by the
        ' name it gets back.
        If String.IsNullOrEmpty(strPATIENT_NO) Then
            strPatient_NM = Nothing
            isExist = False
            Exit Function
        End If

        ' The connection is built from the shared configuration and disposed at End Using, which
        ' runs after the Finally block below has cleared the list.
        Using db As New clsDB(clsSysMst.ctlConfigData, False)

            Dim rec As datQUAVOTEC_BASICINFO = Nothing
            Dim recset As ArrayList = Nothing
            Try
                ' execQuery fills this list; the code below reads its first element as a
                ' datQUAVOTEC_BASICINFO.
                recset = New ArrayList

                ' Only PATIENT_NO and PATIENT_NM are selected, because the method needs just the
                ' existence test and the name; rec is read only for PATIENT_NM.
                db.setSQL( _
                    "SELECT PATIENT_NO, PATIENT_NM " & _
                    "FROM QUAVOTEC_BASICINFO  " & _
                    "WHERE PATIENT_NO = @PATIENT_NO", False)

                ' The number is bound as an NVarChar parameter rather than joined into the SQL
                ' string, so its characters are sent as a value and the statement text stays
                ' fixed.
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@PATIENT_NO", strPATIENT_NO)

                ' The returned count decides the result. If several rows share one patient number,
                ' the list holds all of them but only element 0 is used.
                Dim lngCnt As Integer = db.execQuery(GetType(datQUAVOTEC_BASICINFO), recset, True)

                If lngCnt > 0 Then
                    rec = DirectCast(recset(0), datQUAVOTEC_BASICINFO)
                    ' The name comes from the first mapped row; a NULL name in the table reaches
                    ' the caller as whatever the mapping puts in PATIENT_NM.
                    strPatient_NM = rec.PATIENT_NM
                    isExist = True
                Else
                    ' Found-but-empty and not-found are distinct here: a missing row gives
                    ' String.Empty, while a matched row with an empty name also gives an empty
                    ' string, so only the Boolean result separates them.
                    strPatient_NM = String.Empty
                End If
            Catch ex As Exception
                ' Throw with no argument rethrows the same exception with its stack trace. If the
                ' failure comes before strPatient_NM is assigned, the caller's variable keeps the
                ' value it had on entry.
                Throw
            Finally
                rec = Nothing
                ' The check covers a failure before the list is assigned; on success and on
                ' failure alike the list is emptied and dropped before the connection is disposed.
                If recset IsNot Nothing Then
                    recset.Clear()
                End If
                recset = Nothing
            End Try

        End Using

    End Function

    ''' <summary>
    ''' Runs the same query as the two-argument form but answers only whether a row exists. There is
    ''' no input check here, so Nothing or an empty string is passed to the query as given and the
    ''' answer is whatever the table holds for that value.
    ''' </summary>
    Public Function isExist(ByVal strPATIENT_NO As String) As Boolean

        isExist = False

        Using db As New clsDB(clsSysMst.ctlConfigData, False)

            Dim rec As datQUAVOTEC_BASICINFO = Nothing
            Dim recset As ArrayList = Nothing
            Try
                recset = New ArrayList

                db.setSQL( _
                    "SELECT PATIENT_NO, PATIENT_NM " & _
                    "FROM QUAVOTEC_BASICINFO  " & _
                    "WHERE PATIENT_NO = @PATIENT_NO", False)

                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@PATIENT_NO", strPATIENT_NO)

                ' The count alone decides the answer; the mapped rows are never read, only cleared
                ' in the Finally block.
                Dim lngCnt As Integer = db.execQuery(GetType(datQUAVOTEC_BASICINFO), recset, True)

                ' Any count above zero gives True, so duplicate rows for one number still report a
                ' single True.
                If lngCnt > 0 Then
                    isExist = True
                End If
            Catch ex As Exception
                ' Database errors reach the caller unchanged; False is never returned in place of
                ' an error.
                Throw
            Finally
                rec = Nothing
                If recset IsNot Nothing Then
                    recset.Clear()
                End If
                recset = Nothing
            End Try

        End Using

    End Function


    ''' <summary>
    ''' 指定された患者番号の登録データをDataTableで返します
    ''' </summary>
    ''' <param name="strPATIENT_NO">患者番号</param>
    ''' <returns></returns>
    Public Function getPatientOneRecDa(ByVal strPATIENT_NO As String) As DataTable

        ' The function name is the return variable. It is replaced with an empty DataTable before
        ' the connection exists, so execQueryDa always has a target to fill.
        getPatientOneRecDa = Nothing
        Try
            getPatientOneRecDa = New DataTable

            ' This overload owns its connection and disposes it at End Using, before the function
            ' returns the table.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Try
                    ' Uses the Da family of clsDB calls, which work on a DataTable. The 42 columns
                    ' are the same list that getPatientOneRec maps onto
                    ' datQUAVOTEC_BASICINFO_OneRec, so a column added to one should be added to
                    ' the other.
                    db.setSQLDa( _
                        "SELECT " & _
                        "PATIENT_NO , " & _
                        "PATIENT_NM , " & _
                        "PATIENT_KNM , " & _
                        "PREVIOUS1_NM , " & _
                        "PREVIOUS1_KNM , " & _
                        "PREVIOUS2_NM , " & _
                        "PREVIOUS2_KNM , " & _
                        "GENDER_CD , " & _
                        "BIRTH_DT , " & _
                        "BLOODTYPE_CD , " & _
                        "RH_CD , " & _
                        "BLOOD_TRAN_CHK , " & _
                        "RELATION_PATIENT_NO , " & _
                        "SMOKING_CHK , " & _
                        "SMOKING_START_AGE , " & _
                        "SMOKING_END_AGE , " & _
                        "SMOKING_COUNT , " & _
                        "SMOKING_AGE , " & _
                        "DRINKING_CHK , " & _
                        "PREGNANCY_CHK , " & _
                        "PREGNANCY_COUNT , " & _
                        "CB_CHK , " & _
                        "CB_COUNT , " & _
                        "MENARCHE_AGE , " & _
                        "MENOPAUSE_AGE , " & _
                        "REMARKS , " & _
                        "FIRSTHSPVST_DT , " & _
                        "LASTHSPVST_DT , " & _
                        "LASTDEPT_CD , " & _
                        "LASTLEFTHSP_DT , " & _
                        "NATIONALITY_CD , " & _
                        "DOMICILE_ADDRESS_CD , " & _
                        "DOMICILE_ADDRESS , " & _
                        "CONTACT_PATIENT_NM , " & _
                        "CONTACT_RELATION , " & _
                        "CONTACT_ZIP_CD , " & _
                        "CONTACT_TELNUMBER , " & _
                        "CONTACT_ADDRESS , " & _
                        "NEW_REG_DT , " & _
                        "DATA_CAPTURE_DT , " & _
                        "LASTUPDUSER_CD , " & _
                        "LASTUPD_DT " & _
                        "FROM QUAVOTEC_BASICINFO " & _
                        "WHERE PATIENT_NO = @PATIENT_NO", False)

                    ' The parameter is declared and valued through setParamDa and setValDa, the
                    ' calls that pair with setSQLDa; the plain setParam and setVal are not used
                    ' with this statement.
                    db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@PATIENT_NO", strPATIENT_NO)

                    ' The query result goes into the function's own return value. The count is not
                    ' examined, so a patient number with no row is told apart from one with a row
                    ' only by the table's contents.
                    db.execQueryDa(getPatientOneRecDa)

                Catch ex As Exception

                    ' The inner handler rethrows unchanged, so the exception still passes through
                    ' End Using, which disposes the connection before it leaves the block.
                    Throw
                Finally

                End Try

            End Using

        Catch ex As Exception

            ' The outer handler also rethrows unchanged, so errors from creating the connection
            ' and from the query reach the caller in the same form.
            Throw
        End Try

    End Function


    ''' <summary>
    ''' 指定された患者番号の登録データをDataTableで返します
    ''' </summary>
    ''' <param name="strPATIENT_NO">患者番号</param>
    ''' <returns></returns>
    Public Function getPatientPlusOneRecDa(ByVal strPATIENT_NO As String) As DataTable

        getPatientPlusOneRecDa = Nothing

        Try
            ' The target table is created first here as well, so the joined columns are filled
            ' into it by execQueryDa.
            getPatientPlusOneRecDa = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Try
                    ' Each base column is followed by a display name from a lookup table. Every
                    ' join is a LEFT JOIN, so the patient row comes back even when a code is blank
                    ' or absent from its lookup, and the name column is then NULL: a GENDER_CD
                    ' with no XTM_GENDER row still returns the patient with GENDER_NM NULL.
                    ' XTM_CHK is joined four times as E, G, H and I, and the AS names keep the
                    ' four CHK_NM columns apart.
                    db.setSQLDa( _
                        "SELECT " & _
                        "A.PATIENT_NO , " & _
                        "A.PATIENT_NM , " & _
                        "A.PATIENT_KNM , " & _
                        "A.PREVIOUS1_NM , " & _
                        "A.PREVIOUS1_KNM , " & _
                        "A.PREVIOUS2_NM , " & _
                        "A.PREVIOUS2_KNM , " & _
                        "A.GENDER_CD , " & _
                        "A.BIRTH_DT , " & _
                        "A.BLOODTYPE_CD , " & _
                        "A.RH_CD , " & _
                        "A.BLOOD_TRAN_CHK , " & _
                        "A.RELATION_PATIENT_NO , " & _
                        "A.SMOKING_CHK , " & _
                        "A.SMOKING_START_AGE , " & _
                        "A.SMOKING_END_AGE , " & _
                        "A.SMOKING_COUNT , " & _
                        "A.SMOKING_AGE , " & _
                        "A.DRINKING_CHK , " & _
                        "A.PREGNANCY_CHK , " & _
                        "A.PREGNANCY_COUNT , " & _
                        "A.CB_CHK , " & _
                        "A.CB_COUNT , " & _
                        "A.MENARCHE_AGE , " & _
                        "A.MENOPAUSE_AGE , " & _
                        "A.REMARKS , " & _
                        "A.FIRSTHSPVST_DT , " & _
                        "A.LASTHSPVST_DT , " & _
                        "A.LASTDEPT_CD , " & _
                        "A.LASTLEFTHSP_DT , " & _
                        "A.NATIONALITY_CD , " & _
                        "A.DOMICILE_ADDRESS_CD , " & _
                        "A.DOMICILE_ADDRESS , " & _
                        "A.CONTACT_PATIENT_NM , " & _
                        "A.CONTACT_RELATION , " & _
                        "A.CONTACT_ZIP_CD , " & _
                        "A.CONTACT_TELNUMBER , " & _
                        "A.CONTACT_ADDRESS , " & _
                        "A.NEW_REG_DT , " & _
                        "A.DATA_CAPTURE_DT , " & _
                        "A.LASTUPDUSER_CD , " & _
                        "A.LASTUPD_DT , " & _
                        "B.GENDER_NM , " & _
                        "C.BLOODTYPE_NM , " & _
                        "D.RH_NM , " & _
                        "E.CHK_NM AS BLOOD_TRAN_CHK_NM , " & _
                        "F.SMOKING_CHK_NM , " & _
                        "G.CHK_NM AS DRINKING_CHK_NM , " & _
                        "H.CHK_NM AS PREGNANCY_CHK_NM , " & _
                        "I.CHK_NM AS CB_CHK_NM , " & _
                        "J.DEPT_NM AS LASTDEPT_NM , " & _
                        "K.NATIONALITY_NM , " & _
                        "L.PREFECTURE_NM AS DOMICILE_PREFECTURE_NM , " & _
                        "M.RELATION_NM AS CONTACT_RELATION_NM " & _
                        "FROM QUAVOTEC_BASICINFO A " & _
                        "LEFT JOIN XTM_GENDER B " & _
                        "ON A.GENDER_CD = B.GENDER_CD " & _
                        "LEFT JOIN MTM_BLOODTYPE C " & _
                        "ON A.BLOODTYPE_CD = C.BLOODTYPE_CD " & _
                        "LEFT JOIN MTM_RH D " & _
                        "ON A.RH_CD = D.RH_CD " & _
                        "LEFT JOIN XTM_CHK E " & _
                        "ON A.BLOOD_TRAN_CHK = E.CHK_CD " & _
                        "LEFT JOIN MTM_SMOKING_CHK F " & _
                        "ON A.SMOKING_CHK = F.SMOKING_CHK_CD " & _
                        "LEFT JOIN XTM_CHK G " & _
                        "ON A.DRINKING_CHK = G.CHK_CD " & _
                        "LEFT JOIN XTM_CHK H " & _
                        "ON A.PREGNANCY_CHK = H.CHK_CD " & _
                        "LEFT JOIN XTM_CHK I " & _
                        "ON A.CB_CHK = I.CHK_CD " & _
                        "LEFT JOIN MTM_DEPT J " & _
                        "ON A.LASTDEPT_CD = J.DEPT_CD " & _
                        "LEFT JOIN MTM_NATIONALITY K " & _
                        "ON A.NATIONALITY_CD = K.NATIONALITY_CD " & _
                        "LEFT JOIN MTM_PREFECTURE L " & _
                        "ON A.DOMICILE_ADDRESS_CD = L.PREFECTURE_CD " & _
                        "LEFT JOIN MTM_RELATION M " & _
                        "ON A.CONTACT_RELATION = M.RELATION_CD " & _
                        "WHERE A.PATIENT_NO = @PATIENT_NO", False)

                    ' The filter is on A.PATIENT_NO. Because each lookup is matched only on its
                    ' code, a lookup table holding the same code twice would return the patient
                    ' row once per match.
                    db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    db.setValDa("@PATIENT_NO", strPATIENT_NO)

                    ' The filled table holds the 42 base columns plus the twelve display columns,
                    ' 54 in all, under the names and aliases given in the select list.
                    db.execQueryDa(getPatientPlusOneRecDa)

                Catch ex As Exception
                    ' Rethrows unchanged; End Using still disposes the connection on the way out.
                    Throw
                Finally

                End Try

            End Using

        Catch ex As Exception
            ' The outer rethrow passes connection and query errors to the caller alike.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 指定された患者番号の登録データをDataTableで返します
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="strPATIENT_NO">患者番号</param>
    ''' <returns></returns>
    Public Function getPatientOneRecDa(ByVal db As clsDB, ByVal strPATIENT_NO As String) As DataTable

        ' Same statement as the connection-owning getPatientOneRecDa, but it runs on the caller's
        ' db and does not dispose it, so opening, closing and any wider unit of work stay with the
        ' caller.
        getPatientOneRecDa = Nothing

        Try
            getPatientOneRecDa = New DataTable

            ' db is not checked; a Nothing db fails with NullReferenceException at the first call
            ' inside With, and the handler below rethrows it.
            With db
                .setSQLDa( _
                    "SELECT " & _
                    "PATIENT_NO , " & _
                    "PATIENT_NM , " & _
                    "PATIENT_KNM , " & _
                    "PREVIOUS1_NM , " & _
                    "PREVIOUS1_KNM , " & _
                    "PREVIOUS2_NM , " & _
                    "PREVIOUS2_KNM , " & _
                    "GENDER_CD , " & _
                    "BIRTH_DT , " & _
                    "BLOODTYPE_CD , " & _
                    "RH_CD , " & _
                    "BLOOD_TRAN_CHK , " & _
                    "RELATION_PATIENT_NO , " & _
                    "SMOKING_CHK , " & _
                    "SMOKING_START_AGE , " & _
                    "SMOKING_END_AGE , " & _
                    "SMOKING_COUNT , " & _
                    "SMOKING_AGE , " & _
                    "DRINKING_CHK , " & _
                    "PREGNANCY_CHK , " & _
                    "PREGNANCY_COUNT , " & _
                    "CB_CHK , " & _
                    "CB_COUNT , " & _
                    "MENARCHE_AGE , " & _
                    "MENOPAUSE_AGE , " & _
                    "REMARKS , " & _
                    "FIRSTHSPVST_DT , " & _
                    "LASTHSPVST_DT , " & _
                    "LASTDEPT_CD , " & _
                    "LASTLEFTHSP_DT , " & _
                    "NATIONALITY_CD , " & _
                    "DOMICILE_ADDRESS_CD , " & _
                    "DOMICILE_ADDRESS , " & _
                    "CONTACT_PATIENT_NM , " & _
                    "CONTACT_RELATION , " & _
                    "CONTACT_ZIP_CD , " & _
                    "CONTACT_TELNUMBER , " & _
                    "CONTACT_ADDRESS , " & _
                    "NEW_REG_DT , " & _
                    "DATA_CAPTURE_DT , " & _
                    "LASTUPDUSER_CD , " & _
                    "LASTUPD_DT " & _
                    "FROM QUAVOTEC_BASICINFO " & _
                    "WHERE PATIENT_NO = @PATIENT_NO", False)

                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@PATIENT_NO", strPATIENT_NO)

                ' Whatever state the caller has left on db applies to this query as well, since no
                ' new clsDB is created.
                .execQueryDa(getPatientOneRecDa)

            End With

        Catch ex As Exception

            ' Errors are rethrown unchanged and db is left to the caller in whatever state the
            ' failure left it.
            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' 指定された患者番号の登録データ(相手方付き)をDataTableで返します
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="strPATIENT_NO">患者番号</param>
    ''' <returns></returns>
    Public Function getPatientPlusOneRecDa(ByVal db As clsDB, ByVal strPATIENT_NO As String) As DataTable

        ' The joined read on the caller's db; the SQL text must be kept in step with the
        ' connection-owning overload and with getPatientPlusOneRec, which build the same
        ' statement.
        getPatientPlusOneRecDa = Nothing

        Try
            getPatientPlusOneRecDa = New DataTable

            ' As with the plain overload, a Nothing db fails at the first member call and the
            ' exception is rethrown.
            With db
                .setSQLDa( _
                    "SELECT " & _
                    "A.PATIENT_NO , " & _
                    "A.PATIENT_NM , " & _
                    "A.PATIENT_KNM , " & _
                    "A.PREVIOUS1_NM , " & _
                    "A.PREVIOUS1_KNM , " & _
                    "A.PREVIOUS2_NM , " & _
                    "A.PREVIOUS2_KNM , " & _
                    "A.GENDER_CD , " & _
                    "A.BIRTH_DT , " & _
                    "A.BLOODTYPE_CD , " & _
                    "A.RH_CD , " & _
                    "A.BLOOD_TRAN_CHK , " & _
                    "A.RELATION_PATIENT_NO , " & _
                    "A.SMOKING_CHK , " & _
                    "A.SMOKING_START_AGE , " & _
                    "A.SMOKING_END_AGE , " & _
                    "A.SMOKING_COUNT , " & _
                    "A.SMOKING_AGE , " & _
                    "A.DRINKING_CHK , " & _
                    "A.PREGNANCY_CHK , " & _
                    "A.PREGNANCY_COUNT , " & _
                    "A.CB_CHK , " & _
                    "A.CB_COUNT , " & _
                    "A.MENARCHE_AGE , " & _
                    "A.MENOPAUSE_AGE , " & _
                    "A.REMARKS , " & _
                    "A.FIRSTHSPVST_DT , " & _
                    "A.LASTHSPVST_DT , " & _
                    "A.LASTDEPT_CD , " & _
                    "A.LASTLEFTHSP_DT , " & _
                    "A.NATIONALITY_CD , " & _
                    "A.DOMICILE_ADDRESS_CD , " & _
                    "A.DOMICILE_ADDRESS , " & _
                    "A.CONTACT_PATIENT_NM , " & _
                    "A.CONTACT_RELATION , " & _
                    "A.CONTACT_ZIP_CD , " & _
                    "A.CONTACT_TELNUMBER , " & _
                    "A.CONTACT_ADDRESS , " & _
                    "A.NEW_REG_DT , " & _
                    "A.DATA_CAPTURE_DT , " & _
                    "A.LASTUPDUSER_CD , " & _
                    "A.LASTUPD_DT , " & _
                    "B.GENDER_NM , " & _
                    "C.BLOODTYPE_NM , " & _
                    "D.RH_NM , " & _
                    "E.CHK_NM AS BLOOD_TRAN_CHK_NM , " & _
                    "F.SMOKING_CHK_NM , " & _
                    "G.CHK_NM AS DRINKING_CHK_NM , " & _
                    "H.CHK_NM AS PREGNANCY_CHK_NM , " & _
                    "I.CHK_NM AS CB_CHK_NM , " & _
                    "J.DEPT_NM AS LASTDEPT_NM , " & _
                    "K.NATIONALITY_NM , " & _
                    "L.PREFECTURE_NM AS DOMICILE_PREFECTURE_NM , " & _
                    "M.RELATION_NM AS CONTACT_RELATION_NM " & _
                    "FROM QUAVOTEC_BASICINFO A " & _
                    "LEFT JOIN XTM_GENDER B " & _
                    "ON A.GENDER_CD = B.GENDER_CD " & _
                    "LEFT JOIN MTM_BLOODTYPE C " & _
                    "ON A.BLOODTYPE_CD = C.BLOODTYPE_CD " & _
                    "LEFT JOIN MTM_RH D " & _
                    "ON A.RH_CD = D.RH_CD " & _
                    "LEFT JOIN XTM_CHK E " & _
                    "ON A.BLOOD_TRAN_CHK = E.CHK_CD " & _
                    "LEFT JOIN MTM_SMOKING_CHK F " & _
                    "ON A.SMOKING_CHK = F.SMOKING_CHK_CD " & _
                    "LEFT JOIN XTM_CHK G " & _
                    "ON A.DRINKING_CHK = G.CHK_CD " & _
                    "LEFT JOIN XTM_CHK H " & _
                    "ON A.PREGNANCY_CHK = H.CHK_CD " & _
                    "LEFT JOIN XTM_CHK I " & _
                    "ON A.CB_CHK = I.CHK_CD " & _
                    "LEFT JOIN MTM_DEPT J " & _
                    "ON A.LASTDEPT_CD = J.DEPT_CD " & _
                    "LEFT JOIN MTM_NATIONALITY K " & _
                    "ON A.NATIONALITY_CD = K.NATIONALITY_CD " & _
                    "LEFT JOIN MTM_PREFECTURE L " & _
                    "ON A.DOMICILE_ADDRESS_CD = L.PREFECTURE_CD " & _
                    "LEFT JOIN MTM_RELATION M " & _
                    "ON A.CONTACT_RELATION = M.RELATION_CD " & _
                    "WHERE A.PATIENT_NO = @PATIENT_NO", False)

                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@PATIENT_NO", strPATIENT_NO)

                ' The result table gets the same 54 columns as the connection-owning Plus
                ' overload, because the statement text is the same.
                .execQueryDa(getPatientPlusOneRecDa)

            End With

        Catch ex As Exception
            ' Rethrows without disposing db, which remains the caller's to close.
            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' 指定された患者番号のデータを返します
    ''' </summary>
    ''' <param name="pNo">患者番号</param>
    ''' <returns>存在した。場合：データ / 存在しない。場合：Nothing</returns>
    ''' <remarks></remarks>
    Public Function getPatientOneRec(ByVal pNo As String) As datQUAVOTEC_BASICINFO_OneRec

        ' Returns the first mapped record or Nothing. Nothing covers both a Nothing pNo and a
        ' number that matches no row, and the caller cannot tell which from the result.
        getPatientOneRec = Nothing

        Dim recset As ArrayList = Nothing
        ' Long holds the Integer count from execQuery without loss; it is compared with zero only.
        Dim lngCnt As Long = 0

        Try
            ' Only Nothing is screened, so an empty string still goes to the database. Return
            ' inside Try still runs Finally, where recset is still Nothing, which is why the
            ' Finally block tests it before calling Clear.
            If pNo Is Nothing Then Return Nothing

            recset = New ArrayList

            ' The connection is released at End Using, before the count is examined, while the
            ' mapped objects stay in recset.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                db.setSQL( _
                    "SELECT " & _
                    "PATIENT_NO , " & _
                    "PATIENT_NM , " & _
                    "PATIENT_KNM , " & _
                    "PREVIOUS1_NM , " & _
                    "PREVIOUS1_KNM , " & _
                    "PREVIOUS2_NM , " & _
                    "PREVIOUS2_KNM , " & _
                    "GENDER_CD , " & _
                    "BIRTH_DT , " & _
                    "BLOODTYPE_CD , " & _
                    "RH_CD , " & _
                    "BLOOD_TRAN_CHK , " & _
                    "RELATION_PATIENT_NO , " & _
                    "SMOKING_CHK , " & _
                    "SMOKING_START_AGE , " & _
                    "SMOKING_END_AGE , " & _
                    "SMOKING_COUNT , " & _
                    "SMOKING_AGE , " & _
                    "DRINKING_CHK , " & _
                    "PREGNANCY_CHK , " & _
                    "PREGNANCY_COUNT , " & _
                    "CB_CHK , " & _
                    "CB_COUNT , " & _
                    "MENARCHE_AGE , " & _
                    "MENOPAUSE_AGE , " & _
                    "REMARKS , " & _
                    "FIRSTHSPVST_DT , " & _
                    "LASTHSPVST_DT , " & _
                    "LASTDEPT_CD , " & _
                    "LASTLEFTHSP_DT , " & _
                    "NATIONALITY_CD , " & _
                    "DOMICILE_ADDRESS_CD , " & _
                    "DOMICILE_ADDRESS , " & _
                    "CONTACT_PATIENT_NM , " & _
                    "CONTACT_RELATION , " & _
                    "CONTACT_ZIP_CD , " & _
                    "CONTACT_TELNUMBER , " & _
                    "CONTACT_ADDRESS , " & _
                    "NEW_REG_DT , " & _
                    "DATA_CAPTURE_DT , " & _
                    "LASTUPDUSER_CD , " & _
                    "LASTUPD_DT " & _
                    "FROM QUAVOTEC_BASICINFO " & _
                    "WHERE PATIENT_NO = @PATIENT_NO", False)

                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' pNo is bound as an NVarChar value through the plain setParam and setVal calls
                ' that pair with setSQL.
                db.setVal("@PATIENT_NO", pNo)

                ' The type passed here decides what the list holds, and the DirectCast below names
                ' the same type; if the two ever differ the cast throws InvalidCastException.
                lngCnt = db.execQuery(GetType(datQUAVOTEC_BASICINFO_OneRec), recset, True)

            End Using

            If lngCnt > 0 Then
                ' With several rows for one number, only the first in the list is returned.
                ' Clearing recset in Finally removes the list's reference only, so the record
                ' already assigned to the return value is still returned.
                getPatientOneRec = DirectCast(recset(0), datQUAVOTEC_BASICINFO_OneRec)
            Else
                getPatientOneRec = Nothing
            End If

        Catch ex As Exception

            ' Rethrows unchanged; the Finally block still clears the list.
            Throw
        Finally
            If recset IsNot Nothing Then
                recset.Clear()
            End If
            recset = Nothing
            ' Resetting the locals has no effect on the returned record.
            lngCnt = 0
        End Try

    End Function

    ''' <summary>
    ''' 指定された患者番号のデータを返します
    ''' </summary>
    ''' <param name="pNo">患者番号</param>
    ''' <returns>存在した。場合：データ / 存在しない。場合：Nothing</returns>
    ''' <remarks></remarks>
    Public Function getPatientPlusOneRec(ByVal pNo As String) As datQUAVOTEC_BASICINFO_PLUS_OneRec

        ' Joined counterpart of getPatientOneRec, returning Nothing on a Nothing pNo or on no
        ' match in the same way.
        getPatientPlusOneRec = Nothing

        Dim recset As ArrayList = Nothing
        Dim lngCnt As Long = 0

        Try
            ' Only Nothing is turned away before the query; an empty string is sent to the
            ' database.
            If pNo Is Nothing Then Return Nothing

            recset = New ArrayList

            ' The connection is owned here and released at End Using, before the result is read
            ' from recset.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The join text matches the two getPatientPlusOneRecDa methods. The result is
                ' mapped onto datQUAVOTEC_BASICINFO_PLUS_OneRec, so the column aliases here must match
                ' that type's members.
                db.setSQL( _
                    "SELECT " & _
                    "A.PATIENT_NO , " & _
                    "A.PATIENT_NM , " & _
                    "A.PATIENT_KNM , " & _
                    "A.PREVIOUS1_NM , " & _
                    "A.PREVIOUS1_KNM , " & _
                    "A.PREVIOUS2_NM , " & _
                    "A.PREVIOUS2_KNM , " & _
                    "A.GENDER_CD , " & _
                    "A.BIRTH_DT , " & _
                    "A.BLOODTYPE_CD , " & _
                    "A.RH_CD , " & _
                    "A.BLOOD_TRAN_CHK , " & _
                    "A.RELATION_PATIENT_NO , " & _
                    "A.SMOKING_CHK , " & _
                    "A.SMOKING_START_AGE , " & _
                    "A.SMOKING_END_AGE , " & _
                    "A.SMOKING_COUNT , " & _
                    "A.SMOKING_AGE , " & _
                    "A.DRINKING_CHK , " & _
                    "A.PREGNANCY_CHK , " & _
                    "A.PREGNANCY_COUNT , " & _
                    "A.CB_CHK , " & _
                    "A.CB_COUNT , " & _
                    "A.MENARCHE_AGE , " & _
                    "A.MENOPAUSE_AGE , " & _
                    "A.REMARKS , " & _
                    "A.FIRSTHSPVST_DT , " & _
                    "A.LASTHSPVST_DT , " & _
                    "A.LASTDEPT_CD , " & _
                    "A.LASTLEFTHSP_DT , " & _
                    "A.NATIONALITY_CD , " & _
                    "A.DOMICILE_ADDRESS_CD , " & _
                    "A.DOMICILE_ADDRESS , " & _
                    "A.CONTACT_PATIENT_NM , " & _
                    "A.CONTACT_RELATION , " & _
                    "A.CONTACT_ZIP_CD , " & _
                    "A.CONTACT_TELNUMBER , " & _
                    "A.CONTACT_ADDRESS , " & _
                    "A.NEW_REG_DT , " & _
                    "A.DATA_CAPTURE_DT , " & _
                    "A.LASTUPDUSER_CD , " & _
                    "A.LASTUPD_DT , " & _
                    "B.GENDER_NM , " & _
                    "C.BLOODTYPE_NM , " & _
                    "D.RH_NM , " & _
                    "E.CHK_NM AS BLOOD_TRAN_CHK_NM , " & _
                    "F.SMOKING_CHK_NM , " & _
                    "G.CHK_NM AS DRINKING_CHK_NM , " & _
                    "H.CHK_NM AS PREGNANCY_CHK_NM , " & _
                    "I.CHK_NM AS CB_CHK_NM , " & _
                    "J.DEPT_NM AS LASTDEPT_NM , " & _
                    "K.NATIONALITY_NM , " & _
                    "L.PREFECTURE_NM AS DOMICILE_PREFECTURE_NM , " & _
                    "M.RELATION_NM AS CONTACT_RELATION_NM " & _
                    "FROM QUAVOTEC_BASICINFO A " & _
                    "LEFT JOIN XTM_GENDER B " & _
                    "ON A.GENDER_CD = B.GENDER_CD " & _
                    "LEFT JOIN MTM_BLOODTYPE C " & _
                    "ON A.BLOODTYPE_CD = C.BLOODTYPE_CD " & _
                    "LEFT JOIN MTM_RH D " & _
                    "ON A.RH_CD = D.RH_CD " & _
                    "LEFT JOIN XTM_CHK E " & _
                    "ON A.BLOOD_TRAN_CHK = E.CHK_CD " & _
                    "LEFT JOIN MTM_SMOKING_CHK F " & _
                    "ON A.SMOKING_CHK = F.SMOKING_CHK_CD " & _
                    "LEFT JOIN XTM_CHK G " & _
                    "ON A.DRINKING_CHK = G.CHK_CD " & _
                    "LEFT JOIN XTM_CHK H " & _
                    "ON A.PREGNANCY_CHK = H.CHK_CD " & _
                    "LEFT JOIN XTM_CHK I " & _
                    "ON A.CB_CHK = I.CHK_CD " & _
                    "LEFT JOIN MTM_DEPT J " & _
                    "ON A.LASTDEPT_CD = J.DEPT_CD " & _
                    "LEFT JOIN MTM_NATIONALITY K " & _
                    "ON A.NATIONALITY_CD = K.NATIONALITY_CD " & _
                    "LEFT JOIN MTM_PREFECTURE L " & _
                    "ON A.DOMICILE_ADDRESS_CD = L.PREFECTURE_CD " & _
                    "LEFT JOIN MTM_RELATION M " & _
                    "ON A.CONTACT_RELATION = M.RELATION_CD " & _
                    "WHERE A.PATIENT_NO = @PATIENT_NO", False)

                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' The patient number is bound once and used in the single WHERE condition on
                ' A.PATIENT_NO.
                db.setVal("@PATIENT_NO", pNo)

                ' As in getPatientOneRec, the mapped type here and the DirectCast target below
                ' must be the same type.
                lngCnt = db.execQuery(GetType(datQUAVOTEC_BASICINFO_PLUS_OneRec), recset, True)

            End Using

            If lngCnt > 0 Then
                ' When a lookup table holds a code twice and the join yields several rows, only
                ' the first mapped row is returned.
                getPatientPlusOneRec = DirectCast(recset(0), datQUAVOTEC_BASICINFO_PLUS_OneRec)
            Else
                getPatientPlusOneRec = Nothing
            End If

        Catch ex As Exception

            ' Rethrows unchanged after End Using has disposed the connection; the Finally block
            ' still empties the list.
            Throw
        Finally
            If recset IsNot Nothing Then
                recset.Clear()
            End If
            recset = Nothing
            lngCnt = 0
        End Try

    End Function

    ''' <summary>
    ''' 指定された患者番号をデータベースより削除します
    ''' </summary>
    ''' <param name="db">呼び出し元のデータベースユニット</param>
    ''' <param name="patientno">患者番号</param>
    ''' <remarks></remarks>
    Public Sub ExecDellPatientNo(ByVal db As clsDB, ByVal patientno As String)

        ' Removes every row keyed by the patient number from QUAVOTEC_BASICINFO and the twenty-seven
        ' related tables below. patientno is not checked for Nothing or empty before the deletes
        ' run. A new table that keeps per-patient rows under PATIENT_NO has to be added here, or
        ' its rows will remain after the patient is deleted. The log call names this method with a
        ' literal string rather than GetCurrentMethod, so a rename must update it by hand.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                                   "ExecDellPatientNo", "共通基盤", "基本情報アクセスクラス", "指定した患者番号に関するすべての患者データを削除 START")

        ' The handler only rethrows. A failure in any delete stops the sequence at that statement,
        ' and the deletes already run stay on db in whatever state the caller's connection keeps
        ' them.
        Try

            ' Every block below repeats the same four steps, setSQL, setParam, setVal and
            ' execNonQuery, and every WHERE uses sqlQUAVOTEC_BASICINFO.itmPATIENT_NO as the column
            ' name, so each listed table must have a column of exactly that name.
            With db
                '基本情報を削除
                .setSQL( _
                    "DELETE FROM QUAVOTEC_BASICINFO " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                ' The parameter name is @ plus the same column constant used in the SQL text
                ' above, so the text and the binding stay in step if the constant changes.
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                ' The affected-row count is discarded, so a table with no rows for the patient is
                ' not an error and the sequence moves on.
                .execNonQuery(False)

                '患者管理情報を削除(LORRIRIA_DEATH)
                .setSQL( _
                    "DELETE FROM LORRIRIA_DEATH " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                ' LORRIRIA_DEATH is the second statement; a failure here leaves the base record
                ' already deleted on db while every later table is untouched.
                .execNonQuery(False)

                '患者管理情報を削除(LORRIRIA_HSP)
                .setSQL( _
                    "DELETE FROM LORRIRIA_HSP " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '患者管理情報を削除(LORRIRIA_DPC)
                .setSQL( _
                    "DELETE FROM LORRIRIA_DPC " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '患者管理情報を削除(LTI_MNGITEMINFO)
                .setSQL( _
                    "DELETE FROM LTI_MNGITEMINFO " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                ' The LTI-prefixed tables are matched on the same column name as the LORRIRIA
                ' tables, so they follow the same four-step pattern.
                .execNonQuery(False)

                '患者管理情報を削除(LORRIRIA_CH)
                .setSQL( _
                    "DELETE FROM LORRIRIA_CH " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '患者管理情報を削除(LORRIRIA_MED_COST)
                .setSQL( _
                    "DELETE FROM LORRIRIA_MED_COST " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '他科受診情報を削除(LORRIRIA_OTHER_DEPT)
                .setSQL( _
                    "DELETE FROM LORRIRIA_OTHER_DEPT " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '出生情報を削除(LORRIRIA_CB)
                .setSQL( _
                    "DELETE FROM LORRIRIA_CB " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '患者支援体制情報１を削除(LORRIRIA_ASST1)
                .setSQL( _
                    "DELETE FROM LORRIRIA_ASST1 " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '患者支援体制情報２を削除(LORRIRIA_ASST2)
                .setSQL( _
                    "DELETE FROM LORRIRIA_ASST2 " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '検体・検査情報を削除(LORRIRIA_INSPECT)
                .setSQL( _
                    "DELETE FROM LORRIRIA_INSPECT " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                ' A table's position decides what is already gone if a delete fails. If this
                ' twelfth statement, on LORRIRIA_INSPECT, throws, eleven earlier deletes have
                ' already run on db and sixteen later ones have not.
                .execNonQuery(False)

                '貸出物品情報を削除(LORRIRIA_LENDITM)
                .setSQL( _
                    "DELETE FROM LORRIRIA_LENDITM " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '倉庫管理(物品貸出あり)を削除(LTI_LENDINFO)
                .setSQL( _
                    "DELETE FROM LTI_LENDINFO " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                ' LTI_LENDINFO sits between the LORRIRIA tables and is cleared in the same way;
                ' its place in the list only matters for how far the sequence gets before a
                ' failure.
                .execNonQuery(False)

                '担当医情報を削除(LORRIRIA_DOCTOR)
                .setSQL( _
                    "DELETE FROM LORRIRIA_DOCTOR " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '病棟情報を削除(LORRIRIA_Ward)
                .setSQL( _
                    "DELETE FROM LORRIRIA_WARD " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '手術情報を削除(LORRIRIA_OPE)
                .setSQL( _
                    "DELETE FROM LORRIRIA_OPE " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '病名情報を削除(LORRIRIA_Disease)
                .setSQL( _
                    "DELETE FROM LORRIRIA_DISEASE " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '病理情報を削除(LORRIRIA_Path)
                .setSQL( _
                    "DELETE FROM LORRIRIA_PATH " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '緊急情報を削除(LORRIRIA_EMERGENCY)
                .setSQL( _
                    "DELETE FROM LORRIRIA_EMERGENCY " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '検査中止情報を削除(LORRIRIA_TEST)
                .setSQL( _
                    "DELETE FROM LORRIRIA_TEST " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '患者支援体制情報３を削除(LORRIRIA_CARE)
                .setSQL( _
                    "DELETE FROM LORRIRIA_CARE " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '同時双子情報（子供）を削除(LORRIRIA_CB_CHILD)
                .setSQL( _
                    "DELETE FROM LORRIRIA_CB_CHILD " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '同時双子情報（自身）を削除(LORRIRIA_CB_SB)
                .setSQL( _
                    "DELETE FROM LORRIRIA_CB_SB " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                ' LORRIRIA_CB_CHILD and LORRIRIA_CB_SB are each cleared by their own statement,
                ' separately from LORRIRIA_CB earlier in the list.
                .execNonQuery(False)

                '高額医療明細を削除(LORRIRIA_MED_COST_DETAILS)
                .setSQL( _
                    "DELETE FROM LORRIRIA_MED_COST_DETAILS " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '物品貸出情報を削除(LORRIRIA_LEND)
                .setSQL( _
                    "DELETE FROM LORRIRIA_LEND " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '手術共同実施担当科情報を削除(LORRIRIA_OPE_DOCTOR)
                .setSQL( _
                    "DELETE FROM LORRIRIA_OPE_DOCTOR " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                .execNonQuery(False)

                '診療科コンサルテーション情報を削除(XTM_SUBJECT_CONSULTATION)
                .setSQL( _
                    "DELETE FROM XTM_SUBJECT_CONSULTATION " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                ' This is the last statement; once it runs without error all twenty-eight deletes
                ' have been issued on db, and the method itself makes no commit call.
                .execNonQuery(False)

            End With

        Catch ex As Exception
            ' The exception reaches the caller unchanged, so the caller decides what happens to
            ' the deletes that already ran.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 指定された患者番号の「死亡」データをデータベースより削除します
    ''' </summary>
    ''' <param name="db">呼び出し元のデータベースユニット</param>
    ''' <param name="patientno">患者番号</param>
    ''' <remarks></remarks>
    Public Sub ExecDellPatientNo_DeathOnly(ByVal db As clsDB, ByVal patientno As String)

        ' Uses GetCurrentMethod for the method name, so the log entry names
        ' ExecDellPatientNo_DeathOnly even though its message text is the same as the full
        ' delete's.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                                   System.Reflection.MethodBase.GetCurrentMethod.Name, "共通基盤", "基本情報アクセスクラス", "指定した患者番号に関するすべての患者データを削除 START")

        Try

            ' Runs on the caller's db without opening, closing or committing it.
            With db

                '患者管理情報を削除(LORRIRIA_DEATH)
                .setSQL( _
                    "DELETE FROM LORRIRIA_DEATH " & _
                    "WHERE " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & "=@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, False)
                ' Only LORRIRIA_DEATH is cleared here. The base record and every other related table
                ' stay in place. The same delete also appears in ExecDellPatientNo, so a change to
                ' how LORRIRIA_DEATH is matched has to be made in both.
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                ' patientno is bound as passed; Nothing or an empty value is not screened before
                ' the statement runs.
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, patientno)
                ' The row count is dropped, so a patient with no death row completes without
                ' error.
                .execNonQuery(False)

            End With

        Catch ex As Exception
            ' Rethrows unchanged, leaving db to the caller.
            Throw
        End Try

    End Sub

    ''
    '' 2013.06.19 項目が増えたため旧データに無いものを外しておく
    '' 医師の手引きデータを作成するため
    ''
    Public Function execInsBasicInfoOneRec(ByVal db As clsDB, ByVal prdmode As sqlQUAVOTEC_BASICINFO.Enum_PrdMode, _
                                           ByVal pBasicInfoRec As datQUAVOTEC_BASICINFO_InsRec) As Integer
        Try
            ' Passing False for bLastUpdate keeps the record's own LASTUPDUSER_CD and LASTUPD_DT
            ' when they are set, with the login ID and Now used only as fallbacks.
            Return execInsBasicInfoOneRec(db, prdmode, pBasicInfoRec, False)
        Catch ex As Exception
            ' Exceptions from the four-argument form pass through unchanged.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Inserts one QUAVOTEC_BASICINFO row on the caller's db, choosing the column set by prdmode. It
    ''' returns whatever execNonQuery returns, or 0 when the record is Nothing or the mode is not
    ''' handled. The caller's db is neither opened nor disposed here, and database exceptions are
    ''' rethrown unchanged.
    ''' </summary>
    Public Function execInsBasicInfoOneRec(ByVal db As clsDB, ByVal prdmode As sqlQUAVOTEC_BASICINFO.Enum_PrdMode, _
                                           ByVal pBasicInfoRec As datQUAVOTEC_BASICINFO_InsRec, ByVal bLastUpdate As Boolean) As Integer

        ' The Start entry is logged before the Nothing check, so it appears even when nothing is
        ' inserted.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                        System.Reflection.MethodBase.GetCurrentMethod.Name, "共通基盤", "基本情報アクセスクラス", "基本情報１データを追加 Start")

        Try

            ' A Nothing record returns 0 without touching db, the same value an unhandled mode
            ' returns, so a 0 result alone does not say which case happened.
            If pBasicInfoRec Is Nothing Then
                Return 0
            End If

            With db

                'SQL部作成
                Select Case prdmode
                    Case sqlQUAVOTEC_BASICINFO.Enum_PrdMode.prdM
                        ' Each value slot pairs with its column by position. Both lists are built
                        ' from the same sqlQUAVOTEC_BASICINFO constants, so a column added to one list
                        ' must go in at the same position in the other.
                        .setSQL( _
                            "INSERT INTO " & sqlQUAVOTEC_BASICINFO.TblNm & " ( " & _
                                sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPATIENT_KNM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_NM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_KNM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_NM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_KNM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmGENDER_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmBIRTH_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmBLOODTYPE_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmRH_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmBLOOD_TRAN_CHK & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmRELATION_PATIENT_NO & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmSMOKING_CHK & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmSMOKING_START_AGE & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmSMOKING_END_AGE & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmSMOKING_COUNT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmSMOKING_AGE & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmDRINKING_CHK & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_CHK & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_COUNT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmCB_CHK & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmCB_COUNT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmMENARCHE_AGE & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmMENOPAUSE_AGE & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmREMARKS & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmFIRSTHSPVST_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTHSPVST_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTDEPT_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTLEFTHSP_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmNATIONALITY_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmDOMICILE_ADDRESS_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmDOMICILE_ADDRESS & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmCONTACT_PATIENT_NM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmCONTACT_RELATION & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmCONTACT_ZIP_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmCONTACT_TELNUMBER & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmCONTACT_ADDRESS & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmNEW_REG_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmDATA_CAPTURE_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTUPDUSER_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTUPD_DT & _
                            ") VALUES (" & _
                                "@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_KNM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_NM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_KNM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_NM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_KNM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmGENDER_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmBIRTH_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmBLOODTYPE_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmRH_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmBLOOD_TRAN_CHK & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmRELATION_PATIENT_NO & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_CHK & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_START_AGE & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_END_AGE & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_COUNT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_AGE & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmDRINKING_CHK & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_CHK & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_COUNT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmCB_CHK & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmCB_COUNT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmMENARCHE_AGE & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmMENOPAUSE_AGE & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmREMARKS & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmFIRSTHSPVST_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTHSPVST_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTDEPT_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTLEFTHSP_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmNATIONALITY_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmDOMICILE_ADDRESS_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmDOMICILE_ADDRESS & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_PATIENT_NM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_RELATION & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_ZIP_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_TELNUMBER & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_ADDRESS & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmNEW_REG_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmDATA_CAPTURE_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTUPDUSER_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTUPD_DT & _
                            ")", False)

                    ' prdL writes 17 of the 42 columns: the number, the current and previous
                    ' names, gender, birth date, remarks, the visit, department and discharge
                    ' fields, the registration date and the two update stamps. The other 25
                    ' columns are not named, so the table supplies whatever it gives an omitted
                    ' column.
                    Case sqlQUAVOTEC_BASICINFO.Enum_PrdMode.prdL
                        .setSQL( _
                            "INSERT INTO " & sqlQUAVOTEC_BASICINFO.TblNm & " ( " & _
                                sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPATIENT_NM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPATIENT_KNM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_NM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_KNM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_NM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_KNM & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmGENDER_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmBIRTH_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmREMARKS & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmFIRSTHSPVST_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTHSPVST_DT & _
                                "," & sqlQUAVOTEC_BASICINFO.itmLASTDEPT_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTLEFTHSP_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmNEW_REG_DT & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTUPDUSER_CD & _
                                ", " & sqlQUAVOTEC_BASICINFO.itmLASTUPD_DT & _
                            ") VALUES (" & _
                                "@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_KNM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_NM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_KNM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_NM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_KNM & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmGENDER_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmBIRTH_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmREMARKS & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmFIRSTHSPVST_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTHSPVST_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTDEPT_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTLEFTHSP_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmNEW_REG_DT & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTUPDUSER_CD & _
                                ",@" & sqlQUAVOTEC_BASICINFO.itmLASTUPD_DT & _
                            ")", False)
                    ' Any other mode returns 0 before any parameter is bound, so the guards
                    ' further down only need to tell prdM from prdL.
                    Case Else
                        Return 0
                End Select
                ' Parameters bound outside a prdmode guard are named in both INSERT texts; each
                ' one is declared with setParam just before its value is set.
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NO, pBasicInfoRec.PATIENT_NO)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NM, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_NM, pBasicInfoRec.PATIENT_NM)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_KNM, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPATIENT_KNM, pBasicInfoRec.PATIENT_KNM)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_NM, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_NM, pBasicInfoRec.PREVIOUS1_NM)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_KNM, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS1_KNM, pBasicInfoRec.PREVIOUS1_KNM)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_NM, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_NM, pBasicInfoRec.PREVIOUS2_NM)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_KNM, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPREVIOUS2_KNM, pBasicInfoRec.PREVIOUS2_KNM)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmGENDER_CD, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmGENDER_CD, pBasicInfoRec.GENDER_CD)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmBIRTH_DT, clsDB.Enum_dbType.dbDateTime)
                ' A date equal to DateTime.MinValue is treated like no date: both Nothing and
                ' MinValue take the single-argument setVal, so no date from the record is passed.
                ' Any other date is passed as is.
                If pBasicInfoRec.BIRTH_DT.HasValue AndAlso Not pBasicInfoRec.BIRTH_DT.Value.Equals(DateTime.MinValue) Then
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmBIRTH_DT, pBasicInfoRec.BIRTH_DT.Value, False)
                Else
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmBIRTH_DT)
                End If
                ' The prdM-only bindings sit inside guards so that prdL never binds a parameter
                ' its shorter statement does not name; a new prdM-only column needs its binding
                ' inside one of these guards.
                If (prdmode = sqlQUAVOTEC_BASICINFO.Enum_PrdMode.prdM) Then
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmBLOODTYPE_CD, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmBLOODTYPE_CD, pBasicInfoRec.BLOODTYPE_CD)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmRH_CD, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmRH_CD, pBasicInfoRec.RH_CD)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmBLOOD_TRAN_CHK, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmBLOOD_TRAN_CHK, pBasicInfoRec.BLOOD_TRAN_CHK)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmRELATION_PATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmRELATION_PATIENT_NO, pBasicInfoRec.RELATION_PATIENT_NO)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_CHK, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_CHK, pBasicInfoRec.SMOKING_CHK)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_START_AGE, clsDB.Enum_dbType.dbInt)
                    ' Integer fields test HasValue only, unlike the dates: a SMOKING_START_AGE of
                    ' 0 is passed as 0, and only Nothing takes the single-argument setVal.
                    If pBasicInfoRec.SMOKING_START_AGE.HasValue Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_START_AGE, pBasicInfoRec.SMOKING_START_AGE.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_START_AGE)
                    End If
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_END_AGE, clsDB.Enum_dbType.dbInt)
                    If pBasicInfoRec.SMOKING_END_AGE.HasValue Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_END_AGE, pBasicInfoRec.SMOKING_END_AGE.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_END_AGE)
                    End If
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_COUNT, clsDB.Enum_dbType.dbInt)
                    ' The count fields use the same rule, so a stored 0 stays a real 0 rather than
                    ' being treated as missing.
                    If pBasicInfoRec.SMOKING_COUNT.HasValue Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_COUNT, pBasicInfoRec.SMOKING_COUNT.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_COUNT)
                    End If
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_AGE, clsDB.Enum_dbType.dbInt)
                    If pBasicInfoRec.SMOKING_AGE.HasValue Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_AGE, pBasicInfoRec.SMOKING_AGE.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmSMOKING_AGE)
                    End If
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmDRINKING_CHK, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmDRINKING_CHK, pBasicInfoRec.DRINKING_CHK)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_CHK, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_CHK, pBasicInfoRec.PREGNANCY_CHK)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_COUNT, clsDB.Enum_dbType.dbInt)
                    ' PREGNANCY_COUNT and CB_COUNT follow the same HasValue rule as the smoking
                    ' fields, with their check codes bound as plain strings beside them.
                    If pBasicInfoRec.PREGNANCY_COUNT.HasValue Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_COUNT, pBasicInfoRec.PREGNANCY_COUNT.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmPREGNANCY_COUNT)
                    End If
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmCB_CHK, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmCB_CHK, pBasicInfoRec.CB_CHK)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmCB_COUNT, clsDB.Enum_dbType.dbInt)
                    If pBasicInfoRec.CB_COUNT.HasValue Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmCB_COUNT, pBasicInfoRec.CB_COUNT.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmCB_COUNT)
                    End If
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmMENARCHE_AGE, clsDB.Enum_dbType.dbInt)
                    If pBasicInfoRec.MENARCHE_AGE.HasValue Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmMENARCHE_AGE, pBasicInfoRec.MENARCHE_AGE.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmMENARCHE_AGE)
                    End If
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmMENOPAUSE_AGE, clsDB.Enum_dbType.dbInt)
                    If pBasicInfoRec.MENOPAUSE_AGE.HasValue Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmMENOPAUSE_AGE, pBasicInfoRec.MENOPAUSE_AGE.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmMENOPAUSE_AGE)
                    End If
                End If
                ' REMARKS and the dates after it are bound in both modes. String values such as
                ' REMARKS go straight from the record with no empty or Nothing check.
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmREMARKS, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmREMARKS, pBasicInfoRec.REMARKS)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmFIRSTHSPVST_DT, clsDB.Enum_dbType.dbDateTime)
                ' FIRSTHSPVST_DT, LASTHSPVST_DT, LASTLEFTHSP_DT, NEW_REG_DT and DATA_CAPTURE_DT
                ' use the same Nothing-or-MinValue test as BIRTH_DT.
                If pBasicInfoRec.FIRSTHSPVST_DT.HasValue AndAlso Not pBasicInfoRec.FIRSTHSPVST_DT.Value.Equals(DateTime.MinValue) Then
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmFIRSTHSPVST_DT, pBasicInfoRec.FIRSTHSPVST_DT.Value, False)
                Else
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmFIRSTHSPVST_DT)
                End If
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmLASTHSPVST_DT, clsDB.Enum_dbType.dbDateTime)
                If pBasicInfoRec.LASTHSPVST_DT.HasValue AndAlso Not pBasicInfoRec.LASTHSPVST_DT.Value.Equals(DateTime.MinValue) Then
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTHSPVST_DT, pBasicInfoRec.LASTHSPVST_DT.Value, False)
                Else
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTHSPVST_DT)
                End If
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmLASTDEPT_CD, clsDB.Enum_dbType.dbNVarChar)
                .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTDEPT_CD, pBasicInfoRec.LASTDEPT_CD)
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmLASTLEFTHSP_DT, clsDB.Enum_dbType.dbDateTime)
                If pBasicInfoRec.LASTLEFTHSP_DT.HasValue AndAlso Not pBasicInfoRec.LASTLEFTHSP_DT.Value.Equals(DateTime.MinValue) Then
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTLEFTHSP_DT, pBasicInfoRec.LASTLEFTHSP_DT.Value, False)
                Else
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTLEFTHSP_DT)
                End If
                ' The second prdM guard covers the nationality, domicile and contact columns,
                ' which prdL's column list leaves out.
                If (prdmode = sqlQUAVOTEC_BASICINFO.Enum_PrdMode.prdM) Then
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmNATIONALITY_CD, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmNATIONALITY_CD, pBasicInfoRec.NATIONALITY_CD)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmDOMICILE_ADDRESS_CD, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmDOMICILE_ADDRESS_CD, pBasicInfoRec.DOMICILE_ADDRESS_CD)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmDOMICILE_ADDRESS, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmDOMICILE_ADDRESS, pBasicInfoRec.DOMICILE_ADDRESS)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_PATIENT_NM, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_PATIENT_NM, pBasicInfoRec.CONTACT_PATIENT_NM)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_RELATION, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_RELATION, pBasicInfoRec.CONTACT_RELATION)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_ZIP_CD, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_ZIP_CD, pBasicInfoRec.CONTACT_ZIP_CD)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_TELNUMBER, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_TELNUMBER, pBasicInfoRec.CONTACT_TELNUMBER)
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_ADDRESS, clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmCONTACT_ADDRESS, pBasicInfoRec.CONTACT_ADDRESS)
                End If
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmNEW_REG_DT, clsDB.Enum_dbType.dbDateTime)
                ' NEW_REG_DT is bound in both modes, since it appears in both INSERT texts.
                If pBasicInfoRec.NEW_REG_DT.HasValue AndAlso Not pBasicInfoRec.NEW_REG_DT.Value.Equals(DateTime.MinValue) Then
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmNEW_REG_DT, pBasicInfoRec.NEW_REG_DT.Value, False)
                Else
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmNEW_REG_DT)
                End If
                ' DATA_CAPTURE_DT is prdM-only as well, because prdL's INSERT names no such
                ' column.
                If (prdmode = sqlQUAVOTEC_BASICINFO.Enum_PrdMode.prdM) Then
                    .setParam("@" & sqlQUAVOTEC_BASICINFO.itmDATA_CAPTURE_DT, clsDB.Enum_dbType.dbDateTime)
                    If pBasicInfoRec.DATA_CAPTURE_DT.HasValue AndAlso Not pBasicInfoRec.DATA_CAPTURE_DT.Value.Equals(DateTime.MinValue) Then
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmDATA_CAPTURE_DT, pBasicInfoRec.DATA_CAPTURE_DT.Value, False)
                    Else
                        .setVal("@" & sqlQUAVOTEC_BASICINFO.itmDATA_CAPTURE_DT)
                    End If
                End If
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmLASTUPDUSER_CD, clsDB.Enum_dbType.dbNVarChar)
                ' With bLastUpdate False, a non-empty LASTUPDUSER_CD from the record is kept. With
                ' bLastUpdate True, or when the record's code is Nothing or empty,
                ' clsSysMst.getLoginId is written instead; for example, False with an empty code
                ' gives the login ID.
                If Not bLastUpdate AndAlso Not String.IsNullOrEmpty(pBasicInfoRec.LASTUPDUSER_CD) Then
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTUPDUSER_CD, pBasicInfoRec.LASTUPDUSER_CD)
                Else
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTUPDUSER_CD, clsSysMst.getLoginId)
                End If
                .setParam("@" & sqlQUAVOTEC_BASICINFO.itmLASTUPD_DT, clsDB.Enum_dbType.dbDateTime)
                ' The timestamp follows the same choice: the record's LASTUPD_DT is kept only when
                ' bLastUpdate is False and the date is set and not DateTime.MinValue; otherwise
                ' Now, the local time of the machine running this code, is written.
                If Not bLastUpdate AndAlso pBasicInfoRec.LASTUPD_DT.HasValue AndAlso Not pBasicInfoRec.LASTUPD_DT.Value.Equals(DateTime.MinValue) Then
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTUPD_DT, pBasicInfoRec.LASTUPD_DT.Value)
                Else
                    .setVal("@" & sqlQUAVOTEC_BASICINFO.itmLASTUPD_DT, Now)
                End If

                ' At this point every parameter named by the chosen column list has been bound, so
                ' both modes reach the statement with a complete set of values.
                Return .execNonQuery(False)

            End With

        Catch ex As Exception
            ' Errors from binding or from the insert are rethrown unchanged, and db stays with the
            ' caller.
            Throw

        End Try

    End Function

End Class
