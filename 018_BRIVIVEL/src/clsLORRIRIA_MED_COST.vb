' Reads, deletes and inserts rows of the LORRIRIA_MED_COST table, which are keyed by patient
' number, hospital history number and CH_NO, through the shared clsDB helper. Each read has two
' forms: one maps rows into datLORRIRIA_MED_COST_OneRec objects through execQuery, and a Da form
' fills a DataTable through setSQLDa, setParamDa, setValDa and execQueryDa. Each read form also
' has two overloads. One opens its own clsDB from ctlConfigData in a Using block and hands it to
' the other, which takes an existing clsDB so that several calls can share one connection. The
' delete and insert methods take only a caller-supplied clsDB and open or commit nothing
' themselves. Each database call follows the same order: SQL text, then a parameter declaration
' per name, then its value, then execution. The chkParam overloads guard the non-Da reads and the
' deletes, and the insert applies its own checks.
Option Strict On
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsDB
Imports System.Reflection

''' <summary>
''' 医療費情報(LORRIRIA_MED_COST)に関するアクセスクラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsLORRIRIA_MED_COST
    Implements IDisposable

#Region "定数"
#End Region

#Region "フィールド"
#End Region

#Region "プロパティ"
#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' クラス初期化
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()

    End Sub
#End Region

#Region "デストラクタ"

    ''' <summary>
    ''' This flag is the only state the class keeps. It records that Dispose has run. Nothing in the
    ''' class reads it except Dispose(Boolean) itself.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' すでに破棄されているか？
        If Me.disposed = False Then
            ' This branch is empty because the class holds no fields besides the flag. A managed
            ' (disposing = True) call and any other call therefore do the same thing: they only
            ' mark the object.
            If disposing Then
            End If
        End If
        ' The flag is set outside the If, so repeated Dispose calls simply set True again. A
        ' second call has no further effect.
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' 管理されたリソースを開放します
        Dispose(True)
        ' ガベージコレクションに、このオブジェクトに対するファイナライザを実行しないよう要求する
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' パラメータチェック
    ''' </summary>
    ''' <returns>チェック結果(True:問題なし / False:異常あり)</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String) As Boolean
        ' A patient number counts as valid only if it is not Nothing, not empty and not all
        ' whitespace. For example, "   " returns False. The Try/Catch uses a bare Throw, which
        ' rethrows the original exception with its stack trace intact. Every other method in this
        ' class follows the same pattern.
        Try
            '------------------------------------------------------------------------------
            '①入力された数値をチェック                                                       
            '------------------------------------------------------------------------------
            '①-1 患者情報 null or empty チェック
            Return Not String.IsNullOrWhiteSpace(pPatientNo)
        Catch ex As Exception
            '------------------------------------------------------------------------------
            'M001 想定外例外発生                                                               
            '------------------------------------------------------------------------------
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パラメータチェック
    ''' </summary>
    ''' <returns>チェック結果(True:問題なし / False:異常あり)</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer) As Boolean
        ' This builds on the one-argument check. The patient number must pass it, and the history
        ' number must also be strictly positive. For example, ("P1", 0) returns False and ("P1",
        ' 1) returns True. AndAlso skips the number test when the patient check has already
        ' failed.
        Try
            '------------------------------------------------------------------------------
            '①入力された数値をチェック                                                       
            '------------------------------------------------------------------------------
            '①-1 患者情報 null or empty チェック
            '①-2 入退院履歴情報 nothingチェック
            Return chkParam(pPatientNo) AndAlso pHspHistoryNo > 0
        Catch ex As Exception
            '------------------------------------------------------------------------------
            'M001 想定外例外発生                                                               
            '------------------------------------------------------------------------------
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パラメータチェック
    ''' </summary>
    ''' <returns>チェック結果(True:問題なし / False:異常あり)</returns>
    ''' <remarks></remarks>
    Private Function chkParam(ByVal pPatientNo As String, _
                              ByVal pHspHistoryNo As Integer, _
                              ByVal pChNo As Integer) As Boolean
        ' This extends the two-argument check with the CH_NO test. Unlike the history number,
        ' CH_NO may be zero: ("P1", 3, 0) passes and ("P1", 3, -1) fails. Callers that delete or
        ' fetch a single row rely on this lower bound of 0.
        Try
            '------------------------------------------------------------------------------
            '①入力された数値をチェック                                                       
            '------------------------------------------------------------------------------
            '①-1 患者情報 null or empty チェック
            '①-2 入退院履歴情報 nothingチェック
            Return chkParam(pPatientNo, pHspHistoryNo) AndAlso pChNo >= 0
        Catch ex As Exception
            '------------------------------------------------------------------------------
            'M001 想定外例外発生                                                               
            '------------------------------------------------------------------------------
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入退院履歴に紐づく医療費情報を取得する
    ''' </summary>
    ''' <returns>取得データ(見つからない場合はEmpty)</returns>
    ''' <remarks></remarks>
    Public Function getMedCostHsp(ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As ArrayList
        ' This is the convenience overload. It needs no connection from the caller and pays for
        ' opening one clsDB per call.
        Try
            ' The Using block disposes the clsDB after the inner overload has produced its result.
            ' The disposal also happens when the inner call throws, before the exception leaves
            ' this method.
            Using db As New clsDB(ctlConfigData, False)
                ' All checks, SQL and mapping happen in the clsDB overload. This overload only
                ' supplies the connection.
                Return getMedCostHsp(db, pPatientNo, pHspHistoryNo)
            End Using

        Catch ex As Exception
            ' The exception is rethrown unchanged. Callers see the same error that the inner
            ' overload or the clsDB construction raised.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入退院履歴に紐づく医療費情報を取得する
    ''' </summary>
    ''' <returns>取得データ(見つからない場合はEmpty)</returns>
    ''' <remarks></remarks>
    Public Function getMedCostHsp(ByVal db As clsDB, _
                                  ByVal pPatientNo As String, _
                                  ByVal pHspHistoryNo As Integer) As ArrayList
        ' This starts as Nothing, but it is replaced by an empty list before any check runs.
        Dim arlRtn As ArrayList = Nothing
        ' The row count from execQuery is stored here, but only the list is returned.
        Dim numRecord As Long = 0

        ' There are three possible results. Nothing means the parameter check failed. An empty
        ' ArrayList means the check passed but no row matched. A filled ArrayList means rows were
        ' found.
        Try
            ' The empty list is created before the check. Even so, a failed check returns Nothing,
            ' not this list, so callers must test for Nothing and for Count = 0 separately.
            arlRtn = New ArrayList
            '-------------------------------------------------------------------
            '①パラメータチェック
            '-------------------------------------------------------------------
            If chkParam(pPatientNo, pHspHistoryNo) = False Then Return Nothing

            '-------------------------------------------------------------------
            '②DB検索                                                            
            '-------------------------------------------------------------------
            db.setSQL("SELECT " & _
                        "PATIENT_NO, " & _
                        "HSP_HISTORY_NO, " & _
                        "CH_NO, " & _
                        "MED_COST01, " & _
                        "MED_COST02, " & _
                        "MED_COST03, " & _
                        "MED_COST04, " & _
                        "MED_COST05, " & _
                        "MED_COST06, " & _
                        "MED_COST07, " & _
                        "MED_COST08, " & _
                        "MED_COST09, " & _
                        "MED_COST10, " & _
                        "MED_COST11, " & _
                        "MED_COST12, " & _
                        "MED_COST13, " & _
                        "MED_COST14, " & _
                        "MED_COST15, " & _
                        "MED_COST16, " & _
                        "MED_COST17, " & _
                        "MED_COST18, " & _
                        "MED_COST19, " & _
                        "MED_COST20, " & _
                        "MED_COST21, " & _
                        "MED_COST22, " & _
                        "MED_COST23, " & _
                        "MED_COST24, " & _
                        "MED_COST25, " & _
                        "MED_COST26, " & _
                        "MED_COST27, " & _
                        "MED_COST28, " & _
                        "MED_COST29, " & _
                        "MED_COST30, " & _
                        "MED_COST31, " & _
                        "MED_COST32, " & _
                        "MED_COST33, " & _
                        "MED_COST34, " & _
                        "MED_COST35, " & _
                        "MED_COST36, " & _
                        "MED_COST37, " & _
                        "MED_COST38, " & _
                        "MED_COST39, " & _
                        "MED_COST40, " & _
                        "MED_COST41, " & _
                        "MED_COST42, " & _
                        "MED_COST43, " & _
                        "MED_COST44, " & _
                        "MED_COST45, " & _
                        "DATA_CAPTURE_DT, " & _
                        "NEW_REG_DT, " & _
                        "LASTUPDUSER_CD, " & _
                        "LASTUPD_DT " & _
                      "FROM LORRIRIA_MED_COST " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                      "ORDER BY CH_NO", False)

            ' Parameters are declared by the same names used as placeholders in the SQL text. Each
            ' declared name must match a placeholder in the text for its value to reach the query.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' HSP_HISTORY_NO is declared as an integer parameter, which matches the Integer
            ' argument that chkParam has already checked to be above zero.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' The patient number is bound as a parameter value rather than joined into the SQL
            ' string, so its characters cannot change the statement.
            db.setVal("@PATIENT_NO", pPatientNo)
            ' Integer values are set with the extra False argument. String and date values in this
            ' class are set without it.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' Rows are added to arlRtn as datLORRIRIA_MED_COST_OneRec items in CH_NO order, as set by
            ' the ORDER BY. The list itself is returned, not numRecord.
            numRecord = db.execQuery(GetType(datLORRIRIA_MED_COST_OneRec), arlRtn, True)

        Catch ex As Exception
            Throw
        End Try

        ' When execQuery finds no rows, arlRtn comes back as the empty list created at the start
        ' of the Try.
        Return arlRtn
    End Function

    ''' <summary>
    ''' 入退院履歴に紐づく医療費情報を取得する(データアダプタ)
    ''' </summary>
    ''' <returns>取得データ(見つからない場合はEmpty)</returns>
    ''' <remarks></remarks>
    Public Function getMedCostHspDa(ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer) As DataTable
        ' This is the DataTable counterpart of getMedCostHsp. It opens its own connection and
        ' delegates in the same way.
        Try
            ' The connection lives only for this one query and is disposed when the Using block
            ' ends, whether the inner call returns or throws.
            Using db As New clsDB(ctlConfigData, False)
                Return getMedCostHspDa(db, pPatientNo, pHspHistoryNo)
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入退院履歴に紐づく医療費情報を取得する(データアダプタ)
    ''' </summary>
    ''' <returns>取得データ(見つからない場合はEmpty)</returns>
    ''' <remarks></remarks>
    Public Function getMedCostHspDa(ByVal db As clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer) As DataTable
        ' Unlike the ArrayList overload, this method calls no chkParam. A blank patient number or
        ' a history number of 0 goes straight into the query instead of producing Nothing.
        Dim dt As DataTable = Nothing

        Try
            ' The table is created before the query runs. If execQueryDa adds nothing, the caller
            ' receives an empty DataTable, never Nothing.
            dt = New DataTable

            '-------------------------------------------------------------------
            '①DB検索                                                            
            '-------------------------------------------------------------------
            db.setSQLDa("SELECT " & _
                          "PATIENT_NO, " & _
                          "HSP_HISTORY_NO, " & _
                          "CH_NO, " & _
                          "MED_COST01, " & _
                          "MED_COST02, " & _
                          "MED_COST03, " & _
                          "MED_COST04, " & _
                          "MED_COST05, " & _
                          "MED_COST06, " & _
                          "MED_COST07, " & _
                          "MED_COST08, " & _
                          "MED_COST09, " & _
                          "MED_COST10, " & _
                          "MED_COST11, " & _
                          "MED_COST12, " & _
                          "MED_COST13, " & _
                          "MED_COST14, " & _
                          "MED_COST15, " & _
                          "MED_COST16, " & _
                          "MED_COST17, " & _
                          "MED_COST18, " & _
                          "MED_COST19, " & _
                          "MED_COST20, " & _
                          "MED_COST21, " & _
                          "MED_COST22, " & _
                          "MED_COST23, " & _
                          "MED_COST24, " & _
                          "MED_COST25, " & _
                          "MED_COST26, " & _
                          "MED_COST27, " & _
                          "MED_COST28, " & _
                          "MED_COST29, " & _
                          "MED_COST30, " & _
                          "MED_COST31, " & _
                          "MED_COST32, " & _
                          "MED_COST33, " & _
                          "MED_COST34, " & _
                          "MED_COST35, " & _
                          "MED_COST36, " & _
                          "MED_COST37, " & _
                          "MED_COST38, " & _
                          "MED_COST39, " & _
                          "MED_COST40, " & _
                          "MED_COST41, " & _
                          "MED_COST42, " & _
                          "MED_COST43, " & _
                          "MED_COST44, " & _
                          "MED_COST45, " & _
                          "DATA_CAPTURE_DT, " & _
                          "NEW_REG_DT, " & _
                          "LASTUPDUSER_CD, " & _
                          "LASTUPD_DT " & _
                        "FROM LORRIRIA_MED_COST " & _
                        "WHERE PATIENT_NO = @PATIENT_NO " & _
                        "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                        "ORDER BY CH_NO", False)

            ' The Da path uses its own family of set calls: setSQLDa, setParamDa and setValDa.
            ' These must be used together with execQueryDa and not mixed with setSQL or setParam.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The history number is declared as an integer, the same as in the ArrayList query.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' The value is bound by the same name that was declared on the line above.
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' The extra False argument is passed for integer values, the same as on the non-Da
            ' path.
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' execQueryDa receives the caller-visible table and fills it in place. The same object
            ' is then returned.
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try

        ' Rows arrive sorted by CH_NO because of the ORDER BY, the same as in the list form.
        Return dt
    End Function

    ''' <summary>
    ''' 入退院履歴－章番号に紐づく医療費情報を１データ取得する
    ''' </summary>
    ''' <returns>取得データ(見つからない場合はEmpty)</returns>
    ''' <remarks></remarks>
    Public Function getMedCostOneRec(ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As datLORRIRIA_MED_COST_OneRec
        ' This is the single-row lookup that opens its own connection. The check, the query and
        ' the choice of which row to return all happen in the clsDB overload.
        Try
            ' The temporary clsDB is disposed after the record, or Nothing, has been produced.
            Using db As New clsDB(ctlConfigData, False)
                Return getMedCostOneRec(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入退院履歴－章番号に紐づく医療費情報を１データ取得する
    ''' </summary>
    ''' <returns>取得データ(見つからない場合はEmpty)</returns>
    ''' <remarks></remarks>
    Public Function getMedCostOneRec(ByVal db As clsDB, _
                                     ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, _
                                     ByVal pChNo As Integer) As datLORRIRIA_MED_COST_OneRec
        ' This list is only a holding buffer for execQuery. The caller receives at most one
        ' element from it.
        Dim rtnArl As ArrayList = Nothing
        ' The record stays Nothing unless a matching row is found, so "not found" and "check
        ' failed" both reach the caller as Nothing.
        Dim rtnRec As datLORRIRIA_MED_COST_OneRec = Nothing
        ' This count decides whether an element is taken from the buffer list.
        Dim numRecord As Long = 0

        ' There are two Nothing outcomes: the parameter check fails, or the query returns zero
        ' rows. A thrown exception propagates through Throw after the Finally block has run.
        Try
            ' The buffer is created before the check. A failed check still runs the Finally block,
            ' which clears the buffer.
            rtnArl = New ArrayList

            '-------------------------------------------------------------------
            '①パラメータチェック
            '-------------------------------------------------------------------
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Return Nothing

            '-------------------------------------------------------------------
            '②DB検索                                                            
            '-------------------------------------------------------------------
            db.setSQL("SELECT " & _
                        "PATIENT_NO, " & _
                        "HSP_HISTORY_NO, " & _
                        "CH_NO, " & _
                        "MED_COST01, " & _
                        "MED_COST02, " & _
                        "MED_COST03, " & _
                        "MED_COST04, " & _
                        "MED_COST05, " & _
                        "MED_COST06, " & _
                        "MED_COST07, " & _
                        "MED_COST08, " & _
                        "MED_COST09, " & _
                        "MED_COST10, " & _
                        "MED_COST11, " & _
                        "MED_COST12, " & _
                        "MED_COST13, " & _
                        "MED_COST14, " & _
                        "MED_COST15, " & _
                        "MED_COST16, " & _
                        "MED_COST17, " & _
                        "MED_COST18, " & _
                        "MED_COST19, " & _
                        "MED_COST20, " & _
                        "MED_COST21, " & _
                        "MED_COST22, " & _
                        "MED_COST23, " & _
                        "MED_COST24, " & _
                        "MED_COST25, " & _
                        "MED_COST26, " & _
                        "MED_COST27, " & _
                        "MED_COST28, " & _
                        "MED_COST29, " & _
                        "MED_COST30, " & _
                        "MED_COST31, " & _
                        "MED_COST32, " & _
                        "MED_COST33, " & _
                        "MED_COST34, " & _
                        "MED_COST35, " & _
                        "MED_COST36, " & _
                        "MED_COST37, " & _
                        "MED_COST38, " & _
                        "MED_COST39, " & _
                        "MED_COST40, " & _
                        "MED_COST41, " & _
                        "MED_COST42, " & _
                        "MED_COST43, " & _
                        "MED_COST44, " & _
                        "MED_COST45, " & _
                        "DATA_CAPTURE_DT, " & _
                        "NEW_REG_DT, " & _
                        "LASTUPDUSER_CD, " & _
                        "LASTUPD_DT " & _
                      "FROM LORRIRIA_MED_COST " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                      "AND CH_NO = @CH_NO", False)

            ' Three parameters are declared here, one for each placeholder in the WHERE clause.
            ' The names must match the SQL text exactly.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The history number is declared as an integer, after chkParam has required it to be
            ' at least 1.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' CH_NO is declared as an integer. After chkParam it can be 0 or higher.
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The patient number is passed as a bound value rather than concatenated into the SQL
            ' string.
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The history number is set with the same extra False argument that the other integer
            ' values use.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The CH_NO value completes the three-column filter.
            db.setVal("@CH_NO", pChNo, False)

            ' The rows are mapped to datLORRIRIA_MED_COST_OneRec objects and added to rtnArl. The
            ' returned count decides which branch below runs.
            numRecord = db.execQuery(GetType(datLORRIRIA_MED_COST_OneRec), rtnArl, True)

            '-------------------------------------------------------------------
            '④値なし設定                                                        
            '-------------------------------------------------------------------
            If numRecord > 0 Then
                ' The first mapped row is taken. If the three-column filter matches more than one
                ' row, any after the first are discarded.
                rtnRec = CType(rtnArl.Item(0), datLORRIRIA_MED_COST_OneRec)
            Else
                ' Zero rows leave the result as Nothing, which matches the initial value.
                rtnRec = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' This runs on every exit path, including the early Return Nothing, and drops the
            ' reference to the buffer list.
            rtnArl = Nothing
        End Try

        ' The caller receives either one record or Nothing.
        Return rtnRec
    End Function

    ''' <summary>
    ''' 入退院履歴－章番号に紐づく医療費情報を１データ取得する(データアダプタ)
    ''' </summary>
    ''' <returns>取得データ(見つからない場合はEmpty)</returns>
    ''' <remarks></remarks>
    Public Function getMedCostOneRecDa(ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As DataTable
        ' This is the single-row DataTable lookup that opens its own connection. It delegates to
        ' the clsDB overload in the same way as the other read pairs.
        Try
            ' The connection is created and disposed only around this single delegated query.
            Using db As New clsDB(ctlConfigData, False)
                Return getMedCostOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入退院履歴－章番号に紐づく医療費情報を１データ取得する(データアダプタ)
    ''' </summary>
    ''' <returns>取得データ(見つからない場合はEmpty)</returns>
    ''' <remarks></remarks>
    Public Function getMedCostOneRecDa(ByVal db As clsDB, _
                                       ByVal pPatientNo As String, _
                                       ByVal pHspHistoryNo As Integer, _
                                       ByVal pChNo As Integer) As DataTable
        ' There is no chkParam call here, so a negative CH_NO or a blank patient number is sent to
        ' the query as is.
        Dim dt As DataTable = Nothing

        Try
            ' The table is created first, so the caller receives a DataTable even when no row
            ' matches.
            dt = New DataTable

            '-------------------------------------------------------------------
            '①DB検索                                                            
            '-------------------------------------------------------------------
            db.setSQLDa("SELECT " & _
                          "PATIENT_NO, " & _
                          "HSP_HISTORY_NO, " & _
                          "CH_NO, " & _
                          "MED_COST01, " & _
                          "MED_COST02, " & _
                          "MED_COST03, " & _
                          "MED_COST04, " & _
                          "MED_COST05, " & _
                          "MED_COST06, " & _
                          "MED_COST07, " & _
                          "MED_COST08, " & _
                          "MED_COST09, " & _
                          "MED_COST10, " & _
                          "MED_COST11, " & _
                          "MED_COST12, " & _
                          "MED_COST13, " & _
                          "MED_COST14, " & _
                          "MED_COST15, " & _
                          "MED_COST16, " & _
                          "MED_COST17, " & _
                          "MED_COST18, " & _
                          "MED_COST19, " & _
                          "MED_COST20, " & _
                          "MED_COST21, " & _
                          "MED_COST22, " & _
                          "MED_COST23, " & _
                          "MED_COST24, " & _
                          "MED_COST25, " & _
                          "MED_COST26, " & _
                          "MED_COST27, " & _
                          "MED_COST28, " & _
                          "MED_COST29, " & _
                          "MED_COST30, " & _
                          "MED_COST31, " & _
                          "MED_COST32, " & _
                          "MED_COST33, " & _
                          "MED_COST34, " & _
                          "MED_COST35, " & _
                          "MED_COST36, " & _
                          "MED_COST37, " & _
                          "MED_COST38, " & _
                          "MED_COST39, " & _
                          "MED_COST40, " & _
                          "MED_COST41, " & _
                          "MED_COST42, " & _
                          "MED_COST43, " & _
                          "MED_COST44, " & _
                          "MED_COST45, " & _
                          "DATA_CAPTURE_DT, " & _
                          "NEW_REG_DT, " & _
                          "LASTUPDUSER_CD, " & _
                          "LASTUPD_DT " & _
                        "FROM LORRIRIA_MED_COST " & _
                        "WHERE PATIENT_NO = @PATIENT_NO " & _
                        "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                        "AND CH_NO = @CH_NO", False)

            ' These parameter names must match the three placeholders in the setSQLDa text above.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The history number is declared as an integer, the same as on the non-Da path.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' CH_NO is declared as an integer for the third filter column.
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The patient number value is bound by name.
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' The integer value is set with the extra False argument.
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' This completes the three bound values that the WHERE clause needs.
            db.setValDa("@CH_NO", pChNo, False)

            ' Any matching rows are loaded into dt. Unlike getMedCostOneRec, this method does not
            ' reduce the result to the first row.
            db.execQueryDa(dt)
        Catch ex As Exception
            Throw
        End Try

        ' The table can hold zero, one or more rows, depending on how many rows share the three
        ' values.
        Return dt
    End Function

    ''' <summary>
    ''' 医療費情報を患者分削除する
    ''' </summary>
    ''' <param name="db">DB操作クラス(トランザクション管理されていること)</param>
    ''' <remarks></remarks>    
    Public Sub execDelMedCostPatient(ByVal db As clsDB, _
                                     ByVal pPatientNo As String)

        ' The debug log entry is written before the parameter check. A call that is rejected by
        ' the check still leaves a "Start" entry.
        logEx(logLevel.DBG, _
                Me.GetType.Assembly.GetName.Name, _
                Me.GetType.Name, _
                MethodInfo.GetCurrentMethod.Name, _
                "共通基盤", "医療費情報アクセスクラス", "１患者分の医療費情報を削除 Start")
        ' The caller owns the connection and its transaction. This method only issues the DELETE
        ' on it and commits nothing.
        Try
            '------------------------------------------------------------------------------
            'チェック処理                                                                         
            '------------------------------------------------------------------------------
            If chkParam(pPatientNo) = False Then Exit Sub

            '------------------------------------------------------------------------------
            '②DB削除                                                                        
            '------------------------------------------------------------------------------
            db.setSQL("DELETE FROM LORRIRIA_MED_COST " & _
                      "WHERE PATIENT_NO = @PATIENT_NO", False)
            ' Declaring this parameter binds the value to the single placeholder in the DELETE
            ' text.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The patient number is bound, not concatenated. The WHERE clause has no history or
            ' CH_NO filter, so every row for that patient across all hospital histories is
            ' removed.
            db.setVal("@PATIENT_NO", pPatientNo)

            ' The result of execNonQuery is discarded, so the caller cannot tell from this Sub how
            ' many rows were deleted.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 医療費情報を入退院分削除する
    ''' </summary>
    ''' <param name="db">DB操作クラス(トランザクション管理されていること)</param>
    ''' <remarks></remarks>
    Public Sub execDelMedCostHsp(ByVal db As clsDB, _
                                 ByVal pPatientNo As String, _
                                 ByVal pHspHistoryNo As Integer)
        ' The debug entry is logged before the check, so rejected calls are logged as well.
        logEx(logLevel.DBG, _
                Me.GetType.Assembly.GetName.Name, _
                Me.GetType.Name, _
                MethodInfo.GetCurrentMethod.Name, _
                "共通基盤", "医療費情報アクセスクラス", "１入退院分の医療費情報を削除 Start")
        ' A blank patient number or a history number below 1 causes a silent Exit Sub. No row is
        ' deleted and no error is raised.
        Try
            '------------------------------------------------------------------------------
            'チェック処理                                                                         
            '------------------------------------------------------------------------------
            If chkParam(pPatientNo, _
                        pHspHistoryNo) = False Then Exit Sub

            '------------------------------------------------------------------------------
            '②DB削除                                                                        
            '------------------------------------------------------------------------------
            db.setSQL("DELETE FROM LORRIRIA_MED_COST " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
            ' The declarations must name both placeholders in the DELETE text.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The history number is declared as an integer to match its column.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' The patient value is bound first. The order of setVal calls among names does not
            ' affect matching.
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The history number value completes the filter, so only rows of that patient and that
            ' history number, across all CH_NO values, are deleted.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' The affected-row result is not returned to the caller.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 医療費情報を１データ削除する
    ''' </summary>
    ''' <param name="db">DB操作クラス(トランザクション管理されていること)</param>
    ''' <remarks></remarks>
    Public Sub execDelMedCostOneRec(ByVal db As clsDB, _
                                    ByVal pPatientNo As String, _
                                    ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer)
        ' The log entry comes before validation, as it does in the other delete methods.
        logEx(logLevel.DBG, _
                Me.GetType.Assembly.GetName.Name, _
                Me.GetType.Name, _
                MethodInfo.GetCurrentMethod.Name, _
                "共通基盤", "医療費情報アクセスクラス", "医療費情報１データを削除 Start")

        ' The three-argument check applies. For example, (“P1”, 2, 0) deletes, while (“P1”, 0, 5)
        ' exits without doing anything.
        Try
            '------------------------------------------------------------------------------
            'チェック処理                                                                         
            '------------------------------------------------------------------------------
            If chkParam(pPatientNo, pHspHistoryNo, pChNo) = False Then Exit Sub

            '------------------------------------------------------------------------------
            '②DB削除                                                                        
            '------------------------------------------------------------------------------
            db.setSQL("DELETE FROM LORRIRIA_MED_COST " & _
                      "WHERE PATIENT_NO = @PATIENT_NO " & _
                      "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                      "AND CH_NO = @CH_NO", False)
            ' All three placeholders in the DELETE text need a matching declaration.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The history number is declared as an integer.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' CH_NO is declared as an integer, so the three-column filter is compared with integer
            ' values.
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' The patient number is bound by name.
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The history number is bound with the extra False argument used for integers.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The CH_NO value narrows the delete to rows with that exact key combination.
            db.setVal("@CH_NO", pChNo, False)

            ' The outcome of execNonQuery is not surfaced. A filter that matches nothing looks the
            ' same to the caller as a successful delete.
            db.execNonQuery(False)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 医療費情報を１データ追加する
    ''' </summary>
    ''' <param name="db">DB操作クラス(トランザクション管理されていること)</param>
    ''' <remarks></remarks>
    Public Function execInsMedCostOneRec(ByVal db As clsDB, _
                                         ByVal pMedCostRec As datLORRIRIA_MED_COST_OneRec) As Integer
        ' This overload always passes True for bLastUpdate. The row is therefore stamped with the
        ' current login ID and Now, and any LASTUPDUSER_CD or LASTUPD_DT on the record is ignored.
        Try
            ' The result of the full overload is passed straight through to the caller.
            Return execInsMedCostOneRec(db, pMedCostRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 医療費情報を１データ追加する
    ''' </summary>
    ''' <param name="db">DB操作クラス(トランザクション管理されていること)</param>
    ''' <remarks></remarks>
    Public Function execInsMedCostOneRec(ByVal db As clsDB, _
                                         ByVal pMedCostRec As datLORRIRIA_MED_COST_OneRec, _
                                         ByVal bLastUpdate As Boolean) As Integer
        ' The log entry is written before the Nothing check, so even a call with no record leaves
        ' a "Start" entry.
        logEx(logLevel.DBG, _
                Me.GetType.Assembly.GetName.Name, _
                Me.GetType.Name, _
                MethodInfo.GetCurrentMethod.Name, _
                "共通基盤", "医療費情報アクセスクラス", "医療費情報１データを追加 Start")
        ' This compares each of the 45 cost values against zero in the chain below.
        Dim bSetNull As Boolean

        ' There are three ways out of this method. Return 0 means no record or all-zero costs. The
        ' execNonQuery result means the INSERT ran. A rethrown exception means a database or
        ' mapping error.
        Try
            '------------------------------------------------------------------------------
            'チェック処理                                                                         
            '------------------------------------------------------------------------------
            If pMedCostRec Is Nothing Then
                '要求された項目がnothing(意図的にnothingにした場合を除き、処理エラー)
                Return 0
            End If

            ' Because bSetNull is False, each test "bSetNull = (MED_COSTnn = 0)" is True exactly
            ' when MED_COSTnn is non-zero. The chain stops at the first non-zero cost and goes on
            ' to the INSERT. For example, with MED_COST01 = 0 and MED_COST02 = 150, the first test
            ' is False = True, which fails, and the second is False = False, which succeeds.
            bSetNull = False '（false:値設定、true:無設定（値はnull or empty））             
            '数値 [件数]未設定ならエラー
            If bSetNull = (pMedCostRec.MED_COST01 = 0) Then
                '未設定OK:設定なし(サブルーチン処理後に継続)
                '未設定NG:処理エラー
            ElseIf bSetNull = (pMedCostRec.MED_COST02 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST03 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST04 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST05 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST06 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST07 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST08 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST09 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST10 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST11 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST12 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST13 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST14 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST15 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST16 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST17 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST18 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST19 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST20 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST21 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST22 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST23 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST24 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST25 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST26 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST27 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST28 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST29 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST30 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST31 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST32 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST33 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST34 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST35 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST36 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST37 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST38 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST39 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST40 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST41 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST42 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST43 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST44 = 0) Then
            ElseIf bSetNull = (pMedCostRec.MED_COST45 = 0) Then
            Else
                ' This Else is reached only when all 45 cost values are zero. The record is not
                ' inserted, and 0 is returned, the same value used for a Nothing record.
                Return 0
            End If

            '------------------------------------------------------------------------------
            '②DB追加                                                                        
            '------------------------------------------------------------------------------
            db.setSQL("INSERT INTO " & _
                    "LORRIRIA_MED_COST ( " & _
                        "PATIENT_NO, " & _
                        "HSP_HISTORY_NO, " & _
                        "CH_NO, " & _
                        "MED_COST01, " & _
                        "MED_COST02, " & _
                        "MED_COST03, " & _
                        "MED_COST04, " & _
                        "MED_COST05, " & _
                        "MED_COST06, " & _
                        "MED_COST07, " & _
                        "MED_COST08, " & _
                        "MED_COST09, " & _
                        "MED_COST10, " & _
                        "MED_COST11, " & _
                        "MED_COST12, " & _
                        "MED_COST13, " & _
                        "MED_COST14, " & _
                        "MED_COST15, " & _
                        "MED_COST16, " & _
                        "MED_COST17, " & _
                        "MED_COST18, " & _
                        "MED_COST19, " & _
                        "MED_COST20, " & _
                        "MED_COST21, " & _
                        "MED_COST22, " & _
                        "MED_COST23, " & _
                        "MED_COST24, " & _
                        "MED_COST25, " & _
                        "MED_COST26, " & _
                        "MED_COST27, " & _
                        "MED_COST28, " & _
                        "MED_COST29, " & _
                        "MED_COST30, " & _
                        "MED_COST31, " & _
                        "MED_COST32, " & _
                        "MED_COST33, " & _
                        "MED_COST34, " & _
                        "MED_COST35, " & _
                        "MED_COST36, " & _
                        "MED_COST37, " & _
                        "MED_COST38, " & _
                        "MED_COST39, " & _
                        "MED_COST40, " & _
                        "MED_COST41, " & _
                        "MED_COST42, " & _
                        "MED_COST43, " & _
                        "MED_COST44, " & _
                        "MED_COST45, " & _
                        "DATA_CAPTURE_DT, " & _
                        "NEW_REG_DT, " & _
                        "LASTUPDUSER_CD, " & _
                        "LASTUPD_DT" & _
                    ") VALUES (" & _
                        "@PATIENT_NO," & _
                        "@HSP_HISTORY_NO," & _
                        "@CH_NO," & _
                        "@MED_COST01," & _
                        "@MED_COST02," & _
                        "@MED_COST03," & _
                        "@MED_COST04," & _
                        "@MED_COST05," & _
                        "@MED_COST06," & _
                        "@MED_COST07," & _
                        "@MED_COST08," & _
                        "@MED_COST09," & _
                        "@MED_COST10," & _
                        "@MED_COST11," & _
                        "@MED_COST12," & _
                        "@MED_COST13," & _
                        "@MED_COST14," & _
                        "@MED_COST15," & _
                        "@MED_COST16," & _
                        "@MED_COST17," & _
                        "@MED_COST18," & _
                        "@MED_COST19," & _
                        "@MED_COST20," & _
                        "@MED_COST21," & _
                        "@MED_COST22," & _
                        "@MED_COST23," & _
                        "@MED_COST24," & _
                        "@MED_COST25," & _
                        "@MED_COST26," & _
                        "@MED_COST27," & _
                        "@MED_COST28," & _
                        "@MED_COST29," & _
                        "@MED_COST30," & _
                        "@MED_COST31," & _
                        "@MED_COST32," & _
                        "@MED_COST33," & _
                        "@MED_COST34," & _
                        "@MED_COST35," & _
                        "@MED_COST36," & _
                        "@MED_COST37," & _
                        "@MED_COST38," & _
                        "@MED_COST39," & _
                        "@MED_COST40," & _
                        "@MED_COST41," & _
                        "@MED_COST42," & _
                        "@MED_COST43," & _
                        "@MED_COST44," & _
                        "@MED_COST45," & _
                        "@DATA_CAPTURE_DT," & _
                        "@NEW_REG_DT," & _
                        "@LASTUPDUSER_CD," & _
                        "@LASTUPD_DT" & _
                    ")", False)

            ' From here on, each column is declared and then given its value from pMedCostRec.
            ' Every name must match a placeholder in the VALUES list.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The patient number is taken from the record as is. The insert runs no chkParam, so a
            ' blank value is not rejected here.
            db.setVal("@PATIENT_NO", pMedCostRec.PATIENT_NO)
            ' The history number column is declared as an integer.
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' The history number is not range-checked before the insert.
            db.setVal("@HSP_HISTORY_NO", pMedCostRec.HSP_HISTORY_NO, False)
            ' CH_NO is declared as an integer.
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            ' CH_NO comes from the record, and no minimum is enforced at this point.
            db.setVal("@CH_NO", pMedCostRec.CH_NO, False)
            ' Each of MED_COST01 to MED_COST45 is declared as an integer. The 45 declarations line
            ' up one to one with the 45 cost placeholders.
            db.setParam("@MED_COST01", clsDB.Enum_dbType.dbInt)
            ' Zero costs are still written as 0. The zero check above only skips a record whose
            ' costs are all zero.
            db.setVal("@MED_COST01", pMedCostRec.MED_COST01, False)
            db.setParam("@MED_COST02", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST02", pMedCostRec.MED_COST02, False)
            db.setParam("@MED_COST03", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST03", pMedCostRec.MED_COST03, False)
            db.setParam("@MED_COST04", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST04", pMedCostRec.MED_COST04, False)
            db.setParam("@MED_COST05", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST05", pMedCostRec.MED_COST05, False)
            db.setParam("@MED_COST06", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST06", pMedCostRec.MED_COST06, False)
            db.setParam("@MED_COST07", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST07", pMedCostRec.MED_COST07, False)
            db.setParam("@MED_COST08", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST08", pMedCostRec.MED_COST08, False)
            db.setParam("@MED_COST09", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST09", pMedCostRec.MED_COST09, False)
            db.setParam("@MED_COST10", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST10", pMedCostRec.MED_COST10, False)
            db.setParam("@MED_COST11", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST11", pMedCostRec.MED_COST11, False)
            db.setParam("@MED_COST12", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST12", pMedCostRec.MED_COST12, False)
            db.setParam("@MED_COST13", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST13", pMedCostRec.MED_COST13, False)
            db.setParam("@MED_COST14", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST14", pMedCostRec.MED_COST14, False)
            db.setParam("@MED_COST15", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST15", pMedCostRec.MED_COST15, False)
            db.setParam("@MED_COST16", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST16", pMedCostRec.MED_COST16, False)
            db.setParam("@MED_COST17", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST17", pMedCostRec.MED_COST17, False)
            db.setParam("@MED_COST18", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST18", pMedCostRec.MED_COST18, False)
            db.setParam("@MED_COST19", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST19", pMedCostRec.MED_COST19, False)
            db.setParam("@MED_COST20", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST20", pMedCostRec.MED_COST20, False)
            db.setParam("@MED_COST21", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST21", pMedCostRec.MED_COST21, False)
            db.setParam("@MED_COST22", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST22", pMedCostRec.MED_COST22, False)
            db.setParam("@MED_COST23", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST23", pMedCostRec.MED_COST23, False)
            db.setParam("@MED_COST24", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST24", pMedCostRec.MED_COST24, False)
            db.setParam("@MED_COST25", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST25", pMedCostRec.MED_COST25, False)
            db.setParam("@MED_COST26", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST26", pMedCostRec.MED_COST26, False)
            db.setParam("@MED_COST27", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST27", pMedCostRec.MED_COST27, False)
            db.setParam("@MED_COST28", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST28", pMedCostRec.MED_COST28, False)
            db.setParam("@MED_COST29", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST29", pMedCostRec.MED_COST29, False)
            db.setParam("@MED_COST30", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST30", pMedCostRec.MED_COST30, False)
            db.setParam("@MED_COST31", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST31", pMedCostRec.MED_COST31, False)
            db.setParam("@MED_COST32", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST32", pMedCostRec.MED_COST32, False)
            db.setParam("@MED_COST33", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST33", pMedCostRec.MED_COST33, False)
            db.setParam("@MED_COST34", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST34", pMedCostRec.MED_COST34, False)
            db.setParam("@MED_COST35", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST35", pMedCostRec.MED_COST35, False)
            db.setParam("@MED_COST36", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST36", pMedCostRec.MED_COST36, False)
            db.setParam("@MED_COST37", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST37", pMedCostRec.MED_COST37, False)
            db.setParam("@MED_COST38", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST38", pMedCostRec.MED_COST38, False)
            db.setParam("@MED_COST39", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST39", pMedCostRec.MED_COST39, False)
            db.setParam("@MED_COST40", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST40", pMedCostRec.MED_COST40, False)
            db.setParam("@MED_COST41", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST41", pMedCostRec.MED_COST41, False)
            db.setParam("@MED_COST42", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST42", pMedCostRec.MED_COST42, False)
            db.setParam("@MED_COST43", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST43", pMedCostRec.MED_COST43, False)
            db.setParam("@MED_COST44", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST44", pMedCostRec.MED_COST44, False)
            db.setParam("@MED_COST45", clsDB.Enum_dbType.dbInt)
            db.setVal("@MED_COST45", pMedCostRec.MED_COST45, False)
            ' DATA_CAPTURE_DT is declared as a date-time parameter.
            db.setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
            ' The capture date is copied from the record with no fallback, unlike LASTUPD_DT
            ' below.
            db.setVal("@DATA_CAPTURE_DT", pMedCostRec.DATA_CAPTURE_DT)
            ' NEW_REG_DT is declared as a date-time parameter.
            db.setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
            ' The registration date is written exactly as the caller set it. This method does not
            ' fill it with the current time.
            db.setVal("@NEW_REG_DT", pMedCostRec.NEW_REG_DT)
            ' The value for this parameter is chosen in the branch below, depending on
            ' bLastUpdate.
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)

            ' The caller's user code is used only when bLastUpdate is False and the code is
            ' non-empty. For example, with False and "U01", "U01" is stored. With False and "", or
            ' with True, the current login ID is stored.
            If bLastUpdate = False AndAlso Not String.IsNullOrEmpty(pMedCostRec.LASTUPDUSER_CD) Then
                ' This keeps the caller's user code, which is useful when rows are written back
                ' with their original stamp.
                db.setVal("@LASTUPDUSER_CD", pMedCostRec.LASTUPDUSER_CD)
            Else
                ' The fallback is getLoginId, and it is also used on every call through the
                ' two-argument overload.
                db.setVal("@LASTUPDUSER_CD", getLoginId)
            End If
            ' The value for this parameter is chosen in the branch below.
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            ' DateTime.MinValue counts as "not set". For example, with bLastUpdate False and
            ' LASTUPD_DT left at its default MinValue, the current time is stored instead.
            If bLastUpdate = False AndAlso Not pMedCostRec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                ' The caller's timestamp is kept only on the bLastUpdate = False path.
                db.setVal("@LASTUPD_DT", pMedCostRec.LASTUPD_DT)
            Else
                ' Now is the local time of the machine running this code at the moment of the
                ' insert.
                db.setVal("@LASTUPD_DT", Now)
            End If

            ' Whatever execNonQuery returns is passed back to the caller. The method returns 0
            ' only through the earlier checks.
            Return db.execNonQuery(False)
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
