' Reads, deletes and inserts rows of the LORRIRIA_WARD table, where a row is keyed by patient
' number, HSP_HISTORY_NO, CH_NO and WARD_SERIAL_NO. Each deeper key narrows the previous one. The
' private chkParam overloads check keys by chaining, so each longer overload first runs the
' shorter one. Reads exist at three depths: one HSP history, one CH_NO within it, and one exact
' row. Each depth has a plain form and a "Plus" form that LEFT JOINs MTM_WARD and MTM_WARD_GRP for
' ward names, group and display order. Inserts accept either a filled record or a DataRow, which
' getWardRecFromDataRow maps onto a record by reflection before the single insert path writes it
' and stamps the last-update columns.
Imports System.Reflection
Imports TELREMEX

''' <summary>
''' Data access for LORRIRIA_WARD ward stays. Each read comes in two overloads: one opens its own clsDB
''' and disposes it, and the other runs on a clsDB owned by the caller. The list forms return
''' records, and the "Da" forms return a DataTable with the selected column names. Deletes and
''' inserts only take a caller's clsDB.
''' </summary>
Public NotInheritable Class clsLORRIRIA_WARD
    Implements IDisposable

    ''' <summary>
    ''' Set to False by the constructor and to True by Dispose(Boolean). No member of this class
    ''' reads it, and no resource depends on it.
    ''' </summary>
    Protected disposed As Boolean

    ''' <summary>
    ''' Holds no unmanaged or pooled resources, so the only effect is setting the flag. A second
    ''' call leaves the flag True.
    ''' </summary>
    Protected Overloads Sub Dispose(disposing As Boolean)

        If Not disposed Then

        End If
        ' Runs whether or not disposed was already True, so repeated Dispose calls behave the same
        ' as one.
        disposed = True

    End Sub


    ''' <summary>
    ''' Lets callers wrap this class in a Using block. Each read overload that opens its own clsDB
    ''' disposes that clsDB itself, so disposing this object does not close any clsDB.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Tells the runtime that no finalizer work remains for this instance once Dispose has run.
        GC.SuppressFinalize(Me)

    End Sub

#Region "コンストラクタ"
    ''' <summary>
    ''' No connection or other state is set up here, so one instance can serve any number of calls.
    ''' Every method takes its keys as arguments.
    ''' </summary>
    Public Sub New()
        disposed = False
    End Sub
#End Region

#Region "パラメータチェック"
    '００１：全項目チェック
    Private Overloads Function chkParam(ByVal pPatientNo As String) As Boolean
        ' Passes only when the patient number has at least one non-whitespace character. Nothing,
        ' "" and "   " all fail, so callers get Nothing or an early return instead of a query on a
        ' blank key.
        Try
            ' String.IsNullOrWhiteSpace does not throw on Nothing, so the Catch/Throw here only
            ' rethrows and keeps the original stack trace.
            Return (Not String.IsNullOrWhiteSpace(pPatientNo))
        Catch ex As Exception
            Throw
        End Try
    End Function
    '００２：全項目チェック
    Private Overloads Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Boolean
        Try
            ' HSP_HISTORY_NO must be strictly positive. For example, ("P1", 0) fails because 0 is
            ' not > 0, and (" ", 5) fails on the patient check before the number is tested.
            Return (chkParam(pPatientNo) AndAlso pHspHistoryNo > 0)
        Catch ex As Exception
            Throw
        End Try
    End Function
    '００３：全項目チェック
    Private Overloads Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Boolean
        Try
            ' Builds on the two-key check, so all three conditions must hold. For example, ("P1",
            ' 3, 0) fails only on CH_NO, while ("P1", 0, 2) fails on HSP_HISTORY_NO before CH_NO
            ' is looked at.
            Return (chkParam(pPatientNo, pHspHistoryNo) AndAlso pChNo > 0)
        Catch ex As Exception
            Throw
        End Try
    End Function
    '００４：全項目チェック
    Private Overloads Function chkParam(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pWardSerialNo As Integer) As Boolean
        Try
            ' Full-key check used by the one-row read, the one-row delete and nothing else. ("P1",
            ' 3, 2, 1) passes, and any zero or negative number among the three integers makes it
            ' fail.
            Return (chkParam(pPatientNo, pHspHistoryNo, pChNo) AndAlso pWardSerialNo > 0)
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "読込関係"
    ''' <summary>
    ''' DataRow より病棟情報クラスを作成
    ''' </summary>
    ''' <param name="pRow"></param>
    ''' <returns></returns>
    Private Function getWardRecFromDataRow(ByVal pRow As DataRow) As datLORRIRIA_WARD_OneRec
        ' Writes a start entry at the normal log level before any checks, so an entry appears even
        ' when the row turns out to be Nothing or empty.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                             "共通基盤", "病棟情報アクセスクラス", _
                             "DataRow より病棟情報クラスを作成 Start")

        Dim ty As Type = Nothing
        Dim defs As FieldInfo() = Nothing
        Dim dbVal As Object = Nothing
        Dim bResult As Boolean = False

        Try
            ' A missing row or a row whose table has no columns gives Nothing right away. The
            ' DataRow insert overloads then reach the main insert with Nothing, which returns 0
            ' without running SQL.
            If (pRow Is Nothing OrElse pRow.Table.Columns.Count = 0) Then
                Return Nothing
            End If

            ' データクラスを作成
            Dim wardRec As New datLORRIRIA_WARD_OneRec

            ' データクラス内の項目を設定
            ty = wardRec.GetType
            ' Only public instance fields declared on datLORRIRIA_WARD_OneRec itself are filled.
            ' Properties and inherited fields are never set, so a value moved into a property or a
            ' base class stops being copied from the row.
            defs = ty.GetFields(BindingFlags.DeclaredOnly Or _
                                    BindingFlags.Instance Or _
                                    BindingFlags.Public Or _
                                    BindingFlags.GetField)
            ' データクラス内の定義数分処理
            For Each def As FieldInfo In defs
                ' Matching uses the field name against the DataColumn name through
                ' Columns.Contains, which ignores letter case. Table columns with no same-named
                ' field, and fields with no column, are both skipped without error.
                If Not pRow.Table.Columns.Contains(def.Name) Then   ' クラス内のメンバー名とテーブルの項目名が一致するものを検索
                    Continue For
                End If

                ' Reads through the DataRow indexer by column name, so the current row version is
                ' used.
                dbVal = pRow(def.Name)
                ' DBNull and Nothing values are skipped, so the field keeps whatever the record's
                ' constructor gave it. For example, a DBNull WARD_END_DT leaves that field at its
                ' default.
                If (Not dbVal Is Nothing AndAlso
                    Not dbVal Is DBNull.Value) Then
                    ' 同名のデータがあれば、値をクラスのメンバ変数にセット
                    ty.InvokeMember(def.Name,
                                    BindingFlags.DeclaredOnly Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.SetField,
                                    Nothing, wardRec,
                                    New Object() {dbVal})
                    ' Becomes True as soon as any one column is copied. A row whose matching
                    ' columns are all DBNull keeps it False.
                    bResult = True
                End If
            Next

            ' いずれかにデータをセットした場合作成したクラスを返す
            If (bResult) Then
                ' Reached only when at least one field was set. A row with a PATIENT_NO value and
                ' every other column DBNull still returns a record with only PATIENT_NO filled.
                Return wardRec
            End If
            ' Reached when no matching column held a value. Callers receive Nothing instead of an
            ' empty record, and the insert path treats that as "nothing to insert".
            Return Nothing

        Catch ex As Exception
            Throw
        Finally
            ' Clears the local reflection references on both the normal and the exception paths.
            ' wardRec is not touched, so a returned record stays intact.
            ty = Nothing
            defs = Nothing
            dbVal = Nothing
        End Try

    End Function


    '---１入退院-----------------------------------------------------------------------------
    '病棟情報（1入退院分）のデータリーダーを取得
    '戻り値：取得した内容（List）
    Overloads Function getWardHsp(ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As ArrayList
        Try
            ' Opens a clsDB from the shared configuration only for this call. The Using block
            ' disposes it after the inner overload has finished filling the list, so the returned
            ' ArrayList does not depend on the connection.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                ' All real work, including the key check, happens in the overload that takes a
                ' clsDB. This wrapper adds only connection lifetime.
                Return getWardHsp(Db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    '病棟情報（1入退院分）のデータリーダーを取得
    '戻り値：取得した内容（List）
    Overloads Function getWardHsp(ByVal db As TELREMEX.clsDB, _
                                  ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As ArrayList
        ' ＢＥアーキテクトから貼り付け
        Dim hr As ArrayList = Nothing
        ' Receives execQuery's row count. This overload returns the list, not the count.
        Dim readCnt As Long = 0

        Try
            '作業用データリーダー
            hr = New ArrayList

            ' Invalid keys return Nothing, not an empty list, so callers must test for Nothing as
            ' well as for Count = 0. The ArrayList created above is dropped in that case.
            If (chkParam(pPatientNo, pHspHistoryNo) = False) Then Return Nothing

            'SQL文のセット
            db.setSQL("SELECT " & _
                      "PATIENT_NO" & _
                      ", HSP_HISTORY_NO" & _
                      ", CH_NO" & _
                      ", WARD_SERIAL_NO" & _
                      ", MAIN_WARD_FLG" & _
                      ", WARD_CD" & _
                      ", WARD_START_DT" & _
                      ", WARD_END_DT" & _
                      ", WARD_DAYS" & _
                      ", LASTUPDUSER_CD" & _
                      ", LASTUPD_DT" & _
                      " FROM LORRIRIA_WARD" & _
                      " WHERE PATIENT_NO = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " ORDER BY CH_NO, WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Each name given to setParam and setVal must match an @ placeholder in the SQL text
            ' exactly. Renaming one side alone breaks the binding.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータリーダーの取得
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' execQuery fills hr with one datLORRIRIA_WARD_OneRec per row, in the ORDER BY order:
            ' first by CH_NO, then by WARD_SERIAL_NO within each CH_NO.
            readCnt = db.execQuery(GetType(datLORRIRIA_WARD_OneRec), hr, True)

        Catch ex As Exception
            Throw
        End Try

        ' Valid keys that match no rows reach here and return the empty ArrayList. Only invalid
        ' keys produce Nothing.
        Return hr

    End Function

    '病棟情報（1入退院分）のデータテーブルを取得
    Overloads Function getWardHspDa(ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer) As DataTable
        Try
            ' Same connection lifetime as the list wrapper. The DataTable is filled before the
            ' Using block disposes the clsDB.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardHspDa(Db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '病棟情報（１入退院分）のデータテーブルを取得
    Overloads Function getWardHspDa(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer) As DataTable
        ' ＢＥアーキテクトから貼り付け
        Dim dt As DataTable = Nothing

        ' No chkParam call guards this overload, so blank or non-positive keys still run the query
        ' and usually come back as an empty table, never Nothing.
        Try
            '作業用データテーブル
            dt = New DataTable

            'SQL文のセット
            db.setSQLDa("SELECT " & _
                        "PATIENT_NO" & _
                        ", HSP_HISTORY_NO" & _
                        ", CH_NO" & _
                        ", WARD_SERIAL_NO" & _
                        ", MAIN_WARD_FLG" & _
                        ", WARD_CD" & _
                        ", WARD_START_DT" & _
                        ", WARD_END_DT" & _
                        ", WARD_DAYS" & _
                        ", LASTUPDUSER_CD" & _
                        ", LASTUPD_DT" & _
                        " FROM LORRIRIA_WARD" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " ORDER BY CH_NO, WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータテーブルの取得
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The Da forms use only the setSQLDa, setParamDa, setValDa and execQueryDa calls and
            ' never mix them with the list calls. The table's column names are the SELECT list
            ' names.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        ' Always a DataTable when no exception occurs. Zero rows means no match.
        Return dt

    End Function


    '---１科歴--------------------------------------------------------------------------------
    '病棟情報（1科歴分）のデータリーダーを取得
    '戻り値：取得した内容（List）
    Overloads Function getWardCh(ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As ArrayList
        Try
            ' Scoped connection for the CH_NO-level list read, disposed once the inner overload
            ' returns.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardCh(Db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '病棟情報（1科歴分）のデータリーダーを取得
    '戻り値：取得した内容（List）
    Overloads Function getWardCh(ByVal db As TELREMEX.clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer) As ArrayList
        ' ＢＥアーキテクトから貼り付け
        Dim hr As ArrayList = Nothing
        Dim readCnt As Long = 0

        Try
            '作業用データリーダー
            hr = New ArrayList

            ' Needs all three keys valid. For example, a CH_NO of 0 returns Nothing without
            ' querying, even when the patient and history are valid.
            If (chkParam(pPatientNo, pHspHistoryNo, pChNo) = False) Then Return Nothing

            'SQL文のセット
            db.setSQL("SELECT " & _
                      "PATIENT_NO" & _
                      ", HSP_HISTORY_NO" & _
                      ", CH_NO" & _
                      ", WARD_SERIAL_NO" & _
                      ", MAIN_WARD_FLG" & _
                      ", WARD_CD" & _
                      ", WARD_START_DT" & _
                      ", WARD_END_DT" & _
                      ", WARD_DAYS" & _
                      ", LASTUPDUSER_CD" & _
                      ", LASTUPD_DT" & _
                      " FROM LORRIRIA_WARD" & _
                      " WHERE PATIENT_NO = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " AND CH_NO = @CH_NO" & _
                      " ORDER BY WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータリーダーの取得
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            ' CH_NO is fixed by the WHERE clause, so the list is ordered by WARD_SERIAL_NO alone.
            readCnt = db.execQuery(GetType(datLORRIRIA_WARD_OneRec), hr, True)

        Catch ex As Exception
            Throw
        End Try

        ' Empty list for no matches, Nothing only from the key check above.
        Return hr

    End Function

    '病棟情報（1科歴分）のデータテーブルを取得
    Overloads Function getWardChDa(ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As DataTable
        Try
            ' Scoped connection for the CH_NO-level DataTable read.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardChDa(Db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '病棟情報（１科歴分）のデータテーブルを取得
    Overloads Function getWardChDa(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String, _
                                   ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer) As DataTable
        ' ＢＥアーキテクトから貼り付け
        Dim dt As DataTable = Nothing

        Try
            '作業用データテーブル
            dt = New DataTable

            'SQL文のセット
            db.setSQLDa("SELECT " & _
                        "PATIENT_NO" & _
                        ", HSP_HISTORY_NO" & _
                        ", CH_NO" & _
                        ", WARD_SERIAL_NO" & _
                        ", MAIN_WARD_FLG" & _
                        ", WARD_CD" & _
                        ", WARD_START_DT" & _
                        ", WARD_END_DT" & _
                        ", WARD_DAYS" & _
                        ", LASTUPDUSER_CD" & _
                        ", LASTUPD_DT" & _
                        " FROM LORRIRIA_WARD" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND CH_NO = @CH_NO" & _
                        " ORDER BY WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータテーブルの取得
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            ' Like the other Da reads, this one runs without a key check. It returns the rows of
            ' one CH_NO ordered by WARD_SERIAL_NO.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    '---１レコード-----------------------------------------------------------------------------
    ''' <summary>
    ''' 病棟情報（１レコード）を返す。
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pWardSerialNo">病棟調査番号</param>
    ''' <returns>病棟情報レコード</returns>
    ''' <remarks></remarks>
    Overloads Function getWardOneRec(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer, _
                                     ByVal pWardSerialNo As Integer) As datLORRIRIA_WARD_OneRec
        Try
            ' Scoped connection for the exact-row read. The record returned by the inner overload
            ' outlives the disposed clsDB.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardOneRec(Db, pPatientNo, pHspHistoryNo, pChNo, pWardSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    '病棟情報（１レコード）のデータリーダーを取得
    Overloads Function getWardOneRec(ByVal db As TELREMEX.clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer, _
                                     ByVal pWardSerialNo As Integer) As datLORRIRIA_WARD_OneRec
        ' ＢＥアーキテクトから貼り付け
        Dim hr As ArrayList = Nothing
        Dim resRec As datLORRIRIA_WARD_OneRec = Nothing  '取得レコード
        Dim readCnt As Long = 0 '取得レコード数

        Try
            'データリーダー
            hr = New ArrayList

            ' Requires all four keys to pass the full check. Any blank patient number or
            ' non-positive number returns Nothing, the same result as "not found".
            If (Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pWardSerialNo)) Then Return Nothing

            'SQL文のセット
            db.setSQL("SELECT " & _
                      "PATIENT_NO" & _
                      ", HSP_HISTORY_NO" & _
                      ", CH_NO" & _
                      ", WARD_SERIAL_NO" & _
                      ", MAIN_WARD_FLG" & _
                      ", WARD_CD" & _
                      ", WARD_START_DT" & _
                      ", WARD_END_DT" & _
                      ", WARD_DAYS" & _
                      ", LASTUPDUSER_CD" & _
                      ", LASTUPD_DT" & _
                      " FROM LORRIRIA_WARD" & _
                      " WHERE PATIENT_NO = @PATIENT_NO" & _
                      " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " AND CH_NO = @CH_NO" & _
                      " AND WARD_SERIAL_NO = @WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@WARD_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータリーダーの取得
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@WARD_SERIAL_NO", pWardSerialNo, False)
            ' The WHERE clause names every key column with no ORDER BY. When more than one row
            ' matches, which row comes first is up to the database.
            readCnt = db.execQuery(GetType(datLORRIRIA_WARD_OneRec), hr, True)

            ' データが取得できた。
            If (readCnt > 0) Then
                ' Takes the first mapped record from the list. The late-bound assignment from the
                ' ArrayList element converts it to datLORRIRIA_WARD_OneRec.
                resRec = hr(0)

            Else '取得レコードがない場合、nullを返す
                ' Zero rows gives Nothing, so callers cannot tell "not found" from "invalid keys"
                ' by the result alone.
                resRec = Nothing

            End If

        Catch ex As Exception
            Throw
        Finally
            ' Runs on every exit, including the early Return Nothing, and only drops the local
            ' list reference. resRec keeps its record.
            hr = Nothing
        End Try

        ' Returns the record chosen above, or Nothing when readCnt was 0.
        Return resRec

    End Function

    '病棟情報（１レコード）のデータテーブルを取得
    Overloads Function getWardOneRecDa(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pWardSerialNo As Integer) As DataTable
        Try
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                ' Scoped connection for the exact-row DataTable read.
                Return getWardOneRecDa(Db, pPatientNo, pHspHistoryNo, pChNo, pWardSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    '病棟情報 （１レコード）のデータテーブルを取得
    Overloads Function getWardOneRecDa(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer, _
                                       ByVal pWardSerialNo As Integer) As DataTable
        ' ＢＥアーキテクトから貼り付け
        Dim dt As DataTable = Nothing

        Try
            '作業用データテーブル
            dt = New DataTable

            'SQL文のセット
            db.setSQLDa("SELECT " & _
                        "PATIENT_NO" & _
                        ", HSP_HISTORY_NO" & _
                        ", CH_NO" & _
                        ", WARD_SERIAL_NO" & _
                        ", MAIN_WARD_FLG" & _
                        ", WARD_CD" & _
                        ", WARD_START_DT" & _
                        ", WARD_END_DT" & _
                        ", WARD_DAYS" & _
                        ", LASTUPDUSER_CD" & _
                        ", LASTUPD_DT" & _
                        " FROM LORRIRIA_WARD" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND CH_NO = @CH_NO" & _
                        " AND WARD_SERIAL_NO = @WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@WARD_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータテーブルの取得
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@WARD_SERIAL_NO", pWardSerialNo, False)
            ' No key check and no single-row pick happen here. The caller gets every matching row
            ' in the table and decides what to do with zero or several rows.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function


    '---１入退院 + 病棟---------------------------------------------------------------------
    '病棟情報（1入退院分）のデータリーダーを取得
    '戻り値：取得した内容（List）
    Overloads Function getWardPlusHsp(ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer) As ArrayList
        Try
            ' Scoped connection for the joined HSP-level list read.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardPlusHsp(Db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    '病棟情報（1入退院分）のデータリーダーを取得
    '戻り値：取得した内容（List）
    Overloads Function getWardPlusHsp(ByVal db As TELREMEX.clsDB, _
                                      ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer) As ArrayList
        ' ＢＥアーキテクトから貼り付け
        Dim hr As ArrayList = Nothing
        Dim readCnt As Long = 0

        Try
            '作業用データリーダー
            hr = New ArrayList

            ' Same key rule as getWardHsp: a blank patient number or an HSP_HISTORY_NO of 0 or
            ' less returns Nothing.
            If (chkParam(pPatientNo, pHspHistoryNo) = False) Then Return Nothing

            'SQL文のセット
            db.setSQL("SELECT " & _
                      "A.PATIENT_NO" & _
                      ", A.HSP_HISTORY_NO" & _
                      ", A.CH_NO" & _
                      ", A.WARD_SERIAL_NO" & _
                      ", A.MAIN_WARD_FLG" & _
                      ", A.WARD_CD" & _
                      ", A.WARD_START_DT" & _
                      ", A.WARD_END_DT" & _
                      ", A.WARD_DAYS" & _
                      ", A.LASTUPDUSER_CD" & _
                      ", A.LASTUPD_DT" & _
                      ", B.WARD_NM" & _
                      ", B.WARD_RNM" & _
                      ", B.WARD_GRP_CD" & _
                      ", B.SEVERE_DIV" & _
                      ", B.DSPORDER AS WARD_DSPORDER" & _
                      ", C.WARD_GRP_NM" & _
                      ", C.FIXED_CD AS WARD_GRP_FIXED_CD" & _
                      ", C.DSPORDER AS WARD_GRP_DSPORDER" & _
                      " FROM LORRIRIA_WARD AS A" & _
                      " LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
                      " LEFT JOIN MTM_WARD_GRP AS C ON B.WARD_GRP_CD = C.WARD_GRP_CD" & _
                      " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                      " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " ORDER BY A.CH_NO, A.WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータリーダーの取得
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The LEFT JOINs keep every LORRIRIA_WARD row. A WARD_CD missing from MTM_WARD, or a
            ' WARD_GRP_CD missing from MTM_WARD_GRP, gives null ward or group columns instead of
            ' dropping the row.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' Rows map to datLORRIRIA_WARD_PLUS_OneRec here, so its field names must match the aliased
            ' column names, such as WARD_DSPORDER and WARD_GRP_FIXED_CD.
            readCnt = db.execQuery(GetType(datLORRIRIA_WARD_PLUS_OneRec), hr, True)

        Catch ex As Exception
            Throw
        End Try

        ' Empty list when the history has no ward rows. Nothing only when the key check fails.
        Return hr

    End Function

    '病棟情報（1入退院分）のデータテーブルを取得
    Overloads Function getWardPlusHspDa(ByVal pPatientNo As String, _
                                        ByVal pHspHistoryNo As Integer) As DataTable
        Try
            ' Scoped connection for the joined HSP-level DataTable read.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardPlusHspDa(Db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '病棟情報（１入退院分）のデータテーブルを取得
    Overloads Function getWardPlusHspDa(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String, _
                                        ByVal pHspHistoryNo As Integer) As DataTable
        ' ＢＥアーキテクトから貼り付け
        Dim dt As DataTable = Nothing

        Try
            '作業用データテーブル
            dt = New DataTable

            'SQL文のセット
            db.setSQLDa("SELECT " & _
                      "A.PATIENT_NO" & _
                      ", A.HSP_HISTORY_NO" & _
                      ", A.CH_NO" & _
                      ", A.WARD_SERIAL_NO" & _
                      ", A.MAIN_WARD_FLG" & _
                      ", A.WARD_CD" & _
                      ", A.WARD_START_DT" & _
                      ", A.WARD_END_DT" & _
                      ", A.WARD_DAYS" & _
                      ", A.LASTUPDUSER_CD" & _
                      ", A.LASTUPD_DT" & _
                      ", B.WARD_NM" & _
                      ", B.WARD_RNM" & _
                      ", B.WARD_GRP_CD" & _
                      ", B.SEVERE_DIV" & _
                      ", B.DSPORDER AS WARD_DSPORDER" & _
                      ", C.WARD_GRP_NM" & _
                      ", C.FIXED_CD AS WARD_GRP_FIXED_CD" & _
                      ", C.DSPORDER AS WARD_GRP_DSPORDER" & _
                      " FROM LORRIRIA_WARD AS A" & _
                      " LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
                      " LEFT JOIN MTM_WARD_GRP AS C ON B.WARD_GRP_CD = C.WARD_GRP_CD" & _
                      " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                      " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " ORDER BY A.CH_NO, A.WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータテーブルの取得
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' Filled without a key check. Unmatched joins show up as DBNull cells in the B and C
            ' columns, and the aliases WARD_DSPORDER, WARD_GRP_FIXED_CD and WARD_GRP_DSPORDER are
            ' the table's column names.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function


    '---１科歴 + 病棟--------------------------------------------------------------------------------
    '病棟情報（1科歴分）のデータリーダーを取得
    '戻り値：取得した内容（List）
    Overloads Function getWardPlusCh(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As ArrayList
        Try
            ' Scoped connection for the joined CH_NO-level list read.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardPlusCh(Db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '病棟情報（1科歴分）のデータリーダーを取得
    '戻り値：取得した内容（List）
    Overloads Function getWardPlusCh(ByVal db As TELREMEX.clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As ArrayList
        ' ＢＥアーキテクトから貼り付け
        Dim hr As ArrayList = Nothing
        Dim readCnt As Long = 0

        Try
            '作業用データリーダー
            hr = New ArrayList

            ' Three-key check. Failure returns Nothing before any SQL is set on the clsDB.
            If (chkParam(pPatientNo, pHspHistoryNo, pChNo) = False) Then Return Nothing

            'SQL文のセット
            db.setSQL("SELECT " & _
                      "A.PATIENT_NO" & _
                      ", A.HSP_HISTORY_NO" & _
                      ", A.CH_NO" & _
                      ", A.WARD_SERIAL_NO" & _
                      ", A.MAIN_WARD_FLG" & _
                      ", A.WARD_CD" & _
                      ", A.WARD_START_DT" & _
                      ", A.WARD_END_DT" & _
                      ", A.WARD_DAYS" & _
                      ", A.LASTUPDUSER_CD" & _
                      ", A.LASTUPD_DT" & _
                      ", B.WARD_NM" & _
                      ", B.WARD_RNM" & _
                      ", B.WARD_GRP_CD" & _
                      ", B.SEVERE_DIV" & _
                      ", B.DSPORDER AS WARD_DSPORDER" & _
                      ", C.WARD_GRP_NM" & _
                      ", C.FIXED_CD AS WARD_GRP_FIXED_CD" & _
                      ", C.DSPORDER AS WARD_GRP_DSPORDER" & _
                      " FROM LORRIRIA_WARD AS A" & _
                      " LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
                      " LEFT JOIN MTM_WARD_GRP AS C ON B.WARD_GRP_CD = C.WARD_GRP_CD" & _
                      " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                      " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " AND A.CH_NO = @CH_NO" & _
                      " ORDER BY A.WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータリーダーの取得
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            ' Rows of one CH_NO mapped to the Plus record type, ordered by WARD_SERIAL_NO.
            readCnt = db.execQuery(GetType(datLORRIRIA_WARD_PLUS_OneRec), hr, True)

        Catch ex As Exception
            Throw
        End Try

        Return hr

    End Function

    '病棟情報（1科歴分）のデータテーブルを取得
    Overloads Function getWardPlusChDa(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As DataTable
        Try
            ' Scoped connection for the joined CH_NO-level DataTable read.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardPlusChDa(Db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    '病棟情報（１科歴分）のデータテーブルを取得
    Overloads Function getWardPlusChDa(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As DataTable
        ' ＢＥアーキテクトから貼り付け
        Dim dt As DataTable = Nothing

        Try
            '作業用データテーブル
            dt = New DataTable

            'SQL文のセット
            db.setSQLDa("SELECT " & _
                        "A.PATIENT_NO" & _
                        ", A.HSP_HISTORY_NO" & _
                        ", A.CH_NO" & _
                        ", A.WARD_SERIAL_NO" & _
                        ", A.MAIN_WARD_FLG" & _
                        ", A.WARD_CD" & _
                        ", A.WARD_START_DT" & _
                        ", A.WARD_END_DT" & _
                        ", A.WARD_DAYS" & _
                        ", A.LASTUPDUSER_CD" & _
                        ", A.LASTUPD_DT" & _
                        ", B.WARD_NM" & _
                        ", B.WARD_RNM" & _
                        ", B.WARD_GRP_CD" & _
                        ", B.SEVERE_DIV" & _
                        ", B.DSPORDER AS WARD_DSPORDER" & _
                        ", C.WARD_GRP_NM" & _
                        ", C.FIXED_CD AS WARD_GRP_FIXED_CD" & _
                        ", C.DSPORDER AS WARD_GRP_DSPORDER" & _
                        " FROM LORRIRIA_WARD AS A" & _
                        " LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
                        " LEFT JOIN MTM_WARD_GRP AS C ON B.WARD_GRP_CD = C.WARD_GRP_CD" & _
                        " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                        " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND A.CH_NO = @CH_NO" & _
                        " ORDER BY A.WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータテーブルの取得
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            ' Runs without a key check, like every Da overload, and returns the joined columns for
            ' one CH_NO.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    '---１レコード + 病棟-----------------------------------------------------------------------------
    ''' <summary>
    ''' 病棟情報（１レコード）を返す。
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院歴番号</param>
    ''' <param name="pChNo">科歴番号</param>
    ''' <param name="pWardSerialNo">病棟調査番号</param>
    ''' <returns>病棟情報レコード</returns>
    ''' <remarks></remarks>
    Overloads Function getWardPlusOneRec(ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer, _
                                         ByVal pWardSerialNo As Integer) As datLORRIRIA_WARD_PLUS_OneRec
        Try
            ' Scoped connection for the joined exact-row read.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardPlusOneRec(Db, pPatientNo, pHspHistoryNo, pChNo, pWardSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    '病棟情報（１レコード）のデータリーダーを取得
    Overloads Function getWardPlusOneRec(ByVal db As TELREMEX.clsDB, _
                                         ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer, _
                                         ByVal pWardSerialNo As Integer) As datLORRIRIA_WARD_PLUS_OneRec
        ' ＢＥアーキテクトから貼り付け
        Dim hr As ArrayList = Nothing
        Dim resRec As datLORRIRIA_WARD_PLUS_OneRec = Nothing  '取得レコード
        Dim readCnt As Long = 0 '取得レコード数

        Try
            'データリーダー
            hr = New ArrayList

            ' Full four-key check. Failure returns Nothing, the same as no match.
            If (Not chkParam(pPatientNo, pHspHistoryNo, pChNo, pWardSerialNo)) Then Return Nothing

            'SQL文のセット
            db.setSQL("SELECT " & _
                      "A.PATIENT_NO" & _
                      ", A.HSP_HISTORY_NO" & _
                      ", A.CH_NO" & _
                      ", A.WARD_SERIAL_NO" & _
                      ", A.MAIN_WARD_FLG" & _
                      ", A.WARD_CD" & _
                      ", A.WARD_START_DT" & _
                      ", A.WARD_END_DT" & _
                      ", A.WARD_DAYS" & _
                      ", A.LASTUPDUSER_CD" & _
                      ", A.LASTUPD_DT" & _
                      ", B.WARD_NM" & _
                      ", B.WARD_RNM" & _
                      ", B.WARD_GRP_CD" & _
                      ", B.SEVERE_DIV" & _
                      ", B.DSPORDER AS WARD_DSPORDER" & _
                      ", C.WARD_GRP_NM" & _
                      ", C.FIXED_CD AS WARD_GRP_FIXED_CD" & _
                      ", C.DSPORDER AS WARD_GRP_DSPORDER" & _
                      " FROM LORRIRIA_WARD AS A" & _
                      " LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
                      " LEFT JOIN MTM_WARD_GRP AS C ON B.WARD_GRP_CD = C.WARD_GRP_CD" & _
                      " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                      " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                      " AND A.CH_NO = @CH_NO" & _
                      " AND A.WARD_SERIAL_NO = @WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@WARD_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータリーダーの取得
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
            db.setVal("@WARD_SERIAL_NO", pWardSerialNo, False)
            ' Uses the joined column list, so the result carries ward and group names as well as
            ' the LORRIRIA_WARD columns.
            readCnt = db.execQuery(GetType(datLORRIRIA_WARD_PLUS_OneRec), hr, True)

            ' データが取得できた。
            If (readCnt > 0) Then
                ' First mapped row, converted to datLORRIRIA_WARD_PLUS_OneRec. The full-key WHERE
                ' clause is expected to leave at most one row.
                resRec = hr(0)

            Else '取得レコードがない場合、nullを返す
                resRec = Nothing

            End If

        Catch ex As Exception
            Throw
        Finally
            hr = Nothing
        End Try

        Return resRec

    End Function

    '病棟情報（１レコード）のデータテーブルを取得
    Overloads Function getWardPlusOneRecDa(ByVal pPatientNo As String, _
                                           ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, _
                                           ByVal pWardSerialNo As Integer) As DataTable
        Try
            ' Scoped connection for the joined exact-row DataTable read.
            Using Db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                Return getWardPlusOneRecDa(Db, pPatientNo, pHspHistoryNo, pChNo, pWardSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    '病棟情報 （１レコード）のデータテーブルを取得
    Overloads Function getWardPlusOneRecDa(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String, _
                                           ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, _
                                           ByVal pWardSerialNo As Integer) As DataTable
        ' ＢＥアーキテクトから貼り付け
        Dim dt As DataTable = Nothing

        Try
            '作業用データテーブル
            dt = New DataTable

            'SQL文のセット
            db.setSQLDa("SELECT " & _
                        "A.PATIENT_NO" & _
                        ", A.HSP_HISTORY_NO" & _
                        ", A.CH_NO" & _
                        ", A.WARD_SERIAL_NO" & _
                        ", A.MAIN_WARD_FLG" & _
                        ", A.WARD_CD" & _
                        ", A.WARD_START_DT" & _
                        ", A.WARD_END_DT" & _
                        ", A.WARD_DAYS" & _
                        ", A.LASTUPDUSER_CD" & _
                        ", A.LASTUPD_DT" & _
                        ", B.WARD_NM" & _
                        ", B.WARD_RNM" & _
                        ", B.WARD_GRP_CD" & _
                        ", B.SEVERE_DIV" & _
                        ", B.DSPORDER AS WARD_DSPORDER" & _
                        ", C.WARD_GRP_NM" & _
                        ", C.FIXED_CD AS WARD_GRP_FIXED_CD" & _
                        ", C.DSPORDER AS WARD_GRP_DSPORDER" & _
                        " FROM LORRIRIA_WARD AS A" & _
                        " LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
                        " LEFT JOIN MTM_WARD_GRP AS C ON B.WARD_GRP_CD = C.WARD_GRP_CD" & _
                        " WHERE A.PATIENT_NO = @PATIENT_NO" & _
                        " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND A.CH_NO = @CH_NO" & _
                        " AND A.WARD_SERIAL_NO = @WARD_SERIAL_NO", False)

            'パラメータの設定
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setParamDa("@WARD_SERIAL_NO", clsDB.Enum_dbType.dbInt)

            '値のセットとデータテーブルの取得
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setValDa("@CH_NO", pChNo, False)
            db.setValDa("@WARD_SERIAL_NO", pWardSerialNo, False)
            ' No key check or row pick here. An empty table means no match.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function
#End Region

#Region "削除関係"

    '１患者単位の病棟情報を削除
    Public Sub execDelWardPatient(ByVal db As TELREMEX.clsDB, ByVal pPatientNo As String)
        ' Logged before the key check, so a call with a blank patient number still writes the
        ' start entry.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                             "共通基盤", "病棟情報アクセスクラス", _
                             "１患者分の病棟情報を削除 Start")

        Try
            ' A blank patient number returns with no SQL run and no exception. Callers that need
            ' to know nothing was deleted must check the key themselves.
            If (chkParam(pPatientNo) = False) Then Return

            ' Runs on the caller's clsDB, which is neither opened nor disposed here. Its lifetime
            ' and any grouping of statements are the caller's to manage.
            With db
                'SQL文の設定
                .setSQL("DELETE FROM LORRIRIA_WARD WHERE PATIENT_NO = @PATIENT_NO", False)

                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                '値のセットとSQLの実行
                .setVal("@PATIENT_NO", pPatientNo)
                ' Removes every ward row for the patient across all HSP histories and CH_NOs.
                ' Nothing is returned, so the number of removed rows is not reported.
                .execNonQuery(False)
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '１入退院単位の病棟情報を削除
    Public Sub execDelWardHsp(ByVal db As TELREMEX.clsDB, _
                              ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer)
        ' Start entry written before the key check, as in the other deletes.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                             "共通基盤", "病棟情報アクセスクラス", _
                             "１入退院分の病棟情報を削除 Start")

        Try
            ' Both the patient number and a positive HSP_HISTORY_NO are required. Otherwise the
            ' method returns without deleting.
            If (chkParam(pPatientNo, pHspHistoryNo) = False) Then Return

            With db
                'SQL文の設定
                .setSQL("DELETE FROM LORRIRIA_WARD" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

                '値のセットとSQLの実行
                .setVal("@PATIENT_NO", pPatientNo)
                .setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                ' Deletes every CH_NO and WARD_SERIAL_NO row under this one history. Other
                ' histories of the same patient are kept.
                .execNonQuery(False)
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '１科歴単位の病棟情報を削除
    Public Sub execDelWardCh(ByVal db As TELREMEX.clsDB, _
                             ByVal pPatientNo As String, _
                             ByVal pHspHistoryNo As Integer, _
                             ByVal pChNo As Integer)
        ' Start entry for the CH_NO-level delete.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                             "共通基盤", "病棟情報アクセスクラス", _
                             "１科歴分の病棟情報を削除 Start")

        Try
            ' Three-key check. For example, a CH_NO of 0 returns early with no SQL run.
            If (chkParam(pPatientNo, pHspHistoryNo, pChNo) = False) Then Return

            With db
                'SQL文の設定
                .setSQL("DELETE FROM LORRIRIA_WARD" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND CH_NO = @CH_NO", False)

                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                '値のセットとSQLの実行
                .setVal("@PATIENT_NO", pPatientNo)
                .setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                .setVal("@CH_NO", pChNo, False)
                ' Deletes all WARD_SERIAL_NO rows of one CH_NO within the given history.
                .execNonQuery(False)
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

    '病棟情報１データを削除
    Public Sub execDelWardOneRec(ByVal db As TELREMEX.clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer, _
                                 ByVal pChNo As Integer, _
                                 ByVal pWardSerialNo As Integer)
        ' Start entry for the single-row delete.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                             "共通基盤", "病棟情報アクセスクラス", _
                             "病棟情報１データを削除 Start")

        Try
            ' Full four-key check, the same one the single-row reads use.
            If (chkParam(pPatientNo, pHspHistoryNo, pChNo, pWardSerialNo) = False) Then Return

            With db
                'SQL文の設定
                .setSQL("DELETE FROM LORRIRIA_WARD" & _
                        " WHERE PATIENT_NO = @PATIENT_NO" & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                        " AND CH_NO = @CH_NO" & _
                        " AND WARD_SERIAL_NO = @WARD_SERIAL_NO", False)

                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setParam("@WARD_SERIAL_NO", clsDB.Enum_dbType.dbInt)

                '値のセットとSQLの実行
                .setVal("@PATIENT_NO", pPatientNo)
                .setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                .setVal("@CH_NO", pChNo, False)
                .setVal("@WARD_SERIAL_NO", pWardSerialNo, False)
                ' Targets exactly one key combination. No match is not reported, and no error is
                ' raised for it.
                .execNonQuery(False)
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "登録関係"
    '------------------------------------------------------------------------------------------
    '１レコード登録（データクラス使用）
    Public Function execInsWardOneRec(ByVal db As TELREMEX.clsDB, ByVal pWardRec As datLORRIRIA_WARD_OneRec) As Integer
        Try
            ' Record overload with bLastUpdate = True, so the stored LASTUPDUSER_CD and LASTUPD_DT
            ' always come from the login id and Now, whatever the record holds.
            Return execInsWardOneRec(db, pWardRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '１レコード登録（データテーブル使用）
    Public Function execInsWardOneRec(ByVal db As TELREMEX.clsDB, ByVal pRow As DataRow) As Integer
        Dim wardRec As datLORRIRIA_WARD_OneRec = Nothing
        Try
            ' DataRow overload with bLastUpdate = True, so audit values in the row are replaced as
            ' well.
            Return execInsWardOneRec(db, pRow, True)
        Catch ex As Exception
            Throw
        Finally
            wardRec = Nothing
        End Try
    End Function

    '１レコード登録（データテーブル使用）
    Public Function execInsWardOneRec(ByVal db As TELREMEX.clsDB, ByVal pRow As DataRow, ByVal bLastUpdate As Boolean) As Integer
        Dim wardRec As datLORRIRIA_WARD_OneRec = Nothing
        Try
            ' Maps the row by matching column names to the record's public fields. A Nothing row,
            ' or a row whose matching columns are all DBNull, gives Nothing here.
            wardRec = getWardRecFromDataRow(pRow)
            ' Passing Nothing on is allowed: the main insert returns 0 for it without touching the
            ' clsDB.
            Return execInsWardOneRec(db, wardRec, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            wardRec = Nothing
        End Try
    End Function

    '１レコード登録（メイン） 実装
    Public Function execInsWardOneRec(ByVal db As TELREMEX.clsDB, _
                                      ByVal pWardRec As datLORRIRIA_WARD_OneRec, _
                                      ByVal bLastUpdate As Boolean) As Integer
        ' Start entry written before the Nothing check, so even a call that inserts nothing is
        ' logged.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                             "共通基盤", "病棟情報アクセスクラス", _
                             "病棟情報１データを追加 Start")

        Try
            ' A missing record returns 0 with no SQL set or run. This is also how an empty DataRow
            ' ends up in the DataRow overloads.
            If (pWardRec Is Nothing) Then Return 0

            With db
                'SQL文の設定
                .setSQL("INSERT INTO LORRIRIA_WARD (" & _
                        " PATIENT_NO" & _
                        ", HSP_HISTORY_NO" & _
                        ", CH_NO" & _
                        ", WARD_SERIAL_NO" & _
                        ", MAIN_WARD_FLG" & _
                        ", WARD_CD" & _
                        ", WARD_START_DT" & _
                        ", WARD_END_DT" & _
                        ", WARD_DAYS" & _
                        ", LASTUPDUSER_CD" & _
                        ", LASTUPD_DT" & _
                        ") VALUES (" & _
                        "@PATIENT_NO" & _
                        ",@HSP_HISTORY_NO" & _
                        ",@CH_NO" & _
                        ",@WARD_SERIAL_NO" & _
                        ",@MAIN_WARD_FLG" & _
                        ",@WARD_CD" & _
                        ",@WARD_START_DT" & _
                        ",@WARD_END_DT" & _
                        ",@WARD_DAYS" & _
                        ",@LASTUPDUSER_CD" & _
                        ",@LASTUPD_DT)", False)

                'パラメータと値の設定
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' Every column is bound from the record's fields as they stand, with no key check.
                ' Validation of PATIENT_NO and the numeric keys is left to the caller and the
                ' database.
                .setVal("@PATIENT_NO", pWardRec.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", pWardRec.HSP_HISTORY_NO, False)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", pWardRec.CH_NO, False)
                .setParam("@WARD_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@WARD_SERIAL_NO", pWardRec.WARD_SERIAL_NO, False)
                ' MAIN_WARD_FLG is bound as an integer parameter, the same type as the numeric key
                ' columns.
                .setParam("@MAIN_WARD_FLG", clsDB.Enum_dbType.dbInt)
                .setVal("@MAIN_WARD_FLG", pWardRec.MAIN_WARD_FLG, False)
                .setParam("@WARD_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@WARD_CD", pWardRec.WARD_CD)
                ' Both ward dates are passed as dbDateTime values straight from the record fields.
                .setParam("@WARD_START_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@WARD_START_DT", pWardRec.WARD_START_DT)
                .setParam("@WARD_END_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@WARD_END_DT", pWardRec.WARD_END_DT)
                .setParam("@WARD_DAYS", clsDB.Enum_dbType.dbInt)
                .setVal("@WARD_DAYS", pWardRec.WARD_DAYS, False)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The record's user code is kept only when bLastUpdate is False and the field is
                ' neither Nothing nor "". For example, (False, "") and (True, any value) both
                ' store the current login id.
                If (Not bLastUpdate AndAlso
                    Not String.IsNullOrEmpty(pWardRec.LASTUPDUSER_CD)) Then
                    .setVal("@LASTUPDUSER_CD", pWardRec.LASTUPDUSER_CD)
                Else
                    .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                End If
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The record's timestamp is kept only when bLastUpdate is False and it differs
                ' from Date.MinValue, the value of an unset Date. Any other case stores the
                ' current local time.
                If (Not bLastUpdate AndAlso
                    Not pWardRec.LASTUPD_DT.Equals(Date.MinValue)) Then
                    .setVal("@LASTUPD_DT", pWardRec.LASTUPD_DT)
                Else
                    ' Now is local time from the client machine, not the database server's clock.
                    .setVal("@LASTUPD_DT", Now)
                End If

                'SQLの実行
                Return .execNonQuery(False)
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
