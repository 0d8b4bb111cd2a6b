''' <summary>
''' Holds one medical cost detail record as public fields: a patient number, a date and a serial
''' number, a department code, MNG_NO, 45 numbered integer cost amounts, other-department text,
''' capture, registration and update timestamps, and two department name fields. Its three methods
''' each build a new object field by field. Copy returns the same type with every field, OrgCopy
''' returns datLORRIRIA_MED_COST_DETAILS_OneRec without the two name fields, and KeyCopy returns
''' only the three fields that datLORRIRIA_MED_COST_DETAILS_KeyRec compares on. The key class orders
''' keys through IComparable and can copy itself.
''' </summary>
Public NotInheritable Class datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec 
    ''' <summary>
    ''' A String initialized to Nothing stays null until set, so code that calls methods on
    ''' PATIENT_NO, such as KeyRec.CompareTo after KeyCopy, needs it assigned first.
    ''' </summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to a Date gives DateTime.MinValue rather than a null, so an unset date
    ''' cannot be told apart from that value.
    ''' </summary>
    Public MED_COST_DATE As Date = Nothing
    ''' <summary>
    ''' Assigning Nothing to an Integer gives 0, so an unset SERIAL_NO or MNG_NO reads as 0.
    ''' </summary>
    Public SERIAL_NO As Integer = Nothing
    Public DEPT_CD As String = Nothing
    Public MNG_NO As Integer = Nothing
    ''' <summary>
    ''' The 45 cost fields run from MED_COST01 to MED_COST45 and each starts at 0. Copy and OrgCopy
    ''' assign them one by one by name, so a field added here must also be added to both methods, or
    ''' the copies will leave it at 0.
    ''' </summary>
    Public MED_COST01 As Integer = Nothing
    Public MED_COST02 As Integer = Nothing
    Public MED_COST03 As Integer = Nothing
    Public MED_COST04 As Integer = Nothing
    Public MED_COST05 As Integer = Nothing
    Public MED_COST06 As Integer = Nothing
    Public MED_COST07 As Integer = Nothing
    Public MED_COST08 As Integer = Nothing
    Public MED_COST09 As Integer = Nothing
    Public MED_COST10 As Integer = Nothing
    Public MED_COST11 As Integer = Nothing
    Public MED_COST12 As Integer = Nothing
    Public MED_COST13 As Integer = Nothing
    Public MED_COST14 As Integer = Nothing
    Public MED_COST15 As Integer = Nothing
    Public MED_COST16 As Integer = Nothing
    Public MED_COST17 As Integer = Nothing
    Public MED_COST18 As Integer = Nothing
    Public MED_COST19 As Integer = Nothing
    Public MED_COST20 As Integer = Nothing
    Public MED_COST21 As Integer = Nothing
    Public MED_COST22 As Integer = Nothing
    Public MED_COST23 As Integer = Nothing
    Public MED_COST24 As Integer = Nothing
    Public MED_COST25 As Integer = Nothing
    Public MED_COST26 As Integer = Nothing
    Public MED_COST27 As Integer = Nothing
    Public MED_COST28 As Integer = Nothing
    Public MED_COST29 As Integer = Nothing
    Public MED_COST30 As Integer = Nothing
    Public MED_COST31 As Integer = Nothing
    Public MED_COST32 As Integer = Nothing
    Public MED_COST33 As Integer = Nothing
    Public MED_COST34 As Integer = Nothing
    Public MED_COST35 As Integer = Nothing
    Public MED_COST36 As Integer = Nothing
    Public MED_COST37 As Integer = Nothing
    Public MED_COST38 As Integer = Nothing
    Public MED_COST39 As Integer = Nothing
    Public MED_COST40 As Integer = Nothing
    Public MED_COST41 As Integer = Nothing
    Public MED_COST42 As Integer = Nothing
    Public MED_COST43 As Integer = Nothing
    Public MED_COST44 As Integer = Nothing
    Public MED_COST45 As Integer = Nothing
    Public OTHER_DEPT_INFO As String = Nothing
    Public DATA_CAPTURE_DT As Date = Nothing
    Public NEW_REG_DT As Date = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing
    ' Plusレコード用
    Public DEPT_NM As String = Nothing
    ''' <summary>
    ''' Only Copy carries DEPT_NM and DEPT_RNM over. OrgCopy and KeyCopy leave them out.
    ''' </summary>
    Public DEPT_RNM As String = Nothing

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns a new instance with every field assigned from this one, including DEPT_NM and
    ''' DEPT_RNM. Date and Integer are value types, so changing them on either object leaves the
    ''' other unchanged. The strings are shared, but since .NET strings are immutable, reassigning a
    ''' string field on one object does not affect the other.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec
        Dim wMed_Cost_DetailsPlus As New datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec
        With wMed_Cost_DetailsPlus
            .PATIENT_NO = PATIENT_NO
            .MED_COST_DATE = MED_COST_DATE
            .SERIAL_NO = SERIAL_NO
            .DEPT_CD = DEPT_CD
            .MNG_NO = MNG_NO
            .MED_COST01 = MED_COST01
            .MED_COST02 = MED_COST02
            .MED_COST03 = MED_COST03
            .MED_COST04 = MED_COST04
            .MED_COST05 = MED_COST05
            .MED_COST06 = MED_COST06
            .MED_COST07 = MED_COST07
            .MED_COST08 = MED_COST08
            .MED_COST09 = MED_COST09
            .MED_COST10 = MED_COST10
            .MED_COST11 = MED_COST11
            .MED_COST12 = MED_COST12
            .MED_COST13 = MED_COST13
            .MED_COST14 = MED_COST14
            .MED_COST15 = MED_COST15
            .MED_COST16 = MED_COST16
            .MED_COST17 = MED_COST17
            .MED_COST18 = MED_COST18
            .MED_COST19 = MED_COST19
            .MED_COST20 = MED_COST20
            .MED_COST21 = MED_COST21
            .MED_COST22 = MED_COST22
            .MED_COST23 = MED_COST23
            .MED_COST24 = MED_COST24
            .MED_COST25 = MED_COST25
            .MED_COST26 = MED_COST26
            .MED_COST27 = MED_COST27
            .MED_COST28 = MED_COST28
            .MED_COST29 = MED_COST29
            .MED_COST30 = MED_COST30
            .MED_COST31 = MED_COST31
            .MED_COST32 = MED_COST32
            .MED_COST33 = MED_COST33
            .MED_COST34 = MED_COST34
            .MED_COST35 = MED_COST35
            .MED_COST36 = MED_COST36
            .MED_COST37 = MED_COST37
            .MED_COST38 = MED_COST38
            .MED_COST39 = MED_COST39
            .MED_COST40 = MED_COST40
            .MED_COST41 = MED_COST41
            .MED_COST42 = MED_COST42
            .MED_COST43 = MED_COST43
            .MED_COST44 = MED_COST44
            .MED_COST45 = MED_COST45
            .OTHER_DEPT_INFO = OTHER_DEPT_INFO
            .DATA_CAPTURE_DT = DATA_CAPTURE_DT
            .NEW_REG_DT = NEW_REG_DT
            .LASTUPDUSER_CD = LASTUPDUSER_CD
            .LASTUPD_DT = LASTUPD_DT
            .DEPT_NM = DEPT_NM
            .DEPT_RNM = DEPT_RNM
        End With
        Return wMed_Cost_DetailsPlus
    End Function

    ''' <summary>
    ''' Converts to datLORRIRIA_MED_COST_DETAILS_OneRec by assigning each field that both classes
    ''' have. DEPT_NM and DEPT_RNM exist only on this class, so they are dropped.
    ''' </summary>
    Public Function OrgCopy() As datLORRIRIA_MED_COST_DETAILS_OneRec
        Dim wMed_Cost_Details As New datLORRIRIA_MED_COST_DETAILS_OneRec
        With wMed_Cost_Details
            .PATIENT_NO = PATIENT_NO
            .MED_COST_DATE = MED_COST_DATE
            .SERIAL_NO = SERIAL_NO
            .DEPT_CD = DEPT_CD
            .MNG_NO = MNG_NO
            .MED_COST01 = MED_COST01
            .MED_COST02 = MED_COST02
            .MED_COST03 = MED_COST03
            .MED_COST04 = MED_COST04
            .MED_COST05 = MED_COST05
            .MED_COST06 = MED_COST06
            .MED_COST07 = MED_COST07
            .MED_COST08 = MED_COST08
            .MED_COST09 = MED_COST09
            .MED_COST10 = MED_COST10
            .MED_COST11 = MED_COST11
            .MED_COST12 = MED_COST12
            .MED_COST13 = MED_COST13
            .MED_COST14 = MED_COST14
            .MED_COST15 = MED_COST15
            .MED_COST16 = MED_COST16
            .MED_COST17 = MED_COST17
            .MED_COST18 = MED_COST18
            .MED_COST19 = MED_COST19
            .MED_COST20 = MED_COST20
            .MED_COST21 = MED_COST21
            .MED_COST22 = MED_COST22
            .MED_COST23 = MED_COST23
            .MED_COST24 = MED_COST24
            .MED_COST25 = MED_COST25
            .MED_COST26 = MED_COST26
            .MED_COST27 = MED_COST27
            .MED_COST28 = MED_COST28
            .MED_COST29 = MED_COST29
            .MED_COST30 = MED_COST30
            .MED_COST31 = MED_COST31
            .MED_COST32 = MED_COST32
            .MED_COST33 = MED_COST33
            .MED_COST34 = MED_COST34
            .MED_COST35 = MED_COST35
            .MED_COST36 = MED_COST36
            .MED_COST37 = MED_COST37
            .MED_COST38 = MED_COST38
            .MED_COST39 = MED_COST39
            .MED_COST40 = MED_COST40
            .MED_COST41 = MED_COST41
            .MED_COST42 = MED_COST42
            .MED_COST43 = MED_COST43
            .MED_COST44 = MED_COST44
            .MED_COST45 = MED_COST45
            .OTHER_DEPT_INFO = OTHER_DEPT_INFO
            .DATA_CAPTURE_DT = DATA_CAPTURE_DT
            .NEW_REG_DT = NEW_REG_DT
            .LASTUPDUSER_CD = LASTUPDUSER_CD
            .LASTUPD_DT = LASTUPD_DT
        End With
        Return wMed_Cost_Details
    End Function

    ''' <summary>
    ''' Takes only PATIENT_NO, MED_COST_DATE and SERIAL_NO, which are exactly the fields
    ''' KeyRec.CompareTo uses. The result can be sorted or compared without the cost data.
    ''' </summary>
    Public Function KeyCopy() As datLORRIRIA_MED_COST_DETAILS_KeyRec
        Dim wMed_Cost_Details As New datLORRIRIA_MED_COST_DETAILS_KeyRec
        With wMed_Cost_Details
            .PATIENT_NO = PATIENT_NO
            .MED_COST_DATE = MED_COST_DATE
            .SERIAL_NO = SERIAL_NO
        End With
        Return wMed_Cost_Details
    End Function
End Class

''' <summary>
''' Holds the three comparison fields on their own. Its defaults follow the same rules as the record
''' class: a null PATIENT_NO, DateTime.MinValue for the date and 0 for SERIAL_NO.
''' </summary>
Public NotInheritable Class datLORRIRIA_MED_COST_DETAILS_KeyRec
    Implements IComparable
    Public PATIENT_NO As String = Nothing
    Public MED_COST_DATE As Date = Nothing
    Public SERIAL_NO As Integer = Nothing

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Orders keys by PATIENT_NO, then MED_COST_DATE, then SERIAL_NO, and each later field is only
    ''' compared when the earlier ones are equal. obj must be a datLORRIRIA_MED_COST_DETAILS_KeyRec, or
    ''' the cast throws. Both PATIENT_NO values must be set, or the call throws.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        ' String.CompareTo is culture-sensitive, and it returns a positive value when its argument
        ' is Nothing. So a key whose PATIENT_NO is unset sorts before this one, while an unset
        ' PATIENT_NO on this key throws. A Nothing obj throws when its PATIENT_NO is read.
        If (PATIENT_NO.CompareTo(CType(obj, datLORRIRIA_MED_COST_DETAILS_KeyRec).PATIENT_NO) = 0) = False Then
            Return PATIENT_NO.CompareTo(CType(obj, datLORRIRIA_MED_COST_DETAILS_KeyRec).PATIENT_NO)
        ElseIf (MED_COST_DATE.CompareTo(CType(obj, datLORRIRIA_MED_COST_DETAILS_KeyRec).MED_COST_DATE) = 0) = False Then
            Return MED_COST_DATE.CompareTo(CType(obj, datLORRIRIA_MED_COST_DETAILS_KeyRec).MED_COST_DATE)
        Else
            ' Example: ("A", same date, 2) against ("A", same date, 5). Patient and date both
            ' compare as 0, so the result is 2.CompareTo(5), which is negative, and the first key
            ' sorts first.
            Return SERIAL_NO.CompareTo(CType(obj, datLORRIRIA_MED_COST_DETAILS_KeyRec).SERIAL_NO)
        End If
    End Function

    ''' <summary>
    ''' Returns an independent key with the same three values, so comparing it gives 0 against the
    ''' original.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_MED_COST_DETAILS_KeyRec
        Dim wMed_Cost_DetailsKey As New datLORRIRIA_MED_COST_DETAILS_KeyRec
        With wMed_Cost_DetailsKey
            .PATIENT_NO = PATIENT_NO
            .MED_COST_DATE = MED_COST_DATE
            .SERIAL_NO = SERIAL_NO
        End With
        Return wMed_Cost_DetailsKey
    End Function
End Class
