' Buffers log entries in memory and writes them to the QUAVOTEC_LOG table from a single worker
' loop. Callers of logOut add entries to logGetList under a lock. logFunc wakes every sleepTime
' milliseconds, or sooner when ev is set, and moves everything into logPutList. putLogDB then
' inserts that batch in one transaction. If the database keeps failing and more than MAX_LISTNUM
' entries are pending, putLogFile dumps the batch to an Error_ file. logStart must run before
' logOut, because logOut locks on logGetList, and locking on Nothing throws.
Imports System.IO
Imports System.Threading
Imports System.Text

''' <summary>
''' Background logger. logOut only queues entries. A worker thread started by logStart moves
''' them to the QUAVOTEC_LOG table. Entries it cannot store end up in timestamped files under
''' the log folder.
''' </summary>
Public Class clsLog
    ''' <summary>
    ''' Signature of logFunc, so it can run asynchronously through BeginInvoke and EndInvoke.
    ''' </summary>
    Private Delegate Function funcDelegate() As Integer

    Private Delegate Sub logDelegate(ByVal level As clsSysMst.logLevel, ByVal grpID As String, ByVal funcID As String, ByVal funcPOS As String, ByVal grpName As String, ByVal funcName As String, ByVal outStr As String)

    ''' <summary>
    ''' Lets logStop wake the worker at once instead of waiting out the rest of sleepTime.
    ''' </summary>
    Private ev As ManualResetEvent
    Private funcPtr As funcDelegate
    Private ar As IAsyncResult = Nothing

    ''' <summary>
    ''' BACKUP_OUT and ERROR_OUT index kindArray in putLogFile and pick the file name prefix.
    ''' </summary>
    Const BACKUP_OUT As Integer = 0
    Const ERROR_OUT As Integer = 1

    ''' <summary>
    ''' Retention in days used by moveDB2File to compute its cutoff date; setLog2FileDate caps it at
    ''' Log2FileMax.
    ''' </summary>
    Private Log2FileDate As Integer = 1
    Const Log2FileMax As Integer = 60
    Const MAX_LISTNUM As Integer = 100
    Const SLEEP_DEF_TIME As Integer = 5000
    Const SLEEP_ERR_TIME As Integer = 60000

    ''' <summary>
    ''' Worker wait time in milliseconds. It is 5000 while the database accepts writes and 60000
    ''' after a failure, so retries against a down database happen once a minute.
    ''' </summary>
    Dim sleepTime As Long = SLEEP_DEF_TIME


    Dim runFlg As Boolean = False


#Region "log関連"

    Private logPtr As logDelegate
    ''' <summary>
    ''' logGetList is the producer queue shared by every logOut caller. logPutList is the batch the
    ''' worker writes.
    ''' </summary>
    Private logGetList As ArrayList = Nothing
    Private logPutList As ArrayList = Nothing
    ''' <summary>
    ''' Only ever set to False, by putLogDB and moveDB2File on a database error; moveDB2File reads
    ''' it to decide whether to report.
    ''' </summary>
    Private logState As Boolean = True
    Private logDir As String = Nothing
    Private startupDir As String = Nothing

    Private logNo As Integer = 0
    ''' <summary>
    ''' Batch number stamped on every row of one insert or file dump, and incremented once per
    ''' batch.
    ''' </summary>
    Private putGrpNo As Integer = 0

    ''' <summary>
    ''' Values of 60 or more become 60; smaller values, including zero or negatives, are stored
    ''' unchanged.
    ''' </summary>
    Public Sub setLog2FileDate(ByVal d As Integer)
        If Log2FileMax <= d Then
            Log2FileDate = Log2FileMax
        Else
            Log2FileDate = d
        End If
    End Sub

    Public Function getLog2FileDate() As Integer
        Return Log2FileDate
    End Function

    Public Sub setStartupDir(ByVal dir As String)
        ' Appends the path's third character as a trailing separator, e.g. "C:\App" becomes
        ' "C:\App\". A path shorter than three characters throws.
        startupDir = dir & dir.Substring(2, 1)
    End Sub

    Public Sub setLogDir(ByVal dir As String)
        logDir = dir
    End Sub

    Public Sub New()
        funcPtr = New funcDelegate(AddressOf logFunc)

        logPtr = New logDelegate(AddressOf logOut)
    End Sub

    ''' <summary>
    ''' Exposes logOut as a general Delegate so other code can invoke it without referencing this
    ''' class's signature.
    ''' </summary>
    Public Function getLogPtr() As [Delegate]
        Return logPtr
    End Function

    ''' <summary>
    ''' Each call creates a fresh event, but the lists are created only once, so entries queued
    ''' earlier survive a restart.
    ''' </summary>
    Public Function logStart() As Integer
        ev = New ManualResetEvent(False)

        runFlg = True

        If logGetList Is Nothing Then
            logGetList = New ArrayList
            logPutList = New ArrayList
        End If

        ' Runs logFunc on a thread-pool thread; logEndCallback fires when logFunc returns.
        ar = funcPtr.BeginInvoke(New AsyncCallback(AddressOf logEndCallback), funcPtr)
    End Function

    Public Sub logStop()
        ' Clear runFlg before setting ev, so the woken worker sees the stop request, flushes once
        ' more, and exits. EndInvoke blocks until that happens.
        runFlg = False

        ev.Set()

        funcPtr.EndInvoke(ar)
    End Sub

    Public Sub logOut( _
            ByVal level As clsSysMst.logLevel, _
            ByVal grpID As String, _
            ByVal funcID As String, _
            ByVal funcPOS As String, _
            ByVal grpName As String, _
            ByVal funcName As String, _
            ByVal outStr As String)

        ' Indexed by the numeric value of level: 0 gives ERR, 1 NRM, 2 DBG.
        Dim KBN() As String = {"ERR", "NRM", "DBG"}

        ' Entries whose level is numerically above logMode are dropped, so a lower logMode keeps
        ' only the more severe levels.
        If clsSysMst.logMode < level Then
            Exit Sub
        End If

        SyncLock logGetList
            Dim value As datLog = New datLog
            Dim dt As DateTime = DateTime.Now
            Dim ms As String = dt.Millisecond.ToString

            ' Wraps the serial number before it can overflow. It also restarts putGrpNo so batch
            ' numbers restart together with serials.
            If Integer.MaxValue - 7 <= logNo Then
                logNo = 0
                putGrpNo = 0
            End If

            logNo += 1

            value.HOST_NM = clsConst.CST_HOST_NM
            value.LOG_DT = dt
            value.SERIAL_NO = logNo

            ' LOGIN_DT stays at its default when nobody is logged in; putLogDB and putLogFile test
            ' for that and write NULL or an empty field.
            If clsSysMst.getLoginId Is Nothing = False Then
                value.LOGIN_DT = clsSysMst.getLoginNowDate
            End If

            If clsSysMst.getLoginId Is Nothing Then
                value.USER_CD = "-"
            Else
                value.USER_CD = clsSysMst.getLoginId
            End If

            value.LOG_MODE = KBN(level)

            value.DLL_CD = grpID
            value.FNC_CD = funcID
            value.FNC_POS = funcPOS
            value.PRD_NM = grpName
            value.FNC_NM = funcName

            value.ACTION_NM = outStr

            logGetList.Add(value)
        End SyncLock
    End Sub

    Private Function logFunc() As Integer
        Dim logCount As Integer
        Dim stopping As Boolean = False
        Dim i As Integer
        Dim value As datLog
        Dim errMsg As String = Nothing

        value = Nothing
        Thread.CurrentThread.Name = "BT4Logger"

        Do
            ' Returns on timeout or when logStop sets ev. Reset re-arms the event so the next wait
            ' blocks again.
            ev.WaitOne(sleepTime, False)
            ev.Reset()
            ' Captured before draining, so the pass that sees the stop request still moves and
            ' writes the final entries.
            stopping = Not runFlg

            SyncLock logGetList
                logCount = logGetList.Count - 1
                If logCount >= 0 Then
                    ' Always takes item 0 and removes it, so entries keep their logOut order in
                    ' logPutList.
                    For i = 0 To logCount
                        value = logGetList.Item(0)
                        logPutList.Add(value)
                        logGetList.RemoveAt(0)
                    Next
                End If
            End SyncLock

            ' Runs outside the lock, so logOut callers are never blocked by database work.
            putLogDB()

            If stopping Then
                Exit Do
            End If
        Loop
    End Function

    ''' <summary>
    ''' Runs after logFunc ends. Whatever putLogDB could not store is written to an Error_ file.
    ''' </summary>
    Private Sub logEndCallback(ByVal ar As IAsyncResult)

        putLogFile(ERROR_OUT)

    End Sub

    Private Sub moveDB2File()
        Dim ret As Integer
        ' Cutoff is now minus Log2FileDate days. It is passed as a short date string, so the
        ' comparison depends on the current culture's date format.
        Dim dt As DateTime = DateTime.Now.AddDays(-Log2FileDate)
        Dim idx As Integer = 0
        Dim errMsg As String = Nothing
        Dim value As datLog = Nothing
        Dim set0 As ArrayList = Nothing

        Try

            set0 = New ArrayList

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Try
                    db.setSQL("SELECT HOST_NM,LOG_DT,SERIAL_NO,LOGIN_DT,PUTGRP_NO,USER_CD,LOG_MODE,DLL_CD,FNC_CD,FNC_POS,PRD_NM,FNC_NM,ACTION_NM,LASTUPD_DT FROM QUAVOTEC_LOG WHERE LOG_DT <= @LOG_DT", False)
                    db.setParam("@LOG_DT", clsDB.Enum_dbType.dbNVarChar)
                    db.setVal("@LOG_DT", dt.ToShortDateString)
                    ret = db.execQuery(GetType(datLog), set0, True)
                    idx += 1

                    If ret > 0 Then
                        ' Appends to logPutList, so any entries still pending from failed inserts
                        ' go into the same backup file.
                        For Each value In set0
                            logPutList.Add(value)
                        Next
                        ' putLogFile empties logPutList. The rows are written to a Backup_ file
                        ' before the DELETE removes them from the table.
                        putLogFile(BACKUP_OUT)

                        idx += 1
                        db.setSQL("DELETE QUAVOTEC_LOG WHERE LOG_DT <= @LOG_DT", False)
                        db.setParam("@LOG_DT", clsDB.Enum_dbType.dbNVarChar)
                        db.setVal("@LOG_DT", dt.ToShortDateString)
                        ret = db.execQuery(GetType(datLog), set0, True)
                        idx += 1
                    End If

                Catch ex As Exception
                    logState = False
                    errMsg = ex.Message
                Finally
                    set0.Clear()
                End Try
            End Using

            If logState = False Then
                sleepTime = SLEEP_ERR_TIME
                ' The error is only queued through logOut, so it reaches the table on a later
                ' worker pass or ends up in a file.
                logOut(clsSysMst.logLevel.ERR, "-", "-", "MoveLogDB2File", "-", "-", errMsg)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Function putLogDB() As Boolean
        Dim result As Boolean = False
        Dim idx1 As Integer
        Dim idx2 As Integer
        Dim value As datLog

        Try
            ' An empty batch counts as success and opens no connection.
            If logPutList.Count < 1 Then
                Return True
            End If

            Using db As New clsDB(clsSysMst.ctlConfigData, True)
                With db
                    .ctlTran(clsDB.Enum_TranMode.Begin, False)
                    Try
                        .setSQL("INSERT INTO QUAVOTEC_LOG (" & _
                            "HOST_NM,LOG_DT,SERIAL_NO," & _
                            "LOGIN_DT,PUTGRP_NO,USER_CD,LOG_MODE," & _
                            "DLL_CD,FNC_CD,FNC_POS,PRD_NM,FNC_NM,ACTION_NM" & _
                            ") VALUES (" & _
                            "@HOST_NM,@LOG_DT,@SERIAL_NO," & _
                            "@LOGIN_DT,@PUTGRP_NO,@USER_CD,@LOG_MODE," & _
                            "@DLL_CD,@FNC_CD,@FNC_POS,@PRD_NM,@FNC_NM,@ACTION_NM)", False)

                        .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LOG_DT", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)

                        .setParam("@LOGIN_DT", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@PUTGRP_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LOG_MODE", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@DLL_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@FNC_POS", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@PRD_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@FNC_NM", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@ACTION_NM", clsDB.Enum_dbType.dbNVarChar)

                        idx1 = logPutList.Count - 1
                        ' Every row of this batch gets the same putGrpNo, so a transaction's rows
                        ' can be grouped later.
                        putGrpNo += 1
                        For idx2 = 0 To idx1
                            value = logPutList.Item(idx2)
                            .setVal("@HOST_NM", value.HOST_NM)
                            .setVal("@LOG_DT", value.LOG_DT)
                            .setVal("@SERIAL_NO", value.SERIAL_NO)

                            If value.LOGIN_DT = Nothing Then
                                .setVal("@LOGIN_DT")
                            Else
                                .setVal("@LOGIN_DT", value.LOGIN_DT)
                            End If

                            .setVal("@PUTGRP_NO", putGrpNo)
                            .setVal("@USER_CD", value.USER_CD)
                            .setVal("@LOG_MODE", value.LOG_MODE)
                            .setVal("@DLL_CD", value.DLL_CD)
                            .setVal("@FNC_CD", value.FNC_CD)
                            .setVal("@FNC_POS", value.FNC_POS)
                            .setVal("@PRD_NM", value.PRD_NM)
                            .setVal("@FNC_NM", value.FNC_NM)
                            .setVal("@ACTION_NM", value.ACTION_NM)

                            .execNonQuery(False)
                        Next

                        result = True

                        If .statTran() Then
                            .ctlTran(clsDB.Enum_TranMode.Commit, False)
                        End If
                    Catch ex As Exception
                        If .statTran() Then
                            .ctlTran(clsDB.Enum_TranMode.RollBack, False)
                        End If

                        logState = False
                    End Try
                End With
            End Using

            ' On success the batch is cleared and the normal interval restored. On failure the
            ' batch is kept for the next pass, e.g. after 101 unsent entries pile up, they are
            ' moved to an Error_ file instead.
            If result = True Then
                If sleepTime = SLEEP_ERR_TIME Then
                    sleepTime = SLEEP_DEF_TIME
                End If
                logPutList.Clear()
            Else
                If sleepTime = SLEEP_DEF_TIME Then
                    sleepTime = SLEEP_ERR_TIME
                End If
                If logPutList.Count > MAX_LISTNUM Then
                    putLogFile(ERROR_OUT)
                End If
            End If

        Catch ex As Exception
        End Try


        Return result
    End Function

    Private Function putLogFile(ByVal kind As Integer) As Boolean
        Dim result As Boolean = False
        Dim fmt As String = "yyyyMMdd_HHmmss"
        Dim dt As DateTime
        Dim idx As Integer
        Dim kindArray() As String = {"Backup_", "Error_"}
        Dim fullPath As String
        Dim fileName As String
        Dim dirPath As String
        Dim buf As String = Nothing
        Dim writer As StreamWriter

        ' Any kind index past the end of kindArray falls back to the Backup_ prefix.
        If kind > kindArray.Length - 1 Then
            kind = BACKUP_OUT
        End If

        dirPath = getPutLogDir()
        dt = DateTime.Now
        ' Names look like Error_yyyyMMdd_HHmmss_ms.log. Milliseconds are not zero-padded, and the
        ' file is opened in append mode, so a name collision adds to the existing file.
        fileName = kindArray(kind) & dt.ToString(fmt, System.Globalization.DateTimeFormatInfo.InvariantInfo) & "_" & dt.Millisecond.ToString & ".log"

        fullPath = Path.Combine(dirPath, fileName)

        Try
            If logPutList.Count > 0 Then
                writer = New StreamWriter(fullPath, True, Encoding.Default)
                Using writer
                Dim val As datLog

                putGrpNo += 1
                For Each val In logPutList
                    ' One comma-separated line per entry, in the table's column order, with
                    ' LASTUPD_DT last. That field is filled only for rows read back by
                    ' moveDB2File.
                    buf = val.HOST_NM & ","
                    buf = buf & val.LOG_DT & ","
                    buf = buf & val.SERIAL_NO.ToString() & ","

                    If val.LOGIN_DT = Nothing Then
                        buf += ","
                    Else
                        buf = buf & val.LOGIN_DT & ","
                    End If

                    buf = buf & putGrpNo.ToString() & ","
                    buf = buf & val.USER_CD & ","
                    buf = buf & val.LOG_MODE & ","
                    buf = buf & val.DLL_CD & ","
                    buf = buf & val.FNC_CD & ","
                    buf = buf & val.FNC_POS & ","
                    buf = buf & val.PRD_NM & ","
                    buf = buf & val.FNC_NM & ","
                    buf = buf & val.ACTION_NM & ","
                    buf = buf & val.LASTUPD_DT

                    writer.WriteLine(buf)
                Next
                writer.Close()
                End Using
            End If

            result = True

        Catch ex As Exception
        Finally
            ' Runs whether or not the write succeeded, so a failed write discards the batch and
            ' the method returns False.
            If logPutList Is Nothing = False Then
                logPutList.Clear()
            End If
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Uses logDir if it exists. Otherwise it uses the log folder beside the startup folder, then
    ''' the startup folder itself. For example, startup "C:\App\" gives "C:\App\..\log\".
    ''' </summary>
    Public Function getPutLogDir() As String
        Dim dir As String = Nothing

        If logDir Is Nothing Then

            If isExistDir(getAppLogDir()) Then
                dir = getAppLogDir()
            Else
                dir = startupDir
            End If
        Else
            If isExistDir(logDir) Then
                dir = logDir
            Else

                If isExistDir(getAppLogDir()) Then
                    dir = getAppLogDir()
                Else
                    dir = startupDir
                End If

            End If
        End If

        Return dir
    End Function

    Private Function getAppLogDir() As String
        Dim r As String

        ' Takes the separator from startupDir's third character, the same way setStartupDir does.
        ' setStartupDir must run before this, or startupDir is Nothing and this throws.
        r = startupDir.Substring(2, 1)

        Return startupDir & ".." & r & "log" & r
    End Function

    Private Function isExistDir(ByVal dir As String) As Boolean
        Dim result As Boolean = False

        ' Directory.Exists returns False for a Nothing or invalid path instead of throwing, so an
        ' unset logDir simply falls through.
        If Directory.Exists(dir) Then
            result = True
        End If

        Return result
    End Function
#End Region

End Class
