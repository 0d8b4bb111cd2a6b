Option Explicit On
Option Strict On

Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports XCM.clsCommon
Imports XCM.clsCL_COMMON

''' <summary>
''' Data access for LORRIRIA_CARE. Each instance fixes one sort order at construction and uses it in
''' every list query; the single-record queries ignore it. Read methods come in pairs: one opens
''' its own clsDB from ctlConfigData, the other runs on a clsDB the caller passes in. Delete and
''' insert exist only in the caller-supplied form, so they share the caller's connection.
''' </summary>
Public NotInheritable Class clsLORRIRIA_CARE
    Implements IDisposable


#Region "定数定義"
#End Region
#Region "クラス変数定義"

    'ソート文字列
    Private strOrderBy As String = "A.CARE_SERIAL_NO"

#End Region
#Region "Dispose 関連"

    ''' <summary>
    ''' Dispose(Boolean) sets this to True on every call. No connection or handle is kept on the
    ''' instance, because each clsDB is opened and closed inside a single method, so nothing in the
    ''' class reads the flag except the Dispose logic itself.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>デストラクタ</summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Both branches are empty, so Dispose(True) and Dispose(False) behave the same. The only
        ' effect of either call is setting the flag below, and a second call changes nothing.
        If (Not Me.disposed) Then
            If (disposing) Then
            End If
        End If
        Me.disposed = True
    End Sub

    ''' <summary>デストラクタ</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code. Put cleanup code in Dispose(bool disposing) above.
        Dispose(True)
        ' SuppressFinalize tells the runtime not to run a finalizer for this instance once it has
        ' been disposed explicitly.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#Region "コンストラクタ/デストラクタ"

    ''' <summary>コンストラクタ</summary>
    Public Sub New()
    End Sub

    ''' <summary>コンストラクタ</summary>
    ''' <param name="pSort">ソート区分</param>
    Public Sub New(ByVal pSort As Enum_SortCare)
        ' This runs the parameterless constructor first, which does nothing. At this point
        ' strOrderBy still holds its initializer value, "A.CARE_SERIAL_NO".
        Me.New()
        ' An Enum_SortCare value that matches no Case leaves the initializer value in place, so it
        ' sorts the same way as NoSort. The chosen text is fixed for the lifetime of the instance,
        ' because nothing else assigns strOrderBy.
        Select Case pSort
            Case Enum_SortCare.NoSort
                strOrderBy = "A.CARE_SERIAL_NO"
            Case Enum_SortCare.Sort
                ' The order is date first, then the division's display order, then the division
                ' code, then the serial number. B.DSPORDER comes from the MTM_CARE_DIV alias, so
                ' every list query keeps the LEFT JOIN even when it selects no B column. Example:
                ' two rows on the same CARE_DT whose divisions have DSPORDER 1 and 2 come out in
                ' that order; ties go to CARE_DIV and then CARE_SERIAL_NO.
                strOrderBy = "A.CARE_DT, B.DSPORDER, A.CARE_DIV, A.CARE_SERIAL_NO"
            Case Enum_SortCare.SortDivDt
                ' The keys are the same as in Sort, but the date moves after the division. All
                ' rows of the lowest display order come first, and each division group is in date
                ' order. A care row whose CARE_DIV has no MTM_CARE_DIV match has a null DSPORDER,
                ' and the database decides where such rows fall.
                strOrderBy = "B.DSPORDER, A.CARE_DIV, A.CARE_DT, A.CARE_SERIAL_NO"
        End Select
    End Sub

#End Region
#Region "public メソッド(データ取得[IDbTransaction 有り])"

#End Region
#Region "public メソッド(データ取得)"

    ''' <summary>パラメタチェック[患者]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>True:OK , False:NG</returns>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean
        Try
            ' Nothing, "" and whitespace-only text such as "  " all fail. The Try/Catch only
            ' rethrows, so it does not change the outcome.
            Return Not String.IsNullOrWhiteSpace(pPatientNo)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>パラメタチェック[入院]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>True:OK , False:NG</returns>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean
        Try
            ' Each overload calls the next shorter one, so the checks add up. For example, ("P1",
            ' 0) fails here because the admission number must be 1 or more, and a negative number
            ' fails the same way.
            Return chkParam(pPatientNo) AndAlso pHspHistoryNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>パラメタチェック[科]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>True:OK , False:NG</returns>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Boolean
        Try
            ' This adds the CH_NO > 0 condition. For example, ("P1", 3, 0) returns False even
            ' though the first two keys pass.
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso pChNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>パラメタチェック[治療処置情報]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>True:OK , False:NG</returns>
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                               ByVal pCareSerialNo As Integer) As Boolean
        Try
            ' This checks the full four-part key. All four parts must pass before a single-record
            ' read or single-record delete touches the database. Example: ("P1", 3, 2, 0) returns
            ' False.
            Return chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso pCareSerialNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>ソート文字列のセット</summary>
    ''' <param name="strSQL">SQL文</param>
    ''' <returns>セット後のSQL文</returns>
    Private Function getSQL(ByVal strSQL As String) As String
        Try
            Return strSQL.Replace("/* ORDER_BY */", strOrderBy)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>DataRow -> 治療処置情報クラス生成</summary>
    ''' <param name="pRow">DataRow</param>
    ''' <returns>治療処置情報クラス </returns>
    Public Function getCareRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_CARE_OneRec
        ' The debug entry is written before any check, so it is logged even when the row turns out
        ' to be Nothing.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
              Reflection.MethodBase.GetCurrentMethod.Name, "共通基盤", "治療処置情報アクセスクラス", "DataRow より治療処置情報クラスを作成 Start")

        ' These locals are declared outside the Try so that the Finally block can reach and clear
        ' them.
        Dim objType As Type = Nothing
        Dim objFields() As System.Reflection.FieldInfo = Nothing
        Dim objThisValue As Object = Nothing
        Dim bolSetData As Boolean = False

        Try
            'パラメタのDataRowがNULLの場合はNULL返す
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then Return Nothing

            Dim recCare As New datLORRIRIA_CARE_OneRec
            objType = recCare.GetType
            ' Only public instance fields declared on datLORRIRIA_CARE_OneRec itself are mapped.
            ' Properties and fields inherited from a base type are ignored.
            objFields = objType.GetFields( _
                            System.Reflection.BindingFlags.DeclaredOnly _
                            Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance _
                            Or System.Reflection.BindingFlags.GetField)

            ' Each declared field is looked up by its exact name among the row's columns. A field
            ' with no column of that name keeps its default, and a column with no matching field
            ' is ignored, so extra SELECT columns are harmless.
            For Each objFld As System.Reflection.FieldInfo In objFields
                If pRow.Table.Columns.Contains(objFld.Name) = False Then Continue For
                objThisValue = pRow.Item(objFld.Name)
                ' Nothing and DBNull are not assigned. A null column therefore leaves the field at
                ' its default instead of trying to store DBNull in a typed field.
                If objThisValue IsNot Nothing AndAlso objThisValue IsNot DBNull.Value Then
                    ' SetField writes the value into the field of that name on recCare. The value
                    ' is passed exactly as read from the row, with no conversion in this method.
                    objType.InvokeMember(objFld.Name, _
                                         System.Reflection.BindingFlags.DeclaredOnly _
                                         Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance _
                                         Or System.Reflection.BindingFlags.SetField, _
                                         Nothing, recCare, New Object() {objThisValue})
                    ' This records that at least one field received a real value. The final
                    ' decision below depends only on this flag, not on how many fields were set.
                    bolSetData = True
                End If
            Next
            ' Example: a row whose every mapped column is DBNull sets nothing, so the method
            ' returns Nothing rather than an all-default record. One non-null column is enough to
            ' return the record, so callers must handle both outcomes.
            If bolSetData = True Then Return recCare

            Return Nothing

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the locals does not affect the record already returned to the caller.
            objType = Nothing
            objFields = Nothing
            objThisValue = Nothing
        End Try
    End Function

    ''' <summary>DataRow -> 治療処置情報＋名称クラス生成</summary>
    ''' <param name="pRow">DataRow</param>
    ''' <returns>治療処置情報＋名称クラス </returns>
    Public Function getCarePlusRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_CARE_PLUS_OneRec
        ' This follows getCareRecFromDataRow step for step; only the target type and the log text
        ' differ. A change to the mapping rules has to be made in both methods.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, Reflection.MethodBase.GetCurrentMethod.Name, _
              "共通基盤", "治療処置情報アクセスクラス", "DataRow より治療処置情報＋名称クラスを作成 Start")

        Dim objType As Type = Nothing
        Dim objFields() As System.Reflection.FieldInfo = Nothing
        Dim objThisValue As Object = Nothing
        Dim bolSetData As Boolean = False

        Try
            'パラメタのDataRowがNULLの場合はNULL返す
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then Return Nothing

            Dim recCarePlus As New datLORRIRIA_CARE_PLUS_OneRec
            objType = recCarePlus.GetType
            ' Same mapping as getCareRecFromDataRow, applied to the fields declared on
            ' datLORRIRIA_CARE_PLUS_OneRec. When the row comes from a Plus query, division columns
            ' of an unmatched care row are null, so those fields keep their defaults.
            objFields = objType.GetFields( _
                            System.Reflection.BindingFlags.DeclaredOnly _
                            Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance _
                            Or System.Reflection.BindingFlags.GetField)

            ' If the row came from a base-only query, the Plus-only fields find no column and are
            ' skipped. The result is still a valid Plus record with those fields at default.
            For Each objFld As System.Reflection.FieldInfo In objFields
                If pRow.Table.Columns.Contains(objFld.Name) = False Then Continue For
                objThisValue = pRow.Item(objFld.Name)
                ' Null values are skipped here exactly as in the base mapping. Any field not
                ' filled by this loop keeps its default.
                If objThisValue IsNot Nothing AndAlso objThisValue IsNot DBNull.Value Then
                    objType.InvokeMember(objFld.Name, _
                                         System.Reflection.BindingFlags.DeclaredOnly _
                                         Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance _
                                         Or System.Reflection.BindingFlags.SetField, _
                                         Nothing, recCarePlus, New Object() {objThisValue})
                    bolSetData = True
                End If
            Next
            ' The Plus record is returned if any field got a value, even if only base fields were
            ' set. Otherwise the result is Nothing.
            If bolSetData = True Then Return recCarePlus

            Return Nothing

        Catch ex As Exception
            Throw
        Finally
            objType = Nothing
            objFields = Nothing
            objThisValue = Nothing
        End Try
    End Function

    ''' <summary>治療処置情報取得[１患者分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_OneRec)</returns>
    Public Function getCarePatient(ByVal pPatientNo As String) As ArrayList
        Try
            ' A clsDB is built from ctlConfigData for this one call. Using disposes it after the
            ' inner overload has produced its list, and also when that overload throws. The Catch
            ' only rethrows, so the caller sees the original exception.
            Using db As New clsDB(ctlConfigData, False)
                Return getCarePatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１患者分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_OneRec)</returns>
    Public Function getCarePatient(ByVal db As clsDB, ByVal pPatientNo As String) As ArrayList
        Dim al As ArrayList = Nothing
        Dim lngRtn As Long = 0

        Try
            ' The list is created before the check, but an invalid key still returns Nothing
            ' below, not this empty list. A caller therefore gets Nothing for bad input and an
            ' empty list for a valid patient with no care rows.
            al = New ArrayList()

            ' Nothing, empty or whitespace patient numbers stop here, before any SQL is set on db.
            If chkParam(pPatientNo) = False Then Return Nothing

            ' The text is set first, and parameters are declared and given values only afterwards,
            ' the order every statement in the class follows. B is joined only for the sort keys;
            ' no B column is selected. Rows come out with higher HSP_HISTORY_NO first, then higher
            ' CH_NO, then in the constructor's order.
            db.setSQL(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
                & " FROM LORRIRIA_CARE AS A" _
                & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
                & " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO" & _
                " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)
            ' The parameter name must match "@PATIENT_NO" in the SQL text exactly. It is declared
            ' as NVarChar before its value is assigned.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' execQuery fills al with objects of the type passed in, datLORRIRIA_CARE_OneRec, so
            ' every element of the returned list can be cast to that type.
            lngRtn = db.execQuery(GetType(datLORRIRIA_CARE_OneRec), al, True)
        Catch ex As Exception
            Throw
        End Try

        Return al
    End Function

    ''' <summary>治療処置情報取得[１患者分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePatientDa(ByVal pPatientNo As String) As DataTable
        Try
            ' This is the same pattern as the ArrayList wrapper: a private clsDB for one call,
            ' disposed by Using whether the inner call returns or throws.
            Using db As New clsDB(ctlConfigData, False)
                Return getCarePatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１患者分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePatientDa(ByVal db As clsDB, ByVal pPatientNo As String) As DataTable
        Dim dt As DataTable = Nothing

        Try
            ' This DataTable form runs no chkParam check. A blank patient number still reaches the
            ' query, and the method returns a DataTable, possibly with no rows, rather than
            ' Nothing unless an exception is thrown.
            dt = New DataTable()

            ' The SQL matches the ArrayList overload's text. It runs through the Da family of
            ' clsDB calls (setSQLDa, setParamDa, setValDa, execQueryDa), which this class always
            ' uses together and never mixes with setSQL or setParam. When columns or ordering
            ' change, both texts must be kept in step.
            db.setSQLDa(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
                & " FROM LORRIRIA_CARE AS A" _
                & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
                & " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO" & _
                " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' The same dt instance passed in here is the one returned to the caller after
            ' execQueryDa has filled it.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    ''' <summary>治療処置情報取得[１入院分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_OneRec)</returns>
    Public Function getCareHsp(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As ArrayList
        Try
            ' This opens and disposes its own clsDB. The instance's sort and the two-key check are
            ' applied by the overload it calls.
            Using db As New clsDB(ctlConfigData, False)
                Return getCareHsp(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１入院分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_OneRec)</returns>
    Public Function getCareHsp(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As ArrayList
        Dim al As ArrayList = Nothing
        Dim lngRtn As Long = 0

        Try
            al = New ArrayList()

            ' Example: ("P1", 2) lists admission 2's rows, while ("P1", 0) returns Nothing without
            ' touching db.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then Return Nothing

            ' Patient and admission are both fixed, so the fixed ORDER BY starts at CH_NO
            ' descending and the constructor's keys follow it.
            db.setSQL(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
                & " FROM LORRIRIA_CARE AS A" _
                & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
                & " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                " ORDER BY A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Both keys are declared before either value is set, the same declare-then-assign
            ' order as the single-key queries. Integer values are passed with False as the third
            ' argument throughout the class.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' Rows are read into al as datLORRIRIA_CARE_OneRec objects, and the list itself is
            ' returned.
            lngRtn = db.execQuery(GetType(datLORRIRIA_CARE_OneRec), al, True)
        Catch ex As Exception
            Throw
        End Try

        Return al
    End Function

    ''' <summary>治療処置情報取得[１入院分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCareHspDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the DataTable counterpart of getCareHsp, using its own short-lived
                ' clsDB.
                Return getCareHspDa(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１入院分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCareHspDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
        Dim dt As DataTable = Nothing

        Try
            ' No chkParam check runs here. An admission number of 0 still runs the query, and the
            ' result is a DataTable rather than Nothing.
            dt = New DataTable()

            ' The text must match getCareHsp's SELECT. The differences are only in the clsDB
            ' methods used and the shape of the result.
            db.setSQLDa(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
                & " FROM LORRIRIA_CARE AS A" _
                & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
                & " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                " ORDER BY A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    ''' <summary>治療処置情報取得[１科歴分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_OneRec)</returns>
    Public Function getCareCh(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the wrapper for the three-key read. The clsDB is released when the inner
                ' call returns or throws.
                Return getCareCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１科歴分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_OneRec)</returns>
    Public Function getCareCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
        Dim al As ArrayList = Nothing
        Dim lngRtn As Long = 0

        Try
            al = New ArrayList()

            ' All three keys must pass. For example, a CH_NO of 0 returns Nothing even for a valid
            ' patient and admission.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Return Nothing

            ' With patient, admission and CH_NO fixed there are no leading keys, so the
            ' constructor's text is the whole ORDER BY. For example, NoSort produces "ORDER BY
            ' A.CARE_SERIAL_NO".
            db.setSQL(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
                & " FROM LORRIRIA_CARE AS A" _
                & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
                & " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
                " A.CH_NO = @CH_NO" & _
                " ORDER BY /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            ' The list contains only rows for this one CH_NO, ordered entirely by the instance's
            ' sort.
            lngRtn = db.execQuery(GetType(datLORRIRIA_CARE_OneRec), al, True)
        Catch ex As Exception
            Throw
        End Try

        Return al
    End Function

    ''' <summary>治療処置情報取得[１科歴分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCareChDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                Return getCareChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１科歴分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCareChDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
        Dim dt As DataTable = Nothing

        Try
            ' No parameter check runs here. The DataTable is created up front and returned whether
            ' or not any row matches.
            dt = New DataTable()

            ' This is the same three-key SELECT as getCareCh. Any change to its column list or
            ' WHERE must be made in both places.
            db.setSQLDa(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
                & " FROM LORRIRIA_CARE AS A" _
                & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
                & " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
                " A.CH_NO = @CH_NO" & _
                " ORDER BY /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    ''' <summary>治療処置情報取得[１データ]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>単一レコード治療処置情報クラス</returns>
    Public Function getCareOneRec(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                   ByVal pCareSerialNo As Integer) As datLORRIRIA_CARE_OneRec
        Try
            ' This is the wrapper for the single-record read. The connection it opens exists only
            ' for this lookup.
            Using db As New clsDB(ctlConfigData, False)
                Return getCareOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pCareSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１データ]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>単一レコード治療処置情報クラス</returns>
    Public Function getCareOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                   ByVal pCareSerialNo As Integer) As datLORRIRIA_CARE_OneRec
        Dim al As ArrayList = Nothing
        Dim lngCnt As Long = 0
        Dim recCare As datLORRIRIA_CARE_OneRec = Nothing

        Try
            al = New ArrayList()

            ' An invalid key returns Nothing, the same result as a valid key with no matching row.
            ' Callers cannot tell the two cases apart from the return value.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pCareSerialNo) = False Then Return Nothing

            ' This SELECT has no ORDER BY and no placeholder. The full key is in the WHERE clause,
            ' and getSQL leaves the text unchanged.
            db.setSQL(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
                & " FROM LORRIRIA_CARE AS A" _
                & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
                & " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
                " A.CH_NO = @CH_NO AND" & _
                " A.CARE_SERIAL_NO = @CARE_SERIAL_NO"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CARE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@CARE_SERIAL_NO", pCareSerialNo, False)
            ' The value execQuery returns is used as the row count in the test below.
            lngCnt = db.execQuery(GetType(datLORRIRIA_CARE_OneRec), al, True)
            ' A count of zero gives Nothing. If more than one row were returned, only the first
            ' element of al would be used. DirectCast is required because ArrayList holds Object
            ' and Option Strict forbids an implicit narrowing.
            If lngCnt > 0 Then
                recCare = DirectCast(al(0), datLORRIRIA_CARE_OneRec)
            Else
                recCare = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            ' The list is dropped here, but the record stays reachable through recCare, which is
            ' returned after the Finally block.
            al = Nothing
        End Try

        Return recCare

    End Function

    ''' <summary>治療処置情報取得[１データ]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>DataTable</returns>
    Public Function getCareOneRecDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                   ByVal pCareSerialNo As Integer) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the DataTable form of the single-record read, with its own clsDB.
                Return getCareOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pCareSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１データ]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>DataTable</returns>
    Public Function getCareOneRecDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                   ByVal pCareSerialNo As Integer) As DataTable
        Dim dt As DataTable = Nothing

        Try
            ' No four-key check runs here. A key that is not found, or is zero, produces an empty
            ' DataTable rather than Nothing.
            dt = New DataTable()

            ' This text has no placeholder either, so the instance's sort does not apply. It
            ' matches getCareOneRec's SELECT.
            db.setSQLDa(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
                & " FROM LORRIRIA_CARE AS A" _
                & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
                & " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
                " A.CH_NO = @CH_NO AND" & _
                " A.CARE_SERIAL_NO = @CARE_SERIAL_NO"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CARE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@CARE_SERIAL_NO", pCareSerialNo, False)
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

#End Region
#Region "public メソッド(データ取得＆＋Ｄｉｖ名称)"

    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１患者分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_PLUS_OneRec)</returns>
    Public Function getCarePlusPatient(ByVal pPatientNo As String) As ArrayList
        Try
            ' This opens a clsDB for the Plus read of one patient and disposes it when the call
            ' returns.
            Using db As New clsDB(ctlConfigData, False)
                Return getCarePlusPatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１患者分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_PLUS_OneRec)</returns>
    Public Function getCarePlusPatient(ByVal db As clsDB, ByVal pPatientNo As String) As ArrayList
        Dim al As ArrayList = Nothing
        Dim lngRtn As Long = 0

        Try
            al = New ArrayList()

            ' Bad input returns Nothing, as in the base-record list methods.
            If chkParam(pPatientNo) = False Then Return Nothing

            ' Plus queries also select B's columns. FIXED_CD and DSPORDER are aliased with a
            ' CARE_DIV_ prefix so they cannot collide with A's column names. Because the join is
            ' LEFT, a care row whose CARE_DIV has no MTM_CARE_DIV match is still returned, with
            ' the four B columns null.
            db.setSQL(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                ", B.CARE_DIV_NM, B.CARE_DIV_RNM, B.FIXED_CD AS CARE_DIV_FIXED_CD, B.DSPORDER AS CARE_DIV_DSPORDER" & _
                " FROM LORRIRIA_CARE AS A" & _
                " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" & _
                " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO" & _
                " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The row type here is datLORRIRIA_CARE_PLUS_OneRec, so the list elements carry the
            ' division columns as well as the care columns.
            lngRtn = db.execQuery(GetType(datLORRIRIA_CARE_PLUS_OneRec), al, True)
        Catch ex As Exception
            Throw
        End Try

        Return al
    End Function

    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１患者分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePlusPatientDa(ByVal pPatientNo As String) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the DataTable counterpart of getCarePlusPatient, with its own
                ' short-lived clsDB.
                Return getCarePlusPatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報取得[１患者分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePlusPatientDa(ByVal db As clsDB, ByVal pPatientNo As String) As DataTable
        Dim dt As DataTable = Nothing

        Try
            ' No chkParam check runs here. A blank patient number still reaches the query, and a
            ' DataTable is returned.
            dt = New DataTable()

            ' The DataTable gets the four B columns under their aliased names, CARE_DIV_FIXED_CD
            ' and CARE_DIV_DSPORDER, next to CARE_DIV_NM and CARE_DIV_RNM.
            db.setSQLDa(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                ", B.CARE_DIV_NM, B.CARE_DIV_RNM, B.FIXED_CD AS CARE_DIV_FIXED_CD, B.DSPORDER AS CARE_DIV_DSPORDER" & _
                " FROM LORRIRIA_CARE AS A" & _
                " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" & _
                " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO" & _
                " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function
    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１入院分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_PLUS_OneRec)</returns>
    Public Function getCarePlusHsp(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As ArrayList
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the wrapper for the Plus read of one admission.
                Return getCarePlusHsp(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１入院分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_PLUS_OneRec)</returns>
    Public Function getCarePlusHsp(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As ArrayList
        Dim al As ArrayList = Nothing
        Dim lngRtn As Long = 0

        Try
            al = New ArrayList()

            ' Both the patient and the admission number must pass before the query is built.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then Return Nothing

            ' The ordering matches getCareHsp: CH_NO descending, then the instance's keys, which
            ' may use B.DSPORDER from the same join that supplies the selected B columns.
            db.setSQL(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                ", B.CARE_DIV_NM, B.CARE_DIV_RNM, B.FIXED_CD AS CARE_DIV_FIXED_CD, B.DSPORDER AS CARE_DIV_DSPORDER" & _
                " FROM LORRIRIA_CARE AS A" & _
                " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" & _
                " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                " ORDER BY A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' Elements are datLORRIRIA_CARE_PLUS_OneRec. Division fields are filled only where the
            ' join found a match.
            lngRtn = db.execQuery(GetType(datLORRIRIA_CARE_PLUS_OneRec), al, True)
        Catch ex As Exception
            Throw
        End Try

        Return al
    End Function
    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１入院分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePlusHspDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the DataTable wrapper for the Plus admission read.
                Return getCarePlusHspDa(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１入院分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePlusHspDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
        Dim dt As DataTable = Nothing

        Try
            ' As with the other Da reads, the table is returned even when the keys are not
            ' positive.
            dt = New DataTable()

            ' Keep this text in step with getCarePlusHsp. Only the clsDB call family differs.
            db.setSQLDa(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                ", B.CARE_DIV_NM, B.CARE_DIV_RNM, B.FIXED_CD AS CARE_DIV_FIXED_CD, B.DSPORDER AS CARE_DIV_DSPORDER" & _
                " FROM LORRIRIA_CARE AS A" & _
                " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" & _
                " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                " ORDER BY A.CH_NO DESC, /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function
    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１科歴分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_PLUS_OneRec)</returns>
    Public Function getCarePlusCh(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the wrapper for the Plus read of one CH_NO.
                Return getCarePlusCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１科歴分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>ArrayList(要件：datLORRIRIA_CARE_PLUS_OneRec)</returns>
    Public Function getCarePlusCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
        Dim al As ArrayList = Nothing
        Dim lngRtn As Long = 0

        Try
            al = New ArrayList()

            ' A CH_NO of 0 or less returns Nothing without using db.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Return Nothing

            ' The ORDER BY consists only of the constructor's keys. With Sort, rows of one CH_NO
            ' come out by date and then by the division's display order.
            db.setSQL(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                ", B.CARE_DIV_NM, B.CARE_DIV_RNM, B.FIXED_CD AS CARE_DIV_FIXED_CD, B.DSPORDER AS CARE_DIV_DSPORDER" & _
                " FROM LORRIRIA_CARE AS A" & _
                " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" & _
                " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
                " A.CH_NO = @CH_NO" & _
                " ORDER BY /* ORDER_BY */"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            lngRtn = db.execQuery(GetType(datLORRIRIA_CARE_PLUS_OneRec), al, True)
        Catch ex As Exception
            Throw
        End Try

        Return al
    End Function

    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１科歴分]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePlusChDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the DataTable wrapper for the Plus CH_NO read.
                Return getCarePlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報＋Ｄｉｖ名称 取得[１科歴分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePlusChDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
        Dim dt As DataTable = Nothing

        Try
            ' No parameter check runs before this query. The returned table may be empty.
            dt = New DataTable()

            ' This is the same three-key Plus SELECT as getCarePlusCh.
            db.setSQLDa(getSQL( _
                "SELECT" & _
                " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
                " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" & _
                ", B.CARE_DIV_NM, B.CARE_DIV_RNM, B.FIXED_CD AS CARE_DIV_FIXED_CD, B.DSPORDER AS CARE_DIV_DSPORDER" & _
                " FROM LORRIRIA_CARE AS A" & _
                " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" & _
                " WHERE" & _
                " A.PATIENT_NO = @PATIENT_NO AND" & _
                " A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
                " A.CH_NO = @CH_NO" & _
                " ORDER BY /* ORDER_BY */"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    ''' <summary>治療処置情報(Div名称)＋取得 [単一レコード][パラメタあり IDbTransaction 無し]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>単一レコード治療処置情報クラス</returns>
    Public Function getCarePlusOneRec(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                      ByVal pCareSerialNo As Integer) As datLORRIRIA_CARE_PLUS_OneRec
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the wrapper for the single-record Plus read. It opens and closes its own
                ' clsDB.
                Return getCarePlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pCareSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報(Div名称)＋取得 [単一レコード]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>単一レコード治療処置情報クラス</returns>
    Public Function getCarePlusOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                      ByVal pCareSerialNo As Integer) As datLORRIRIA_CARE_PLUS_OneRec
        Dim al As ArrayList = Nothing
        Dim lngCnt As Long = 0
        Dim recCare As datLORRIRIA_CARE_PLUS_OneRec = Nothing

        Try
            al = New ArrayList()

            ' An invalid key gives Nothing, indistinguishable from a key that matches no row.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pCareSerialNo) = False Then Return Nothing

            ' There is no placeholder, so the instance's sort does not affect this single-row
            ' read. Division columns are null when CARE_DIV has no master row, and the mapped
            ' fields then keep their defaults.
            db.setSQL(getSQL( _
            "SELECT" & _
            " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
            " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
            & ", B.CARE_DIV_NM, B.CARE_DIV_RNM, B.FIXED_CD AS CARE_DIV_FIXED_CD, B.DSPORDER AS CARE_DIV_DSPORDER" _
            & " FROM LORRIRIA_CARE AS A" _
            & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
            & " WHERE" & _
            " A.PATIENT_NO = @PATIENT_NO AND" & _
            " A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
            " A.CH_NO = @CH_NO AND" & _
            " A.CARE_SERIAL_NO = @CARE_SERIAL_NO"), False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CARE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@CARE_SERIAL_NO", pCareSerialNo, False)
            ' The returned count decides whether a record is taken from al.
            lngCnt = db.execQuery(GetType(datLORRIRIA_CARE_PLUS_OneRec), al, True)
            ' Zero rows give Nothing. Otherwise the first element is cast to the Plus type, as
            ' Option Strict requires.
            If lngCnt > 0 Then
                recCare = DirectCast(al(0), datLORRIRIA_CARE_PLUS_OneRec)
            Else
                recCare = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            al = Nothing
        End Try

        Return recCare
    End Function

    ''' <summary>治療処置情報(Div名称)＋取得 [単一レコード]</summary>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePlusOneRecDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                      ByVal pCareSerialNo As Integer) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' This is the DataTable wrapper for the single-record Plus read.
                Return getCarePlusOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pCareSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報(Div名称)＋取得 [単一レコード]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    ''' <returns>DataTable</returns>
    Public Function getCarePlusOneRecDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                      ByVal pCareSerialNo As Integer) As DataTable
        Dim dt As DataTable = Nothing

        Try
            ' No four-key check runs here. A key that is not found or is zero yields an empty
            ' table.
            dt = New DataTable()

            ' This matches getCarePlusOneRec's SELECT, including the B aliases.
            db.setSQLDa(getSQL( _
            "SELECT" & _
            " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO, A.CARE_DIV, A.CARE_NM, A.CARE_DT, A.ASST_DIV, A.REMARKS1, A.REMARKS2, A.ICD9CM_CD," & _
            " A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, A.SCORE_CD, A.HSP_OPE_CD, A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT" _
            & ", B.CARE_DIV_NM, B.CARE_DIV_RNM, B.FIXED_CD AS CARE_DIV_FIXED_CD, B.DSPORDER AS CARE_DIV_DSPORDER" _
            & " FROM LORRIRIA_CARE AS A" _
            & " LEFT JOIN MTM_CARE_DIV AS B ON A.CARE_DIV = B.CARE_DIV_CD" _
            & " WHERE" & _
            " A.PATIENT_NO = @PATIENT_NO AND" & _
            " A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
            " A.CH_NO = @CH_NO AND" & _
            " A.CARE_SERIAL_NO = @CARE_SERIAL_NO"), False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CARE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@CARE_SERIAL_NO", pCareSerialNo, False)
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function
#End Region
#Region "public メソッド(データ更新[IDbTransaction 有り])"

    ''' <summary>治療処置情報削除[１患者分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    Public Sub execDelCarePatient(ByVal db As clsDB, ByVal pPatientNo As String)
        ' Deletes run only on the caller's clsDB. Whether this statement is committed or rolled
        ' back together with other statements depends on how the caller set up that object. The
        ' log entry is written before the key check.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
              Reflection.MethodBase.GetCurrentMethod.Name, "共通基盤", "治療処置情報アクセスクラス", "１患者分の治療処置情報を削除 Start")

        Try
            ' A blank patient number makes this a silent no-op. No exception is thrown and no
            ' count is returned, so a skipped delete looks the same to the caller as one that
            ' matched no rows.
            If chkParam(pPatientNo) = False Then Exit Sub

            ' This removes every admission, CH_NO and serial row of the patient in one statement.
            ' The text is not passed through getSQL because a DELETE has no ORDER BY.
            db.setSQL("DELETE FROM LORRIRIA_CARE" & _
                      " WHERE" & _
                      " PATIENT_NO = @PATIENT_NO", False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The affected-row count from execNonQuery is discarded; the Sub returns nothing.
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>治療処置情報削除[１入院分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    Public Sub execDelCareHsp(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer)
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
              Reflection.MethodBase.GetCurrentMethod.Name, "共通基盤", "治療処置情報アクセスクラス", "１入退院分の治療処置情報を削除 Start")

        Try
            ' Example: ("P1", 0) exits here and nothing is deleted.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then Exit Sub

            ' This deletes every CH_NO and serial row under a single admission of the patient.
            db.setSQL("DELETE FROM LORRIRIA_CARE" & _
                      " WHERE" & _
                      " PATIENT_NO = @PATIENT_NO AND" & _
                      " HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>治療処置情報削除[１科歴分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    Public Sub execDelCareCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
              Reflection.MethodBase.GetCurrentMethod.Name, "共通基盤", "治療処置情報アクセスクラス", "１科歴分の治療処置情報を削除 Start")

        Try
            ' All three keys must pass. A CH_NO of 0 leaves the table untouched.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Exit Sub

            ' This removes all serial rows under one CH_NO of one admission.
            db.setSQL("DELETE FROM LORRIRIA_CARE" & _
                      " WHERE" & _
                      " PATIENT_NO = @PATIENT_NO AND" & _
                      " HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
                      " CH_NO = @CH_NO", False)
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

    ''' <summary>治療処置情報削除[１データ分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pPatientNo">患者Ｎｏ</param>
    ''' <param name="pHspHistoryNo">入院歴Ｎｏ</param>
    ''' <param name="pChNo">科Ｎｏ</param>
    ''' <param name="pCareSerialNo">治療処置シリアル番号</param>
    Public Sub execDelCareOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                 ByVal pCareSerialNo As Integer)
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
              Reflection.MethodBase.GetCurrentMethod.Name, "共通基盤", "治療処置情報アクセスクラス", "治療処置情報１データを削除 Start")

        Try
            ' Any key of 0 or less, or a blank patient number, skips the delete silently.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pCareSerialNo) = False Then Exit Sub

            ' The WHERE clause uses the full four-part key, so only rows with exactly that key are
            ' removed.
            db.setSQL("DELETE FROM LORRIRIA_CARE" & _
                      " WHERE" & _
                      " PATIENT_NO = @PATIENT_NO AND" & _
                      " HSP_HISTORY_NO = @HSP_HISTORY_NO AND" & _
                      " CH_NO = @CH_NO AND" & _
                      " CARE_SERIAL_NO = @CARE_SERIAL_NO", False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CARE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@CARE_SERIAL_NO", pCareSerialNo, False)
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>治療処置情報追加[１データ分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pCareRec">治療処置情報クラス</param>
    ''' <returns>追加件数</returns>
    Public Function execInsCareOneRec(ByVal db As clsDB, ByVal pCareRec As datLORRIRIA_CARE_OneRec) As Integer
        Try
            ' The two-argument forms pass True. The stored LASTUPDUSER_CD and LASTUPD_DT are then
            ' always the login ID and the current time, whatever the record holds.
            Return execInsCareOneRec(db, pCareRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報追加[１データ分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pRow">治療処置情報 DataRow</param>
    ''' <returns>追加件数</returns>
    Public Function execInsCareOneRec(ByVal db As clsDB, ByVal pRow As DataRow) As Integer
        Dim recCare As datLORRIRIA_CARE_OneRec = Nothing

        Try
            ' The short DataRow form also passes True, so the last-update values come from
            ' getLoginId and Now.
            Return execInsCareOneRec(db, pRow, True)
        Catch ex As Exception
            Throw
        Finally
            recCare = Nothing
        End Try
    End Function

    ''' <summary>治療処置情報追加[１データ分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pRow">治療処置情報 DataRow</param>
    ''' <param name="bLastUpdate">True:最終更新日時及び最終更新者ＩＤは発生値で補完する<br></br>
    '''                           False:最終更新日時及び最終更新者ＩＤは引数レコードクラスの値を優先する</param>
    ''' <returns>追加件数</returns>
    Public Function execInsCareOneRec(ByVal db As clsDB, ByVal pRow As DataRow, ByVal bLastUpdate As Boolean) As Integer
        Dim recCare As datLORRIRIA_CARE_OneRec = Nothing

        Try
            ' The mapping returns Nothing for a Nothing row, a row with no columns, or a row whose
            ' mapped values are all DBNull. The main overload then returns 0 and writes nothing.
            recCare = getCareRecFromDataRow(pRow)
            Return execInsCareOneRec(db, recCare, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            recCare = Nothing
        End Try
    End Function

    ''' <summary>治療処置情報追加[１データ分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pCarePlusRec">治療処置情報＋名称クラス</param>
    ''' <returns>追加件数</returns>
    Public Function execInsCareOneRec(ByVal db As clsDB, ByVal pCarePlusRec As datLORRIRIA_CARE_PLUS_OneRec) As Integer
        Try
            ' The short Plus form passes True as well, so the last-update columns are stamped at
            ' insert time.
            Return execInsCareOneRec(db, pCarePlusRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>治療処置情報追加[１データ分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pCarePlusRec">治療処置情報＋名称クラス</param>
    ''' <param name="bLastUpdate">True:最終更新日時及び最終更新者ＩＤは発生値で補完する<br></br>
    '''                           False:最終更新日時及び最終更新者ＩＤは引数レコードクラスの値を優先する</param>
    ''' <returns>追加件数</returns>
    Public Function execInsCareOneRec(ByVal db As clsDB, ByVal pCarePlusRec As datLORRIRIA_CARE_PLUS_OneRec, ByVal bLastUpdate As Boolean) As Integer
        Dim recCare As datLORRIRIA_CARE_OneRec = Nothing

        Try
            If pCarePlusRec IsNot Nothing Then
                ' OrgCopy yields the base record. The INSERT lists only LORRIRIA_CARE columns, so
                ' none of the division fields of the Plus record are written. A missing Plus
                ' record stays Nothing and the insert returns 0.
                recCare = pCarePlusRec.OrgCopy
            End If
            Return execInsCareOneRec(db, recCare, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            recCare = Nothing
        End Try
    End Function

    ''' <summary>治療処置情報追加[１データ分]</summary>
    ''' <param name="db">clsDBクラス</param>
    ''' <param name="pCareRec">治療処置情報クラス</param>
    ''' <param name="bLastUpdate">True:最終更新日時及び最終更新者ＩＤは発生値で補完する<br></br>
    '''                           False:最終更新日時及び最終更新者ＩＤは引数レコードクラスの値を優先する</param>
    ''' <returns>追加件数</returns>
    Public Function execInsCareOneRec(ByVal db As clsDB, ByVal pCareRec As datLORRIRIA_CARE_OneRec, ByVal bLastUpdate As Boolean) As Integer
        ' The log entry is written even when the record turns out to be Nothing.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
              Reflection.MethodBase.GetCurrentMethod.Name, "共通基盤", "治療処置情報アクセスクラス", "治療処置情報１データを追加 Start")

        Try
            ' Nothing in gives 0 out, with no SQL set on db. A caller can read a 0 result as "not
            ' inserted".
            If pCareRec Is Nothing Then Return 0

            ' The column list and the VALUES list each name the same 22 columns in the same order.
            ' A new column needs an entry in both lists and its own setParam/setVal pair below. No
            ' key check runs before this insert, unlike the reads and deletes.
            db.setSQL("INSERT INTO LORRIRIA_CARE" & _
                " ( PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO, CARE_DIV, CARE_NM, CARE_DT, ASST_DIV, REMARKS1, REMARKS2, ICD9CM_CD" & _
                ", L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD, MNG_DIV,MNG_NO, SCORE_CD, HSP_OPE_CD, DATA_CAPTURE_DT, NEW_REG_DT, LASTUPDUSER_CD, LASTUPD_DT)" & _
                " VALUES" & _
                " (@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@CARE_SERIAL_NO,@CARE_DIV,@CARE_NM,@CARE_DT,@ASST_DIV,@REMARKS1,@REMARKS2,@ICD9CM_CD" & _
                ",@L_GRP_CD,@M_GRP_CD,@DIGS3_GRP_CD,@MNG_DIV,@MNG_NO,@SCORE_CD,@HSP_OPE_CD,@DATA_CAPTURE_DT,@NEW_REG_DT,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
            ' Each declaration is followed directly by its value, so every name has its setParam
            ' before its setVal, the same order used elsewhere in the class.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pCareRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' The key numbers are written exactly as the record holds them. Nothing here requires
            ' them to be positive.
            db.setVal("@HSP_HISTORY_NO", pCareRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pCareRec.CH_NO, False)
            db.setParam("@CARE_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CARE_SERIAL_NO", pCareRec.CARE_SERIAL_NO, False)
            db.setParam("@CARE_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CARE_DIV", pCareRec.CARE_DIV)
            db.setParam("@CARE_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CARE_NM", pCareRec.CARE_NM)
            db.setParam("@CARE_DT", clsDB.Enum_dbType.dbDateTime)
            ' The date columns, such as CARE_DT and NEW_REG_DT below, are bound straight from the
            ' record with no substitution.
            db.setVal("@CARE_DT", pCareRec.CARE_DT)
            db.setParam("@ASST_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ASST_DIV", pCareRec.ASST_DIV)
            db.setParam("@REMARKS1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REMARKS1", pCareRec.REMARKS1)
            ' REMARKS2 is declared Numeric and is nullable on the record. A record with no value
            ' writes 0 rather than a database null, and a set value is written as it is.
            db.setParam("@REMARKS2", clsDB.Enum_dbType.dbNumeric)
            If pCareRec.REMARKS2.HasValue Then
                db.setVal("@REMARKS2", pCareRec.REMARKS2.Value, False)
            Else
                db.setVal("@REMARKS2", 0)
            End If
            db.setParam("@ICD9CM_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD9CM_CD", pCareRec.ICD9CM_CD)
            db.setParam("@L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@L_GRP_CD", pCareRec.L_GRP_CD)
            db.setParam("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@M_GRP_CD", pCareRec.M_GRP_CD)
            db.setParam("@DIGS3_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DIGS3_GRP_CD", pCareRec.DIGS3_GRP_CD)
            db.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MNG_DIV", pCareRec.MNG_DIV)
            db.setParam("@MNG_NO", clsDB.Enum_dbType.dbInt)
            ' MNG_NO is an Integer and is passed with False as the third argument, like the key
            ' columns.
            db.setVal("@MNG_NO", pCareRec.MNG_NO, False)
            db.setParam("@SCORE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SCORE_CD", pCareRec.SCORE_CD)
            db.setParam("@HSP_OPE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@HSP_OPE_CD", pCareRec.HSP_OPE_CD)
            db.setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DATA_CAPTURE_DT", pCareRec.DATA_CAPTURE_DT)
            db.setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@NEW_REG_DT", pCareRec.NEW_REG_DT)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The record's user ID is kept only when bLastUpdate is False and the value is neither
            ' Nothing nor empty; every other case stores getLoginId. Example: bLastUpdate False
            ' with LASTUPDUSER_CD = "" still stores the login ID.
            If bLastUpdate = False AndAlso String.IsNullOrEmpty(pCareRec.LASTUPDUSER_CD) = False Then
                db.setVal("@LASTUPDUSER_CD", pCareRec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", getLoginId)
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' Date.MinValue stands for "not set". With bLastUpdate False, any other record
            ' timestamp is kept, while MinValue is replaced by Now, the local time at this call.
            ' With bLastUpdate True, Now is always used.
            If bLastUpdate = False AndAlso pCareRec.LASTUPD_DT.Equals(Date.MinValue) = False Then
                db.setVal("@LASTUPD_DT", pCareRec.LASTUPD_DT)
            Else
                db.setVal("@LASTUPD_DT", Now)
            End If

            ' The Integer from execNonQuery is returned as the insert count. An error raised by
            ' the database for this statement passes through the Catch to the caller unchanged.
            Return db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region
#Region "public メソッド(データ更新)"
#End Region

End Class
