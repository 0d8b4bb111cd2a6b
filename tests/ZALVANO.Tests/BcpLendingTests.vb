' 印刷（貸出管理） BCP020F010 finds a patient by a number typed short, padded as it leaves the field.
Imports Xunit

Public Class BcpLendingTests
    <Fact>
    Public Sub BcpLendingFindsAShortNumber()
        ' Removes any rows left from an earlier run, so exactly one item exists for patient
        ' 0000001001.
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO='0000001001'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD='92'")
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD,MNGITEM_NM,MNGITEM_RNM) VALUES ('92','フィルム','フィルム')")
        Exec("INSERT INTO LTI_MNGITEMINFO (PATIENT_NO,MNGITEM_CD,SERIAL_NO,LASTUPDUSER_CD) VALUES ('0000001001','92',1,'ZZZZ')")
        Run(Sub(msgs)
                Dim frm = CType(OpenMenu("BCP020F010"), BCP.BCP020F010)
                Dim m = Ctl(Of Control)(frm, "txt005BCP020F010")
                m.Focus()
                ' Typed short; moving focus to the button makes the field pad it to 0000001001
                ' before the search.
                m.Text = "1001"
                Ctl(Of Button)(frm, "btn006BCP020F010").Focus()
                Click(frm, "btn006BCP020F010")
                Assert.True(frm.Labels.Rows.Count = 1, "no labels: " & String.Join(" / ", msgs))
                ' The label must carry the padded number, not the four digits typed.
                Assert.Equal("0000001001", frm.Labels.Rows(0)("PATIENT_NO"))
            End Sub)
    End Sub
End Class
