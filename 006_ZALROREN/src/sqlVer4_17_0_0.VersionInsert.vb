Option Strict Off
Option Explicit On

Imports TELREMEX
Imports BRIVIVEL

Partial Public Class sqlVer4_17_0_0
    ' sqlInsVersion in the form the other versions give it (sqlVer4_16_0_0, sqlVer4_20_0_0); the numbered statements have no source and stay empty.
    Shared Sub New()
        sqlInsVersion = "IF EXISTS (SELECT ID FROM XTM_VERSION ) DELETE FROM XTM_VERSION" & vbCrLf & vbCrLf & _
        "INSERT INTO XTM_VERSION(ID,MEG_VER,MIN_VER,BLD_VER,REV_VER,REMARKS,LASTUPDUSER_CD,LASTUPD_DT) VALUES(" & _
        "'1',4,17,0,0,NULL,'" & clsConst.CST_ADMIN_USER & "','" & Now.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "')"
    End Sub
End Class
