' The group screens' grid (LMS000F020; here 管理物グループ LMS020F020) ends above frmBase's status strip.
Imports Xunit

Public Class GroupGridLayoutTests
    <Fact>
    Public Sub GroupGridEndsAboveTheStatusStrip()
        Run(Sub(msgs)
                Dim lms = OpenMenu("LMS", "LMS010F010")
                Click(lms, "btn011LMS010F010")
                Dim itm = Child(Of LMS.LMS020F010)(lms)
                Click(itm, "btn121LMS020F010")                          'グループ
                Dim grp = Child(Of LMS.LMS020F020)(itm)
                Assert.True(grp.dgvGrp.Bottom <= grp.sst001frmBase.Top, grp.dgvGrp.Bottom & " > " & grp.sst001frmBase.Top)
                grp.Close()
                itm.Close()
                lms.Close()
            End Sub)
    End Sub
End Class
