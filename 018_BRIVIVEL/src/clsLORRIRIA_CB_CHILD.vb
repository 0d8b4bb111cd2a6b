Imports TELREMEX

''' <summary>
''' 分娩子情報アクセスクラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsLORRIRIA_CB_CHILD
    Implements IDisposable

#Region "終了処理"
    ''' <summary>
    ''' Apart from this flag the class keeps no state between calls. Each method works only on the
    ''' db it is given or on one it opens for itself.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' No resource is held, so there is nothing to release. The flag only records that Dispose
        ' ran, and repeated calls have no further effect.
        If disposed = False Then
        End If
        ' The flag ends True after the first call and stays True after later ones. The value of
        ' disposing makes no difference, because both branches leave the instance in the same
        ' state.
        disposed = True
    End Sub

    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' True is the argument for an explicit call from client code. The protected overload then
        ' records that the instance has been disposed.
        Dispose(True)
        ' Tells the runtime that no finalizer needs to run for this instance. The class declares
        ' no Finalize of its own, so nothing else depends on this call.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Only the base object is built. An instance holds nothing but the disposed flag, so one
        ' instance can serve any number of reads, deletes and inserts in a row.
        MyBase.New()
    End Sub
#End Region

#Region "内部関数/Functions"

#Region "パラメータチェック"

    ''' <summary>
    ''' パラメータチェック（１患者）
    ''' </summary>
    ''' <param name="pPatientNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean

        ' String.IsNullOrWhiteSpace does not throw for any string, Nothing included, so this
        ' overload always yields a Boolean. For example, "   " gives False and "P0001" gives True.
        Try

            ' Null, empty and whitespace-only patient numbers are rejected.
            Return (Not String.IsNullOrWhiteSpace(pPatientNo))

        Catch ex As Exception

            ' Throw with no operand rethrows the caught exception with its original stack trace,
            ' so the caller sees the failure as if there were no Try. Every Catch in the class
            ' does the same.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' パラメータチェック（１患者１入退院）
    ''' </summary>
    ''' <param name="pPatientNo"></param>
    ''' <param name="pHspHistoryNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                          ByVal pHspHistoryNo As Integer) As Boolean

        ' AndAlso short-circuits, so the admission number is not compared once the patient number
        ' has failed. For example, ("P1", 0) gives False and ("P1", 3) gives True.
        Try

            ' Each deeper overload adds one key that must be greater than zero, so zero and
            ' negative numbers fail.
            Return (chkParam(pPatientNo) AndAlso pHspHistoryNo > 0)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' パラメータチェック（１患者１入退院１科歴）
    ''' </summary>
    ''' <param name="pPatientNo"></param>
    ''' <param name="pHspHistoryNo"></param>
    ''' <param name="pChNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                          ByVal pHspHistoryNo As Integer, _
                          ByVal pChNo As Integer) As Boolean

        Try

            ' Builds on the two-key check. For example, ("P1", 3, 0) fails on the department
            ' history number and ("P1", 3, 2) passes. The list reads and execDelCbChildCh use this
            ' level.
            Return (chkParam(pPatientNo, pHspHistoryNo) AndAlso pChNo > 0)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' パラメータチェック（１患者１入退院１科歴１分娩子）
    ''' </summary>
    ''' <param name="pPatientNo"></param>
    ''' <param name="pHspHistoryNo"></param>
    ''' <param name="pChNo"></param>
    ''' <param name="pCbSerialNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                          ByVal pHspHistoryNo As Integer, _
                          ByVal pChNo As Integer, _
                          ByVal pCbSerialNo As Integer) As Boolean

        Try
            ' The full four-key level used by the single-record reads and execDelCbChildOneRec.
            ' For example, ("P1", 3, 2, -1) fails on the serial number and ("P1", 3, 2, 1) passes.
            Return (chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso pCbSerialNo > 0)

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

    ''' <summary>
    ''' チェックボックスの名称を取得
    ''' </summary>
    ''' <param name="flg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getCheckFlgDisp(ByVal flg As clsConst.Enum_CheckBox_Flg) As String
        ' Returns the display text of a checkbox flag from the checkbox table. When no row has
        ' that code it returns an empty string, and with several matches the first one is used.
        Dim wDr() As DataRow = Nothing
        ' The enum is compared as its integer text; for example, a flag of 1 becomes the filter
        ' CHK_CD = '1'.
        Dim wCheckCd As Integer = CInt(flg)

        ' Each read that adds display columns calls this method twice, once for CheckOff and once
        ' for CheckOn. Each call fetches the checkbox table again through clsConst.getCheckBox and
        ' disposes it when the Using block ends.
        Try

            '--- チェックボックス用デフォルトデータテーブルを取得
            Using wChkBoxTable As DataTable = clsConst.getCheckBox()

                '--- 対象のデータ行を取得
                wDr = wChkBoxTable.Select("CHK_CD = '" & wCheckCd.ToString() & "'")

                ' DataTable.Select returns an array, which is empty when no row matches the
                ' filter. The Length test is therefore what catches a missing code.
                If wDr Is Nothing OrElse wDr.Length = 0 Then
                    Return String.Empty
                Else
                    ' CStr converts the CHK_NM cell to a string. A DBNull in that cell cannot be
                    ' converted by CStr, so it would raise an exception that the Catch rethrows,
                    ' instead of producing an empty string.
                    Return CStr(wDr(0)("CHK_NM"))
                End If

            End Using

        Catch ex As Exception

            Throw

        Finally

            ' This Finally runs after the return value has been computed. Clearing the array here
            ' does not change the string already handed back.
            wDr = Nothing

        End Try

    End Function

    ''' <summary>
    ''' DataRow から分娩子情報１件情報クラスへ転写
    ''' </summary>
    ''' <param name="pRow"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getCbChildRecFromDataRow(ByVal pRow As System.Data.DataRow) As datLORRIRIA_CB_CHILD_OneRec

        ' Writes a debug-level log entry with the assembly, class and method names. The entry is
        ' written before the row is examined, so it appears even when the method then returns
        ' Nothing.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                           "共通基盤", "分娩子情報アクセスクラス", "DataRow より分娩子情報クラスを作成 Start")

        Dim wRecType As Type = Nothing
        Dim wFields() As Reflection.FieldInfo = Nothing
        Dim wValue As Object = Nothing
        Dim wSetFlg As Boolean = False

        Try

            '--- パラメータエラーの場合、Nothingを返送
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then
                Return Nothing
            End If

            ' A new record for each call. Its fields start at the defaults of
            ' datLORRIRIA_CB_CHILD_OneRec, and the insert writes those defaults for every column
            ' that the loop below does not fill.
            Dim wRet As New datLORRIRIA_CB_CHILD_OneRec()

            '--- 対象データのタイプ情報を取得。フィールド情報集合を取得。
            wRecType = wRet.GetType()
            ' DeclaredOnly limits the copy to public instance fields declared on
            ' datLORRIRIA_CB_CHILD_OneRec itself. Inherited fields and properties are never filled.
            wFields = wRecType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public _
                                         Or Reflection.BindingFlags.GetField Or Reflection.BindingFlags.DeclaredOnly)

            '--- フィールド情報集合の項目を１件ずつ取り出し、引数の DataRow にある同名フィールドに値が存在する場合、対象オブジェクトに設定
            For Each wFi As System.Reflection.FieldInfo In wFields


                ' Columns are matched to fields by name. A field without a same-named column keeps
                ' its default, and extra columns in the row are ignored.
                If pRow.Table.Columns.Contains(wFi.Name) = False Then
                    ' Skips a field that has no same-named column. Because the row is never
                    ' indexed for that field, a missing column cannot raise an exception.
                    Continue For
                End If

                ' Reads the cell by the field's name. The value comes back boxed in the column's
                ' own data type, for example an Int32 for an integer column.
                wValue = pRow(wFi.Name)
                ' DBNull and Nothing are skipped, so the field keeps its default instead of being
                ' cleared, and the value does not count toward wSetFlg.
                If Not wValue Is Nothing AndAlso Not wValue Is DBNull.Value Then
                    ' Assigns the boxed value through reflection with SetField. The binder must be
                    ' able to fit the cell's type to the field's type. When it cannot, an
                    ' exception is raised and passed on by the Catch, and no record is returned.
                    wRecType.InvokeMember(wFi.Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public _
                                          Or Reflection.BindingFlags.SetField Or Reflection.BindingFlags.DeclaredOnly, _
                                          Nothing, wRet, New Object() {wValue})
                    ' The flag is set on the first assignment and never cleared. For example, a
                    ' row with thirty matching columns but only PATIENT_NO filled still counts as
                    ' usable.
                    wSetFlg = True
                End If
            Next

            ' Returns Nothing when no column held a non-null value, even if the row had matching
            ' columns, and the insert then writes nothing. A record with at least one value comes
            ' back with its other fields left at their defaults.
            If wSetFlg = True Then
                Return wRet
            Else
                ' This is the case where the DataRow insert path ends with a result of 0 and no
                ' database call.
                Return Nothing
            End If

        Catch ex As Exception

            ' Exceptions from reflection, such as a value that does not fit a field, reach the
            ' caller unchanged.
            Throw

        Finally
            ' Clears the reflection locals only. The returned record is held by the caller and is
            ' not affected.
            wRecType = Nothing
            wFields = Nothing
            wValue = Nothing
        End Try

    End Function

#End Region

#Region "外部参照関数/Functions"

#Region "tblLORRIRIA_CB_CHILD 取得"

    ''' <summary>
    ''' Returns every LORRIRIA_CB_CHILD row for one patient, admission and department history as
    ''' datLORRIRIA_CB_CHILD_OneRec items, for callers that do not hold a clsDB of their own.
    ''' </summary>
    Public Function getCbChildCh(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList

        Try
            ' Opens its own clsDB for this one read and disposes it when returning. The filled
            ' list is handed back after that, so it outlives the connection object. The other
            ' overloads without db behave the same way.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The arguments are passed unchanged, so the key check and the Nothing-or-list
                ' result are the same as in the db overload.
                Return getCbChildCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Runs on the caller's clsDB, so a caller can combine this read with deletes and inserts on
    ''' one db object. The three keys must pass the three-level chkParam before any SQL is set.
    ''' </summary>
    Public Function getCbChildCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList

        Dim r As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try

            ' The list is created before the key check. Invalid keys still return Nothing rather
            ' than this list.
            r = New ArrayList

            '--- パラメータエラーの場合、処理を行わず返送
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then
                ' Invalid keys return Nothing, while valid keys with no rows return an empty list,
                ' so callers must handle both.
                Return Nothing
            End If

            '---   データ取得
            db.setSQL("SELECT " _
                        & "PATIENT_NO, " _
                        & "HSP_HISTORY_NO, " _
                        & "CH_NO, " _
                        & "CB_SERIAL_NO, " _
                        & "GENDER_CD, " _
                        & "NEWBORN_STATURE, " _
                        & "NEWBORN_WEIGHT, " _
                        & "APGARSCORE_1MIN, " _
                        & "APGARSCORE_5MIN, " _
                        & "IMMATURE, " _
                        & "DEFORMITY, " _
                        & "STILLBIRTH, " _
                        & "CB_PTN1, " _
                        & "CB_PTN2, " _
                        & "CB_PTN3, " _
                        & "CB_PTN4, " _
                        & "NEWBORN_NO, " _
                        & "CHD_CB_DT, " _
                        & "CHD_CB_TIME, " _
                        & "CHD_BLOODTYPE_CD, " _
                        & "CHD_RH_CD, " _
                        & "CHD_PATIENT_NO, " _
                        & "CHD_REMARKS, " _
                        & "CHD_CB_CHK1, " _
                        & "CHD_CB_CHK2, " _
                        & "CHD_CB_CHK3, " _
                        & "CHD_CB_CHK4, " _
                        & "CHD_CB_CHK5, " _
                        & "LASTUPDUSER_CD, " _
                        & "LASTUPD_DT " _
                    & "FROM LORRIRIA_CB_CHILD " _
                    & "WHERE PATIENT_NO = @PATIENT_NO " _
                        & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                        & "AND CH_NO = @CH_NO " _
                    & "ORDER BY CB_SERIAL_NO", False)

            ' The column list is repeated in every read and in the insert, so a column added to
            ' LORRIRIA_CB_CHILD must be added to each copy. Rows come back ordered by CB_SERIAL_NO.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' @HSP_HISTORY_NO and @CH_NO are typed as Int to match the Integer arguments.
            ' @PATIENT_NO, above, is typed as NVarChar.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            ' The values are given after all three parameters have been declared. Each setVal uses
            ' the same name string as its setParam.
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)
            db.setVal("@CH_NO", pChNo)

            ' execQuery is given the record type and the list to fill. The method returns r, not
            ' retCnt, so callers learn the number of rows only from r.Count.
            retCnt = db.execQuery(GetType(datLORRIRIA_CB_CHILD_OneRec), r)

            ' With valid keys and no matching rows this is an empty ArrayList. For example, keys
            ' ("P1", 3, 2) with no stored rows give Count 0.
            Return r

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' DataTable form of the department-history read, with its own clsDB opened and disposed around
    ''' the call.
    ''' </summary>
    Public Function getCbChildChDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The db overload it calls does not validate the keys, so this form passes invalid
                ' keys to the query as well.
                Return getCbChildChDa(db, pPatientNo, pHspHistoryNo, pChNo)

            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Fills a DataTable whose columns follow the SELECT list, for callers that bind or inspect
    ''' rows directly instead of using record objects.
    ''' </summary>
    Public Function getCbChildChDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable

        Dim r As DataTable = Nothing

        Try

            ' A new table for each call. It is returned even when execQueryDa adds no rows.
            r = New DataTable

            ' This runs the same query as getCbChildCh but returns a DataTable. The keys are not
            ' checked, so any keys are passed to the query as they are and the result is never
            ' Nothing.
            db.setSQLDa("SELECT " _
                        & "PATIENT_NO, " _
                        & "HSP_HISTORY_NO, " _
                        & "CH_NO, " _
                        & "CB_SERIAL_NO, " _
                        & "GENDER_CD, " _
                        & "NEWBORN_STATURE, " _
                        & "NEWBORN_WEIGHT, " _
                        & "APGARSCORE_1MIN, " _
                        & "APGARSCORE_5MIN, " _
                        & "IMMATURE, " _
                        & "DEFORMITY, " _
                        & "STILLBIRTH, " _
                        & "CB_PTN1, " _
                        & "CB_PTN2, " _
                        & "CB_PTN3, " _
                        & "CB_PTN4, " _
                        & "NEWBORN_NO, " _
                        & "CHD_CB_DT, " _
                        & "CHD_CB_TIME, " _
                        & "CHD_BLOODTYPE_CD, " _
                        & "CHD_RH_CD, " _
                        & "CHD_PATIENT_NO, " _
                        & "CHD_REMARKS, " _
                        & "CHD_CB_CHK1, " _
                        & "CHD_CB_CHK2, " _
                        & "CHD_CB_CHK3, " _
                        & "CHD_CB_CHK4, " _
                        & "CHD_CB_CHK5, " _
                        & "LASTUPDUSER_CD, " _
                        & "LASTUPD_DT " _
                    & "FROM LORRIRIA_CB_CHILD " _
                    & "WHERE PATIENT_NO = @PATIENT_NO " _
                        & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                        & "AND CH_NO = @CH_NO " _
                    & "ORDER BY CB_SERIAL_NO", False)

            ' The Da family (setSQLDa, setParamDa, setValDa, execQueryDa) is used here, in place
            ' of setSQL, setParam, setVal and execQuery. Within one query the two families are
            ' never mixed.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            ' Values are bound in the same order as the parameters were declared: the patient
            ' number, then the two integer keys.
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo)
            db.setValDa("@CH_NO", pChNo)

            ' execQueryDa fills r in place, and the method returns r itself. No row count is read
            ' back here.
            db.execQueryDa(r)

            Return r

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Returns the single LORRIRIA_CB_CHILD record at a four-part key, using a clsDB opened just
    ''' for this read.
    ''' </summary>
    Public Function getCbChildOneRec(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As datLORRIRIA_CB_CHILD_OneRec

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The four keys are passed unchanged. The db overload checks them and returns
                ' Nothing both for invalid keys and for a key with no row.
                Return getCbChildOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo)
            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Runs on the caller's db. The result is Nothing or one datLORRIRIA_CB_CHILD_OneRec, never a
    ''' list.
    ''' </summary>
    Public Function getCbChildOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As datLORRIRIA_CB_CHILD_OneRec

        Dim r As datLORRIRIA_CB_CHILD_OneRec = Nothing
        Dim ht As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try

            ' ht receives the rows that execQuery builds. Only its first item can become the
            ' result.
            ht = New ArrayList

            '--- パラメータエラーの場合、処理を行わず返送
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo) = False Then
                ' Invalid keys return Nothing, the same result as a key with no row.
                Return Nothing
            End If

            '---   データ取得
            db.setSQL("SELECT " _
                        & "PATIENT_NO, " _
                        & "HSP_HISTORY_NO, " _
                        & "CH_NO, " _
                        & "CB_SERIAL_NO, " _
                        & "GENDER_CD, " _
                        & "NEWBORN_STATURE, " _
                        & "NEWBORN_WEIGHT, " _
                        & "APGARSCORE_1MIN, " _
                        & "APGARSCORE_5MIN, " _
                        & "IMMATURE, " _
                        & "DEFORMITY, " _
                        & "STILLBIRTH, " _
                        & "CB_PTN1, " _
                        & "CB_PTN2, " _
                        & "CB_PTN3, " _
                        & "CB_PTN4, " _
                        & "NEWBORN_NO, " _
                        & "CHD_CB_DT, " _
                        & "CHD_CB_TIME, " _
                        & "CHD_BLOODTYPE_CD, " _
                        & "CHD_RH_CD, " _
                        & "CHD_PATIENT_NO, " _
                        & "CHD_REMARKS, " _
                        & "CHD_CB_CHK1, " _
                        & "CHD_CB_CHK2, " _
                        & "CHD_CB_CHK3, " _
                        & "CHD_CB_CHK4, " _
                        & "CHD_CB_CHK5, " _
                        & "LASTUPDUSER_CD, " _
                        & "LASTUPD_DT " _
                    & "FROM LORRIRIA_CB_CHILD " _
                    & "WHERE PATIENT_NO = @PATIENT_NO " _
                        & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                        & "AND CH_NO = @CH_NO " _
                        & "AND CB_SERIAL_NO = @CB_SERIAL_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' @CB_SERIAL_NO is the fourth key. It narrows the three-key filter used by the list
            ' read down to one serial number.
            db.setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)
            db.setVal("@CH_NO", pChNo)
            db.setVal("@CB_SERIAL_NO", pCbSerialNo)

            ' retCnt decides the result below. For example, 1 takes ht(0) and 0 gives Nothing.
            retCnt = db.execQuery(GetType(datLORRIRIA_CB_CHILD_OneRec), ht)

            ' Only the first row is used, since the full four-part key is expected to match at
            ' most one row.
            If retCnt > 0 Then
                ' ht holds Object items, so CType casts the first one back. execQuery was asked
                ' for datLORRIRIA_CB_CHILD_OneRec, which is the type named in the cast.
                r = CType(ht(0), datLORRIRIA_CB_CHILD_OneRec)
            Else
                r = Nothing
            End If

            Return r

        Catch ex As Exception

            Throw

        Finally

            ' Cleared only after r has been taken from the list, so the returned record remains
            ' valid.
            ht = Nothing

        End Try

    End Function

    ''' <summary>
    ''' DataTable form of the four-key read, opening its own clsDB for the call.
    ''' </summary>
    Public Function getCbChildOneRecDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Key validity is not checked on this path. A key such as ("P1", 3, 2, 0) simply
                ' runs the query.
                Return getCbChildOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo)

            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Uses the caller's db and the Da calls. The rows come back as a DataTable instead of a record
    ''' object.
    ''' </summary>
    Public Function getCbChildOneRecDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As DataTable

        Dim r As DataTable = Nothing

        Try

            ' A new empty table for each call. When the four-part key matches nothing, the caller
            ' receives it unchanged.
            r = New DataTable

            ' This runs the same query as getCbChildOneRec but returns a DataTable. The keys are
            ' not checked, so the result is an empty table rather than Nothing when nothing
            ' matches.
            db.setSQLDa("SELECT " _
                        & "PATIENT_NO, " _
                        & "HSP_HISTORY_NO, " _
                        & "CH_NO, " _
                        & "CB_SERIAL_NO, " _
                        & "GENDER_CD, " _
                        & "NEWBORN_STATURE, " _
                        & "NEWBORN_WEIGHT, " _
                        & "APGARSCORE_1MIN, " _
                        & "APGARSCORE_5MIN, " _
                        & "IMMATURE, " _
                        & "DEFORMITY, " _
                        & "STILLBIRTH, " _
                        & "CB_PTN1, " _
                        & "CB_PTN2, " _
                        & "CB_PTN3, " _
                        & "CB_PTN4, " _
                        & "NEWBORN_NO, " _
                        & "CHD_CB_DT, " _
                        & "CHD_CB_TIME, " _
                        & "CHD_BLOODTYPE_CD, " _
                        & "CHD_RH_CD, " _
                        & "CHD_PATIENT_NO, " _
                        & "CHD_REMARKS, " _
                        & "CHD_CB_CHK1, " _
                        & "CHD_CB_CHK2, " _
                        & "CHD_CB_CHK3, " _
                        & "CHD_CB_CHK4, " _
                        & "CHD_CB_CHK5, " _
                        & "LASTUPDUSER_CD, " _
                        & "LASTUPD_DT " _
                    & "FROM LORRIRIA_CB_CHILD " _
                    & "WHERE PATIENT_NO = @PATIENT_NO " _
                        & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                        & "AND CH_NO = @CH_NO " _
                        & "AND CB_SERIAL_NO = @CB_SERIAL_NO", False)

            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The four parameter types here match those of the record-returning read: one NVarChar
            ' and three Int.
            db.setParamDa("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo)
            db.setValDa("@CH_NO", pChNo)
            db.setValDa("@CB_SERIAL_NO", pCbSerialNo)

            ' execQueryDa fills r in place, and the filled table is what the method returns.
            db.execQueryDa(r)

            Return r

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

#Region "tblLORRIRIA_CB_CHILD_PLUS 取得"

    ''' <summary>
    ''' Returns the rows of one department history with display names joined from master tables and
    ''' on or off texts for each flag column. Each item is a datLORRIRIA_CB_CHILD_PLUS_OneRec.
    ''' </summary>
    Public Function getCbChildPlusCh(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pItemCd1 As String, ByVal pItemCd2 As String, ByVal pItemCd3 As String, ByVal pItemCd4 As String) As ArrayList

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The four item codes pass through unchanged. Only the patient, admission and
                ' department-history keys are validated, in the db overload.
                Return getCbChildPlusCh(db, pPatientNo, pHspHistoryNo, pChNo, pItemCd1, pItemCd2, pItemCd3, pItemCd4)
            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Runs on the caller's db. The item codes are not validated, so Nothing or an empty string for
    ''' one of them is bound as given.
    ''' </summary>
    Public Function getCbChildPlusCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pItemCd1 As String, ByVal pItemCd2 As String, ByVal pItemCd3 As String, ByVal pItemCd4 As String) As ArrayList

        Dim r As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try

            ' Created before the key check. Invalid keys return Nothing, not this list.
            r = New ArrayList

            '--- パラメータエラーの場合、処理を行わず返送
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then
                ' Invalid keys return Nothing, while valid keys with no rows return an empty list.
                Return Nothing
            End If

            '---   データ取得
            db.setSQL("SELECT " _
                & "A.PATIENT_NO, " _
                & "A.HSP_HISTORY_NO, " _
                & "A.CH_NO, " _
                & "A.CB_SERIAL_NO, " _
                & "A.GENDER_CD, " _
                & "A.NEWBORN_STATURE, " _
                & "A.NEWBORN_WEIGHT, " _
                & "A.APGARSCORE_1MIN, " _
                & "A.APGARSCORE_5MIN, " _
                & "A.IMMATURE, " _
                & "A.DEFORMITY, " _
                & "A.STILLBIRTH, " _
                & "A.CB_PTN1, " _
                & "A.CB_PTN2, " _
                & "A.CB_PTN3, " _
                & "A.CB_PTN4, " _
                & "A.NEWBORN_NO, " _
                & "A.CHD_CB_DT, " _
                & "A.CHD_CB_TIME, " _
                & "A.CHD_BLOODTYPE_CD, " _
                & "A.CHD_RH_CD, " _
                & "A.CHD_PATIENT_NO, " _
                & "A.CHD_REMARKS, " _
                & "A.CHD_CB_CHK1, " _
                & "A.CHD_CB_CHK2, " _
                & "A.CHD_CB_CHK3, " _
                & "A.CHD_CB_CHK4, " _
                & "A.CHD_CB_CHK5, " _
                & "A.LASTUPDUSER_CD, " _
                & "A.LASTUPD_DT, " _
                & "B.GENDER_NM, " _
                & "C.APGARSCORE AS APGARSCORE1, " _
                & "D.APGARSCORE AS APGARSCORE5, " _
                & "E.CNT_NM AS CB_PTN_NM1, " _
                & "F.CNT_NM AS CB_PTN_NM2, " _
                & "G.CNT_NM AS CB_PTN_NM3, " _
                & "H.CNT_NM AS CB_PTN_NM4, " _
                & "I.BLOODTYPE_NM AS CHD_BLOODTYPE_NM, " _
                & "J.RH_NM AS CHD_RH_NM, " _
                & "CASE ISNULL(A.IMMATURE, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS IMMATURE_DSP, " _
                & "CASE ISNULL(A.DEFORMITY, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEFORMITY_DSP, " _
                & "CASE ISNULL(A.STILLBIRTH, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS STILLBIRTH_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK1_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK2_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK3_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK4, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK4_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK5, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK5_DSP " _
                & "FROM LORRIRIA_CB_CHILD AS A " _
                & "LEFT JOIN MTM_CB_GENDER AS B ON A.GENDER_CD = B.GENDER_CD " _
                & "LEFT JOIN MTM_CB_APGARSCORE AS C ON A.APGARSCORE_1MIN = C.APGARSCORE_CD " _
                & "LEFT JOIN MTM_CB_APGARSCORE AS D ON A.APGARSCORE_5MIN = D.APGARSCORE_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS E ON @ITEM_CD1 = E.ITEM_CD AND A.CB_PTN1 = E.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS F ON @ITEM_CD2 = F.ITEM_CD AND A.CB_PTN2 = F.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS G ON @ITEM_CD3 = G.ITEM_CD AND A.CB_PTN3 = G.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS H ON @ITEM_CD4 = H.ITEM_CD AND A.CB_PTN4 = H.CNT_CD " _
                & "LEFT JOIN MTM_BLOODTYPE AS I ON A.CHD_BLOODTYPE_CD = I.BLOODTYPE_CD " _
                & "LEFT JOIN MTM_RH AS J ON A.CHD_RH_CD = J.RH_CD " _
                & "WHERE A.PATIENT_NO = @PATIENT_NO " _
                    & "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                    & "AND A.CH_NO = @CH_NO " _
                & "ORDER BY A.CB_SERIAL_NO", False)

            ' The @ITEM_CD values choose which MTM_CB_DIV_CNT item each CB_PTN column is looked up
            ' under. A code with no match leaves that CB_PTN_NM null but still returns the record,
            ' as with every LEFT JOIN here. A lookup table holding more than one row for the same
            ' code would repeat the record once per match.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The item codes are used only in the MTM_CB_DIV_CNT join conditions, never in WHERE.
            ' A wrong code changes the CB_PTN_NM values but not which LORRIRIA_CB_CHILD rows are
            ' read.
            db.setParam("@ITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@ITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@ITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@ITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
            ' @CheckOff doubles as the ISNULL default, so a NULL flag column shows the off text.
            ' Any stored value other than CheckOn also shows the off text.
            db.setParam("@CheckOff", clsDB.Enum_dbType.dbInt)
            ' @CheckOn is the value each flag column is compared with in the CASE expressions. The
            ' query uses it eight times, once for each of the eight *_DSP columns.
            db.setParam("@CheckOn", clsDB.Enum_dbType.dbInt)
            ' The two display texts are NVarChar because they are placed directly into the *_DSP
            ' result columns.
            db.setParam("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)
            db.setVal("@CH_NO", pChNo)
            db.setVal("@ITEM_CD1", pItemCd1)
            db.setVal("@ITEM_CD2", pItemCd2)
            db.setVal("@ITEM_CD3", pItemCd3)
            db.setVal("@ITEM_CD4", pItemCd4)
            ' Both flag values are bound before the query runs, since @CheckOff serves as the
            ' ISNULL substitute and @CheckOn as the CASE comparison value.
            db.setVal("@CheckOff", clsConst.Enum_CheckBox_Flg.CheckOff)
            db.setVal("@CheckOn", clsConst.Enum_CheckBox_Flg.CheckOn)
            ' The on and off texts are looked up in the checkbox table before the query runs. A
            ' flag missing from that table gets an empty string as its display text.
            db.setVal("@CheckOffDisp", Me.getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.CheckOff))
            ' Each getCheckFlgDisp call runs its own lookup in the checkbox table. A failure in
            ' that lookup raises an exception before the query is executed.
            db.setVal("@CheckOnDisp", Me.getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.CheckOn))

            ' Column aliases such as APGARSCORE1, CB_PTN_NM1, CHD_BLOODTYPE_NM and IMMATURE_DSP
            ' are the names execQuery receives together with the PLUS record type.
            retCnt = db.execQuery(GetType(datLORRIRIA_CB_CHILD_PLUS_OneRec), r)

            ' Valid keys with no stored rows give an empty list. Because of the LEFT JOINs, a
            ' stored row is never dropped for lack of master data.
            Return r

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' DataTable form of the joined department-history read, opening its own clsDB.
    ''' </summary>
    Public Function getCbChildPlusChDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pItemCd1 As String, ByVal pItemCd2 As String, ByVal pItemCd3 As String, ByVal pItemCd4 As String) As DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' All seven arguments go to the db overload, which does not check the keys.
                Return getCbChildPlusChDa(db, pPatientNo, pHspHistoryNo, pChNo, pItemCd1, pItemCd2, pItemCd3, pItemCd4)

            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Runs on the caller's db and returns the joined columns, including the eight *_DSP columns,
    ''' as a DataTable.
    ''' </summary>
    Public Function getCbChildPlusChDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pItemCd1 As String, ByVal pItemCd2 As String, ByVal pItemCd3 As String, ByVal pItemCd4 As String) As DataTable

        Dim r As DataTable = Nothing

        Try

            ' A new empty table for each call. It is returned even when nothing matches.
            r = New DataTable

            ' This runs the same query as getCbChildPlusCh but returns a DataTable. Unlike that
            ' form, the keys are not checked, so any keys are passed to the query as they are and
            ' the result is never Nothing.
            db.setSQLDa("SELECT " _
                & "A.PATIENT_NO, " _
                & "A.HSP_HISTORY_NO, " _
                & "A.CH_NO, " _
                & "A.CB_SERIAL_NO, " _
                & "A.GENDER_CD, " _
                & "A.NEWBORN_STATURE, " _
                & "A.NEWBORN_WEIGHT, " _
                & "A.APGARSCORE_1MIN, " _
                & "A.APGARSCORE_5MIN, " _
                & "A.IMMATURE, " _
                & "A.DEFORMITY, " _
                & "A.STILLBIRTH, " _
                & "A.CB_PTN1, " _
                & "A.CB_PTN2, " _
                & "A.CB_PTN3, " _
                & "A.CB_PTN4, " _
                & "A.NEWBORN_NO, " _
                & "A.CHD_CB_DT, " _
                & "A.CHD_CB_TIME, " _
                & "A.CHD_BLOODTYPE_CD, " _
                & "A.CHD_RH_CD, " _
                & "A.CHD_PATIENT_NO, " _
                & "A.CHD_REMARKS, " _
                & "A.CHD_CB_CHK1, " _
                & "A.CHD_CB_CHK2, " _
                & "A.CHD_CB_CHK3, " _
                & "A.CHD_CB_CHK4, " _
                & "A.CHD_CB_CHK5, " _
                & "A.LASTUPDUSER_CD, " _
                & "A.LASTUPD_DT, " _
                & "B.GENDER_NM, " _
                & "C.APGARSCORE AS APGARSCORE1, " _
                & "D.APGARSCORE AS APGARSCORE5, " _
                & "E.CNT_NM AS CB_PTN_NM1, " _
                & "F.CNT_NM AS CB_PTN_NM2, " _
                & "G.CNT_NM AS CB_PTN_NM3, " _
                & "H.CNT_NM AS CB_PTN_NM4, " _
                & "I.BLOODTYPE_NM AS CHD_BLOODTYPE_NM, " _
                & "J.RH_NM AS CHD_RH_NM, " _
                & "CASE ISNULL(A.IMMATURE, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS IMMATURE_DSP, " _
                & "CASE ISNULL(A.DEFORMITY, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEFORMITY_DSP, " _
                & "CASE ISNULL(A.STILLBIRTH, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS STILLBIRTH_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK1_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK2_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK3_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK4, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK4_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK5, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK5_DSP " _
                & "FROM LORRIRIA_CB_CHILD AS A " _
                & "LEFT JOIN MTM_CB_GENDER AS B ON A.GENDER_CD = B.GENDER_CD " _
                & "LEFT JOIN MTM_CB_APGARSCORE AS C ON A.APGARSCORE_1MIN = C.APGARSCORE_CD " _
                & "LEFT JOIN MTM_CB_APGARSCORE AS D ON A.APGARSCORE_5MIN = D.APGARSCORE_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS E ON @ITEM_CD1 = E.ITEM_CD AND A.CB_PTN1 = E.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS F ON @ITEM_CD2 = F.ITEM_CD AND A.CB_PTN2 = F.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS G ON @ITEM_CD3 = G.ITEM_CD AND A.CB_PTN3 = G.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS H ON @ITEM_CD4 = H.ITEM_CD AND A.CB_PTN4 = H.CNT_CD " _
                & "LEFT JOIN MTM_BLOODTYPE AS I ON A.CHD_BLOODTYPE_CD = I.BLOODTYPE_CD " _
                & "LEFT JOIN MTM_RH AS J ON A.CHD_RH_CD = J.RH_CD " _
                & "WHERE A.PATIENT_NO = @PATIENT_NO " _
                    & "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                    & "AND A.CH_NO = @CH_NO " _
                & "ORDER BY A.CB_SERIAL_NO", False)

            ' The parameters are declared with the Da calls, in the same order and with the same
            ' types as in the list form.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@ITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@ITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@ITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@ITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOn", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo)
            db.setValDa("@CH_NO", pChNo)
            db.setValDa("@ITEM_CD1", pItemCd1)
            db.setValDa("@ITEM_CD2", pItemCd2)
            db.setValDa("@ITEM_CD3", pItemCd3)
            db.setValDa("@ITEM_CD4", pItemCd4)
            ' The flag values are bound from the same enum members as in the list form, so both
            ' forms give the same *_DSP texts for the same data.
            db.setValDa("@CheckOff", clsConst.Enum_CheckBox_Flg.CheckOff)
            db.setValDa("@CheckOn", clsConst.Enum_CheckBox_Flg.CheckOn)
            ' The display texts are fetched from the checkbox table on every call, just before the
            ' query runs.
            db.setValDa("@CheckOffDisp", Me.getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.CheckOff))
            db.setValDa("@CheckOnDisp", Me.getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.CheckOn))

            ' Fills r in place. The method returns the table itself and reads no count.
            db.execQueryDa(r)

            Return r

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Returns one joined record at a four-part key, with display names and flag texts, opening its
    ''' own clsDB.
    ''' </summary>
    Public Function getCbChildPlusOneRec(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer, ByVal pItemCd1 As String, ByVal pItemCd2 As String, ByVal pItemCd3 As String, ByVal pItemCd4 As String) As datLORRIRIA_CB_CHILD_PLUS_OneRec

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The key check happens in the db overload, which returns Nothing for invalid
                ' keys.
                Return getCbChildPlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo, pItemCd1, pItemCd2, pItemCd3, pItemCd4)
            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Runs on the caller's db. The result is Nothing or one datLORRIRIA_CB_CHILD_PLUS_OneRec.
    ''' </summary>
    Public Function getCbChildPlusOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer, ByVal pItemCd1 As String, ByVal pItemCd2 As String, ByVal pItemCd3 As String, ByVal pItemCd4 As String) As datLORRIRIA_CB_CHILD_PLUS_OneRec

        Dim r As datLORRIRIA_CB_CHILD_PLUS_OneRec = Nothing
        Dim ht As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try

            ' ht collects the rows from execQuery. Only its first item is used.
            ht = New ArrayList

            '--- パラメータエラーの場合、処理を行わず返送
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo) = False Then
                ' Invalid keys return Nothing, the same result as a key with no row.
                Return Nothing
            End If

            '---   データ取得
            db.setSQL("SELECT " _
                & "A.PATIENT_NO, " _
                & "A.HSP_HISTORY_NO, " _
                & "A.CH_NO, " _
                & "A.CB_SERIAL_NO, " _
                & "A.GENDER_CD, " _
                & "A.NEWBORN_STATURE, " _
                & "A.NEWBORN_WEIGHT, " _
                & "A.APGARSCORE_1MIN, " _
                & "A.APGARSCORE_5MIN, " _
                & "A.IMMATURE, " _
                & "A.DEFORMITY, " _
                & "A.STILLBIRTH, " _
                & "A.CB_PTN1, " _
                & "A.CB_PTN2, " _
                & "A.CB_PTN3, " _
                & "A.CB_PTN4, " _
                & "A.NEWBORN_NO, " _
                & "A.CHD_CB_DT, " _
                & "A.CHD_CB_TIME, " _
                & "A.CHD_BLOODTYPE_CD, " _
                & "A.CHD_RH_CD, " _
                & "A.CHD_PATIENT_NO, " _
                & "A.CHD_REMARKS, " _
                & "A.CHD_CB_CHK1, " _
                & "A.CHD_CB_CHK2, " _
                & "A.CHD_CB_CHK3, " _
                & "A.CHD_CB_CHK4, " _
                & "A.CHD_CB_CHK5, " _
                & "A.LASTUPDUSER_CD, " _
                & "A.LASTUPD_DT, " _
                & "B.GENDER_NM, " _
                & "C.APGARSCORE AS APGARSCORE1, " _
                & "D.APGARSCORE AS APGARSCORE5, " _
                & "E.CNT_NM AS CB_PTN_NM1, " _
                & "F.CNT_NM AS CB_PTN_NM2, " _
                & "G.CNT_NM AS CB_PTN_NM3, " _
                & "H.CNT_NM AS CB_PTN_NM4, " _
                & "I.BLOODTYPE_NM AS CHD_BLOODTYPE_NM, " _
                & "J.RH_NM AS CHD_RH_NM, " _
                & "CASE ISNULL(A.IMMATURE, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS IMMATURE_DSP, " _
                & "CASE ISNULL(A.DEFORMITY, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEFORMITY_DSP, " _
                & "CASE ISNULL(A.STILLBIRTH, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS STILLBIRTH_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK1_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK2_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK3_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK4, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK4_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK5, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK5_DSP " _
                & "FROM LORRIRIA_CB_CHILD AS A " _
                & "LEFT JOIN MTM_CB_GENDER AS B ON A.GENDER_CD = B.GENDER_CD " _
                & "LEFT JOIN MTM_CB_APGARSCORE AS C ON A.APGARSCORE_1MIN = C.APGARSCORE_CD " _
                & "LEFT JOIN MTM_CB_APGARSCORE AS D ON A.APGARSCORE_5MIN = D.APGARSCORE_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS E ON @ITEM_CD1 = E.ITEM_CD AND A.CB_PTN1 = E.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS F ON @ITEM_CD2 = F.ITEM_CD AND A.CB_PTN2 = F.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS G ON @ITEM_CD3 = G.ITEM_CD AND A.CB_PTN3 = G.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS H ON @ITEM_CD4 = H.ITEM_CD AND A.CB_PTN4 = H.CNT_CD " _
                & "LEFT JOIN MTM_BLOODTYPE AS I ON A.CHD_BLOODTYPE_CD = I.BLOODTYPE_CD " _
                & "LEFT JOIN MTM_RH AS J ON A.CHD_RH_CD = J.RH_CD " _
                & "WHERE A.PATIENT_NO = @PATIENT_NO " _
                    & "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                    & "AND A.CH_NO = @CH_NO " _
                    & "AND A.CB_SERIAL_NO = @CB_SERIAL_NO", False)

            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' @CB_SERIAL_NO is the only parameter that this single-record read adds to the list
            ' read's parameter set.
            db.setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@ITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@ITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@ITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@ITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOn", clsDB.Enum_dbType.dbInt)
            db.setParam("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)
            db.setVal("@CH_NO", pChNo)
            db.setVal("@CB_SERIAL_NO", pCbSerialNo)
            db.setVal("@ITEM_CD1", pItemCd1)
            db.setVal("@ITEM_CD2", pItemCd2)
            db.setVal("@ITEM_CD3", pItemCd3)
            db.setVal("@ITEM_CD4", pItemCd4)
            db.setVal("@CheckOff", clsConst.Enum_CheckBox_Flg.CheckOff)
            db.setVal("@CheckOn", clsConst.Enum_CheckBox_Flg.CheckOn)
            ' The on and off texts are looked up per call, as in the list form, so a change to the
            ' checkbox table shows up on the next read.
            db.setVal("@CheckOffDisp", Me.getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.CheckOff))
            db.setVal("@CheckOnDisp", Me.getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.CheckOn))

            ' The PLUS record type is passed, so the items in ht carry the joined names as well as
            ' the base columns.
            retCnt = db.execQuery(GetType(datLORRIRIA_CB_CHILD_PLUS_OneRec), ht)

            ' Only the first row is used. If a master table held duplicate codes and the join
            ' repeated the record, ht(0) would be the one returned.
            If retCnt > 0 Then
                ' The cast matches the type requested from execQuery.
                r = CType(ht(0), datLORRIRIA_CB_CHILD_PLUS_OneRec)
            Else
                r = Nothing
            End If

            Return r

        Catch ex As Exception

            Throw

        Finally

            ' Cleared after r has been taken from the list, so the returned record is unaffected.
            ht = Nothing

        End Try

    End Function

    ''' <summary>
    ''' DataTable form of the joined four-key read, opening its own clsDB.
    ''' </summary>
    Public Function getCbChildPlusOneRecDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer, ByVal pItemCd1 As String, ByVal pItemCd2 As String, ByVal pItemCd3 As String, ByVal pItemCd4 As String) As DataTable

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The keys are passed without checking. A non-positive serial number runs the
                ' query.
                Return getCbChildPlusOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo, pItemCd1, pItemCd2, pItemCd3, pItemCd4)

            End Using

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Runs on the caller's db and returns the joined columns for one four-part key as a DataTable.
    ''' </summary>
    Public Function getCbChildPlusOneRecDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer, ByVal pItemCd1 As String, ByVal pItemCd2 As String, ByVal pItemCd3 As String, ByVal pItemCd4 As String) As DataTable

        Dim r As DataTable = Nothing

        Try

            ' A new table for each call. It may hold more than one row if a joined master table
            ' repeats a code.
            r = New DataTable

            ' This runs the same query as getCbChildPlusOneRec but returns a DataTable. The keys
            ' are not checked, so the result is an empty table rather than Nothing when nothing
            ' matches.
            db.setSQLDa("SELECT " _
                & "A.PATIENT_NO, " _
                & "A.HSP_HISTORY_NO, " _
                & "A.CH_NO, " _
                & "A.CB_SERIAL_NO, " _
                & "A.GENDER_CD, " _
                & "A.NEWBORN_STATURE, " _
                & "A.NEWBORN_WEIGHT, " _
                & "A.APGARSCORE_1MIN, " _
                & "A.APGARSCORE_5MIN, " _
                & "A.IMMATURE, " _
                & "A.DEFORMITY, " _
                & "A.STILLBIRTH, " _
                & "A.CB_PTN1, " _
                & "A.CB_PTN2, " _
                & "A.CB_PTN3, " _
                & "A.CB_PTN4, " _
                & "A.NEWBORN_NO, " _
                & "A.CHD_CB_DT, " _
                & "A.CHD_CB_TIME, " _
                & "A.CHD_BLOODTYPE_CD, " _
                & "A.CHD_RH_CD, " _
                & "A.CHD_PATIENT_NO, " _
                & "A.CHD_REMARKS, " _
                & "A.CHD_CB_CHK1, " _
                & "A.CHD_CB_CHK2, " _
                & "A.CHD_CB_CHK3, " _
                & "A.CHD_CB_CHK4, " _
                & "A.CHD_CB_CHK5, " _
                & "A.LASTUPDUSER_CD, " _
                & "A.LASTUPD_DT, " _
                & "B.GENDER_NM, " _
                & "C.APGARSCORE AS APGARSCORE1, " _
                & "D.APGARSCORE AS APGARSCORE5, " _
                & "E.CNT_NM AS CB_PTN_NM1, " _
                & "F.CNT_NM AS CB_PTN_NM2, " _
                & "G.CNT_NM AS CB_PTN_NM3, " _
                & "H.CNT_NM AS CB_PTN_NM4, " _
                & "I.BLOODTYPE_NM AS CHD_BLOODTYPE_NM, " _
                & "J.RH_NM AS CHD_RH_NM, " _
                & "CASE ISNULL(A.IMMATURE, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS IMMATURE_DSP, " _
                & "CASE ISNULL(A.DEFORMITY, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEFORMITY_DSP, " _
                & "CASE ISNULL(A.STILLBIRTH, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS STILLBIRTH_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK1_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK2_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK3_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK4, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK4_DSP, " _
                & "CASE ISNULL(A.CHD_CB_CHK5, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK5_DSP " _
                & "FROM LORRIRIA_CB_CHILD AS A " _
                & "LEFT JOIN MTM_CB_GENDER AS B ON A.GENDER_CD = B.GENDER_CD " _
                & "LEFT JOIN MTM_CB_APGARSCORE AS C ON A.APGARSCORE_1MIN = C.APGARSCORE_CD " _
                & "LEFT JOIN MTM_CB_APGARSCORE AS D ON A.APGARSCORE_5MIN = D.APGARSCORE_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS E ON @ITEM_CD1 = E.ITEM_CD AND A.CB_PTN1 = E.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS F ON @ITEM_CD2 = F.ITEM_CD AND A.CB_PTN2 = F.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS G ON @ITEM_CD3 = G.ITEM_CD AND A.CB_PTN3 = G.CNT_CD " _
                & "LEFT JOIN MTM_CB_DIV_CNT AS H ON @ITEM_CD4 = H.ITEM_CD AND A.CB_PTN4 = H.CNT_CD " _
                & "LEFT JOIN MTM_BLOODTYPE AS I ON A.CHD_BLOODTYPE_CD = I.BLOODTYPE_CD " _
                & "LEFT JOIN MTM_RH AS J ON A.CHD_RH_CD = J.RH_CD " _
                & "WHERE A.PATIENT_NO = @PATIENT_NO " _
                    & "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                    & "AND A.CH_NO = @CH_NO " _
                    & "AND A.CB_SERIAL_NO = @CB_SERIAL_NO", False)

            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' @CB_SERIAL_NO is typed as Int like the other numeric keys.
            db.setParamDa("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@ITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@ITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@ITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@ITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOff", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOn", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CheckOffDisp", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@CheckOnDisp", clsDB.Enum_dbType.dbNVarChar)

            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo)
            db.setValDa("@CH_NO", pChNo)
            db.setValDa("@CB_SERIAL_NO", pCbSerialNo)
            db.setValDa("@ITEM_CD1", pItemCd1)
            db.setValDa("@ITEM_CD2", pItemCd2)
            db.setValDa("@ITEM_CD3", pItemCd3)
            db.setValDa("@ITEM_CD4", pItemCd4)
            db.setValDa("@CheckOff", clsConst.Enum_CheckBox_Flg.CheckOff)
            db.setValDa("@CheckOn", clsConst.Enum_CheckBox_Flg.CheckOn)
            ' The off text is fetched first, then the on text, each with its own checkbox-table
            ' lookup.
            db.setValDa("@CheckOffDisp", Me.getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.CheckOff))
            db.setValDa("@CheckOnDisp", Me.getCheckFlgDisp(clsConst.Enum_CheckBox_Flg.CheckOn))

            ' Fills r in place. The table is returned whatever number of rows it received.
            db.execQueryDa(r)

            Return r

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

#Region "tblLORRIRIA_CB_CHILD 削除"

    ''' <summary>
    ''' Deletes through the caller's db and returns no count, so a caller cannot tell from this
    ''' method how many rows went.
    ''' </summary>
    Public Sub execDelCbChildPatient(ByVal db As clsDB, _
                                     ByVal pPatientNo As String)

        ' The log entry is written before the key check, so it also appears when an invalid
        ' patient number causes the delete to be skipped.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                           "共通基盤", "分娩子情報アクセスクラス", "１患者分の分娩子情報を削除 Start")

        Try

            ' Invalid keys skip the delete silently, with no error. This level removes every
            ' record of the patient across all admissions and department histories. The deletes
            ' have no overload that opens its own connection; they always run on the caller's db.
            If chkParam(pPatientNo) Then

                db.setSQL("DELETE FROM LORRIRIA_CB_CHILD " _
                    & "WHERE PATIENT_NO = @PATIENT_NO", False)

                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                db.setVal("@PATIENT_NO", pPatientNo)

                ' A patient with no stored rows deletes nothing. SQL DELETE raises no error for
                ' zero matching rows.
                db.execNonQuery()

            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Deletes every row under one admission, using the caller's db. No count is returned.
    ''' </summary>
    Public Sub execDelCbChildHsp(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer)

        ' Logged before the key check, as in the other deletes.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                           "共通基盤", "分娩子情報アクセスクラス", "１入退院分の分娩子情報を削除 Start")

        Try

            ' Invalid keys skip the delete silently. This removes every department history's
            ' records under the one admission.
            If chkParam(pPatientNo, pHspHistoryNo) Then

                db.setSQL("DELETE FROM LORRIRIA_CB_CHILD " _
                    & "WHERE PATIENT_NO = @PATIENT_NO " _
                    & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)

                ' For example, keys ("P1", 3) remove the rows of every CH_NO and CB_SERIAL_NO
                ' under admission 3.
                db.execNonQuery()

            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Deletes every serial number under one department history, using the caller's db.
    ''' </summary>
    Public Sub execDelCbChildCh(ByVal db As clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer)

        ' Logged before the three-key check.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                           "共通基盤", "分娩子情報アクセスクラス", "１科歴分の分娩子情報を削除 Start")

        Try

            ' Invalid keys skip the delete silently. This removes every serial number under the
            ' one department history.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) Then

                db.setSQL("DELETE FROM LORRIRIA_CB_CHILD " _
                    & "WHERE PATIENT_NO = @PATIENT_NO " _
                        & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                        & "AND CH_NO = @CH_NO", False)

                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)
                db.setVal("@CH_NO", pChNo)

                ' For example, keys ("P1", 3, 2) remove serial numbers 1, 2 and so on under CH_NO
                ' 2, and leave CH_NO 1 untouched.
                db.execNonQuery()

            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Deletes at most the rows that match all four keys, through the caller's db.
    ''' </summary>
    Public Sub execDelCbChildOneRec(ByVal db As clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer, _
                                    ByVal pCbSerialNo As Integer)

        ' Logged before the four-key check, so skipped deletes are still logged.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                           "共通基盤", "分娩子情報アクセスクラス", "分娩子情報１データを削除 Start")

        Try

            ' All four keys must be valid, or nothing is deleted.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo) Then

                db.setSQL("DELETE FROM LORRIRIA_CB_CHILD " _
                    & "WHERE PATIENT_NO = @PATIENT_NO " _
                        & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                        & "AND CH_NO = @CH_NO " _
                        & "AND CB_SERIAL_NO = @CB_SERIAL_NO", False)

                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                db.setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)
                db.setVal("@CH_NO", pChNo)
                db.setVal("@CB_SERIAL_NO", pCbSerialNo)

                ' A key that matches no row deletes nothing and raises no error here.
                db.execNonQuery()

            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub

#End Region

#Region "tblLORRIRIA_CB_CHILD 挿入"

    ''' <summary>
    ''' Shortest form for a typed record. It is equivalent to calling the three-argument typed
    ''' overload with bLastUpdate True.
    ''' </summary>
    Public Function execInsCbChildOneRec(ByVal db As clsDB, _
                                         ByVal pCbChildRec As datLORRIRIA_CB_CHILD_OneRec) _
                                         As Integer

        Try

            ' Overloads without the flag always restamp the user and time.
            Return execInsCbChildOneRec(db, pCbChildRec, True)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' DataRow form without the flag. The row is converted in the three-argument DataRow overload,
    ''' not here.
    ''' </summary>
    Public Function execInsCbChildOneRec(ByVal db As clsDB, _
                                         ByVal pRow As DataRow) _
                                         As Integer

        Dim wRec As datLORRIRIA_CB_CHILD_OneRec = Nothing

        Try

            ' Overloads without the flag always restamp the user and time.
            Return execInsCbChildOneRec(db, pRow, True)

        Catch ex As Exception

            Throw

        Finally

            wRec = Nothing

        End Try

    End Function

    ''' <summary>
    ''' The DataRow path: the row's columns are copied by name onto a new record, and the typed
    ''' insert does the rest.
    ''' </summary>
    Public Function execInsCbChildOneRec(ByVal db As clsDB, _
                                         ByVal pRow As DataRow, _
                                         ByVal bLastUpdate As Boolean) _
                                         As Integer

        Dim wRec As datLORRIRIA_CB_CHILD_OneRec = Nothing

        Try

            '--- DataRow 経由で、値を取り込み
            wRec = Me.getCbChildRecFromDataRow(pRow)

            ' A row that converts to Nothing yields 0 here.
            Return execInsCbChildOneRec(db, wRec, bLastUpdate)

        Catch ex As Exception

            Throw

        Finally

            ' Cleared after the insert has returned its result.
            wRec = Nothing

        End Try

    End Function

    ''' <summary>
    ''' PLUS record form without the flag. The joined display fields are not written, because only
    ''' the base record goes to the INSERT.
    ''' </summary>
    Public Function execInsCbChildOneRec(ByVal db As clsDB, _
                                         ByVal pCbChildPlusRec As datLORRIRIA_CB_CHILD_PLUS_OneRec) _
                                         As Integer

        Try

            ' True means that the user code and time held in the PLUS record are replaced with the
            ' login id and the current time.
            Return execInsCbChildOneRec(db, pCbChildPlusRec, True)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Converts the PLUS record to the base record type before inserting, so the INSERT writes only
    ''' the thirty LORRIRIA_CB_CHILD columns.
    ''' </summary>
    Public Function execInsCbChildOneRec(ByVal db As clsDB, _
                                         ByVal pCbChildPlusRec As datLORRIRIA_CB_CHILD_PLUS_OneRec, _
                                         ByVal bLastUpdate As Boolean) _
                                         As Integer

        Dim wRec As datLORRIRIA_CB_CHILD_OneRec = Nothing

        Try

            '--- 元データのコピーで、値を取り込み
            If pCbChildPlusRec IsNot Nothing Then wRec = pCbChildPlusRec.OrgCopy()

            ' A Nothing PLUS record leaves wRec as Nothing, so the typed insert returns 0 and runs
            ' no SQL.
            Return execInsCbChildOneRec(db, wRec, bLastUpdate)

        Catch ex As Exception

            Throw

        Finally

            wRec = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Every insert overload ends here. It binds all thirty columns from the record and applies the
    ''' bLastUpdate rule to the last two.
    ''' </summary>
    Public Function execInsCbChildOneRec(ByVal db As clsDB, _
                                         ByVal pCbChildRec As datLORRIRIA_CB_CHILD_OneRec, _
                                         ByVal bLastUpdate As Boolean) _
                                         As Integer

        ' Logged before the null check, so a Nothing record still produces this entry.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, _
                           "共通基盤", "分娩子情報アクセスクラス", "分娩子情報１データを追加 Start")

        Try

            ' A null record inserts nothing and returns 0. A DataRow with no usable values ends
            ' here too, because the conversion returns Nothing for it. The key fields are not
            ' checked here as they are in the reads and deletes.
            If pCbChildRec Is Nothing Then Return 0

            ' The column list and the VALUES list both have thirty entries in the same order. A
            ' new column needs an entry in each list and a setParam and setVal pair below.
            db.setSQL("INSERT INTO LORRIRIA_CB_CHILD ( " _
                    & "PATIENT_NO, " _
                    & "HSP_HISTORY_NO, " _
                    & "CH_NO, " _
                    & "CB_SERIAL_NO, " _
                    & "GENDER_CD, " _
                    & "NEWBORN_STATURE, " _
                    & "NEWBORN_WEIGHT, " _
                    & "APGARSCORE_1MIN, " _
                    & "APGARSCORE_5MIN, " _
                    & "IMMATURE, " _
                    & "DEFORMITY, " _
                    & "STILLBIRTH, " _
                    & "CB_PTN1, " _
                    & "CB_PTN2, " _
                    & "CB_PTN3, " _
                    & "CB_PTN4, " _
                    & "NEWBORN_NO, " _
                    & "CHD_CB_DT, " _
                    & "CHD_CB_TIME, " _
                    & "CHD_BLOODTYPE_CD, " _
                    & "CHD_RH_CD, " _
                    & "CHD_PATIENT_NO, " _
                    & "CHD_REMARKS, " _
                    & "CHD_CB_CHK1, " _
                    & "CHD_CB_CHK2, " _
                    & "CHD_CB_CHK3, " _
                    & "CHD_CB_CHK4, " _
                    & "CHD_CB_CHK5, " _
                    & "LASTUPDUSER_CD, " _
                    & "LASTUPD_DT" _
                    & ") VALUES (" _
                    & "@PATIENT_NO," _
                    & "@HSP_HISTORY_NO," _
                    & "@CH_NO," _
                    & "@CB_SERIAL_NO," _
                    & "@GENDER_CD," _
                    & "@NEWBORN_STATURE," _
                    & "@NEWBORN_WEIGHT," _
                    & "@APGARSCORE_1MIN," _
                    & "@APGARSCORE_5MIN," _
                    & "@IMMATURE," _
                    & "@DEFORMITY," _
                    & "@STILLBIRTH," _
                    & "@CB_PTN1," _
                    & "@CB_PTN2," _
                    & "@CB_PTN3," _
                    & "@CB_PTN4," _
                    & "@NEWBORN_NO," _
                    & "@CHD_CB_DT," _
                    & "@CHD_CB_TIME," _
                    & "@CHD_BLOODTYPE_CD," _
                    & "@CHD_RH_CD," _
                    & "@CHD_PATIENT_NO," _
                    & "@CHD_REMARKS," _
                    & "@CHD_CB_CHK1," _
                    & "@CHD_CB_CHK2," _
                    & "@CHD_CB_CHK3," _
                    & "@CHD_CB_CHK4," _
                    & "@CHD_CB_CHK5," _
                    & "@LASTUPDUSER_CD," _
                    & "@LASTUPD_DT" _
                & ")", False)

            ' Unlike the reads, each parameter is declared and valued side by side. The names
            ' match the placeholders in VALUES one for one.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pCbChildRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pCbChildRec.HSP_HISTORY_NO)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pCbChildRec.CH_NO)
            db.setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CB_SERIAL_NO", pCbChildRec.CB_SERIAL_NO)
            db.setParam("@GENDER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@GENDER_CD", pCbChildRec.GENDER_CD)
            ' NEWBORN_STATURE is bound as Numeric and NEWBORN_WEIGHT as Int. The record holds both
            ' as nullable values, which is why HasValue is tested.
            db.setParam("@NEWBORN_STATURE", clsDB.Enum_dbType.dbNumeric)
            ' A missing stature is written as 0, not as NULL, so an unknown stature and a stored 0
            ' read back the same. Weight below follows the same rule.
            If pCbChildRec.NEWBORN_STATURE.HasValue = True Then
                ' For example, a stature of 48.5 is written as 48.5 through Value.
                db.setVal("@NEWBORN_STATURE", pCbChildRec.NEWBORN_STATURE.Value)
            Else
                db.setVal("@NEWBORN_STATURE", 0)
            End If
            db.setParam("@NEWBORN_WEIGHT", clsDB.Enum_dbType.dbInt)
            If pCbChildRec.NEWBORN_WEIGHT.HasValue = True Then
                ' For example, a weight of 3120 is written as 3120. A missing weight takes the
                ' Else branch.
                db.setVal("@NEWBORN_WEIGHT", pCbChildRec.NEWBORN_WEIGHT.Value)
            Else
                db.setVal("@NEWBORN_WEIGHT", 0)
            End If
            ' The Apgar fields are NVarChar codes. The joined reads match them to
            ' MTM_CB_APGARSCORE.APGARSCORE_CD to show APGARSCORE1 and APGARSCORE5.
            db.setParam("@APGARSCORE_1MIN", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@APGARSCORE_1MIN", pCbChildRec.APGARSCORE_1MIN)
            db.setParam("@APGARSCORE_5MIN", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@APGARSCORE_5MIN", pCbChildRec.APGARSCORE_5MIN)
            ' IMMATURE, DEFORMITY and STILLBIRTH are Int flags. The joined reads show the on text
            ' only when a stored value equals CheckOn.
            db.setParam("@IMMATURE", clsDB.Enum_dbType.dbInt)
            db.setVal("@IMMATURE", pCbChildRec.IMMATURE)
            db.setParam("@DEFORMITY", clsDB.Enum_dbType.dbInt)
            db.setVal("@DEFORMITY", pCbChildRec.DEFORMITY)
            db.setParam("@STILLBIRTH", clsDB.Enum_dbType.dbInt)
            db.setVal("@STILLBIRTH", pCbChildRec.STILLBIRTH)
            ' CB_PTN1 to CB_PTN4 hold codes that the joined reads look up in MTM_CB_DIV_CNT, each
            ' under its own caller-supplied item code.
            db.setParam("@CB_PTN1", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CB_PTN1", pCbChildRec.CB_PTN1)
            db.setParam("@CB_PTN2", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CB_PTN2", pCbChildRec.CB_PTN2)
            db.setParam("@CB_PTN3", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CB_PTN3", pCbChildRec.CB_PTN3)
            db.setParam("@CB_PTN4", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CB_PTN4", pCbChildRec.CB_PTN4)
            db.setParam("@NEWBORN_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@NEWBORN_NO", pCbChildRec.NEWBORN_NO)
            ' The date is bound as DateTime and the time as a separate NVarChar column, so the two
            ' are stored independently.
            db.setParam("@CHD_CB_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@CHD_CB_DT", pCbChildRec.CHD_CB_DT)
            db.setParam("@CHD_CB_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CHD_CB_TIME", pCbChildRec.CHD_CB_TIME)
            ' The blood-type and Rh codes are the join keys to MTM_BLOODTYPE and MTM_RH in the
            ' joined reads.
            db.setParam("@CHD_BLOODTYPE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CHD_BLOODTYPE_CD", pCbChildRec.CHD_BLOODTYPE_CD)
            db.setParam("@CHD_RH_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CHD_RH_CD", pCbChildRec.CHD_RH_CD)
            db.setParam("@CHD_PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CHD_PATIENT_NO", pCbChildRec.CHD_PATIENT_NO)
            db.setParam("@CHD_REMARKS", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CHD_REMARKS", pCbChildRec.CHD_REMARKS)
            ' CHD_CB_CHK1 to CHD_CB_CHK5 are Int flags. Their display texts in the joined reads
            ' follow the same CheckOn comparison.
            db.setParam("@CHD_CB_CHK1", clsDB.Enum_dbType.dbInt)
            db.setVal("@CHD_CB_CHK1", pCbChildRec.CHD_CB_CHK1)
            db.setParam("@CHD_CB_CHK2", clsDB.Enum_dbType.dbInt)
            db.setVal("@CHD_CB_CHK2", pCbChildRec.CHD_CB_CHK2)
            db.setParam("@CHD_CB_CHK3", clsDB.Enum_dbType.dbInt)
            db.setVal("@CHD_CB_CHK3", pCbChildRec.CHD_CB_CHK3)
            db.setParam("@CHD_CB_CHK4", clsDB.Enum_dbType.dbInt)
            db.setVal("@CHD_CB_CHK4", pCbChildRec.CHD_CB_CHK4)
            db.setParam("@CHD_CB_CHK5", clsDB.Enum_dbType.dbInt)
            db.setVal("@CHD_CB_CHK5", pCbChildRec.CHD_CB_CHK5)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' With bLastUpdate True the login id is always stored, whatever the record holds. With
            ' False, the record's own user code is kept unless it is null or empty, in which case
            ' the login id is used.
            If bLastUpdate = False AndAlso String.IsNullOrEmpty(pCbChildRec.LASTUPDUSER_CD) = False Then
                ' For example, bLastUpdate False with LASTUPDUSER_CD "U9" stores "U9". The same
                ' record with "" stores the login id.
                db.setVal("@LASTUPDUSER_CD", pCbChildRec.LASTUPDUSER_CD)
            Else
                ' clsSysMst.getLoginId supplies the user code whenever the record's own code is
                ' not kept.
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' The time follows the same rule as the user code. DateTime.MinValue marks an unset
            ' LASTUPD_DT, so with bLastUpdate False a record with no time still gets Now(). The
            ' two fields fall back independently, so one row can carry the caller's user code
            ' together with the current time.
            If bLastUpdate = False AndAlso pCbChildRec.LASTUPD_DT.Equals(DateTime.MinValue) = False Then
                ' For example, bLastUpdate False with a LASTUPD_DT already set keeps that stored
                ' time, which lets a copied row keep its earlier timestamp.
                db.setVal("@LASTUPD_DT", pCbChildRec.LASTUPD_DT)
            Else
                ' Now() is the local time of this process, read at the moment this line runs.
                db.setVal("@LASTUPD_DT", Now())
            End If

            ' Passes execNonQuery's result back as the method's Integer result. Only the
            ' Nothing-record path returns a fixed 0.
            Return db.execNonQuery()

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

#End Region

End Class
