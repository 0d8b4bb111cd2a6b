' Builds parameterised SQL against LORRIRIA_OPE and its master tables, runs it through clsDB, and
' returns either typed records in an ArrayList or a DataTable. Each read narrows by the key chain
' patient number, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO. The deeper the key, the fewer leading
' ORDER BY columns are fixed in the SQL text before getSQL splices in the instance's sort columns.
' The only shared state is strOrderBy: the constructor writes it once and every query reads it
' through getSQL, so one instance always sorts the same way. getOpeRecFromDataRow turns rows from
' the Da readers back into records, and every insert overload ends in one execInsOpeOneRec that
' stamps the last-update columns.
Imports TELREMEX
''' <summary>
''' Reads, deletes and inserts LORRIRIA_OPE rows, with the sort order fixed per instance by the
''' constructor. Each read comes in two forms: one opens and disposes its own clsDB, the other uses
''' a db the caller passes in. Deletes and inserts take only a caller's db. The list readers check
''' their keys and return Nothing on bad keys; the Da readers return a DataTable and check nothing.
''' </summary>
Public NotInheritable Class clsLORRIRIA_OPE
    Implements IDisposable

    Private strOrderBy As String = "A.OPE_SERIAL_NO"
#Region "Disposeインターフェース"

    ''' <summary>
    ''' Set on the first Dispose call and never reset; nothing else in the class reads it. The class
    ''' holds no clsDB field: each reader either disposes the clsDB it opens or uses the caller's,
    ''' so disposing an instance releases no connection.
    ''' </summary>
    Protected disposed As Boolean = False
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then

            End If

        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' Leaves strOrderBy at its initializer, A.OPE_SERIAL_NO, which is the same order NoSort
    ''' selects.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Fixes the sort columns for the life of the instance, because no other member assigns
    ''' strOrderBy. Sort puts OPE_DT first, so operations order by date and then by the MTM_OPE_DIV
    ''' display order. SortDivDt puts B.DSPORDER first, grouping by division display order before
    ''' date. All three choices end in A.OPE_SERIAL_NO, so rows that tie on the leading columns
    ''' still get a final tie-breaker.
    ''' </summary>
    Public Sub New(ByVal pSort As TELREMEX.clsConst.Enum_SortOpe)
        ' Runs the parameterless constructor first, so strOrderBy already holds its initializer
        ' before the Select can overwrite it.
        Me.New()
        ' There is no Case Else: an enum value not listed here keeps A.OPE_SERIAL_NO instead of
        ' raising an error, so adding a new enum member needs its own Case here to have any
        ' effect.
        Select Case pSort
            Case TELREMEX.clsConst.Enum_SortOpe.NoSort
                strOrderBy = "A.OPE_SERIAL_NO"
            Case TELREMEX.clsConst.Enum_SortOpe.Sort
                ' Example: with this order, getOpeHsp's clause becomes ORDER BY A.CH_NO DESC,
                ' A.OPE_DT, B.DSPORDER, A.OPE_DIV, A.OPE_SERIAL_NO. B.DSPORDER comes from the LEFT
                ' JOIN to MTM_OPE_DIV, so an operation whose OPE_DIV has no master row sorts with
                ' NULL in that position, placed wherever the database puts NULLs.
                strOrderBy = "A.OPE_DT, B.DSPORDER, A.OPE_DIV, A.OPE_SERIAL_NO"
            Case TELREMEX.clsConst.Enum_SortOpe.SortDivDt
                ' Because B.DSPORDER leads here, all operations of one division display order come
                ' together, and within that group OPE_DIV and then OPE_DT decide the order.
                strOrderBy = "B.DSPORDER, A.OPE_DIV, A.OPE_DT, A.OPE_SERIAL_NO"
        End Select
    End Sub

#End Region

#Region "内部処理"

    ''' <summary>
    ''' Tests only the patient number. Nothing, "" and strings made only of spaces or tabs fail, and
    ''' any other text passes without trimming, so " P1" reaches the SQL as it stands. The other
    ''' overloads call this one first, so every key check in the class starts with it.
    ''' </summary>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean
        Try
            Return Not String.IsNullOrWhiteSpace(pPatientNo)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Adds HSP_HISTORY_NO &gt; 0, so 0 and negative numbers are rejected. With AndAlso, the number
    ''' is not tested once the patient number has failed. Example: ("P1", 0) gives False and ("P1",
    ''' 3) gives True.
    ''' </summary>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer) As Boolean
        Try
            Return chkParam(pPatientNo) AndAlso _
                   pHspHistoryNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Extends the chain with CH_NO &gt; 0. Example: ("P1", 3, 0) fails on the last test, while
    ''' ("P1", 0, 5) has already failed in the two-argument check.
    ''' </summary>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As Boolean
        Try
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso _
                   pChNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' The full key check, used by the one-record reads and the one-record delete: every integer
    ''' key must be at least 1. execInsOpeOneRec calls no chkParam, so its key values go to the
    ''' INSERT as the record holds them.
    ''' </summary>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer, _
                              ByVal pOpeSerialNo As Integer) As Boolean
        Try
            Return chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso _
                   pOpeSerialNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function getSQL(ByVal strSQL As String) As String
        Try
            Return strSQL.Replace("/* ORDER_BY */", strOrderBy)
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "DataRow より クラス作成"
    ''' <summary>
    ''' DataRow より手術情報クラスを作成
    ''' </summary>
    Public Function getOpeRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_OPE_OneRec
        ' Builds a datLORRIRIA_OPE_OneRec from any DataRow by matching field names to column names.
        ' Rows from the Da queries fit because they select the same LORRIRIA_OPE column names.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "共通基盤", "手術情報アクセスクラス", "DataRow より手術情報クラスを作成 Start")

        Dim pRslt As datLORRIRIA_OPE_OneRec
        Dim strType As Type

        Dim pProps() As Reflection.FieldInfo
        Dim pProp As Reflection.FieldInfo
        Dim Value As Object

        strType = Nothing : pProps = Nothing
        pProp = Nothing : Value = Nothing
        Dim bExist As Boolean = False

        Try
            ' A Nothing row, or a row from a table with no columns, returns Nothing instead of an
            ' empty record. That is the same result as a row whose matching columns all hold
            ' DBNull, so callers see one signal for both cases.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then
                Return Nothing
            End If

            pRslt = New datLORRIRIA_OPE_OneRec

            strType = pRslt.GetType
            ' Maps only public instance fields declared on the record type itself. DeclaredOnly
            ' skips fields inherited from a base type, and properties are never looked at, so a
            ' value kept in either is not filled by this method.
            pProps = strType.GetFields(Reflection.BindingFlags.DeclaredOnly Or _
                                       Reflection.BindingFlags.Instance Or _
                                       Reflection.BindingFlags.Public Or _
                                       Reflection.BindingFlags.GetField)

            For Each pProp In pProps

                ' A field with no matching column keeps the value New gave it. A column with no
                ' matching field is ignored, so extra columns in the row, such as the name columns
                ' from the joined queries, do no harm here.
                If Not pRow.Table.Columns.Contains(pProp.Name) Then
                    Continue For
                End If

                Value = pRow(pProp.Name)

                ' DBNull is skipped rather than written, so the field keeps its default. The value
                ' is assigned as it comes from the row: if the column's type does not fit the
                ' field, InvokeMember throws, the Catch rethrows, and no partly filled record is
                ' returned.
                If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                    strType.InvokeMember(pProp.Name, _
                                         Reflection.BindingFlags.DeclaredOnly Or _
                                         Reflection.BindingFlags.Instance Or _
                                         Reflection.BindingFlags.Public Or _
                                         Reflection.BindingFlags.SetField, _
                                         Nothing, pRslt, New Object() {Value})
                    ' bExist records that at least one field received a value. Example: if a row's
                    ' only matching columns are PATIENT_NO and OPE_SERIAL_NO and both hold DBNull,
                    ' the loop ends with bExist False and the method returns Nothing.
                    bExist = True
                End If

            Next

            ' Returns a record as soon as a single field was set, even if every other field kept
            ' its default. A non-Nothing result therefore does not mean the row was complete.
            If bExist Then
                Return pRslt
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            strType = Nothing : pProps = Nothing
            pProp = Nothing : Value = Nothing
        End Try
    End Function

    ''' <summary>
    ''' DataRow より手術情報＋名称クラスを作成
    ''' </summary>
    Public Function getOpePlusRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_OPE_PLUS_OneRec
        ' Same mapping as getOpeRecFromDataRow, but for datLORRIRIA_OPE_PLUS_OneRec. The name fields
        ' are filled only when the row comes from a query that selects the aliases used in the
        ' joined queries.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "共通基盤", "手術情報アクセスクラス", "DataRow より手術情報＋名称クラスを作成 Start")

        Dim pRslt As datLORRIRIA_OPE_PLUS_OneRec
        Dim strType As Type

        Dim pProps() As Reflection.FieldInfo
        Dim pProp As Reflection.FieldInfo
        Dim Value As Object

        strType = Nothing : pProps = Nothing
        pProp = Nothing : Value = Nothing
        Dim bExist As Boolean = False

        Try
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then
                Return Nothing
            End If

            pRslt = New datLORRIRIA_OPE_PLUS_OneRec

            strType = pRslt.GetType
            ' Uses the same binding flags as the plain mapper, so only fields declared on
            ' datLORRIRIA_OPE_PLUS_OneRec itself are matched. Any fields it takes from a base type
            ' are left unfilled by this loop.
            pProps = strType.GetFields(Reflection.BindingFlags.DeclaredOnly Or _
                                       Reflection.BindingFlags.Instance Or _
                                       Reflection.BindingFlags.Public Or _
                                       Reflection.BindingFlags.GetField)

            For Each pProp In pProps

                If Not pRow.Table.Columns.Contains(pProp.Name) Then
                    Continue For
                End If

                Value = pRow(pProp.Name)

                ' Example: in a row from getOpePlusPatientDa whose ANESTHESIA_DIV1 has no
                ' MTM_ANESTHESIA match, ANESTHESIA_NM is DBNull. That field keeps its default,
                ' while the operation's own matching fields are still filled.
                If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                    strType.InvokeMember(pProp.Name, _
                                         Reflection.BindingFlags.DeclaredOnly Or _
                                         Reflection.BindingFlags.Instance Or _
                                         Reflection.BindingFlags.Public Or _
                                         Reflection.BindingFlags.SetField, _
                                         Nothing, pRslt, New Object() {Value})
                    bExist = True
                End If

            Next

            ' As in the plain mapper, one assigned field is enough to return a record. A result
            ' that is not Nothing may still have every name field at its default when the masters
            ' had no match.
            If bExist Then
                Return pRslt
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            strType = Nothing : pProps = Nothing
            pProp = Nothing : Value = Nothing
        End Try
    End Function

#End Region

#Region "手術情報抽出"
    ''' <summary>
    ''' 手術情報を取得１
    ''' （１患者分）
    ''' </summary>
    Public Function getOpePatient(ByVal pPatientNo As String) As Collections.ArrayList
        Try
            ' Opens a clsDB from clsSysMst.ctlConfigData for this one call. The Using disposes it
            ' once the db overload returns, and by then the ArrayList is already filled, so the
            ' result stays usable. To run several reads on one connection, call the db overload
            ' directly.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Works on the caller's db and leaves it open; the caller keeps ownership and must dispose it.
    ''' </summary>
    Public Function getOpePatient(ByVal db As clsDB, _
                                  ByVal pPatientNo As String) As Collections.ArrayList
        Dim pAryl As Collections.ArrayList = Nothing
        Dim intRowsAffected As Long = 0

        Try
            ' The list is created before the key check, but a failed check returns Nothing rather
            ' than this empty list. Callers must treat Nothing as rejected keys and a returned
            ' list, possibly empty, as a query that ran.
            pAryl = New Collections.ArrayList

            If Not chkParam(pPatientNo) Then Return Nothing

            ' B is joined only so the sort modes can name B.DSPORDER; none of its columns are
            ' selected. Because the join is LEFT, an operation whose OPE_DIV has no master row
            ' still comes back, and a code listed twice in MTM_OPE_DIV would return that operation
            ' twice. The fixed keys sort HSP_HISTORY_NO and CH_NO descending, so the highest
            ' numbers come first and strOrderBy only orders rows within one CH_NO.
            db.setSQL(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)
            ' The patient number is bound as a parameter rather than joined into the SQL text. All
            ' parameters are declared with setParam before setVal assigns any value, the order
            ' every reader here keeps.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            db.setVal("@PATIENT_NO", pPatientNo)

            ' execQuery fills pAryl with datLORRIRIA_OPE_OneRec objects in the order the SQL sets.
            ' The count it returns is stored but not used here, and the list is returned whatever
            ' the count is.
            intRowsAffected = db.execQuery(GetType(datLORRIRIA_OPE_OneRec), pAryl, True)

            Return pAryl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報を取得（DataTable）
    ''' （１患者分）
    ''' </summary>
    Public Function getOpePatientDa(ByVal pPatientNo As String) As DataTable
        Try
            ' The DataTable is filled before the Using disposes the clsDB. A DataTable holds its
            ' rows without a live connection, so the returned table stays readable.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Takes the caller's db; nothing in this method disposes it.
    ''' </summary>
    Public Function getOpePatientDa(ByVal db As clsDB, _
                                  ByVal pPatientNo As String) As DataTable
        Dim pTbl As DataTable = Nothing

        Try
            pTbl = New DataTable

            ' Same SELECT text as getOpePatient, so the table's column names equal the record's
            ' field names and getOpeRecFromDataRow can map its rows. This method uses only the Da
            ' calls (setSQLDa, setParamDa, setValDa, execQueryDa), and every method here keeps the
            ' two families apart.
            db.setSQLDa(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            db.setValDa("@PATIENT_NO", pPatientNo)

            ' execQueryDa fills the table created above. Its columns follow the SELECT list, so
            ' adding a column to the query adds one to the table too.
            db.execQueryDa(pTbl)

            Return pTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報を取得２
    ''' （１入院分）
    ''' </summary>
    Public Function getOpeHsp(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer) As Collections.ArrayList
        Try
            ' The Catch only rethrows. A failure in opening or in the query reaches the caller
            ' after the Using has already disposed the clsDB.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpeHsp(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpeHsp(ByVal db As clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer) As Collections.ArrayList
        Dim pAryl As Collections.ArrayList = Nothing
        Dim intRowsAffected As Long = 0

        Try
            pAryl = New Collections.ArrayList

            ' The two-key check rejects HSP_HISTORY_NO 0 or below before any SQL is set, returning
            ' Nothing instead of running a query that could only match rows stored with such a
            ' number.
            If Not chkParam(pPatientNo, pHspHistoryNo) Then Return Nothing

            ' With HSP_HISTORY_NO fixed by the WHERE, it leaves the ORDER BY, and only CH_NO DESC
            ' comes before the instance sort. Example with the default sort: ORDER BY A.CH_NO
            ' DESC, A.OPE_SERIAL_NO, so CH_NO 2 rows come before CH_NO 1 rows, each group in
            ' serial order.
            db.setSQL(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " ORDER BY A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            ' Every integer value in this class is passed to setVal with a trailing False, while
            ' string values omit it; a new integer parameter should follow the same pattern.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            intRowsAffected = db.execQuery(GetType(datLORRIRIA_OPE_OneRec), pAryl, True)

            Return pAryl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報を取得２
    ''' （１入院分）
    ''' </summary>
    Public Function getOpeHspDa(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer) As DataTable
        Try
            ' Each call to this wrapper opens and disposes its own clsDB. Looping over many
            ' histories through it opens one per call, while the db overload lets a caller reuse a
            ' single one.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpeHspDa(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpeHspDa(ByVal db As clsDB, _
                                ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer) As DataTable
        Dim pTbl As DataTable = Nothing

        Try
            pTbl = New DataTable

            ' Built from the same text as getOpeHsp. Keep the two in step: only this form returns
            ' DataRows that can go through getOpeRecFromDataRow and the DataRow insert overload,
            ' and the list form only returns records.
            db.setSQLDa(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " ORDER BY A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            ' No key check runs first, so pHspHistoryNo 0 or a negative number is sent as it is
            ' and matches only rows stored with that value.
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)

            db.execQueryDa(pTbl)

            Return pTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報を取得３
    ''' （１科歴分）
    ''' </summary>
    Public Function getOpeCh(ByVal pPatientNo As String, _
                             ByVal pHspHistoryNo As Integer, _
                             ByVal pChNo As Integer) As Collections.ArrayList
        Try
            ' The instance's sort applies the same through this wrapper, because the db overload
            ' builds its SQL through the same getSQL.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpeCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpeCh(ByVal db As clsDB, _
                             ByVal pPatientNo As String, _
                             ByVal pHspHistoryNo As Integer, _
                             ByVal pChNo As Integer) As Collections.ArrayList
        Dim pAryl As Collections.ArrayList = Nothing
        Dim intRowsAffected As Long = 0

        Try
            pAryl = New Collections.ArrayList

            ' The three-key check must pass before any SQL is set on db, so a rejected call leaves
            ' the caller's db untouched and returns Nothing.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then Return Nothing

            ' With all three keys fixed, no leading columns remain, so the clause is the instance
            ' sort alone. Example with SortDivDt: ORDER BY B.DSPORDER, A.OPE_DIV, A.OPE_DT,
            ' A.OPE_SERIAL_NO.
            db.setSQL(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " ORDER BY /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            ' Rows arrive in the order the SQL sets, and the ArrayList keeps that order for
            ' callers that display or walk it.
            intRowsAffected = db.execQuery(GetType(datLORRIRIA_OPE_OneRec), pAryl, True)

            Return pAryl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報を取得３
    ''' （１科歴分）
    ''' </summary>
    Public Function getOpeChDa(ByVal pPatientNo As String, _
                             ByVal pHspHistoryNo As Integer, _
                             ByVal pChNo As Integer) As DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpeChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpeChDa(ByVal db As clsDB, _
                               ByVal pPatientNo As String, _
                               ByVal pHspHistoryNo As Integer, _
                               ByVal pChNo As Integer) As DataTable
        Dim pTbl As DataTable = Nothing

        Try
            pTbl = New DataTable

            db.setSQLDa(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " ORDER BY /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' pChNo is sent even when 0 or negative, because this form does no key check, so the
            ' three values reach the WHERE exactly as the caller gave them.
            db.setValDa("@CH_NO", pChNo, False)

            db.execQueryDa(pTbl)

            Return pTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報を取得４
    ''' （１回分）
    ''' </summary>
    Public Function getOpeOneRec(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer, _
                                 ByVal pOpeSerialNo As Integer) As datLORRIRIA_OPE_OneRec
        Try
            ' Returns Nothing both for rejected keys and for a key with no matching row, so a
            ' caller cannot tell the two cases apart from the result alone.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpeOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpeOneRec(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer, _
                                 ByVal pOpeSerialNo As Integer) As datLORRIRIA_OPE_OneRec
        Dim pAryl As Collections.ArrayList = Nothing
        Dim intRowsAffected As Long = 0

        Try
            pAryl = New Collections.ArrayList

            ' Runs the full four-key check before any SQL is set, so an invalid key never reaches
            ' the database and the result is Nothing.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo) Then Return Nothing

            db.setSQL(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)

            intRowsAffected = db.execQuery(GetType(datLORRIRIA_OPE_OneRec), pAryl, True)

            ' The count execQuery reports decides the result: above zero, the first list item is
            ' cast back to the record type; zero gives Nothing. If the keys ever matched more than
            ' one row, for example through a repeated OPE_DIV_CD in MTM_OPE_DIV multiplying the
            ' LEFT JOIN, only the first would be returned.
            If intRowsAffected > 0 Then
                Return CType(pAryl.Item(0), datLORRIRIA_OPE_OneRec)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Clearing pAryl in Finally runs after the return value has been taken, so the record
            ' already handed back is not affected.
            pAryl = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 手術情報を取得４
    ''' （１回分）
    ''' </summary>
    Public Function getOpeOneRecDa(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer, _
                                 ByVal pOpeSerialNo As Integer) As DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpeOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpeOneRecDa(ByVal db As clsDB, _
                                   ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer, _
                                   ByVal pOpeSerialNo As Integer) As DataTable
        Dim pTbl As DataTable = Nothing

        Try
            pTbl = New DataTable

            ' Normally returns a table with zero or one row. A caller that needs a record can
            ' check Rows.Count and pass Rows(0) to getOpeRecFromDataRow.
            db.setSQLDa(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@OPE_SERIAL_NO", pOpeSerialNo, False)

            db.execQueryDa(pTbl)

            Return pTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "手術情報＋名称抽出"
    ''' <summary>
    ''' 手術情報＋名称を取得１
    ''' （１患者分）
    ''' </summary>
    Public Function getOpePlusPatient(ByVal pPatientNo As String) As Collections.ArrayList
        Try
            ' Opens and disposes its own clsDB, like the plain patient reader; the PLUS records it
            ' returns are filled before disposal.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePlusPatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpePlusPatient(ByVal db As clsDB, _
                                      ByVal pPatientNo As String) As Collections.ArrayList
        Dim pAryl As Collections.ArrayList = Nothing
        Dim intRowsAffected As Long = 0

        Try
            pAryl = New Collections.ArrayList

            If Not chkParam(pPatientNo) Then Return Nothing

            ' getOpePlusRecFromDataRow fills datLORRIRIA_OPE_PLUS_OneRec by matching these names.
            ' Renaming an alias such as OPE_DIV_FIXED_CD, OPE_DIV_DSPORDER, ANESTHESIA_NM2 or
            ' ANESTHESIA_RNM2 leaves its field unset without any error. MTM_ANESTHESIA is joined
            ' twice: C for ANESTHESIA_DIV1 and D for ANESTHESIA_DIV2. D's columns need aliases, or
            ' both would share one name. Every join is LEFT, so a missing master row gives NULL
            ' names but keeps the operation. A code repeated in any of the five masters repeats
            ' the operation row.
            db.setSQL(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                             "B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, " & _
                             "B.DSPORDER AS OPE_DIV_DSPORDER, " & _
                             "C.ANESTHESIA_NM, C.ANESTHESIA_RNM, " & _
                             "D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2, " & _
                             "E.OPE_COUNT, " & _
                             "F.OPE_PART" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" & _
                             " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            db.setVal("@PATIENT_NO", pPatientNo)

            ' The PLUS record type here gives execQuery fields for the aliased name columns.
            ' getOpePlusOneRec casts list items to the same type, so both must change together.
            intRowsAffected = db.execQuery(GetType(datLORRIRIA_OPE_PLUS_OneRec), pAryl, True)

            Return pAryl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報＋名称を取得１
    ''' （１患者分）
    ''' </summary>
    Public Function getOpePlusPatientDa(ByVal pPatientNo As String) As DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePlusPatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpePlusPatientDa(ByVal db As clsDB, _
                                      ByVal pPatientNo As String) As DataTable
        Dim pTbl As DataTable = Nothing

        Try
            pTbl = New DataTable

            ' Same joined SELECT as getOpePlusPatient. Its rows carry the aliased name columns, so
            ' getOpePlusRecFromDataRow fills the name fields from them, while getOpeRecFromDataRow
            ' given the same row fills only fields declared on datLORRIRIA_OPE_OneRec and ignores
            ' the rest.
            db.setSQLDa(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                             "B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, " & _
                             "B.DSPORDER AS OPE_DIV_DSPORDER, " & _
                             "C.ANESTHESIA_NM, C.ANESTHESIA_RNM, " & _
                             "D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2, " & _
                             "E.OPE_COUNT, " & _
                             "F.OPE_PART" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" & _
                             " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

            db.setValDa("@PATIENT_NO", pPatientNo)

            db.execQueryDa(pTbl)

            Return pTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報＋名称を取得２
    ''' （１入院分）
    ''' </summary>
    Public Function getOpePlusHsp(ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As Collections.ArrayList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePlusHsp(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpePlusHsp(ByVal db As clsDB, _
                                  ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As Collections.ArrayList
        Dim pAryl As Collections.ArrayList = Nothing
        Dim intRowsAffected As Long = 0

        Try
            pAryl = New Collections.ArrayList

            ' Rejects the same inputs as getOpeHsp: a blank patient number or HSP_HISTORY_NO below
            ' 1 returns Nothing without touching db.
            If Not chkParam(pPatientNo, pHspHistoryNo) Then Return Nothing

            ' In the sort modes B.DSPORDER is both a sort key and selected as OPE_DIV_DSPORDER, so
            ' the order a caller sees can be checked against that field of each record. ORDER BY
            ' still starts with A.CH_NO DESC because the history is fixed.
            db.setSQL(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                             "B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, " & _
                             "B.DSPORDER AS OPE_DIV_DSPORDER, " & _
                             "C.ANESTHESIA_NM, C.ANESTHESIA_RNM, " & _
                             "D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2, " & _
                             "E.OPE_COUNT, " & _
                             "F.OPE_PART" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" & _
                             " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " ORDER BY A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            intRowsAffected = db.execQuery(GetType(datLORRIRIA_OPE_PLUS_OneRec), pAryl, True)

            Return pAryl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報＋名称を取得２
    ''' （１入院分）
    ''' </summary>
    Public Function getOpePlusHspDa(ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePlusHspDa(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpePlusHspDa(ByVal db As clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer) As DataTable
        Dim pTbl As DataTable = Nothing

        Try
            pTbl = New DataTable

            ' An operation multiplied by duplicate master codes shows up as several DataTable rows
            ' with equal keys. Passing each of them to execInsOpeOneRec would send several INSERTs
            ' with the same four key values.
            db.setSQLDa(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                             "B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, " & _
                             "B.DSPORDER AS OPE_DIV_DSPORDER, " & _
                             "C.ANESTHESIA_NM, C.ANESTHESIA_RNM, " & _
                             "D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2, " & _
                             "E.OPE_COUNT, " & _
                             "F.OPE_PART" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" & _
                             " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " ORDER BY A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)

            db.execQueryDa(pTbl)

            Return pTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報＋名称を取得３
    ''' （１科歴分）
    ''' </summary>
    Public Function getOpePlusCh(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As Collections.ArrayList
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePlusCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpePlusCh(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As Collections.ArrayList
        Dim pAryl As Collections.ArrayList = Nothing
        Dim intRowsAffected As Long = 0

        Try
            pAryl = New Collections.ArrayList

            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo) Then Return Nothing

            ' ORDER BY holds only strOrderBy here. Example with Sort: ORDER BY A.OPE_DT,
            ' B.DSPORDER, A.OPE_DIV, A.OPE_SERIAL_NO, so within one CH_NO operations list by date
            ' first.
            db.setSQL(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                             "B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, " & _
                             "B.DSPORDER AS OPE_DIV_DSPORDER, " & _
                             "C.ANESTHESIA_NM, C.ANESTHESIA_RNM, " & _
                             "D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2, " & _
                             "E.OPE_COUNT, " & _
                             "F.OPE_PART" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" & _
                             " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " ORDER BY /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)

            intRowsAffected = db.execQuery(GetType(datLORRIRIA_OPE_PLUS_OneRec), pAryl, True)

            Return pAryl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報＋名称を取得３
    ''' （１科歴分）
    ''' </summary>
    Public Function getOpePlusChDa(ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpePlusChDa(ByVal db As clsDB, _
                                   ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As DataTable
        Dim pTbl As DataTable = Nothing

        Try
            pTbl = New DataTable

            ' Same text as getOpePlusCh. Only the result form differs: a DataTable with the
            ' aliased columns instead of PLUS records.
            db.setSQLDa(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                             "B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, " & _
                             "B.DSPORDER AS OPE_DIV_DSPORDER, " & _
                             "C.ANESTHESIA_NM, C.ANESTHESIA_RNM, " & _
                             "D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2, " & _
                             "E.OPE_COUNT, " & _
                             "F.OPE_PART" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" & _
                             " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " ORDER BY /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)

            db.execQueryDa(pTbl)

            Return pTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報＋名称を取得４
    ''' （１回分）
    ''' </summary>
    Public Function getOpePlusOneRec(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer, _
                                 ByVal pOpeSerialNo As Integer) As datLORRIRIA_OPE_PLUS_OneRec
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpePlusOneRec(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer, _
                                 ByVal pOpeSerialNo As Integer) As datLORRIRIA_OPE_PLUS_OneRec
        Dim pAryl As Collections.ArrayList = Nothing
        Dim intRowsAffected As Long = 0

        Try
            pAryl = New Collections.ArrayList

            ' Uses the same four-key rule as getOpeOneRec, so both one-record reads reject
            ' identical inputs and return Nothing for them.
            If Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo) Then Return Nothing

            db.setSQL(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                             "B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, " & _
                             "B.DSPORDER AS OPE_DIV_DSPORDER, " & _
                             "C.ANESTHESIA_NM, C.ANESTHESIA_RNM, " & _
                             "D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2, " & _
                             "E.OPE_COUNT, " & _
                             "F.OPE_PART" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" & _
                             " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)

            intRowsAffected = db.execQuery(GetType(datLORRIRIA_OPE_PLUS_OneRec), pAryl, True)

            ' Keeps only the first row execQuery added when its count is above zero. This query
            ' has no ORDER BY, so if joined duplicates exist, which one comes first is not fixed.
            If intRowsAffected > 0 Then
                Return CType(pAryl.Item(0), datLORRIRIA_OPE_PLUS_OneRec)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            pAryl = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 手術情報＋名称を取得４
    ''' （１回分）
    ''' </summary>
    Public Function getOpePlusOneRecDa(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer, _
                                 ByVal pOpeSerialNo As Integer) As DataTable
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Return getOpePlusOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function getOpePlusOneRecDa(ByVal db As clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pOpeSerialNo As Integer) As DataTable
        Dim pTbl As DataTable = Nothing

        Try
            pTbl = New DataTable

            ' Returns every joined row for the key, so duplicates from the masters are visible
            ' here, while getOpePlusOneRec keeps only one.
            db.setSQLDa(getSQL("SELECT " & _
                             "A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, " & _
                             "A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, " & _
                             "A.OPE_REQUIRED_TIME, A.OPE_AGE, A.OPE_MONTH_AGE, " & _
                             "A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, " & _
                             "A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, A.REMARKS1, " & _
                             "A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, " & _
                             "A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " & _
                             "A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, " & _
                             "A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " & _
                             "A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, " & _
                             "A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " & _
                             "A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, " & _
                             "A.TIME_OUT_FLG, " & _
                             "A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, A.DATA_CAPTURE_DT, " & _
                             "A.NEW_REG_DT, " & _
                             "A.LASTUPDUSER_CD, A.LASTUPD_DT, " & _
                             "B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD AS OPE_DIV_FIXED_CD, " & _
                             "B.DSPORDER AS OPE_DIV_DSPORDER, " & _
                             "C.ANESTHESIA_NM, C.ANESTHESIA_RNM, " & _
                             "D.ANESTHESIA_NM AS ANESTHESIA_NM2, D.ANESTHESIA_RNM AS ANESTHESIA_RNM2, " & _
                             "E.OPE_COUNT, " & _
                             "F.OPE_PART" & _
                             " FROM LORRIRIA_OPE AS A" & _
                             " LEFT JOIN MTM_OPE_DIV AS B ON A.OPE_DIV = B.OPE_DIV_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS C ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_ANESTHESIA AS D ON A.ANESTHESIA_DIV2 = D.ANESTHESIA_CD" & _
                             " LEFT JOIN MTM_OPE_CNT AS E ON A.OPE_COUNT_CD = E.OPE_COUNT_CD" & _
                             " LEFT JOIN MTM_OPE_PART_CNT AS F ON A.OPE_PART_CD = F.OPE_PART_CD" & _
                             " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                             " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                             " AND A.CH_NO = @CH_NO" & _
                             " AND A.OPE_SERIAL_NO = @OPE_SERIAL_NO"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@OPE_SERIAL_NO", pOpeSerialNo, False)

            db.execQueryDa(pTbl)

            Return pTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "手術情報削除"
    Public Sub execDelOpePatient(ByVal db As clsDB, _
                                 ByVal pPatientNo As String)
        ' The debug log line is written before the key check, so it appears even for calls that
        ' delete nothing.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "共通基盤", "手術情報アクセスクラス", "１患者分の手術情報を削除 Start")
        ' Deletes every operation of the patient across all HSP_HISTORY_NO and CH_NO values. A key
        ' that fails chkParam skips the whole body silently: no SQL runs and no error is raised.
        ' The count execNonQuery returns is discarded, so the Sub gives no sign of how many rows
        ' went.
        Try
            If chkParam(pPatientNo) Then
                db.setSQL("DELETE FROM LORRIRIA_OPE WHERE PATIENT_NO = @PATIENT_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                db.setVal("@PATIENT_NO", pPatientNo)

                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub execDelOpeHsp(ByVal db As clsDB, _
                             ByVal pPatientNo As String, _
                             ByVal pHspHistoryNo As Integer)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "共通基盤", "手術情報アクセスクラス", "１入退院分の手術情報を削除 Start")
        Try
            ' Only one HSP_HISTORY_NO is deleted, and other histories of the same patient remain.
            ' A history number of 0 fails the check and skips the delete, rather than matching
            ' rows stored with 0.
            If chkParam(pPatientNo, pHspHistoryNo) Then
                db.setSQL("DELETE FROM LORRIRIA_OPE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub execDelOpeCh(ByVal db As clsDB, _
                            ByVal pPatientNo As String, _
                            ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "共通基盤", "手術情報アクセスクラス", "１科歴分の手術情報を削除 Start")
        Try
            ' Removes all operations under one CH_NO of one history. The same three keys select
            ' exactly what getOpeCh reads, so a read with those keys before this call shows what
            ' will go.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) Then
                db.setSQL("DELETE FROM LORRIRIA_OPE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                db.setVal("@CH_NO", pChNo, False)

                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub execDelOpeOneRec(ByVal db As clsDB, _
                                ByVal pPatientNo As String, _
                                ByVal pHspHistoryNo As Integer, _
                                ByVal pChNo As Integer, _
                                ByVal pOpeSerialNo As Integer)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "共通基盤", "手術情報アクセスクラス", "手術情報１データを削除 Start")
        Try
            ' Uses the same four keys as getOpeOneRec. Since it takes the caller's db, replacing
            ' one operation can be done by calling this and then execInsOpeOneRec on the same db.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo) Then
                db.setSQL("DELETE FROM LORRIRIA_OPE" & _
                          " WHERE PATIENT_NO = @PATIENT_NO" & _
                          " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                          " AND CH_NO = @CH_NO" & _
                          " AND OPE_SERIAL_NO = @OPE_SERIAL_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                db.setVal("@CH_NO", pChNo, False)
                db.setVal("@OPE_SERIAL_NO", pOpeSerialNo, False)

                db.execNonQuery(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "手術情報追加"
    ''' <summary>
    ''' 手術情報をデータベースに追加（DataRow）
    ''' </summary>
    Public Function execInsOpeOneRec(ByVal db As clsDB, _
                                     ByVal pOpeRec As datLORRIRIA_OPE_OneRec) As Integer
        Try
            ' Passes bLastUpdate True, so the stored LASTUPDUSER_CD and LASTUPD_DT always become
            ' the login id and the current time, whatever the record holds.
            Return execInsOpeOneRec(db, pOpeRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 手術情報をデータベースに追加（DataRow）
    ''' </summary>
    Public Function execInsOpeOneRec(ByVal db As clsDB, _
                                     ByVal pRow As DataRow) As Integer
        Dim pOpeRec As datLORRIRIA_OPE_OneRec = Nothing
        Try
            ' Goes through the three-argument DataRow overload with bLastUpdate True, so the
            ' last-update columns are stamped here as well.
            Return execInsOpeOneRec(db, pRow, True)
        Catch ex As Exception
            Throw
        Finally
            pOpeRec = Nothing
        End Try
    End Function
    Public Function execInsOpeOneRec(ByVal db As clsDB, _
                                     ByVal pRow As DataRow, _
                                     ByVal bLastUpdate As Boolean) As Integer
        Dim pOpeRec As datLORRIRIA_OPE_OneRec = Nothing
        Try
            ' A row that maps to no field, or holds only DBNull in its matching columns, gives
            ' Nothing here; the final overload then returns 0 without running any SQL.
            pOpeRec = getOpeRecFromDataRow(pRow)
            Return execInsOpeOneRec(db, pOpeRec, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            pOpeRec = Nothing
        End Try
    End Function
    ''' <summary>
    ''' 手術情報をデータベースに追加（DataRow）
    ''' </summary>
    Public Function execInsOpeOneRec(ByVal db As clsDB, _
                                     ByVal pOpePlusRec As datLORRIRIA_OPE_PLUS_OneRec) As Integer
        Try
            ' Stamps the current user and time, like the other two-argument overloads.
            Return execInsOpeOneRec(db, pOpePlusRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function execInsOpeOneRec(ByVal db As clsDB, _
                                     ByVal pOpePlusRec As datLORRIRIA_OPE_PLUS_OneRec, _
                                     ByVal bLastUpdate As Boolean) As Integer
        Dim pOpeRec As datLORRIRIA_OPE_OneRec = Nothing
        Try
            ' A Nothing PLUS record skips OrgCopy and passes Nothing on, which makes the final
            ' overload return 0. OrgCopy supplies the datLORRIRIA_OPE_OneRec that is written, so
            ' the name fields of the PLUS record are never inserted, only the LORRIRIA_OPE
            ' columns.
            If pOpePlusRec IsNot Nothing Then
                pOpeRec = pOpePlusRec.OrgCopy()
            End If
            Return execInsOpeOneRec(db, pOpeRec, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            pOpeRec = Nothing
        End Try
    End Function
    ''' <summary>
    ''' 手術情報をデータベースに追加（pOpeRec）
    ''' </summary>
    Public Function execInsOpeOneRec(ByVal db As clsDB, _
                                     ByVal pOpeRec As datLORRIRIA_OPE_OneRec, _
                                     ByVal bLastUpdate As Boolean) As Integer
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
              Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
              "共通基盤", "手術情報アクセスクラス", "手術情報１データを追加 Start")
        Try
            ' Returns 0 for a Nothing record before touching db, so no SQL is set. Any other
            ' result is whatever execNonQuery returns.
            If pOpeRec Is Nothing Then
                Return 0
            End If

            ' The 49 columns and the 49 values are paired by position. Adding or moving a column
            ' means changing both lists and adding its setParam and setVal pair below. These are
            ' the same 49 columns the read queries select from LORRIRIA_OPE, so a row from a Da query
            ' can be fed back into the DataRow overload.
            db.setSQL("INSERT INTO LORRIRIA_OPE (" & _
                      " PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV," & _
                      " OPE_NM, OPE_DT, OPE_TIME, OPE_REQUIRED_TIME," & _
                      " OPE_AGE, OPE_MONTH_AGE, OPE_DAY_AGE," & _
                      " ANESTHESIA_DIV1, ANESTHESIA_TIME, ANESTHESIA_DIV2, ASST_DIV1," & _
                      " ASST_DIV2, REMARKS1, REMARKS2," & _
                      " SPT_DISEASE_SERIAL_NO, ICD9CM_CD, L_GRP_CD," & _
                      " M_GRP_CD, DIGS3_GRP_CD, MNG_DIV," & _
                      " MNG_NO, OPE_COUNT_CD, OPE_PART_CD, END_DT, END_TIME," & _
                      " SPT_DISEASE_NM, SPT_DISEASE_ICD10_CD, SPT_DISEASE_OUTCOME_CD," & _
                      " SPT_DISEASE_MNG_DIV1, SPT_DISEASE_MNG_NO, SCORE_CD," & _
                      " AFTER_OPE_DAYS, AFTER_OPE_CMPC_CHK, HSP_OPE_CD," & _
                      " PRE_OPE_DAYS, PLAN_EMERGENCY_CD, ASA_PS_GRP_CD," & _
                      " TIME_OUT_FLG," & _
                      " BLEEDING_VOLUME, BLOOD_TRAN_VOLUME, DATA_CAPTURE_DT," & _
                      " NEW_REG_DT," & _
                      " LASTUPDUSER_CD, LASTUPD_DT" & _
                      ") VALUES (" & _
                      "@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@OPE_SERIAL_NO,@OPE_DIV," & _
                      "@OPE_NM,@OPE_DT,@OPE_TIME,@OPE_REQUIRED_TIME," & _
                      "@OPE_AGE,@OPE_MONTH_AGE,@OPE_DAY_AGE," & _
                      "@ANESTHESIA_DIV1,@ANESTHESIA_TIME,@ANESTHESIA_DIV2,@ASST_DIV1," & _
                      "@ASST_DIV2,@REMARKS1,@REMARKS2," & _
                      "@SPT_DISEASE_SERIAL_NO,@ICD9CM_CD,@L_GRP_CD," & _
                      "@M_GRP_CD,@DIGS3_GRP_CD,@MNG_DIV," & _
                      "@MNG_NO,@OPE_COUNT_CD,@OPE_PART_CD,@END_DT,@END_TIME," & _
                      "@SPT_DISEASE_NM,@SPT_DISEASE_ICD10_CD,@SPT_DISEASE_OUTCOME_CD," & _
                      "@SPT_DISEASE_MNG_DIV1,@SPT_DISEASE_MNG_NO,@SCORE_CD," & _
                      "@AFTER_OPE_DAYS,@AFTER_OPE_CMPC_CHK,@HSP_OPE_CD," & _
                      "@PRE_OPE_DAYS,@PLAN_EMERGENCY_CD,@ASA_PS_GRP_CD," & _
                      "@TIME_OUT_FLG," & _
                      "@BLEEDING_VOLUME,@BLOOD_TRAN_VOLUME,@DATA_CAPTURE_DT," & _
                      "@NEW_REG_DT," & _
                      "@LASTUPDUSER_CD,@LASTUPD_DT" & _
                      ")", False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' In the insert, each setParam is followed at once by its setVal, while the readers
            ' declare all parameters first. Keep each setParam before its own setVal when adding a
            ' column.
            db.setVal("@PATIENT_NO", pOpeRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pOpeRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pOpeRec.CH_NO, False)
            db.setParam("@OPE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            ' The key values go in as the record holds them. Because no chkParam runs, a record
            ' with HSP_HISTORY_NO 0 is inserted with 0, a value the checked readers and the
            ' deletes refuse to look up.
            db.setVal("@OPE_SERIAL_NO", pOpeRec.OPE_SERIAL_NO, False)

            db.setParam("@OPE_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OPE_DIV", pOpeRec.OPE_DIV)
            db.setParam("@OPE_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OPE_NM", pOpeRec.OPE_NM)
            db.setParam("@OPE_DT", clsDB.Enum_dbType.dbDateTime)
            ' Date columns are passed exactly as the record holds them. Only LASTUPD_DT further
            ' down is compared with DateTime.MinValue.
            db.setVal("@OPE_DT", pOpeRec.OPE_DT)
            db.setParam("@OPE_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OPE_TIME", pOpeRec.OPE_TIME)
            db.setParam("@OPE_REQUIRED_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OPE_REQUIRED_TIME", pOpeRec.OPE_REQUIRED_TIME)

            db.setParam("@OPE_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@OPE_AGE", pOpeRec.OPE_AGE, False)
            db.setParam("@OPE_MONTH_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@OPE_MONTH_AGE", pOpeRec.OPE_MONTH_AGE, False)
            db.setParam("@OPE_DAY_AGE", clsDB.Enum_dbType.dbInt)
            db.setVal("@OPE_DAY_AGE", pOpeRec.OPE_DAY_AGE, False)

            db.setParam("@ANESTHESIA_DIV1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ANESTHESIA_DIV1", pOpeRec.ANESTHESIA_DIV1)
            db.setParam("@ANESTHESIA_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ANESTHESIA_TIME", pOpeRec.ANESTHESIA_TIME)
            db.setParam("@ANESTHESIA_DIV2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ANESTHESIA_DIV2", pOpeRec.ANESTHESIA_DIV2)
            db.setParam("@ASST_DIV1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ASST_DIV1", pOpeRec.ASST_DIV1)
            db.setParam("@ASST_DIV2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ASST_DIV2", pOpeRec.ASST_DIV2)
            db.setParam("@REMARKS1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REMARKS1", pOpeRec.REMARKS1)
            ' REMARKS2 is a nullable value bound as numeric, and without a value 0 is stored, not
            ' NULL. Example: a row read with REMARKS2 NULL, mapped by getOpeRecFromDataRow and
            ' inserted again, comes back as 0.
            db.setParam("@REMARKS2", clsDB.Enum_dbType.dbNumeric)
            If pOpeRec.REMARKS2.HasValue Then
                db.setVal("@REMARKS2", pOpeRec.REMARKS2.Value, False)
            Else
                db.setVal("@REMARKS2", 0)
            End If

            db.setParam("@SPT_DISEASE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@SPT_DISEASE_SERIAL_NO", pOpeRec.SPT_DISEASE_SERIAL_NO, False)

            db.setParam("@ICD9CM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9CM_CD", pOpeRec.ICD9CM_CD)
            db.setParam("@L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@L_GRP_CD", pOpeRec.L_GRP_CD)
            db.setParam("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@M_GRP_CD", pOpeRec.M_GRP_CD)
            db.setParam("@DIGS3_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DIGS3_GRP_CD", pOpeRec.DIGS3_GRP_CD)
            db.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNG_DIV", pOpeRec.MNG_DIV)
            db.setParam("@MNG_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@MNG_NO", pOpeRec.MNG_NO, False)
            db.setParam("@OPE_COUNT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OPE_COUNT_CD", pOpeRec.OPE_COUNT_CD)
            db.setParam("@OPE_PART_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OPE_PART_CD", pOpeRec.OPE_PART_CD)
            db.setParam("@END_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@END_DT", pOpeRec.END_DT)
            db.setParam("@END_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@END_TIME", pOpeRec.END_TIME)

            db.setParam("@SPT_DISEASE_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SPT_DISEASE_NM", pOpeRec.SPT_DISEASE_NM)
            db.setParam("@SPT_DISEASE_ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SPT_DISEASE_ICD10_CD", pOpeRec.SPT_DISEASE_ICD10_CD)
            db.setParam("@SPT_DISEASE_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SPT_DISEASE_OUTCOME_CD", pOpeRec.SPT_DISEASE_OUTCOME_CD)
            db.setParam("@SPT_DISEASE_MNG_DIV1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SPT_DISEASE_MNG_DIV1", pOpeRec.SPT_DISEASE_MNG_DIV1)
            db.setParam("@SPT_DISEASE_MNG_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@SPT_DISEASE_MNG_NO", pOpeRec.SPT_DISEASE_MNG_NO, False)

            db.setParam("@SCORE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SCORE_CD", pOpeRec.SCORE_CD)
            db.setParam("@AFTER_OPE_DAYS", clsDB.Enum_dbType.dbInt)
            db.setVal("@AFTER_OPE_DAYS", pOpeRec.AFTER_OPE_DAYS, False)
            db.setParam("@AFTER_OPE_CMPC_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AFTER_OPE_CMPC_CHK", pOpeRec.AFTER_OPE_CMPC_CHK)
            db.setParam("@HSP_OPE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@HSP_OPE_CD", pOpeRec.HSP_OPE_CD)

            db.setParam("@PRE_OPE_DAYS", clsDB.Enum_dbType.dbInt)
            db.setVal("@PRE_OPE_DAYS", pOpeRec.PRE_OPE_DAYS, False)
            db.setParam("@PLAN_EMERGENCY_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PLAN_EMERGENCY_CD", pOpeRec.PLAN_EMERGENCY_CD)
            db.setParam("@ASA_PS_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ASA_PS_GRP_CD", pOpeRec.ASA_PS_GRP_CD)
            db.setParam("@TIME_OUT_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@TIME_OUT_FLG", pOpeRec.TIME_OUT_FLG, False)

            db.setParam("@BLEEDING_VOLUME", clsDB.Enum_dbType.dbInt)
            ' Both volumes follow the same rule: a missing value becomes 0. After an insert, a
            ' volume of 0 cannot be told apart from one that was never entered.
            If pOpeRec.BLEEDING_VOLUME.HasValue Then
                db.setVal("@BLEEDING_VOLUME", pOpeRec.BLEEDING_VOLUME.Value, False)
            Else
                db.setVal("@BLEEDING_VOLUME", 0)
            End If
            db.setParam("@BLOOD_TRAN_VOLUME", clsDB.Enum_dbType.dbInt)
            If pOpeRec.BLOOD_TRAN_VOLUME.HasValue Then
                db.setVal("@BLOOD_TRAN_VOLUME", pOpeRec.BLOOD_TRAN_VOLUME.Value, False)
            Else
                db.setVal("@BLOOD_TRAN_VOLUME", 0)
            End If
            db.setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DATA_CAPTURE_DT", pOpeRec.DATA_CAPTURE_DT)
            db.setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@NEW_REG_DT", pOpeRec.NEW_REG_DT)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' bLastUpdate True always writes the login id. With False the record's own user code
            ' is kept unless it is Nothing or empty. Example: False with LASTUPDUSER_CD "" still
            ' writes clsSysMst.getLoginId().
            If Not bLastUpdate AndAlso Not String.IsNullOrEmpty(pOpeRec.LASTUPDUSER_CD) Then
                db.setVal("@LASTUPDUSER_CD", pOpeRec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' DateTime.MinValue marks a LASTUPD_DT that was never set; if the field is a plain
            ' DateTime, that is also its default, for instance after a DBNull column was skipped
            ' in getOpeRecFromDataRow. With bLastUpdate False such a record gets Now, and any
            ' other date is kept.
            If Not bLastUpdate AndAlso Not pOpeRec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                db.setVal("@LASTUPD_DT", pOpeRec.LASTUPD_DT)
            Else
                ' Now is the local time of the machine running this code, so clients with
                ' different clocks stamp different values.
                db.setVal("@LASTUPD_DT", Now)
            End If

            ' The value of execNonQuery is returned as the method's Integer, and every other
            ' insert overload passes it back unchanged.
            Return db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
