''' <summary>
''' Stores every field as a String, including dates, serial number and check values, so no type
''' conversion happens on assignment. Unlike datLTI_MNGITEMINFO_OneRec, it also has
''' PERM_PRESERV_FLG. The default Item property reaches fields by name through reflection:
''' rec("REMARKS") = "abc" finds the public field REMARKS and sets it. The name must match a field
''' exactly, case included. For an unknown name, GetField returns Nothing and the next call throws
''' NullReferenceException. Since every field is a String, SetValue always gets a value of the right
''' type, and CStr of an unset field returns Nothing.
''' </summary>
Public NotInheritable Class datLTI_MNGITEMINFO_IMP
    Public PATIENT_NO As String = Nothing
    Public MNGITEM_CD As String = Nothing
    Public SERIAL_NO As String = Nothing
    Public BYOREKI_NO As String = Nothing
    Public DIV1_CD As String = Nothing
    Public DIV2_CD As String = Nothing
    Public FIRSTRECEIVING_DT As String = Nothing
    Public LASTRECEIVING_DT As String = Nothing
    Public RECIPIENT_CD As String = Nothing
    Public KEEPLCT_CD As String = Nothing
    Public MNGSTATUS_CD As String = Nothing
    Public PERM_PRESERV_FLG As String = Nothing
    Public REMARKS As String = Nothing
    Public DATE1 As String = Nothing
    Public DATE2 As String = Nothing
    Public DOCTOR_CD As String = Nothing
    Public MNGITEMCMB1 As String = Nothing
    Public MNGITEMCMB2 As String = Nothing
    Public MNGITEMTEXT1 As String = Nothing
    Public MNGITEMTEXT2 As String = Nothing
    Public MNGITEMCHK1 As String = Nothing
    Public MNGITEMCHK2 As String = Nothing
    Public MNGITEMCHK3 As String = Nothing
    Public MNGITEMCHK4 As String = Nothing
    Public VOLUMEKEY As String = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As String = Nothing

    Default Public Property Item(ByVal name As String) As String
        Get
            Dim t As Type = GetType(datLTI_MNGITEMINFO_IMP)
            Dim fld As System.Reflection.FieldInfo = t.GetField(name)
            Return CStr(fld.GetValue(Me))
        End Get
        Set(value As String)
            Dim t As Type = GetType(datLTI_MNGITEMINFO_IMP)
            Dim fld As System.Reflection.FieldInfo = t.GetField(name)
            fld.SetValue(Me, value)
        End Set
    End Property
End Class
