' 動作環境設定 (XSY050F010) 更新 from the grid.
Imports System.Windows.Forms
Imports Xunit

Partial Public Class XSYTests

    ''' <summary>A 設定値 typed in the row current since opening, then F7 with the focus in the grid: written, no S0007.</summary>
    <Fact>
    Public Sub XSY050F010_F7WritesTheValueTypedInTheGrid()
        StartUp()
        Exec("INSERT INTO XTM_ENV(OPERATING_SET_CD,GRP_CD,PRD_CD,GRP2_NM,SET_NM,EXPLANATION,SET_VAL,INPUT_DIV,DSPORDER,DSP_CD,LASTUPDUSER_CD) VALUES('99902',1,0,'全般','テスト設定2','','A',1,0,'C1002','ZZZZ')")
        Try
            RunForm("XSY050F010",
                Sub(frm, msgs)
                    Dim dgv = Ctl(Of DataGridView)(frm, "dgv001XSY050F010")
                    dgv.Focus()
                    dgv.CurrentCell = dgv.Rows(0).Cells("SET_VAL")
                    dgv.BeginEdit(True)
                    dgv.EditingControl.Text = "B"
                    PressKey(frm, Keys.F7)
                    WaitFor(Function() msgs.Count >= 2)
                    Assert.Equal(2, msgs.Count)
                    Assert.Contains("(I0006)", msgs(1))
                End Sub)
            Assert.Equal("B", CStr(Exec("SELECT SET_VAL FROM XTM_ENV WHERE OPERATING_SET_CD='99902'")))
        Finally
            Exec("DELETE FROM XTM_ENV WHERE OPERATING_SET_CD='99902'")
        End Try
    End Sub

End Class
