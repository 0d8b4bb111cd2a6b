Imports System.Data.SqlClient
Imports Xunit
Imports TELREMEX

''' <summary>clsDB, clsMsg and clsEnv against the SQL Server stand-in, on the seeded database.</summary>
Public Class DbTests
    ''' <summary>
    ''' Its public fields carry the selected column names; execQuery returns one MsgRow per row
    ''' read.
    ''' </summary>
    Public Class MsgRow
        Public MSGKND As String
        Public MSGNO As String
        Public MSG As String
    End Class

    Public Class NumRow
        Public N As Integer
    End Class

    ''' <summary>
    ''' The two parameters are typed through both setParam forms, the class's own enum and
    ''' SqlDbType, so both are run in each transaction.
    ''' </summary>
    Private Sub Insert(db As clsDB, no As String, msg As String)
        db.setSQL("INSERT INTO XTM_SYSMSG (MSGKND, MSGNO, MSG, LASTUPDUSER_CD) VALUES ('T', @NO, @MSG, 'ZZZZ')")
        db.setParam("@NO", clsDB.Enum_dbType.dbNVarChar)
        db.setParam("@MSG", SqlDbType.NVarChar)
        db.setVal("@NO", no)
        db.setVal("@MSG", msg)
        db.execNonQuery(False)
    End Sub

    ''' <summary>
    ''' Returns how many 'T' rows carry the number, read into a fresh table through the Da set of
    ''' methods.
    ''' </summary>
    Private Function Count(db As clsDB, no As String) As Integer
        Dim dt As New DataTable
        db.setSQLDa("SELECT MSGNO FROM XTM_SYSMSG WHERE MSGKND = 'T' AND MSGNO = @NO")
        db.setParamDa("@NO", clsDB.Enum_dbType.dbNVarChar)
        db.setValDa("@NO", no)
        db.execQueryDa(dt)
        Return dt.Rows.Count
    End Function

    <Fact>
    Public Sub ParameterisedSelectFillsTypedListAndTable()
        Using db As New clsDB(TestDb.Config())
            Assert.True(db.chkConnection())
            Dim ar As New ArrayList
            db.setSQL("SELECT MSGKND, MSGNO, MSG FROM XTM_SYSMSG WHERE MSGKND = @K AND MSGNO = @N")
            db.setParam("@K", DbType.String)
            db.setParam("@N", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@K", "e")
            db.setVal("@N", "0014")
            Assert.Equal(1, db.execQuery(GetType(MsgRow), ar))
            ' SQL Server's default collation compares without case: 'e' finds 'E'.
            Assert.Equal("E", CType(ar(0), MsgRow).MSGKND)
            ' The message text still holds its %0% placeholder, so the row is read as stored.
            Assert.Contains("%0%", CType(ar(0), MsgRow).MSG)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectsWithTheConfiguredPasswordOnly()
        Dim cfg As datConfig = TestDb.Config()
        Using db As New clsDB(cfg)
            Assert.True(db.chkConnection())
        End Using
        ' Only the password differs from the working config, and chkConnection reports the failure
        ' as False rather than throwing.
        cfg.PW = "bt4"
        Using db As New clsDB(cfg)
            Assert.False(db.chkConnection())
        End Using
    End Sub

    <Fact>
    Public Sub TransactionCommitKeepsAndRollbackDropsRows()
        Using db As New clsDB(TestDb.Config())
            ' Earlier 'T' rows are cleared, so the counts below see only this test's inserts.
            db.setSQL("DELETE XTM_SYSMSG WHERE MSGKND = 'T'")
            db.execNonQuery(True)
            db.ctlTran(clsDB.Enum_TranMode.Begin)
            Insert(db, "0001", "commit")
            db.ctlTran(clsDB.Enum_TranMode.Commit)
            db.ctlTran(clsDB.Enum_TranMode.Begin)
            Insert(db, "0002", "rollback")
            db.ctlTran(clsDB.Enum_TranMode.RollBack)
            Assert.Equal(1, Count(db, "0001"))
            Assert.Equal(0, Count(db, "0002"))
            ' After the rollback only 0001 exists, so inserting it again fails with the number
            ' clsSysMst gives for a duplicate key.
            Dim ex = Assert.Throws(Of SqlException)(Sub() Insert(db, "0001", "again"))
            Assert.Equal(CInt(clsSysMst.sqlErrCode.KeyDuplicate), ex.Number)
        End Using
    End Sub

    <Fact>
    Public Sub TsqlFunctionsGiveSqlServerAnswers()
        Dim dt As New DataTable
        Using db As New clsDB(TestDb.Config())
            ' Styles 111 and 112 give yyyy/mm/dd and yyyymmdd. TOP 1 over XTM_SYSMSG yields one
            ' row whenever the table holds any, and ISNULL(NULL, N'x') + N'y' gives "xy".
            db.setSQLDa("SELECT TOP 1 CONVERT(nvarchar, CONVERT(datetime, '2024-03-05 10:11:12'), 111) AS D, " &
                        "CONVERT(nvarchar, CONVERT(datetime, '2024-03-05'), 112) AS E, ISNULL(NULL, N'x') + N'y' AS S " &
                        "FROM XTM_SYSMSG")
            db.execQueryDa(dt)
        End Using
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("2024/03/05", dt.Rows(0)("D"))
        Assert.Equal("20240305", dt.Rows(0)("E"))
        Assert.Equal("xy", dt.Rows(0)("S"))
    End Sub

    <Fact>
    Public Sub MessagesAndSettingsLoadFromTheirTables()
        ' The shared config is set before clsMsg is created, and setData then loads from that
        ' database.
        clsSysMst.ctlConfigData = TestDb.Config()
        Dim msg As New clsMsg()
        Assert.True(msg.setData() > 0)
        ' The one argument replaces the text's placeholder, and the message number follows in
        ' parentheses.
        Assert.Equal("氏名を入力してください。 (E0014)", msg.getMessage("TEST", "E0014", "氏名", Nothing))
        ' An unknown number still returns a text, one that starts with the no-message notice.
        Assert.StartsWith("メッセージはありません", msg.getMessage("TEST", "X9999"))
        Using db As New clsDB(TestDb.Config())
            Dim env As datEnv = New clsEnv().getEnv(db)
            Assert.Equal("0", env.getEnv(datEnv.Enum_ENV.ENV_00030))
            ' ENV_00002 has no value set, so getEnv gives Nothing rather than an empty string.
            Assert.Null(env.getEnv(datEnv.Enum_ENV.ENV_00002))
        End Using
    End Sub

    <Fact>
    Public Sub FailedReadTakesBackTheRowsItAppended()
        ' The first row (N NULL) is appended; the second (N 'x') fails on the Integer field. The caller's list keeps
        ' what it held before the call and nothing of the failed read.
        Using db As New clsDB(TestDb.Config())
            ' The list starts with one entry, so the test can tell what was there before the call
            ' from what the read added.
            Dim ar As New ArrayList From {"kept"}
            db.setSQL("SELECT N FROM (SELECT 1 AS K, NULL AS N UNION ALL SELECT 2, N'x') T ORDER BY K")
            Assert.ThrowsAny(Of Exception)(Function() db.execQuery(GetType(NumRow), ar))
            Assert.Equal(New Object() {"kept"}, ar.ToArray())
        End Using
    End Sub
End Class
