Imports Xunit
Imports TELREMEX

''' <summary>clsDB on the SQL Server stand-in, in the forms the parts send that SQL Server accepts.</summary>
Public Class StandInTests
    Private Shared Function Scalar(db As clsDB, sql As String) As Object
        Dim dt As New DataTable
        db.setSQLDa(sql, False)
        db.execQueryDa(dt)
        Return dt.Rows(0)(0)
    End Function

    Private Shared Function StartRows(db As clsDB) As Integer
        Return CInt(Scalar(db, "SELECT COUNT(*) FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM = 'STANDIN-TEST'"))
    End Function

    ' A NULL of a typed parameter (RALMEVO's re-import: CASE WHEN @p IS NULL THEN ... ELSE @p END).
    <Fact>
    Public Sub TypedNullParameter()
        Using db As New clsDB(TestDb.Config())
            db.setSQL("UPDATE XTM_USER SET LASTUPD_DT = CASE WHEN @DT IS NULL THEN LASTUPD_DT ELSE @DT END WHERE USER_CD = @CD")
            db.setParam("@DT", clsDB.Enum_dbType.dbDateTime)
            db.setParam("@CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DT", Date.Now, True)
            db.setVal("@CD", "0001")
            Assert.Equal(1, db.execNonQuery(True))
        End Using
    End Sub

    ' A parameter named with a trailing space (clsRALMEVO_BT4BM "@MainDisease ") is the SQL's @MainDisease.
    <Fact>
    Public Sub TrailingSpaceParameterName()
        Using db As New clsDB(TestDb.Config())
            db.setSQLDa("SELECT COUNT(*) FROM XTM_USER WHERE USER_CD = @MainDisease", False)
            db.setParamDa("@MainDisease ", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@MainDisease ", "0001")
            Dim dt As New DataTable
            db.execQueryDa(dt)
            Assert.Equal(1, CInt(dt.Rows(0)(0)))
        End Using
    End Sub

    ' ISNULL(datetime, '') <> '' (ZALVANO's lend searches) is answered at once: '' is 1900-01-01 in the column's type.
    <Fact>
    Public Sub IsNullOnDatetimeWithBlank()
        Using db As New clsDB(TestDb.Config())
            Dim pglog = IO.Path.Combine(If(Environment.GetEnvironmentVariable("SQLSS_DIR"), "/tmp/sqlss"), "run", "pg.log")
            Dim before = If(IO.File.Exists(pglog), New IO.FileInfo(pglog).Length, 0L)
            Assert.Equal(CInt(Scalar(db, "SELECT COUNT(*) FROM XTM_USER")),
                         CInt(Scalar(db, "SELECT COUNT(*) FROM XTM_USER WHERE ISNULL(LASTUPD_DT, '') <> ''")))
            If IO.File.Exists(pglog) Then
                Using fs As New IO.FileStream(pglog, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    fs.Seek(before, IO.SeekOrigin.Begin)
                    Assert.DoesNotContain("invalid input syntax for type timestamp", New IO.StreamReader(fs).ReadToEnd())
                End Using
            End If
        End Using
    End Sub

    ' A file of INSERT statements separated by ';' run through the stand-in's --run (as db/create.sh runs the seed, here
    ' without SQLSS_PGPORT) inserts each row once into the stand-in's own database.
    <Fact>
    Public Sub MultiStatementInsertBatch()
        Using db As New clsDB(TestDb.Config())
            db.setSQL("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM = 'STANDIN-TEST'") : db.execNonQuery(True)
            Dim dir = If(Environment.GetEnvironmentVariable("SQLSS_DIR"), "/tmp/sqlss")
            Dim sql = IO.Path.Combine(IO.Path.GetTempPath(), "standin-batch.sql")
            IO.File.WriteAllText(sql, "INSERT INTO QUAVOTEC_STARTSTATUS (HOST_NM, FNC_CD) VALUES ('STANDIN-TEST', 'A');" & vbLf &
                                      "INSERT INTO QUAVOTEC_STARTSTATUS (HOST_NM, FNC_CD) VALUES ('STANDIN-TEST', 'B');" & vbLf)
            Dim psi As New ProcessStartInfo("dotnet", IO.Path.Combine(dir, "bin", "SqlServerStandIn.dll") & " --run BT4DB " & sql) With {.UseShellExecute = False}
            psi.EnvironmentVariables.Remove("SQLSS_PGPORT")
            Using p = Process.Start(psi)
                p.WaitForExit()
                Assert.Equal(0, p.ExitCode)
            End Using
            Assert.Equal(2, StartRows(db))
            db.setSQL("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM = 'STANDIN-TEST'") : db.execNonQuery(True)
        End Using
    End Sub

    ' A datetime written with milliseconds (a start time from DateTime.Now) is found again by the value read back.
    <Fact>
    Public Sub DatetimeMillisecondsMatch()
        Using db As New clsDB(TestDb.Config())
            db.setSQL("INSERT INTO QUAVOTEC_STARTSTATUS (HOST_NM, START_DT, FNC_CD) VALUES ('STANDIN-TEST', @DT, 'MS')")
            db.setParam("@DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DT", New DateTime(2026, 12, 14, 10, 20, 30, 123))
            db.execNonQuery(True)
            Dim back = CDate(Scalar(db, "SELECT START_DT FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM = 'STANDIN-TEST'"))
            db.setSQL("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM = 'STANDIN-TEST' AND START_DT = @DT")
            db.setParam("@DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@DT", back)
            Assert.Equal(1, db.execNonQuery(True))
        End Using
    End Sub
End Class
