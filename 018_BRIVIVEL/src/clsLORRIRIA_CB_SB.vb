' Reads, deletes and inserts rows of the LORRIRIA_CB_SB table through the project's clsDB wrapper.
' The rows can come back as an ArrayList of datLORRIRIA_CB_SB_OneRec, as a DataTable, or as one
' record. Each read overload without a clsDB opens a clsDB from ctlConfigData in a Using block and
' passes it to the matching overload that takes a clsDB, so both overloads run the same query.
' Every query method calls the wrapper in the same order: set the SQL text, declare each parameter
' with its type, assign its value, then execute. The key checks in the chkParam chain apply only
' to the ArrayList reads, the single-record read and the deletes, and an insert that takes a
' DataRow first copies the row into a record by reflection.
Option Strict On
Option Explicit On


Imports System.Reflection
Imports System.Windows.Forms
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.datLORRIRIA_CB_SB_OneRec


''' <summary>
''' Reads, adds and deletes LORRIRIA_CB_SB rows. Each row is keyed by PATIENT_NO, HSP_HISTORY_NO, CH_NO
''' and CB_SERIAL_NO. Overloads that take a clsDB run on the caller's instance, so several calls can
''' share it. Delete and insert exist only in that form, so the caller owns the connection for every
''' write.
''' </summary>
Public NotInheritable Class clsLORRIRIA_CB_SB : Implements IDisposable
#Region "変数"
    ''' <summary>
    ''' Becomes True on the first Dispose call. No other member reads this flag, so a disposed
    ''' instance stays fully usable.
    ''' </summary>
    Protected disposed As Boolean

    ''' <summary>
    ''' Only records the disposal. The instance owns no connection: the reads that open a clsDB
    ''' close it in their own Using block, and the caller's clsDB is never disposed here.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        ' Tells the garbage collector not to run a finalizer for this instance. This is the
        ' standard IDisposable pattern, and no finalizer is declared in this class.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region ""

    ''' <summary>
    ''' Starts in the not-disposed state. There is no other per-instance state, so one instance can
    ''' serve any number of calls.
    ''' </summary>
    Public Sub New()
        Me.disposed = False
    End Sub
#End Region

#Region "非公開メソッド"
    ' pPatientNo
    Private Function chkParam(ByVal pPatientNo As String) As Boolean
        ' A patient number passes only if it has at least one character that is not whitespace.
        ' For example, Nothing, "" and "   " all return False. The Try/Catch rethrows unchanged
        ' and adds no handling.
        Try
            If Not String.IsNullOrWhiteSpace(pPatientNo) Then Return True
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function
    ' pPatientNo, pHspHistoryNo
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean
        Try
            ' Each wider overload first calls the next narrower one and then checks one more key.
            ' A call with all four keys therefore fails if any key fails. Numeric keys must be 1
            ' or more, so an HSP_HISTORY_NO of 0 or -1 rejects the call before any SQL is built.
            If chkParam(pPatientNo) = False Then Return False
            If pHspHistoryNo <= 0 Then Return False
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ' pPatientNo, pHspHistoryNo, pChNo
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Boolean
        Try
            If chkParam(pPatientNo, pHspHistoryNo) = False Then Return False
            If pChNo <= 0 Then Return False
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ' pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo
    Private Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As Boolean
        Try
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Return False
            If pCbSerialNo <= 0 Then Return False
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds a record from a DataRow by matching column names to the record's public fields
    ''' through reflection. Only execInsCbSbOneRec uses it, to turn a row into the typed form that
    ''' the insert reads.
    ''' </summary>
    Private Function getCbSbRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_CB_SB_OneRec
        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, MethodInfo.GetCurrentMethod.Name, "共通基盤", "分娩子流死産情報アクセスクラス", "DataRow より分娩子流死産情報クラスを作成 Start")
        Dim oRec As datLORRIRIA_CB_SB_OneRec
        Dim oType As Type = Nothing
        Dim oFields As FieldInfo() = Nothing
        Dim oItem As FieldInfo
        Dim oValue As Object = Nothing
        Dim bRet As Boolean = False
        Dim oPrm As Object()
        Try
            ' A missing row, or a row whose table has no columns, gives Nothing. The insert then
            ' returns 0 without running SQL.
            If pRow Is Nothing OrElse pRow.Table.Columns.Count = 0 Then Return Nothing
            oRec = New datLORRIRIA_CB_SB_OneRec
            oType = oRec.GetType()
            ' Only public instance fields declared directly on datLORRIRIA_CB_SB_OneRec are
            ' filled. Properties and inherited fields are not set by this mapping.
            oFields = oType.GetFields(BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.GetField)
            For Each oItem In oFields
                ' Columns with no field of the same name are ignored. Fields with no matching
                ' column keep the default they had in the new record.
                If pRow.Table.Columns.Contains(oItem.Name) = False Then Continue For
                oValue = pRow.Item(oItem.Name)
                ' DBNull and Nothing are skipped, so the field keeps its default. For example, a
                ' DBNull LASTUPD_DT leaves DateTime.MinValue, which the insert later replaces with
                ' Now.
                If oValue IsNot Nothing AndAlso oValue IsNot DBNull.Value Then
                    oPrm = New Object() {oValue}
                    ' The raw column value is passed to SetField with no conversion in this code.
                    ' Whether a column type that differs from the field type is accepted depends
                    ' on the reflection binder, and a failure propagates to the caller.
                    oType.InvokeMember(oItem.Name, BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.SetField, Nothing, oRec, oPrm)
                    bRet = True
                End If
            Next
            ' bRet becomes True after the first non-null value is assigned. A row whose matching
            ' columns are all null gives Nothing instead of an empty record.
            If bRet Then
                Return oRec
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            oType = Nothing
            oFields = Nothing
            oValue = Nothing
        End Try
    End Function
#End Region

#Region "公開メソッド：分娩子流死産情報(ArrayList)を返す（起動しない終了）"
    ' 分娩子流死産情報(ArrayList)を返す.
    Public Function getCbSbCh(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
        ' The clsDB is disposed when the Using block ends, after the inner call has produced its
        ' list. Results are fully read before the connection closes.
        Try
            Using db As New clsDB(ctlConfigData, False)
                Return getCbSbCh(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ' 分娩子流死産情報(ArrayList)を返す.
    Public Function getCbSbCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
        Dim oArl As ArrayList = Nothing
        Dim oRecCnt As Long = 0
        Try
            oArl = New ArrayList
            ' The list is created before the key check, yet invalid keys return Nothing rather
            ' than that empty list. Callers must therefore handle both Nothing, for bad keys, and
            ' an empty list, for no matching rows.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Return Nothing
            ' データセットの定義　※ご自身で　カラム名の変更、追加、削除をしないで下さい
            db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, SB_NO, SB_DT, SB_TIME, WEEK_COUNT, SB_LCT, AUTOPSY_CHK, AUTOPSY_NO, INDUCED_ABORTION_CHK, MOTHER_CMPC_CHK, REMARKS, LASTUPDUSER_CD, LASTUPD_DT" & _
                " FROM LORRIRIA_CB_SB" & _
                " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" & _
                " ORDER BY CB_SERIAL_NO", False)
            ' Each parameter is declared with its database type before setVal assigns it. The
            ' names must match the placeholders in the SQL text exactly.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 患者コード（患者固有ID)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)     ' 入退院履歴番号
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)              ' 科歴番号
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            ' データの取得
            oRecCnt = db.execQuery(GetType(datLORRIRIA_CB_SB_OneRec), oArl, True)
        Catch ex As Exception
            Throw
        End Try
        ' execQuery fills the list with datLORRIRIA_CB_SB_OneRec items in CB_SERIAL_NO order. The
        ' returned count is kept in oRecCnt but not used, so an empty list means no rows matched.
        Return oArl
    End Function
#End Region

#Region "公開メソッド：分娩子流死産情報(DataTable)を返す（起動しない終了）"
    ' 分娩子流死産情報(DataTable)を返す.
    Public Function getCbSbChDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                Return getCbSbChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ' 分娩子流死産情報(DataTable)を返す.
    Public Function getCbSbChDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
        Dim oDt As DataTable = Nothing
        Try
            ' This DataTable form skips chkParam. Blank or zero keys are sent to the database
            ' instead of returning Nothing, and the table is returned even when it has no rows.
            oDt = New DataTable
            ' データセットの定義　※ご自身で　カラム名の変更、追加、削除をしないで下さい
            db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, SB_NO, SB_DT, SB_TIME, WEEK_COUNT, SB_LCT, AUTOPSY_CHK, AUTOPSY_NO, INDUCED_ABORTION_CHK, MOTHER_CMPC_CHK, REMARKS, LASTUPDUSER_CD, LASTUPD_DT" & _
                " FROM LORRIRIA_CB_SB" & _
                " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" & _
                " ORDER BY CB_SERIAL_NO", False)
            ' The Da-suffixed setters build this query separately from setSQL/setParam/setVal.
            ' Statement, parameters and execution must all use the Da calls for execQueryDa to see
            ' them.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 患者コード（患者固有ID)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)     ' 入退院履歴番号
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)              ' 科歴番号
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            ' データの取得
            db.execQueryDa(oDt)
        Catch ex As Exception
            Throw
        End Try
        Return oDt
    End Function
#End Region

#Region "公開メソッド：分娩子流死産情報１データを返す（起動しない終了）"
    ' 分娩子流死産情報１データを返す.
    Public Function getCbSbOneRec(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As datLORRIRIA_CB_SB_OneRec
        Try
            Using db As New clsDB(ctlConfigData, False)
                Return getCbSbOneRec(db, pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ' 分娩子流死産情報１データを返す.
    Public Function getCbSbOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As datLORRIRIA_CB_SB_OneRec
        ' Runs on the caller's clsDB and returns one record, or Nothing.
        Dim oRec As datLORRIRIA_CB_SB_OneRec = Nothing
        Dim oArl As ArrayList = Nothing
        Dim oRecCnt As Long = 0
        Try
            oArl = New ArrayList
            ' All four key parts must be valid. Otherwise Nothing is returned without a query,
            ' which callers cannot tell apart from a missing row.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo) = False Then Return Nothing
            ' データセットの定義　※ご自身で　カラム名の変更、追加、削除をしないで下さい
            db.setSQL("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, SB_NO, SB_DT, SB_TIME, WEEK_COUNT, SB_LCT, AUTOPSY_CHK, AUTOPSY_NO, INDUCED_ABORTION_CHK, MOTHER_CMPC_CHK, REMARKS, LASTUPDUSER_CD, LASTUPD_DT" &
                " FROM LORRIRIA_CB_SB" &
                " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND CB_SERIAL_NO = @CB_SERIAL_NO", False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 患者コード（患者固有ID)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)     ' 入退院履歴番号
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)              ' 科歴番号
            db.setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)       ' 分娩出生ＳＥＱ
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@CB_SERIAL_NO", pCbSerialNo, False)
            ' データの取得
            oRecCnt = db.execQuery(GetType(datLORRIRIA_CB_SB_OneRec), oArl, True)
            ' The WHERE clause fixes the full four-part key, so only the first item is taken. A
            ' count of 0 gives Nothing.
            If oRecCnt > 0 Then
                oRec = CType(oArl.Item(0), datLORRIRIA_CB_SB_OneRec)
            Else
                oRec = Nothing
            End If
        Catch ex As Exception
            Throw
        Finally
            oArl = Nothing
        End Try
        Return oRec
    End Function
#End Region

#Region "公開メソッド：分娩子流死産情報１データを返す（起動しない終了）"
    ' 分娩子流死産情報１データを返す.
    Public Function getCbSbOneRecDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                Return getCbSbOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ' 分娩子流死産情報１データを返す.
    Public Function getCbSbOneRecDa(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer) As DataTable
        Dim oDt As DataTable = Nothing
        Try
            ' Like getCbSbChDa, this performs no key check. With the full key, the table holds the
            ' matching row, or it has no rows.
            oDt = New DataTable
            ' データセットの定義　※ご自身で　カラム名の変更、追加、削除をしないで下さい
            db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, SB_NO, SB_DT, SB_TIME, WEEK_COUNT, SB_LCT, AUTOPSY_CHK, AUTOPSY_NO, INDUCED_ABORTION_CHK, MOTHER_CMPC_CHK, REMARKS, LASTUPDUSER_CD, LASTUPD_DT" & _
                " FROM LORRIRIA_CB_SB" & _
                " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND CB_SERIAL_NO = @CB_SERIAL_NO", False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 患者コード（患者固有ID)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)     ' 入退院履歴番号
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)              ' 科歴番号
            db.setParamDa("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)       ' 分娩出生ＳＥＱ
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@CB_SERIAL_NO", pCbSerialNo, False)
            ' データの取得
            db.execQueryDa(oDt)
        Catch ex As Exception
            Throw
        End Try
        Return oDt
    End Function
#End Region

#Region "公開メソッド：分娩子流死産情報 患者コードを指定して削除"
    ' 分娩子流死産情報 患者コードを指定して削除.
    Public Sub execDelCbSbPatient(ByVal db As clsDB, ByVal pPatientNo As String)
        ' The log entry is written before the key check, so it appears even when nothing is
        ' deleted.
        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, MethodInfo.GetCurrentMethod.Name, "共通基盤", "分娩子流死産情報アクセスクラス", "１患者分の分娩子流死産情報を削除 Start")
        Try
            ' A blank patient number exits silently. Without this check, the statement would run
            ' for whatever value was passed.
            If chkParam(pPatientNo) = False Then Exit Sub
            db.setSQL("DELETE FROM LORRIRIA_CB_SB" &
                " WHERE PATIENT_NO = @PATIENT_NO", False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 患者コード（患者固有ID)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The affected-row count is discarded, so callers cannot learn how many rows were
            ' removed.
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "公開メソッド：分娩子流死産情報 入退院履歴番号を指定して削除"
    ' 分娩子流死産情報 入退院履歴番号を指定して削除.
    Public Sub execDelCbSbHsp(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer)
        ' Removes every CH_NO and CB_SERIAL_NO row under one patient and HSP_HISTORY_NO. For
        ' example, keys ("P1", 3) delete all rows of stay 3 for P1.
        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, MethodInfo.GetCurrentMethod.Name, "共通基盤", "分娩子流死産情報アクセスクラス", "１入退院分の分娩子流死産情報を削除 Start")
        Try
            ' If the patient number or HSP_HISTORY_NO is invalid, the method exits without
            ' touching the table.
            If chkParam(pPatientNo, pHspHistoryNo) = False Then Exit Sub
            db.setSQL("DELETE FROM LORRIRIA_CB_SB" &
                " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 患者コード（患者固有ID)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)     ' 入退院履歴番号
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "公開メソッド：分娩子流死産情報 科歴番号を指定して削除"
    ' 分娩子流死産情報 科歴番号を指定して削除.
    Public Sub execDelCbSbCh(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        ' Narrows the delete to one CH_NO under one stay, and removes all of its CB_SERIAL_NO
        ' rows.
        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, MethodInfo.GetCurrentMethod.Name, "共通基盤", "分娩子流死産情報アクセスクラス", "１科歴分の分娩子流死産情報を削除 Start")
        Try
            ' All three key parts must pass chkParam. For example, a CH_NO of 0 deletes nothing.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Exit Sub
            db.setSQL("DELETE FROM LORRIRIA_CB_SB" &
                " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 患者コード（患者固有ID)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)     ' 入退院履歴番号
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)              ' 科歴番号
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "公開メソッド：分娩子流死産情報1件を削除"
    ' 分娩子流死産情報1件を削除.
    Public Sub execDelCbSbOneRec(ByVal db As clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pCbSerialNo As Integer)
        ' The full four-part key limits the statement to at most the one row with that
        ' CB_SERIAL_NO.
        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, MethodInfo.GetCurrentMethod.Name, "共通基盤", "分娩子流死産情報アクセスクラス", "分娩子流死産情報１データを削除 Start")
        Try
            ' An invalid key part exits with no statement run and no error raised.
            If chkParam(pPatientNo, pHspHistoryNo, pChNo, pCbSerialNo) = False Then Exit Sub
            db.setSQL("DELETE FROM LORRIRIA_CB_SB" &
                " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND CB_SERIAL_NO = @CB_SERIAL_NO", False)
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)         ' 患者コード（患者固有ID)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)     ' 入退院履歴番号
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)              ' 科歴番号
            db.setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)       ' 分娩出生ＳＥＱ
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@CB_SERIAL_NO", pCbSerialNo, False)
            db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "公開メソッド：分娩子流死産情報1件を追加"
    ''' <summary>
    ''' Defaults bLastUpdate to True, so LASTUPDUSER_CD and LASTUPD_DT are always taken from
    ''' getLoginId and Now, not from the record.
    ''' </summary>
    Public Function execInsCbSbOneRec(ByVal db As clsDB, ByVal pCbSbRec As BRIVIVEL.datLORRIRIA_CB_SB_OneRec) As Integer
        Try
            Return execInsCbSbOneRec(db, pCbSbRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The DataRow form also defaults bLastUpdate to True, so any audit values in the row are
    ''' replaced.
    ''' </summary>
    Public Function execInsCbSbOneRec(ByVal db As clsDB, ByVal pRow As DataRow) As Integer
        Dim oCbSbRec As datLORRIRIA_CB_SB_OneRec = Nothing
        Try
            Return execInsCbSbOneRec(db, pRow, True)
        Catch ex As Exception
            Throw
        Finally
            oCbSbRec = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The row is converted by getCbSbRecFromDataRow. If no column value could be mapped, the
    ''' record is Nothing and the insert returns 0.
    ''' </summary>
    Public Function execInsCbSbOneRec(ByVal db As clsDB, ByVal pRow As DataRow, ByVal bLastUpdate As Boolean) As Integer
        Dim oCbSbRec As datLORRIRIA_CB_SB_OneRec = Nothing
        Try
            oCbSbRec = getCbSbRecFromDataRow(pRow)
            Return execInsCbSbOneRec(db, oCbSbRec, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            oCbSbRec = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inserts one row from the record and returns the result of execNonQuery. The record's key
    ''' fields are not checked here, so the table's own constraints decide what is accepted.
    ''' </summary>
    Public Function execInsCbSbOneRec(ByVal db As clsDB, ByVal pCbSbRec As datLORRIRIA_CB_SB_OneRec, ByVal bLastUpdate As Boolean) As Integer
        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, MethodInfo.GetCurrentMethod.Name, "共通基盤", "分娩子流死産情報アクセスクラス", "分娩子流死産情報１データを追加 Start")
        Try
            ' Return Nothing in an Integer function yields 0, so a missing record reads as zero
            ' rows inserted.
            If pCbSbRec Is Nothing Then Return Nothing
            ' データセットの定義　※ご自身で　SQL を変更しないで下さい！
            db.setSQL("INSERT INTO LORRIRIA_CB_SB ( PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, SB_NO, SB_DT, SB_TIME, WEEK_COUNT, SB_LCT, AUTOPSY_CHK, AUTOPSY_NO, INDUCED_ABORTION_CHK, MOTHER_CMPC_CHK, REMARKS, LASTUPDUSER_CD, LASTUPD_DT)" &
                " VALUES (@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@CB_SERIAL_NO,@SB_NO,@SB_DT,@SB_TIME,@WEEK_COUNT,@SB_LCT,@AUTOPSY_CHK,@AUTOPSY_NO,@INDUCED_ABORTION_CHK,@MOTHER_CMPC_CHK,@REMARKS,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
            ' The declare/assign pairs follow the column list of the INSERT. Adding a column needs
            ' a placeholder, a setParam and a setVal, all with the same name.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pCbSbRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@HSP_HISTORY_NO", pCbSbRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pCbSbRec.CH_NO, False)
            db.setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CB_SERIAL_NO", pCbSbRec.CB_SERIAL_NO, False)
            db.setParam("@SB_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SB_NO", pCbSbRec.SB_NO)
            db.setParam("@SB_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@SB_DT", pCbSbRec.SB_DT)
            db.setParam("@SB_TIME", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SB_TIME", pCbSbRec.SB_TIME)
            db.setParam("@WEEK_COUNT", clsDB.Enum_dbType.dbInt)
            db.setVal("@WEEK_COUNT", pCbSbRec.WEEK_COUNT, False)
            db.setParam("@SB_LCT", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SB_LCT", pCbSbRec.SB_LCT)
            db.setParam("@AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AUTOPSY_CHK", pCbSbRec.AUTOPSY_CHK)
            db.setParam("@AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@AUTOPSY_NO", pCbSbRec.AUTOPSY_NO)
            db.setParam("@INDUCED_ABORTION_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@INDUCED_ABORTION_CHK", pCbSbRec.INDUCED_ABORTION_CHK)
            db.setParam("@MOTHER_CMPC_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@MOTHER_CMPC_CHK", pCbSbRec.MOTHER_CMPC_CHK)
            db.setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@REMARKS", pCbSbRec.REMARKS)
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' The record's user code is kept only when bLastUpdate is False and the code is
            ' non-empty. For example, False with "" still writes getLoginId().
            If bLastUpdate = False AndAlso String.IsNullOrEmpty(pCbSbRec.LASTUPDUSER_CD) = False Then
                db.setVal("@LASTUPDUSER_CD", pCbSbRec.LASTUPDUSER_CD)
            Else
                db.setVal("@LASTUPDUSER_CD", getLoginId())
            End If
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' DateTime.MinValue marks an unset timestamp. With bLastUpdate False, a record from a
            ' row with a DBNull LASTUPD_DT still gets Now.
            If bLastUpdate = False AndAlso pCbSbRec.LASTUPD_DT.Equals(DateTime.MinValue) = False Then
                db.setVal("@LASTUPD_DT", pCbSbRec.LASTUPD_DT)
            Else
                db.setVal("@LASTUPD_DT", Now())
            End If
            ' SQL の実行
            Return db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
