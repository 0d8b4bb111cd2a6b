Imports Xunit
Imports TELREMEX
Imports BT4MENU

''' <summary>The start's path without a person: BT4.config, login, menu rows, open by reflection, start status.</summary>
Public Class BT4MenuTests
    <Fact>
    Public Sub StartLoginMenuAndOpenByReflection()
        'BT4.config beside the tests (the test host's StartupPath is not the output folder)
        Using fs As IO.Stream = IO.File.OpenRead(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, clsConfig.CST_CONF_NM))
            Assert.Equal(0, clsBT4Menu.startUp(CType(New Xml.Serialization.XmlSerializer(GetType(datConfig)).Deserialize(fs), datConfig)))
        End Using
        Assert.Equal("E0001", clsBT4Menu.login("", "admin")(0))
        Assert.Equal("E0032", clsBT4Menu.login("0001", "wrong")(0))
        Assert.Null(clsBT4Menu.login("0001", "admin"))
        Assert.Equal("0001", clsSysMst.getLoginId())
        clsBT4Menu.startMenu()
        Dim rows As DataTable = clsBT4Menu.getMenuRows()
        Assert.NotEmpty(rows.Select("FNC_CD='XSY040F010'"))
        Assert.Empty(rows.Select("PRD_NO<>5"))                 'activation filter (no activation rows): only the system product
        'a built part's screen by reflection (XSY040F010, password change), and the menu's start-status row
        Using frm As frmBase = clsBT4Menu.openFunction(rows.Select("FNC_CD='XSY040F010'")(0), -1, -1, Nothing)
            Assert.Equal("XSY.XSY040F010", frm.GetType().FullName)
            Assert.True(frm.Visible)
        End Using
        Dim st As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData)
            db.setSQLDa(sqlBT4MenuMenu.selStartStatus)
            db.setParamDa(sqlBT4MenuMenu.prmHOST_NM, clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa(sqlBT4MenuMenu.prmFNC_CD, clsDB.Enum_dbType.dbNVarChar)
            db.setValDa(sqlBT4MenuMenu.prmHOST_NM, clsConst.CST_HOST_NM)
            db.setValDa(sqlBT4MenuMenu.prmFNC_CD, clsBT4Menu.CST_FNC_CD)
            db.execQueryDa(st)
        End Using
        Assert.Equal(1, st.Rows.Count)
        clsBT4Menu.endMenu()
    End Sub
End Class
