' A close the screen switched AutoValidate off for goes through under Mono, as on Windows: 医療機関 (XMS130F010)
' with a group code its list lacks closes on 閉じる(F12) at once.
Imports Xunit

Public Class MedicalInstitutionCloseTests
    <Fact>
    Public Sub MedicalInstitutionWithAnUnlistedGroupClosesOnF12()
        Run(Sub(msgs)
                Dim mms = OpenMenu("MMS", "MMS010F010")
                Click(mms, "btn043MMS010F010")                          '医療機関
                Dim agc = Child(Of XMS.XMS130F010)(mms)
                SetText(agc, "cmb007XMS130F010", "99")                  'S0008 in the status bar
                agc.ActiveControl = Ctl(Of Control)(agc, "cmb007XMS130F010")
                Click(agc, "btn008XMS000F010")                          '閉じる(F12)
                Assert.Empty(msgs)
                Assert.True(agc.IsDisposed)
                mms.Close()
            End Sub)
    End Sub
End Class
