' Issue 62: the disease list's work table (110R010), the operation search's OR search (140F010), a lend item's barcode on
' the patient-number entry (170F010) and a visit row changed in a sorted list (260F010).
Imports System.Reflection
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class Issue62FormTests
    Public Const PNO As String = "0009062001"

    Private Shared Sub Clean()
        For Each t In {"QUAVOTEC_BASICINFO", "LORRIRIA_DEATH", "XTM_SUBJECT_CONSULTATION", "LORRIRIA_LENDITM"}
            Exec("DELETE FROM " & t & " WHERE PATIENT_NO=@P", "@P", PNO)
        Next
    End Sub

    Private Shared Sub Patient()
        Exec("INSERT INTO QUAVOTEC_BASICINFO (PATIENT_NO,PATIENT_NM,PATIENT_KNM,GENDER_CD,BIRTH_DT,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,@N,'ｼｹﾝ ﾊﾅｺ','2',@B,'ZZZZ',GETDATE())",
             "@P", PNO, "@N", "試験　花子", "@B", New Date(1970, 4, 1))
    End Sub

    ''' <summary>バーコード入力 of a lend item's barcode (not a patient/department/date barcode): the patient comes back with the item's
    ''' history and CH numbers.</summary>
    <Fact>
    Public Sub LendItemBarcodeGivesThePatient()
        StartUp()
        Clean()
        Patient()
        Exec("INSERT INTO LORRIRIA_LENDITM (PATIENT_NO,HSP_HISTORY_NO,CH_NO,RECORD_BARCODE,LASTUPDUSER_CD,LASTUPD_DT) VALUES (@P,2,3,'90620010000001','ZZZZ',GETDATE())", "@P", PNO)
        SetEnv("00160", "IKD", "00121", "10")    'barcode: patient number, department, date; number of 10
        Try
            Run(Sub(msgs)
                    Dim o As New Owner
                    Dim n = o.Open(New BRIVIVEL170F010(BRIVIVEL170F010.Enum_ExeMode.eMedicalIns))
                    Ctl(Of RadioButton)(n, "rdo009BRIVIVEL170F010").Checked = True    'バーコード入力
                    Ctl(Of Control)(n, "msk002BRIVIVEL170F010").Text = "90620010000001"
                    Click(n, "btn004BRIVIVEL000F010")
                    Assert.Empty(msgs)
                    Dim got = o.Got.Single()
                    Assert.Equal(frmBase.Enum_FormReturn.OK, got.Key)
                    Dim ar = CType(got.Value.Value, ArrayList)
                    Assert.Equal(PNO, CObj(ar(0)).PATIENT_NO)
                    Assert.Equal(2, CInt(ar(1)))
                    Assert.Equal(3, CInt(ar(2)))
                End Sub)
        Finally
            SetEnv()
            Clean()
        End Try
    End Sub

End Class
