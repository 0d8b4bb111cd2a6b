' Reads and writes LORRIRIA_DPC rows and reads the year-specific DPC item master tables. Each
' LORRIRIA_DPC row holds an admission's header fields plus the text columns DPC_001 to DPC_100.
' Every statement goes through a TELREMEX.clsDB in one order: setSQL, then setParam for each
' placeholder, then setVal for each value, then execQuery into a list of typed rows or
' execNonQuery for writes. Each read has an overload that opens its own clsDB in a Using block and
' passes it to an overload taking a db, so callers can also reuse a connection they already hold.
' Writes exist only in the db-taking form, which leaves the connection and the grouping of writes
' to the caller.
Imports System
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' LORRIRIA_DPC（DPCテーブル）アクセス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsLORRIRIA_DPC : Implements IDisposable

    ''' <summary>
    ''' Only Dispose(Boolean) reads or writes this flag. No query or write method checks it, so an
    ''' instance still answers calls after Dispose. The instance holds no connection of its own,
    ''' because every method either opens a clsDB inside a Using block or borrows the caller's.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' Core of the dispose pattern, reached from the public Dispose with disposing set to True. The
    ''' class owns no fields besides the flag, so nothing is released here.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The guarded block is empty, so the first call and any later call behave alike apart from
        ' the flag already being True.
        If Not Me.disposed Then
        End If
        ' Assigned outside the If, so it is written on every call, including a second or third
        ' Dispose.
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' Lets callers wrap an instance in a Using block. It forwards to the Boolean overload with
    ''' True, the value that marks an explicit call rather than a finalizer run.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Asks the garbage collector to skip finalization for this object. The class declares no
        ' Finalize override, so no finalizer work is being skipped.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Creates an empty instance with nothing to set up beyond Object. All per-call state lives in
    ''' method locals, so one instance can serve many calls in sequence.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#Region " SELECTメソッド "
    '------------------------------------------------------------------------------
    'SELECTメソッド
    '------------------------------------------------------------------------------
    ''' <summary>
    ''' DPC項目情報取得
    ''' </summary>
    ''' <param name="ptnNo">取得判定用SQL№</param>
    ''' <remarks></remarks>
    Public Function getDPCItemInfo(ByVal ptnNo As sqlLORRIRIA_DPC.Enum_SqlNo) As ArrayList

        ' Opens a connection from clsSysMst.ctlConfigData, delegates to the db overload, and
        ' disposes the connection when the Using block ends. The Return inside Using evaluates the
        ' call first, so the list already filled by the query is what comes back after the
        ' connection closes.
        Try
            ' DB接続生成
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' DPC項目情報取得
                Return getDPCItemInfo(db, ptnNo)
            End Using

        Catch ex As Exception
            ' Throw with no operand rethrows the caught exception with its original stack trace.
            ' Failures from opening the clsDB or from the delegated query therefore reach the
            ' caller unchanged, with nothing logged or wrapped.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' DPC項目情報取得
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="ptnNo">取得判定用SQL№</param>
    ''' <remarks></remarks>
    Public Function getDPCItemInfo(ByVal db As TELREMEX.clsDB, _
                                   ByVal ptnNo As sqlLORRIRIA_DPC.Enum_SqlNo) As ArrayList

        ' Starts as Nothing but is replaced with a new list before any SQL is set. A successful
        ' call hands back that list object as execQuery left it, so the caller gets an empty list
        ' rather than Nothing when no rows were added.
        Dim aryList As ArrayList = Nothing

        Try
            ' 取得データ用ARRAY生成
            aryList = New ArrayList()

            ' ptnNo picks which year's pair of master tables is read: an _ITM table for the items,
            ' LEFT JOINed to its _ASST table on S_ITM_CD. Because the join is LEFT, each item
            ' appears even when it has no ASST row, and INPUT_FLG is then NULL. An item with two
            ' ASST rows would appear twice. Rows are sorted by S_ITM_CD, so the list follows the
            ' item code order.
            With db
                Select Case ptnNo
                    ' sqlSelDPCItemInfo2006 reads MTM_DPC2006_ITM joined to MTM_DPC2006_ASST. The
                    ' other Cases differ only in the year inside the table names, so supporting
                    ' another year means another Case with the same select list and the same join
                    ' shape.
                    Case sqlLORRIRIA_DPC.Enum_SqlNo.sqlSelDPCItemInfo2006
                        ' DPC項目情報(2006年)抽出SQL発行
                        .setSQL("SELECT " & _
                                "MTM_DPC2006_ITM.L_ITM_CD, " & _
                                "MTM_DPC2006_ITM.S_ITM_CD, " & _
                                "MTM_DPC2006_ITM.CONTENT, " & _
                                "MTM_DPC2006_ITM.ASST_FLG, " & _
                                " MTM_DPC2006_ASST.INPUT_FLG " & _
                                "FROM MTM_DPC2006_ITM " & _
                                "LEFT JOIN MTM_DPC2006_ASST " & _
                                "ON MTM_DPC2006_ITM.S_ITM_CD = MTM_DPC2006_ASST.S_ITM_CD " & _
                                "ORDER BY MTM_DPC2006_ITM.S_ITM_CD", False)

                    ' Same query shape against the 2008 tables. The extra space before
                    ' MTM_DPC2008_ASST.INPUT_FLG only pads the concatenated text and does not
                    ' change the query.
                    Case sqlLORRIRIA_DPC.Enum_SqlNo.sqlSelDPCItemInfo2008
                        ' DPC項目情報(2008年)抽出SQL発行
                        .setSQL("SELECT " & _
                                "MTM_DPC2008_ITM.L_ITM_CD, " & _
                                "MTM_DPC2008_ITM.S_ITM_CD, " & _
                                "MTM_DPC2008_ITM.CONTENT, " & _
                                "MTM_DPC2008_ITM.ASST_FLG, " & _
                                " MTM_DPC2008_ASST.INPUT_FLG " & _
                                "FROM MTM_DPC2008_ITM " & _
                                "LEFT JOIN MTM_DPC2008_ASST " & _
                                "ON MTM_DPC2008_ITM.S_ITM_CD = MTM_DPC2008_ASST.S_ITM_CD " & _
                                "ORDER BY MTM_DPC2008_ITM.S_ITM_CD", False)

                    ' 2010 tables, with the same join on S_ITM_CD and the same ordering as the
                    ' Cases above.
                    Case sqlLORRIRIA_DPC.Enum_SqlNo.sqlSelDPCItemInfo2010
                        ' DPC項目情報(2010年)抽出SQL発行
                        .setSQL("SELECT " & _
                                "MTM_DPC2010_ITM.L_ITM_CD, " & _
                                "MTM_DPC2010_ITM.S_ITM_CD, " & _
                                "MTM_DPC2010_ITM.CONTENT, " & _
                                "MTM_DPC2010_ITM.ASST_FLG, " & _
                                " MTM_DPC2010_ASST.INPUT_FLG " & _
                                "FROM MTM_DPC2010_ITM " & _
                                "LEFT JOIN MTM_DPC2010_ASST " & _
                                "ON MTM_DPC2010_ITM.S_ITM_CD = MTM_DPC2010_ASST.S_ITM_CD " & _
                                "ORDER BY MTM_DPC2010_ITM.S_ITM_CD", False)

                    ' 2012 tables. Every year-specific column is prefixed with its own table name,
                    ' so each Case has to rename all six references consistently.
                    Case sqlLORRIRIA_DPC.Enum_SqlNo.sqlSelDPCItemInfo2012
                        ' DPC項目情報(2012年)抽出SQL発行
                        .setSQL("SELECT " & _
                                "MTM_DPC2012_ITM.L_ITM_CD, " & _
                                "MTM_DPC2012_ITM.S_ITM_CD, " & _
                                "MTM_DPC2012_ITM.CONTENT, " & _
                                "MTM_DPC2012_ITM.ASST_FLG, " & _
                                " MTM_DPC2012_ASST.INPUT_FLG " & _
                                "FROM MTM_DPC2012_ITM " & _
                                "LEFT JOIN MTM_DPC2012_ASST " & _
                                "ON MTM_DPC2012_ITM.S_ITM_CD = MTM_DPC2012_ASST.S_ITM_CD " & _
                                "ORDER BY MTM_DPC2012_ITM.S_ITM_CD", False)

                    ' 2014 tables, the last Case. Any enum value outside these five reaches
                    ' execQuery without this method having called setSQL.
                    Case sqlLORRIRIA_DPC.Enum_SqlNo.sqlSelDPCItemInfo2014
                        ' DPC項目情報(2014年)抽出SQL発行
                        .setSQL("SELECT " & _
                                "MTM_DPC2014_ITM.L_ITM_CD, " & _
                                "MTM_DPC2014_ITM.S_ITM_CD, " & _
                                "MTM_DPC2014_ITM.CONTENT, " & _
                                "MTM_DPC2014_ITM.ASST_FLG, " & _
                                " MTM_DPC2014_ASST.INPUT_FLG " & _
                                "FROM MTM_DPC2014_ITM " & _
                                "LEFT JOIN MTM_DPC2014_ASST " & _
                                "ON MTM_DPC2014_ITM.S_ITM_CD = MTM_DPC2014_ASST.S_ITM_CD " & _
                                "ORDER BY MTM_DPC2014_ITM.S_ITM_CD", False)

                End Select

                ' All five SELECT lists return the same five columns that are read into
                ' datLORRIRIA_DPC_DPCITEMINFO. A column added to one Case has to be added to every
                ' Case.
                .execQuery(GetType(datLORRIRIA_DPC_DPCITEMINFO), aryList, True)
            End With

        Catch ex As Exception
            ' A failure inside setSQL or execQuery can leave aryList partly filled, but the
            ' rethrow means that list never reaches the caller.
            Throw
        End Try

        ' 取得データARRAY返却
        Return aryList

    End Function

    ''' <summary>
    ''' DPC情報取得
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function getDPCInfo(ByVal patientNo As String, _
                               ByVal hspDate As String, _
                               ByVal deptCode As String, _
                               ByVal modelYear As String) As ArrayList

        ' Each call opens and closes its own clsDB, so calling this overload in a loop costs one
        ' connection per call. The db-taking overload below avoids that when a connection is
        ' already open.
        Try

            ' DB接続生成
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' DPC情報取得
                Return getDPCInfo(db, patientNo, hspDate, deptCode, modelYear)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' DPC情報取得
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function getDPCInfo(ByVal db As TELREMEX.clsDB, _
                               ByVal patientNo As String, _
                               ByVal hspDate As String, _
                               ByVal deptCode As String, _
                               ByVal modelYear As String) As ArrayList

        ' 処理結果
        Dim aryList As ArrayList = Nothing

        ' Matches on patient, admission date, department and model year together. The same four
        ' values form the WHERE of getDPCInfoOneRec, the four-key delDPCInfo and updDPCInfo, so
        ' passing identical strings to them targets the same rows. The result is a list because
        ' nothing in the query limits it to one row.
        Try

            ' 取得データ用ARRAY生成
            aryList = New ArrayList()

            ' Selects PATIENT_NO through MODEL_YEAR, the hundred DPC columns, DATA_CAPTURE_DT and
            ' the last-update pair, all read into datLORRIRIA_DPC_DPCINFO objects. This list has
            ' to stay in step with that type and with getDPCInfoOneRec, which repeats the same
            ' text.
            With db
                ' SQL設定
                .setSQL(
                    "SELECT PATIENT_NO, " &
                    "HSP_HISTORY_NO, " &
                    "HSP_DT, " &
                    "OUT_HSP_DT, " &
                    "DEPT_CD, " &
                    "MODEL_YEAR, " &
                    " DPC_001, DPC_002, DPC_003, DPC_004, DPC_005, DPC_006, DPC_007, DPC_008, DPC_009, DPC_010, " &
                    " DPC_011, DPC_012, DPC_013, DPC_014, DPC_015, DPC_016, DPC_017, DPC_018, DPC_019, DPC_020, " &
                    " DPC_021, DPC_022, DPC_023, DPC_024, DPC_025, DPC_026, DPC_027, DPC_028, DPC_029, DPC_030, " &
                    " DPC_031, DPC_032, DPC_033, DPC_034, DPC_035, DPC_036, DPC_037, DPC_038, DPC_039, DPC_040, " &
                    " DPC_041, DPC_042, DPC_043, DPC_044, DPC_045, DPC_046, DPC_047, DPC_048, DPC_049, DPC_050, " &
                    " DPC_051, DPC_052, DPC_053, DPC_054, DPC_055, DPC_056, DPC_057, DPC_058, DPC_059, DPC_060, " &
                    " DPC_061, DPC_062, DPC_063, DPC_064, DPC_065, DPC_066, DPC_067, DPC_068, DPC_069, DPC_070, " &
                    " DPC_071, DPC_072, DPC_073, DPC_074, DPC_075, DPC_076, DPC_077, DPC_078, DPC_079, DPC_080, " &
                    " DPC_081, DPC_082, DPC_083, DPC_084, DPC_085, DPC_086, DPC_087, DPC_088, DPC_089, DPC_090, " &
                    " DPC_091, DPC_092, DPC_093, DPC_094, DPC_095, DPC_096, DPC_097, DPC_098, DPC_099, DPC_100, " &
                    " DATA_CAPTURE_DT, " &
                    "LASTUPDUSER_CD, " &
                    "LASTUPD_DT " &
                    "FROM LORRIRIA_DPC  " &
                    "WHERE PATIENT_NO = @PATIENT_NO  " &
                    " AND HSP_DT = @HSP_DT  " &
                    " AND DEPT_CD = @DEPT_CD  " &
                    " AND MODEL_YEAR = @MODEL_YEAR", False
                    )
                ' パラメータ設定
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' HSP_DT is bound as DateTime while the other three keys are NVarChar, so the
                ' admission date is compared as a date value rather than as text. The caller's
                ' string therefore has to be converted before it is bound, which the setVal for
                ' @HSP_DT does.
                .setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' パラメータ値設定
                .setVal("@PATIENT_NO", patientNo)
                ' Date.Parse reads the string with the current culture's date format. An
                ' unparsable string throws FormatException and Nothing throws
                ' ArgumentNullException, both before execQuery runs. A string with no time part
                ' parses to midnight, so it only matches stored HSP_DT values whose time is
                ' midnight.
                .setVal("@HSP_DT", Date.Parse(hspDate))
                .setVal("@DEPT_CD", deptCode)
                ' The department and model year are compared as exact text, so a value with a
                ' leading space or a different format matches nothing and the method returns an
                ' empty list.
                .setVal("@MODEL_YEAR", modelYear)

                ' SQL実行
                .execQuery(GetType(datLORRIRIA_DPC_DPCINFO), aryList, True)

            End With

        Catch ex As Exception
            Throw
        End Try

        ' 取得データARRAY返却
        Return aryList

    End Function

    ''' <summary>
    ''' DPC情報取得
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function getDPCInfoOneRec(ByVal patientNo As String, _
                                     ByVal hspDate As String, _
                                     ByVal deptCode As String, _
                                     ByVal modelYear As String) As datLORRIRIA_DPC_DPCINFO

        ' Returns one record or Nothing instead of a list, so callers test the result against
        ' Nothing. The connection is disposed only after the record has been chosen.
        Try

            ' DB接続生成
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' DPC情報取得
                Return getDPCInfoOneRec(db, patientNo, hspDate, deptCode, modelYear)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' DPC情報取得
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function getDPCInfoOneRec(ByVal db As TELREMEX.clsDB, _
                                     ByVal patientNo As String, _
                                     ByVal hspDate As String, _
                                     ByVal deptCode As String, _
                                     ByVal modelYear As String) As datLORRIRIA_DPC_DPCINFO

        ' 処理結果
        Dim info As datLORRIRIA_DPC_DPCINFO = Nothing
        ' Holds the query result only long enough to take its first element. The Finally below
        ' drops this local reference.
        Dim aryList As ArrayList = Nothing
        ' Receives the value execQuery returns and is compared with zero to decide whether
        ' aryList(0) may be read.
        Dim cnt As Long = 0

        ' Runs the same four-key SELECT as getDPCInfo but keeps only the first row. The query has
        ' no ORDER BY, so if several rows share the four key values, the one returned is whichever
        ' the database yields first.
        Try

            ' 取得データ用ARRAY生成
            aryList = New ArrayList()

            ' If three rows match, execQuery yields 3, cnt becomes 3 and info takes aryList(0). If
            ' none match, cnt stays 0, the If is skipped and the method returns Nothing.
            With db
                ' SQL設定
                .setSQL(
                    "SELECT PATIENT_NO, " &
                    "HSP_HISTORY_NO, " &
                    "HSP_DT, " &
                    "OUT_HSP_DT, " &
                    "DEPT_CD, " &
                    "MODEL_YEAR, " &
                    " DPC_001, DPC_002, DPC_003, DPC_004, DPC_005, DPC_006, DPC_007, DPC_008, DPC_009, DPC_010, " &
                    " DPC_011, DPC_012, DPC_013, DPC_014, DPC_015, DPC_016, DPC_017, DPC_018, DPC_019, DPC_020, " &
                    " DPC_021, DPC_022, DPC_023, DPC_024, DPC_025, DPC_026, DPC_027, DPC_028, DPC_029, DPC_030, " &
                    " DPC_031, DPC_032, DPC_033, DPC_034, DPC_035, DPC_036, DPC_037, DPC_038, DPC_039, DPC_040, " &
                    " DPC_041, DPC_042, DPC_043, DPC_044, DPC_045, DPC_046, DPC_047, DPC_048, DPC_049, DPC_050, " &
                    " DPC_051, DPC_052, DPC_053, DPC_054, DPC_055, DPC_056, DPC_057, DPC_058, DPC_059, DPC_060, " &
                    " DPC_061, DPC_062, DPC_063, DPC_064, DPC_065, DPC_066, DPC_067, DPC_068, DPC_069, DPC_070, " &
                    " DPC_071, DPC_072, DPC_073, DPC_074, DPC_075, DPC_076, DPC_077, DPC_078, DPC_079, DPC_080, " &
                    " DPC_081, DPC_082, DPC_083, DPC_084, DPC_085, DPC_086, DPC_087, DPC_088, DPC_089, DPC_090, " &
                    " DPC_091, DPC_092, DPC_093, DPC_094, DPC_095, DPC_096, DPC_097, DPC_098, DPC_099, DPC_100, " &
                    " DATA_CAPTURE_DT, " &
                    "LASTUPDUSER_CD, " &
                    "LASTUPD_DT " &
                    "FROM LORRIRIA_DPC  " &
                    "WHERE PATIENT_NO = @PATIENT_NO  " &
                    " AND HSP_DT = @HSP_DT  " &
                    " AND DEPT_CD = @DEPT_CD  " &
                    " AND MODEL_YEAR = @MODEL_YEAR", False
                    )
                ' パラメータ設定
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' パラメータ値設定
                .setVal("@PATIENT_NO", patientNo)
                ' As in getDPCInfo, a malformed hspDate throws here and the rethrow passes it on.
                ' This method therefore reports a bad date by exception, never by returning
                ' Nothing.
                .setVal("@HSP_DT", Date.Parse(hspDate))
                .setVal("@DEPT_CD", deptCode)
                .setVal("@MODEL_YEAR", modelYear)

                ' SQL実行
                cnt = db.execQuery(GetType(datLORRIRIA_DPC_DPCINFO), aryList, True)

                ' データ存在時は先頭のレコードをセット
                If cnt > 0 Then info = aryList(0)

            End With

        Catch ex As Exception
            Throw
        Finally
            ' Runs on both success and failure. Clearing the local only drops this method's
            ' reference to the list; info still points at the element it took, so the returned
            ' record is unaffected.
            aryList = Nothing
        End Try

        ' 取得データ返却
        Return info

    End Function

    ''' <summary>
    ''' DPC基本+診療科グループ情報取得
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function getDPCInfoPlus(ByVal patientNo As String, _
                                   ByVal modelYear As String) As ArrayList

        ' Opens its own connection for one call, as the other single-call overloads do, and
        ' returns the typed list built by the db overload.
        Try

            ' DB接続生成
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' DPC基本+診療科グループ情報取得
                Return getDPCInfoPlus(db, patientNo, modelYear)
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' DPC基本+診療科グループ情報取得
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function getDPCInfoPlus(ByVal db As TELREMEX.clsDB, _
                                   ByVal patientNo As String, _
                                   ByVal modelYear As String) As ArrayList

        ' 処理結果
        Dim aryList As ArrayList = Nothing

        ' Reads every admission row of one patient within one model year, whatever the admission
        ' date or department, and adds department master fields from MTM_DEPT. The rows are read
        ' into datLORRIRIA_DPC_DPCINFO_PLUS together with the five B columns.
        Try

            ' 取得データ用ARRAY生成
            aryList = New ArrayList()

            ' The LEFT JOIN keeps an admission whose DEPT_CD has no MTM_DEPT row; for it, DEPT_NM,
            ' DEPT_RNM, DEPT_RESPONSIBLE_PERSON, DEPT_GRP_CD and NONDSP_FLG come back NULL. If
            ' MTM_DEPT held two rows for one DEPT_CD, that admission would appear twice.
            ' NONDSP_FLG is only selected, and no row is filtered on it.
            With db
                ' SQL設定
                .setSQL(
                    "SELECT A.PATIENT_NO, " &
                    "A.HSP_HISTORY_NO, " &
                    "A.HSP_DT, " &
                    "A.OUT_HSP_DT, " &
                    "A.DEPT_CD, " &
                    "A.MODEL_YEAR, " &
                    " A.DPC_001, A.DPC_002, A.DPC_003, A.DPC_004, A.DPC_005, A.DPC_006, A.DPC_007, A.DPC_008, A.DPC_009, A.DPC_010, " &
                    " A.DPC_011, A.DPC_012, A.DPC_013, A.DPC_014, A.DPC_015, A.DPC_016, A.DPC_017, A.DPC_018, A.DPC_019, A.DPC_020, " &
                    " A.DPC_021, A.DPC_022, A.DPC_023, A.DPC_024, A.DPC_025, A.DPC_026, A.DPC_027, A.DPC_028, A.DPC_029, A.DPC_030, " &
                    " A.DPC_031, A.DPC_032, A.DPC_033, A.DPC_034, A.DPC_035, A.DPC_036, A.DPC_037, A.DPC_038, A.DPC_039, A.DPC_040, " &
                    " A.DPC_041, A.DPC_042, A.DPC_043, A.DPC_044, A.DPC_045, A.DPC_046, A.DPC_047, A.DPC_048, A.DPC_049, A.DPC_050, " &
                    " A.DPC_051, A.DPC_052, A.DPC_053, A.DPC_054, A.DPC_055, A.DPC_056, A.DPC_057, A.DPC_058, A.DPC_059, A.DPC_060, " &
                    " A.DPC_061, A.DPC_062, A.DPC_063, A.DPC_064, A.DPC_065, A.DPC_066, A.DPC_067, A.DPC_068, A.DPC_069, A.DPC_070, " &
                    " A.DPC_071, A.DPC_072, A.DPC_073, A.DPC_074, A.DPC_075, A.DPC_076, A.DPC_077, A.DPC_078, A.DPC_079, A.DPC_080, " &
                    " A.DPC_081, A.DPC_082, A.DPC_083, A.DPC_084, A.DPC_085, A.DPC_086, A.DPC_087, A.DPC_088, A.DPC_089, A.DPC_090, " &
                    " A.DPC_091, A.DPC_092, A.DPC_093, A.DPC_094, A.DPC_095, A.DPC_096, A.DPC_097, A.DPC_098, A.DPC_099, A.DPC_100, " &
                    " A.DATA_CAPTURE_DT, " &
                    "A.LASTUPDUSER_CD, " &
                    "A.LASTUPD_DT, " &
                    " B.DEPT_NM, " &
                    "B.DEPT_RNM, " &
                    "B.DEPT_RESPONSIBLE_PERSON, " &
                    "B.DEPT_GRP_CD, " &
                    "B.NONDSP_FLG " &
                    "FROM LORRIRIA_DPC AS A " &
                    "LEFT JOIN MTM_DEPT AS B " &
                    "ON A.DEPT_CD = B.DEPT_CD " &
                    "WHERE A.PATIENT_NO = @PATIENT_NO  " &
                    " AND A.MODEL_YEAR = @MODEL_YEAR " &
                    "ORDER BY " &
                    "A.HSP_HISTORY_NO DESC, " &
                    "A.MODEL_YEAR", False
                    )
                ' パラメータ設定
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Only two parameters are declared because the WHERE names only @PATIENT_NO and
                ' @MODEL_YEAR. There is no date to parse, so unlike the four-key methods this one
                ' cannot throw from Date.Parse.
                .setParam("@MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' パラメータ値設定
                .setVal("@PATIENT_NO", patientNo)
                ' With MODEL_YEAR fixed by the WHERE, the ORDER BY in effect sorts by
                ' HSP_HISTORY_NO descending only. Rows with history numbers 1, 3 and 2 come back
                ' as 3, 2, 1, so element 0 of the list holds the highest number.
                .setVal("@MODEL_YEAR", modelYear)

                ' SQL実行
                .execQuery(GetType(datLORRIRIA_DPC_DPCINFO_PLUS), aryList, True)

            End With

        Catch ex As Exception
            Throw
        End Try

        ' 取得データARRAY返却
        Return aryList

    End Function

    ''' <summary>
    ''' DPC基本+診療科グループ情報取得
    ''' </summary>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function getDPCInfoPlusDa(ByVal patientNo As String, _
                                   ByVal modelYear As String) As DataTable

        ' Returns the same data as getDPCInfoPlus, but as a DataTable whose rows are read by
        ' column name instead of through typed properties.
        Try

            ' DB接続生成
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' DPC基本+診療科グループ情報取得
                Return getDPCInfoPlusDa(db, patientNo, modelYear)
            End Using

        Catch ex As Exception
            ' Errors from opening the connection or from the query surface to the caller
            ' unchanged, as in the typed overload.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' DPC基本+診療科グループ情報取得
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function getDPCInfoPlusDa(ByVal db As TELREMEX.clsDB, _
                                   ByVal patientNo As String, _
                                   ByVal modelYear As String) As DataTable

        ' 処理結果
        Dim dt As DataTable = Nothing

        ' dt is created before the query and filled by execQueryDa. The SQL is identical to
        ' getDPCInfoPlus, so the table's columns carry the unprefixed names of that select list,
        ' such as PATIENT_NO or DEPT_GRP_CD, with no A. or B. in front.
        Try

            ' 取得データ用DataTable生成
            dt = New DataTable()

            ' Every step uses the Da-suffixed calls, setSQLDa, setParamDa, setValDa and
            ' execQueryDa, instead of the family the other methods use. The SQL text is duplicated
            ' from getDPCInfoPlus, so a change to one query has to be copied to the other.
            With db
                ' SQL設定
                .setSQLDa(
                    "SELECT A.PATIENT_NO, " &
                    "A.HSP_HISTORY_NO, " &
                    "A.HSP_DT, " &
                    "A.OUT_HSP_DT, " &
                    "A.DEPT_CD, " &
                    "A.MODEL_YEAR, " &
                    " A.DPC_001, A.DPC_002, A.DPC_003, A.DPC_004, A.DPC_005, A.DPC_006, A.DPC_007, A.DPC_008, A.DPC_009, A.DPC_010, " &
                    " A.DPC_011, A.DPC_012, A.DPC_013, A.DPC_014, A.DPC_015, A.DPC_016, A.DPC_017, A.DPC_018, A.DPC_019, A.DPC_020, " &
                    " A.DPC_021, A.DPC_022, A.DPC_023, A.DPC_024, A.DPC_025, A.DPC_026, A.DPC_027, A.DPC_028, A.DPC_029, A.DPC_030, " &
                    " A.DPC_031, A.DPC_032, A.DPC_033, A.DPC_034, A.DPC_035, A.DPC_036, A.DPC_037, A.DPC_038, A.DPC_039, A.DPC_040, " &
                    " A.DPC_041, A.DPC_042, A.DPC_043, A.DPC_044, A.DPC_045, A.DPC_046, A.DPC_047, A.DPC_048, A.DPC_049, A.DPC_050, " &
                    " A.DPC_051, A.DPC_052, A.DPC_053, A.DPC_054, A.DPC_055, A.DPC_056, A.DPC_057, A.DPC_058, A.DPC_059, A.DPC_060, " &
                    " A.DPC_061, A.DPC_062, A.DPC_063, A.DPC_064, A.DPC_065, A.DPC_066, A.DPC_067, A.DPC_068, A.DPC_069, A.DPC_070, " &
                    " A.DPC_071, A.DPC_072, A.DPC_073, A.DPC_074, A.DPC_075, A.DPC_076, A.DPC_077, A.DPC_078, A.DPC_079, A.DPC_080, " &
                    " A.DPC_081, A.DPC_082, A.DPC_083, A.DPC_084, A.DPC_085, A.DPC_086, A.DPC_087, A.DPC_088, A.DPC_089, A.DPC_090, " &
                    " A.DPC_091, A.DPC_092, A.DPC_093, A.DPC_094, A.DPC_095, A.DPC_096, A.DPC_097, A.DPC_098, A.DPC_099, A.DPC_100, " &
                    " A.DATA_CAPTURE_DT, " &
                    "A.LASTUPDUSER_CD, " &
                    "A.LASTUPD_DT, " &
                    " B.DEPT_NM, " &
                    "B.DEPT_RNM, " &
                    "B.DEPT_RESPONSIBLE_PERSON, " &
                    "B.DEPT_GRP_CD, " &
                    "B.NONDSP_FLG " &
                    "FROM LORRIRIA_DPC AS A " &
                    "LEFT JOIN MTM_DEPT AS B " &
                    "ON A.DEPT_CD = B.DEPT_CD " &
                    "WHERE A.PATIENT_NO = @PATIENT_NO  " &
                    " AND A.MODEL_YEAR = @MODEL_YEAR " &
                    "ORDER BY " &
                    "A.HSP_HISTORY_NO DESC, " &
                    "A.MODEL_YEAR", False
                    )
                ' パラメータ設定
                .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' パラメータ値設定
                .setValDa("@PATIENT_NO", patientNo)
                ' Parameter names and types match the typed overload, so the same patient and year
                ' strings select the same rows in both methods.
                .setValDa("@MODEL_YEAR", modelYear)

                ' SQL実行
                db.execQueryDa(dt)

            End With

        Catch ex As Exception
            Throw
        End Try

        ' 取得データ返却
        Return dt

    End Function
#End Region

#Region " DELETEメソッド "
    '------------------------------------------------------------------------------
    'DELETEメソッド
    '------------------------------------------------------------------------------

    ''' <summary>
    ''' DPC情報削除処理
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="patientNo">患者ID</param>
    ''' <remarks></remarks>
    Public Function delDPCInfo(ByVal db As TELREMEX.clsDB, _
                               ByVal patientNo As String) As Integer

        ' 処理結果
        Dim rtn As Integer = 0

        ' Deletes every LORRIRIA_DPC row for the patient across all admissions, departments and years,
        ' since no other key narrows the WHERE. Returns the count from execNonQuery, which is 0
        ' when the patient has no rows. Runs on the caller's db, which this method neither opens
        ' nor disposes.
        Try
            ' LORRIRIA_DPC 削除SQL実行
            With db
                ' SQL設定
                .setSQL(
                    "DELETE FROM LORRIRIA_DPC WHERE PATIENT_NO = @PATIENT_NO", False
                    )

                ' パラメータ設定
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' パラメータ値設定
                .setVal("@PATIENT_NO", patientNo)

                ' SQL実行
                rtn = .execNonQuery(False)

            End With

            ' The count reflects every row the patient had in LORRIRIA_DPC, not one admission.
            Return rtn

        Catch ex As SqlException
            ' SqlException and Exception are caught in separate blocks, but both only rethrow, so
            ' a database error and any other error reach the caller the same way.
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' DPC情報削除処理
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <remarks></remarks>
    Public Function delDPCInfo(ByVal db As TELREMEX.clsDB, _
                               ByVal patientNo As String, _
                               ByVal hspDate As String, _
                               ByVal deptCode As String, _
                               ByVal modelYear As String) As Integer

        ' 処理結果
        Dim rtn As Integer = 0

        ' Removes only the rows that match all four keys, the same set getDPCInfo reads, rather
        ' than every row the patient has. A bad hspDate throws from Date.Parse before
        ' execNonQuery, so in that case nothing is deleted.
        Try
            ' LORRIRIA_DPC 削除SQL実行
            With db
                ' SQL設定
                .setSQL(
                        "DELETE FROM LORRIRIA_DPC WHERE PATIENT_NO = @PATIENT_NO  " &
                        " AND HSP_DT = @HSP_DT  " &
                        " AND DEPT_CD = @DEPT_CD  " &
                        " AND MODEL_YEAR = @MODEL_YEAR", False
                        )

                ' パラメータ設定
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The date key is bound as DateTime, as in the reads, so the same string passed to
                ' getDPCInfo and here is compared the same way.
                .setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' パラメータ値設定
                .setVal("@PATIENT_NO", patientNo)
                ' A string with no time part parses to midnight, so only rows stored at midnight
                ' on that date are removed.
                .setVal("@HSP_DT", Date.Parse(hspDate))
                .setVal("@DEPT_CD", deptCode)
                .setVal("@MODEL_YEAR", modelYear)

                ' SQL実行
                rtn = .execNonQuery(False)

            End With

            ' Returns whatever execNonQuery reported for this four-key DELETE. The caller's db
            ' stays open for further statements.
            Return rtn

        Catch ex As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region " INSERTメソッド "
    '------------------------------------------------------------------------------
    'INSERTメソッド
    '------------------------------------------------------------------------------
    ''' <summary>
    ''' DPC情報追加
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="historyNo">履歴No</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="outHspDate">退院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <param name="dpcInfo">DPC項目情報(インプットクローズ)</param>
    ''' <param name="userID">ログインID</param>
    ''' <remarks></remarks>
    Public Function addDPCInfo(ByVal db As TELREMEX.clsDB, _
                               ByVal patientNo As String, _
                               ByVal historyNo As Integer, _
                               ByVal hspDate As String, _
                               ByVal outHspDate As String, _
                               ByVal deptCode As String, _
                               ByVal modelYear As String, _
                               ByVal dpcInfo As String(), _
                               ByVal userID As String) As Integer

        ' Inserts one LORRIRIA_DPC row built from loose values. DATA_CAPTURE_DT is not in the column
        ' list, so its value is left to the table's definition. Runs on the caller's db, which
        ' this method neither opens nor disposes, so several writes can share one caller-managed
        ' connection.
        Dim rtn As Integer = 0
        ' Receives the parsed admission date. On failure TryParse leaves DateTime.MinValue in it,
        ' and the If below assigns Nothing, which for a DateTime is that same default value.
        Dim tmpHspDate As DateTime = Nothing
        Dim tmpOutHspDate As DateTime = Nothing

        ' Unlike the read, delete and update methods, this one uses TryParse for the dates. A
        ' blank or malformed hspDate or outHspDate therefore does not throw, and the parameter is
        ' set to the DateTime default instead.
        Try

            ' SQL作成
            With db
                ' SQL設定
                .setSQL(
                    "INSERT INTO LORRIRIA_DPC (  " &
                    "PATIENT_NO, " &
                    "HSP_HISTORY_NO, " &
                    "HSP_DT, " &
                    "OUT_HSP_DT, " &
                    "DEPT_CD, " &
                    "MODEL_YEAR, " &
                    " DPC_001, DPC_002, DPC_003, DPC_004, DPC_005, DPC_006, DPC_007, DPC_008, DPC_009, DPC_010, " &
                    " DPC_011, DPC_012, DPC_013, DPC_014, DPC_015, DPC_016, DPC_017, DPC_018, DPC_019, DPC_020, " &
                    " DPC_021, DPC_022, DPC_023, DPC_024, DPC_025, DPC_026, DPC_027, DPC_028, DPC_029, DPC_030, " &
                    " DPC_031, DPC_032, DPC_033, DPC_034, DPC_035, DPC_036, DPC_037, DPC_038, DPC_039, DPC_040, " &
                    " DPC_041, DPC_042, DPC_043, DPC_044, DPC_045, DPC_046, DPC_047, DPC_048, DPC_049, DPC_050, " &
                    " DPC_051, DPC_052, DPC_053, DPC_054, DPC_055, DPC_056, DPC_057, DPC_058, DPC_059, DPC_060, " &
                    " DPC_061, DPC_062, DPC_063, DPC_064, DPC_065, DPC_066, DPC_067, DPC_068, DPC_069, DPC_070, " &
                    " DPC_071, DPC_072, DPC_073, DPC_074, DPC_075, DPC_076, DPC_077, DPC_078, DPC_079, DPC_080, " &
                    " DPC_081, DPC_082, DPC_083, DPC_084, DPC_085, DPC_086, DPC_087, DPC_088, DPC_089, DPC_090, " &
                    " DPC_091, DPC_092, DPC_093, DPC_094, DPC_095, DPC_096, DPC_097, DPC_098, DPC_099, DPC_100, " &
                    " LASTUPDUSER_CD, " &
                    "LASTUPD_DT) " &
                    "VALUES " &
                    "(@PATIENT_NO, @HSP_HISTORY_NO, @HSP_DT, @OUT_HSP_DT, @DEPT_CD,@MODEL_YEAR," &
                     "@DPC_001, @DPC_002, @DPC_003, @DPC_004, @DPC_005, @DPC_006, @DPC_007, @DPC_008, @DPC_009, @DPC_010, " &
                     "@DPC_011, @DPC_012, @DPC_013, @DPC_014, @DPC_015, @DPC_016, @DPC_017, @DPC_018, @DPC_019, @DPC_020, " &
                     "@DPC_021, @DPC_022, @DPC_023, @DPC_024, @DPC_025, @DPC_026, @DPC_027, @DPC_028, @DPC_029, @DPC_030, " &
                     "@DPC_031, @DPC_032, @DPC_033, @DPC_034, @DPC_035, @DPC_036, @DPC_037, @DPC_038, @DPC_039, @DPC_040, " &
                     "@DPC_041, @DPC_042, @DPC_043, @DPC_044, @DPC_045, @DPC_046, @DPC_047, @DPC_048, @DPC_049, @DPC_050, " &
                     "@DPC_051, @DPC_052, @DPC_053, @DPC_054, @DPC_055, @DPC_056, @DPC_057, @DPC_058, @DPC_059, @DPC_060, " &
                     "@DPC_061, @DPC_062, @DPC_063, @DPC_064, @DPC_065, @DPC_066, @DPC_067, @DPC_068, @DPC_069, @DPC_070, " &
                     "@DPC_071, @DPC_072, @DPC_073, @DPC_074, @DPC_075, @DPC_076, @DPC_077, @DPC_078, @DPC_079, @DPC_080, " &
                     "@DPC_081, @DPC_082, @DPC_083, @DPC_084, @DPC_085, @DPC_086, @DPC_087, @DPC_088, @DPC_089, @DPC_090, " &
                     "@DPC_091, @DPC_092, @DPC_093, @DPC_094, @DPC_095, @DPC_096, @DPC_097, @DPC_098, @DPC_099, @DPC_100, @LASTUPDUSER_CD, @LASTUPD_DT)", False
                    )

                ' パラメータ設定
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' HSP_HISTORY_NO is the only Int parameter; historyNo is already an Integer and is
                ' passed without conversion.
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' @OUT_HSP_DT is a DateTime like @HSP_DT, so an admission with no discharge date
                ' still gets a parameter value, namely the one left by the failed parse.
                .setParam("@OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' All hundred DPC columns are bound as NVarChar text, whatever they hold. The
                ' names @DPC_001 to @DPC_100 must match the VALUES list and the setVal calls below
                ' one for one.
                .setParam("@DPC_001", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_002", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_003", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_004", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_005", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_006", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_007", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_008", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_009", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_010", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_011", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_012", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_013", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_014", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_015", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_016", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_017", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_018", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_019", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_020", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_021", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_022", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_023", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_024", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_025", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_026", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_027", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_028", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_029", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_030", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_031", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_032", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_033", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_034", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_035", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_036", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_037", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_038", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_039", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_040", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_041", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_042", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_043", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_044", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_045", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_046", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_047", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_048", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_049", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_050", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_051", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_052", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_053", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_054", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_055", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_056", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_057", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_058", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_059", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_060", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_061", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_062", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_063", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_064", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_065", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_066", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_067", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_068", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_069", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_070", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_071", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_072", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_073", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_074", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_075", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_076", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_077", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_078", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_079", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_080", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_081", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_082", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_083", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_084", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_085", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_086", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_087", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_088", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_089", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_090", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_091", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_092", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_093", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_094", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_095", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_096", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_097", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_098", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_099", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_100", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The update time is bound as DateTime, and its value comes from the clock when
                ' the parameters are filled, not from the caller.
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                ' パラメータ値設定
                .setVal("@PATIENT_NO", patientNo)
                .setVal("@HSP_HISTORY_NO", historyNo)
                ' An empty hspDate fails TryParse, so tmpHspDate is DateTime.MinValue and that
                ' value is bound to @HSP_DT. A parseable string is bound as its DateTime value.
                If Not DateTime.TryParse(hspDate, tmpHspDate) Then
                    tmpHspDate = Nothing
                End If
                .setVal("@HSP_DT", tmpHspDate)
                ' The discharge date is handled independently, so a valid admission date with a
                ' blank discharge date still inserts the admission date as given.
                If Not DateTime.TryParse(outHspDate, tmpOutHspDate) Then
                    tmpOutHspDate = Nothing
                End If
                .setVal("@OUT_HSP_DT", tmpOutHspDate)
                .setVal("@DEPT_CD", deptCode)
                ' The model year is stored as the text given, with no check that it names one of
                ' the years the item master Cases cover.
                .setVal("@MODEL_YEAR", modelYear)

                ' dpcInfo is read by position: element i goes to DPC_(i+1), so dpcInfo(0) fills
                ' DPC_001 and dpcInfo(99) fills DPC_100. The array needs at least 100 elements, or
                ' indexing throws IndexOutOfRangeException before execNonQuery runs. Elements past
                ' index 99 are ignored, and a Nothing array throws NullReferenceException here.
                .setVal("@DPC_001", dpcInfo(0))
                .setVal("@DPC_002", dpcInfo(1))
                .setVal("@DPC_003", dpcInfo(2))
                .setVal("@DPC_004", dpcInfo(3))
                .setVal("@DPC_005", dpcInfo(4))
                .setVal("@DPC_006", dpcInfo(5))
                .setVal("@DPC_007", dpcInfo(6))
                .setVal("@DPC_008", dpcInfo(7))
                .setVal("@DPC_009", dpcInfo(8))
                .setVal("@DPC_010", dpcInfo(9))
                .setVal("@DPC_011", dpcInfo(10))
                .setVal("@DPC_012", dpcInfo(11))
                .setVal("@DPC_013", dpcInfo(12))
                .setVal("@DPC_014", dpcInfo(13))
                .setVal("@DPC_015", dpcInfo(14))
                .setVal("@DPC_016", dpcInfo(15))
                .setVal("@DPC_017", dpcInfo(16))
                .setVal("@DPC_018", dpcInfo(17))
                .setVal("@DPC_019", dpcInfo(18))
                .setVal("@DPC_020", dpcInfo(19))
                .setVal("@DPC_021", dpcInfo(20))
                .setVal("@DPC_022", dpcInfo(21))
                .setVal("@DPC_023", dpcInfo(22))
                .setVal("@DPC_024", dpcInfo(23))
                .setVal("@DPC_025", dpcInfo(24))
                .setVal("@DPC_026", dpcInfo(25))
                .setVal("@DPC_027", dpcInfo(26))
                .setVal("@DPC_028", dpcInfo(27))
                .setVal("@DPC_029", dpcInfo(28))
                .setVal("@DPC_030", dpcInfo(29))
                .setVal("@DPC_031", dpcInfo(30))
                .setVal("@DPC_032", dpcInfo(31))
                .setVal("@DPC_033", dpcInfo(32))
                .setVal("@DPC_034", dpcInfo(33))
                .setVal("@DPC_035", dpcInfo(34))
                .setVal("@DPC_036", dpcInfo(35))
                .setVal("@DPC_037", dpcInfo(36))
                .setVal("@DPC_038", dpcInfo(37))
                .setVal("@DPC_039", dpcInfo(38))
                .setVal("@DPC_040", dpcInfo(39))
                .setVal("@DPC_041", dpcInfo(40))
                .setVal("@DPC_042", dpcInfo(41))
                .setVal("@DPC_043", dpcInfo(42))
                ' dpcInfo(43) is the 44th element and becomes @DPC_044. If an element is shifted
                ' in the caller's array, its value lands in a different column with no error.
                .setVal("@DPC_044", dpcInfo(43))
                .setVal("@DPC_045", dpcInfo(44))
                .setVal("@DPC_046", dpcInfo(45))
                .setVal("@DPC_047", dpcInfo(46))
                .setVal("@DPC_048", dpcInfo(47))
                .setVal("@DPC_049", dpcInfo(48))
                .setVal("@DPC_050", dpcInfo(49))
                .setVal("@DPC_051", dpcInfo(50))
                .setVal("@DPC_052", dpcInfo(51))
                .setVal("@DPC_053", dpcInfo(52))
                .setVal("@DPC_054", dpcInfo(53))
                .setVal("@DPC_055", dpcInfo(54))
                .setVal("@DPC_056", dpcInfo(55))
                .setVal("@DPC_057", dpcInfo(56))
                .setVal("@DPC_058", dpcInfo(57))
                .setVal("@DPC_059", dpcInfo(58))
                .setVal("@DPC_060", dpcInfo(59))
                .setVal("@DPC_061", dpcInfo(60))
                .setVal("@DPC_062", dpcInfo(61))
                .setVal("@DPC_063", dpcInfo(62))
                .setVal("@DPC_064", dpcInfo(63))
                .setVal("@DPC_065", dpcInfo(64))
                .setVal("@DPC_066", dpcInfo(65))
                .setVal("@DPC_067", dpcInfo(66))
                .setVal("@DPC_068", dpcInfo(67))
                .setVal("@DPC_069", dpcInfo(68))
                .setVal("@DPC_070", dpcInfo(69))
                .setVal("@DPC_071", dpcInfo(70))
                .setVal("@DPC_072", dpcInfo(71))
                .setVal("@DPC_073", dpcInfo(72))
                .setVal("@DPC_074", dpcInfo(73))
                .setVal("@DPC_075", dpcInfo(74))
                .setVal("@DPC_076", dpcInfo(75))
                .setVal("@DPC_077", dpcInfo(76))
                .setVal("@DPC_078", dpcInfo(77))
                .setVal("@DPC_079", dpcInfo(78))
                .setVal("@DPC_080", dpcInfo(79))
                .setVal("@DPC_081", dpcInfo(80))
                .setVal("@DPC_082", dpcInfo(81))
                .setVal("@DPC_083", dpcInfo(82))
                .setVal("@DPC_084", dpcInfo(83))
                .setVal("@DPC_085", dpcInfo(84))
                .setVal("@DPC_086", dpcInfo(85))
                .setVal("@DPC_087", dpcInfo(86))
                .setVal("@DPC_088", dpcInfo(87))
                .setVal("@DPC_089", dpcInfo(88))
                .setVal("@DPC_090", dpcInfo(89))
                .setVal("@DPC_091", dpcInfo(90))
                .setVal("@DPC_092", dpcInfo(91))
                .setVal("@DPC_093", dpcInfo(92))
                .setVal("@DPC_094", dpcInfo(93))
                .setVal("@DPC_095", dpcInfo(94))
                .setVal("@DPC_096", dpcInfo(95))
                .setVal("@DPC_097", dpcInfo(96))
                .setVal("@DPC_098", dpcInfo(97))
                .setVal("@DPC_099", dpcInfo(98))
                .setVal("@DPC_100", dpcInfo(99))

                ' The last-update user is the userID argument as given; it is not checked against
                ' any table here.
                .setVal("@LASTUPDUSER_CD", userID)
                ' Now is the local clock of the machine running this code, not the database
                ' server's clock. The dat-based addDPCInfo takes this time from the caller
                ' instead.
                .setVal("@LASTUPD_DT", Now)

                ' SQL実行
                rtn = .execNonQuery(False)

            End With

            ' A failure at execNonQuery leaves any earlier statements on the caller's db as they
            ' were; this method runs no cleanup of its own.
            Return rtn

        Catch ex As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' DPC情報追加
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="dat">DPC情報</param>
    ''' <remarks></remarks>
    Public Function addDPCInfo(ByVal db As TELREMEX.clsDB, _
                               ByVal dat As datLORRIRIA_DPC_DPCINFO) As Integer

        ' Inserts the same columns as the string-array overload, but copies every value directly
        ' from dat's properties with no parsing and no clock read. HSP_DT, OUT_HSP_DT and
        ' LASTUPD_DT are whatever the caller put in dat. A Nothing dat throws
        ' NullReferenceException at the first property read, before execNonQuery runs.
        Dim rtn As Integer = 0

        ' DATA_CAPTURE_DT is read into datLORRIRIA_DPC_DPCINFO by the SELECTs but is absent from
        ' this INSERT's column list, so any value set on dat for it is not written.
        Try

            ' SQL作成
            With db
                ' SQL設定
                .setSQL(
                    "INSERT INTO LORRIRIA_DPC (  " &
                    "PATIENT_NO, " &
                    "HSP_HISTORY_NO, " &
                    "HSP_DT, " &
                    "OUT_HSP_DT, " &
                    "DEPT_CD, " &
                    "MODEL_YEAR, " &
                    " DPC_001, DPC_002, DPC_003, DPC_004, DPC_005, DPC_006, DPC_007, DPC_008, DPC_009, DPC_010, " &
                    " DPC_011, DPC_012, DPC_013, DPC_014, DPC_015, DPC_016, DPC_017, DPC_018, DPC_019, DPC_020, " &
                    " DPC_021, DPC_022, DPC_023, DPC_024, DPC_025, DPC_026, DPC_027, DPC_028, DPC_029, DPC_030, " &
                    " DPC_031, DPC_032, DPC_033, DPC_034, DPC_035, DPC_036, DPC_037, DPC_038, DPC_039, DPC_040, " &
                    " DPC_041, DPC_042, DPC_043, DPC_044, DPC_045, DPC_046, DPC_047, DPC_048, DPC_049, DPC_050, " &
                    " DPC_051, DPC_052, DPC_053, DPC_054, DPC_055, DPC_056, DPC_057, DPC_058, DPC_059, DPC_060, " &
                    " DPC_061, DPC_062, DPC_063, DPC_064, DPC_065, DPC_066, DPC_067, DPC_068, DPC_069, DPC_070, " &
                    " DPC_071, DPC_072, DPC_073, DPC_074, DPC_075, DPC_076, DPC_077, DPC_078, DPC_079, DPC_080, " &
                    " DPC_081, DPC_082, DPC_083, DPC_084, DPC_085, DPC_086, DPC_087, DPC_088, DPC_089, DPC_090, " &
                    " DPC_091, DPC_092, DPC_093, DPC_094, DPC_095, DPC_096, DPC_097, DPC_098, DPC_099, DPC_100, " &
                    " LASTUPDUSER_CD, " &
                    "LASTUPD_DT) " &
                    "VALUES " &
                    "(@PATIENT_NO, @HSP_HISTORY_NO, @HSP_DT, @OUT_HSP_DT, @DEPT_CD,@MODEL_YEAR," &
                     "@DPC_001, @DPC_002, @DPC_003, @DPC_004, @DPC_005, @DPC_006, @DPC_007, @DPC_008, @DPC_009, @DPC_010, " &
                     "@DPC_011, @DPC_012, @DPC_013, @DPC_014, @DPC_015, @DPC_016, @DPC_017, @DPC_018, @DPC_019, @DPC_020, " &
                     "@DPC_021, @DPC_022, @DPC_023, @DPC_024, @DPC_025, @DPC_026, @DPC_027, @DPC_028, @DPC_029, @DPC_030, " &
                     "@DPC_031, @DPC_032, @DPC_033, @DPC_034, @DPC_035, @DPC_036, @DPC_037, @DPC_038, @DPC_039, @DPC_040, " &
                     "@DPC_041, @DPC_042, @DPC_043, @DPC_044, @DPC_045, @DPC_046, @DPC_047, @DPC_048, @DPC_049, @DPC_050, " &
                     "@DPC_051, @DPC_052, @DPC_053, @DPC_054, @DPC_055, @DPC_056, @DPC_057, @DPC_058, @DPC_059, @DPC_060, " &
                     "@DPC_061, @DPC_062, @DPC_063, @DPC_064, @DPC_065, @DPC_066, @DPC_067, @DPC_068, @DPC_069, @DPC_070, " &
                     "@DPC_071, @DPC_072, @DPC_073, @DPC_074, @DPC_075, @DPC_076, @DPC_077, @DPC_078, @DPC_079, @DPC_080, " &
                     "@DPC_081, @DPC_082, @DPC_083, @DPC_084, @DPC_085, @DPC_086, @DPC_087, @DPC_088, @DPC_089, @DPC_090, " &
                     "@DPC_091, @DPC_092, @DPC_093, @DPC_094, @DPC_095, @DPC_096, @DPC_097, @DPC_098, @DPC_099, @DPC_100, @LASTUPDUSER_CD, @LASTUPD_DT)", False
                )

                ' パラメータ設定
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Parameter declarations match the string-array overload exactly, so both inserts
                ' produce the same column set.
                .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                .setParam("@DPC_001", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_002", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_003", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_004", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_005", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_006", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_007", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_008", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_009", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_010", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_011", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_012", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_013", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_014", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_015", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_016", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_017", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_018", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_019", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_020", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_021", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_022", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_023", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_024", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_025", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_026", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_027", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_028", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_029", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_030", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_031", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_032", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_033", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_034", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_035", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_036", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_037", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_038", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_039", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_040", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_041", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_042", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_043", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_044", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_045", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_046", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_047", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_048", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_049", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_050", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_051", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_052", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_053", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_054", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_055", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_056", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_057", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_058", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_059", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_060", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_061", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_062", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_063", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_064", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_065", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_066", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_067", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_068", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_069", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_070", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_071", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_072", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_073", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_074", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_075", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_076", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_077", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_078", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_079", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_080", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_081", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_082", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_083", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_084", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_085", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_086", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_087", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_088", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_089", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_090", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_091", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_092", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_093", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_094", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_095", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_096", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_097", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_098", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_099", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DPC_100", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                ' パラメータ値設定
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO)
                ' Dates go straight from dat without the TryParse step the other overload uses, so
                ' no string conversion can fail here.
                .setVal("@HSP_DT", dat.HSP_DT)
                .setVal("@OUT_HSP_DT", dat.OUT_HSP_DT)
                .setVal("@DEPT_CD", dat.DEPT_CD)
                .setVal("@MODEL_YEAR", dat.MODEL_YEAR)

                ' Each property DPC_nnn goes to @DPC_nnn by name rather than by index arithmetic,
                ' so the mapping cannot shift by one the way a misaligned array can.
                .setVal("@DPC_001", dat.DPC_001)
                .setVal("@DPC_002", dat.DPC_002)
                .setVal("@DPC_003", dat.DPC_003)
                .setVal("@DPC_004", dat.DPC_004)
                .setVal("@DPC_005", dat.DPC_005)
                .setVal("@DPC_006", dat.DPC_006)
                .setVal("@DPC_007", dat.DPC_007)
                .setVal("@DPC_008", dat.DPC_008)
                .setVal("@DPC_009", dat.DPC_009)
                .setVal("@DPC_010", dat.DPC_010)
                .setVal("@DPC_011", dat.DPC_011)
                .setVal("@DPC_012", dat.DPC_012)
                .setVal("@DPC_013", dat.DPC_013)
                .setVal("@DPC_014", dat.DPC_014)
                .setVal("@DPC_015", dat.DPC_015)
                .setVal("@DPC_016", dat.DPC_016)
                .setVal("@DPC_017", dat.DPC_017)
                .setVal("@DPC_018", dat.DPC_018)
                .setVal("@DPC_019", dat.DPC_019)
                .setVal("@DPC_020", dat.DPC_020)
                .setVal("@DPC_021", dat.DPC_021)
                .setVal("@DPC_022", dat.DPC_022)
                .setVal("@DPC_023", dat.DPC_023)
                .setVal("@DPC_024", dat.DPC_024)
                .setVal("@DPC_025", dat.DPC_025)
                .setVal("@DPC_026", dat.DPC_026)
                .setVal("@DPC_027", dat.DPC_027)
                .setVal("@DPC_028", dat.DPC_028)
                .setVal("@DPC_029", dat.DPC_029)
                .setVal("@DPC_030", dat.DPC_030)
                .setVal("@DPC_031", dat.DPC_031)
                .setVal("@DPC_032", dat.DPC_032)
                .setVal("@DPC_033", dat.DPC_033)
                .setVal("@DPC_034", dat.DPC_034)
                .setVal("@DPC_035", dat.DPC_035)
                .setVal("@DPC_036", dat.DPC_036)
                .setVal("@DPC_037", dat.DPC_037)
                .setVal("@DPC_038", dat.DPC_038)
                .setVal("@DPC_039", dat.DPC_039)
                .setVal("@DPC_040", dat.DPC_040)
                .setVal("@DPC_041", dat.DPC_041)
                .setVal("@DPC_042", dat.DPC_042)
                .setVal("@DPC_043", dat.DPC_043)
                .setVal("@DPC_044", dat.DPC_044)
                .setVal("@DPC_045", dat.DPC_045)
                .setVal("@DPC_046", dat.DPC_046)
                .setVal("@DPC_047", dat.DPC_047)
                .setVal("@DPC_048", dat.DPC_048)
                .setVal("@DPC_049", dat.DPC_049)
                .setVal("@DPC_050", dat.DPC_050)
                .setVal("@DPC_051", dat.DPC_051)
                .setVal("@DPC_052", dat.DPC_052)
                .setVal("@DPC_053", dat.DPC_053)
                .setVal("@DPC_054", dat.DPC_054)
                .setVal("@DPC_055", dat.DPC_055)
                .setVal("@DPC_056", dat.DPC_056)
                .setVal("@DPC_057", dat.DPC_057)
                .setVal("@DPC_058", dat.DPC_058)
                .setVal("@DPC_059", dat.DPC_059)
                .setVal("@DPC_060", dat.DPC_060)
                .setVal("@DPC_061", dat.DPC_061)
                .setVal("@DPC_062", dat.DPC_062)
                .setVal("@DPC_063", dat.DPC_063)
                .setVal("@DPC_064", dat.DPC_064)
                .setVal("@DPC_065", dat.DPC_065)
                .setVal("@DPC_066", dat.DPC_066)
                .setVal("@DPC_067", dat.DPC_067)
                .setVal("@DPC_068", dat.DPC_068)
                .setVal("@DPC_069", dat.DPC_069)
                .setVal("@DPC_070", dat.DPC_070)
                .setVal("@DPC_071", dat.DPC_071)
                .setVal("@DPC_072", dat.DPC_072)
                .setVal("@DPC_073", dat.DPC_073)
                .setVal("@DPC_074", dat.DPC_074)
                .setVal("@DPC_075", dat.DPC_075)
                .setVal("@DPC_076", dat.DPC_076)
                .setVal("@DPC_077", dat.DPC_077)
                .setVal("@DPC_078", dat.DPC_078)
                .setVal("@DPC_079", dat.DPC_079)
                .setVal("@DPC_080", dat.DPC_080)
                .setVal("@DPC_081", dat.DPC_081)
                .setVal("@DPC_082", dat.DPC_082)
                .setVal("@DPC_083", dat.DPC_083)
                .setVal("@DPC_084", dat.DPC_084)
                .setVal("@DPC_085", dat.DPC_085)
                .setVal("@DPC_086", dat.DPC_086)
                .setVal("@DPC_087", dat.DPC_087)
                .setVal("@DPC_088", dat.DPC_088)
                .setVal("@DPC_089", dat.DPC_089)
                .setVal("@DPC_090", dat.DPC_090)
                .setVal("@DPC_091", dat.DPC_091)
                .setVal("@DPC_092", dat.DPC_092)
                .setVal("@DPC_093", dat.DPC_093)
                .setVal("@DPC_094", dat.DPC_094)
                .setVal("@DPC_095", dat.DPC_095)
                .setVal("@DPC_096", dat.DPC_096)
                .setVal("@DPC_097", dat.DPC_097)
                .setVal("@DPC_098", dat.DPC_098)
                .setVal("@DPC_099", dat.DPC_099)
                .setVal("@DPC_100", dat.DPC_100)

                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                ' Taken from dat rather than Now, so the stored timestamp is whatever the caller
                ' set, including a value copied from a record read earlier.
                .setVal("@LASTUPD_DT", dat.LASTUPD_DT)

                ' SQL実行
                rtn = .execNonQuery(False)

            End With

            Return rtn

        Catch ex As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region " UPDATEメソッド "
    '------------------------------------------------------------------------------
    'UPDATEメソッド
    '------------------------------------------------------------------------------
    ''' <summary>
    ''' DPC情報更新
    ''' </summary>
    ''' <param name="db">接続済みDBオブジェクト</param>
    ''' <param name="patientNo">患者ID</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">診療年度</param>
    ''' <param name="dat">DPC情報</param>
    ''' <remarks></remarks>
    Public Function updDPCInfo(ByVal db As TELREMEX.clsDB, _
                               ByVal patientNo As String, _
                               ByVal hspDate As String, _
                               ByVal deptCode As String, _
                               ByVal modelYear As String, _
                               ByVal dat As datLORRIRIA_DPC_DPCINFO) As Integer

        ' Changes only header fields of the rows that match the four old key values:
        ' HSP_HISTORY_NO, HSP_DT, OUT_HSP_DT, DEPT_CD, MODEL_YEAR and the last-update pair.
        ' PATIENT_NO, DPC_001 to DPC_100 and DATA_CAPTURE_DT are not in the SET list and keep
        ' their stored values.
        Dim rtn As Integer = 0

        ' Names without UPD_ locate rows using the old key from the separate arguments, while the
        ' UPD_ names carry the new values from dat, so a row's date, department or model year can
        ' be moved. With old department "10" in deptCode and dat.DEPT_CD "20", the row's DEPT_CD
        ' becomes "20", and getDPCInfo must then be called with "20" to find it.
        Try

            ' SQL作成
            With db
                ' SQL設定
                .setSQL(
                        "UPDATE LORRIRIA_DPC SET " & _
                        " HSP_HISTORY_NO = @UPD_HSP_HISTORY_NO, " & _
                        " HSP_DT = @UPD_HSP_DT, " & _
                        " OUT_HSP_DT = @UPD_OUT_HSP_DT, " & _
                        " DEPT_CD = @UPD_DEPT_CD, " & _
                        " MODEL_YEAR = @UPD_MODEL_YEAR, " & _
                        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
                        " LASTUPD_DT = @LASTUPD_DT " & _
                        "WHERE PATIENT_NO = @PATIENT_NO " & _
                        "  AND HSP_DT = @HSP_DT " & _
                        "  AND DEPT_CD = @DEPT_CD " & _
                        "  AND MODEL_YEAR = @MODEL_YEAR", False
                        )
                ' パラメータ設定
                .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The WHERE and SET parameters share column types but have different names, so the
                ' old and new value of the same column can be bound side by side.
                .setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                .setParam("@UPD_HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@UPD_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@UPD_OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setParam("@UPD_DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@UPD_MODEL_YEAR", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' パラメータ値設定
                .setVal("@PATIENT_NO", patientNo)
                ' Only the old admission date goes through Date.Parse; the new one is dat.HSP_DT
                ' as given. A malformed hspDate throws here before the UPDATE runs, so the rows
                ' stay unchanged.
                .setVal("@HSP_DT", Date.Parse(hspDate))
                .setVal("@DEPT_CD", deptCode)
                .setVal("@MODEL_YEAR", modelYear)

                ' Every matched row receives the same new values, so if the four old keys match
                ' several rows, they all end up with the same HSP_HISTORY_NO and dates.
                .setVal("@UPD_HSP_HISTORY_NO", dat.HSP_HISTORY_NO)
                .setVal("@UPD_HSP_DT", dat.HSP_DT)
                .setVal("@UPD_OUT_HSP_DT", dat.OUT_HSP_DT)
                .setVal("@UPD_DEPT_CD", dat.DEPT_CD)
                .setVal("@UPD_MODEL_YEAR", dat.MODEL_YEAR)

                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                ' The user and timestamp come from dat, as in the dat-based insert, not from Now.
                .setVal("@LASTUPD_DT", dat.LASTUPD_DT)

                ' SQL実行
                rtn = .execNonQuery(False)

            End With

            ' Returns whatever execNonQuery reported for this UPDATE. The caller's db is left open
            ' for later statements.
            Return rtn

        Catch ex As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region


End Class
