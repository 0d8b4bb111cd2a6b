Imports Xunit
Imports TELREMEX

Public Class MiscTests
    <Fact>
    Public Sub HashIsSha512OfUtf8InLowerHex()
        ' The expected value is 128 hex digits, 512 bits, so the hash compared is SHA-512 whatever
        ' the method's name says.
        Assert.Equal("68bbd907ecbe6efc4332d6f6c5173bdab4138bd9f59b333f4d363467f2a299db8cbab17b8786e28e9961a30dc887302dda6648813ccc1916271a3bb1f69033fa",
                     clsMisc.getSha1Hash("@abc"))
    End Sub

    <Fact>
    Public Sub ByteCountsShiftJisTwoBytesForFullWidth()
        ' In Shift-JIS, あ and い take two bytes each and a takes one: 2 + 2 + 1 = 5.
        Assert.Equal(5, clsMisc.getByteCnt("あいa"))
        ' fMidB cuts by bytes and never splits a double-byte character.
        Assert.Equal("い", clsMisc.fMidB("あいう", 2, 3))
    End Sub

    <Fact>
    Public Sub DbTypeCodesIndexSqlDbTypes()
        ' Built from an empty datConfig; only the mapping from the class's enum to SqlDbType is
        ' checked.
        Dim db As New clsDB(New datConfig())
        Assert.Equal(SqlDbType.Int, db.getDBtype(clsDB.Enum_dbType.dbInt))
        Assert.Equal(SqlDbType.DateTime, db.getDBtype(clsDB.Enum_dbType.dbDateTime))
        Assert.Equal(SqlDbType.Decimal, db.getDBtype(clsDB.Enum_dbType.dbNumeric))
        Assert.Equal(SqlDbType.NVarChar, db.getDBtype(clsDB.Enum_dbType.dbNVarChar))
        Assert.Equal(SqlDbType.Float, db.getDBtype(clsDB.Enum_dbType.dbFloat))
    End Sub
End Class
