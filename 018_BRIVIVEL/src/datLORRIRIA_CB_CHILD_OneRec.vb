''' <summary>
''' Holds one child-related record as public fields and makes independent duplicates of it through
''' Copy. Every field is a String, an Integer, a Double?, an Integer? or a Date. As a result, the
''' field-by-field assignment in Copy leaves no mutable state shared between the original and its
''' duplicate. The PLUS record in this document turns back into this type through its OrgCopy
''' method.
''' </summary>
Public NotInheritable Class datLORRIRIA_CB_CHILD_OneRec

    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public CB_SERIAL_NO As Integer = 0
    Public GENDER_CD As String = Nothing
    ''' <summary>
    ''' NEWBORN_STATURE and NEWBORN_WEIGHT are nullable, so Nothing here means no value (HasValue is
    ''' False) and differs from a stored 0. The plain Integer fields around them cannot be Nothing;
    ''' they start at 0.
    ''' </summary>
    Public NEWBORN_STATURE As Double? = Nothing
    Public NEWBORN_WEIGHT As Integer? = Nothing
    Public APGARSCORE_1MIN As String = Nothing
    Public APGARSCORE_5MIN As String = Nothing
    Public IMMATURE As Integer = 0
    Public DEFORMITY As Integer = 0
    Public STILLBIRTH As Integer = 0
    Public CB_PTN1 As String = Nothing
    Public CB_PTN2 As String = Nothing
    Public CB_PTN3 As String = Nothing
    Public CB_PTN4 As String = Nothing
    Public NEWBORN_NO As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to a Date gives the structure's default, DateTime.MinValue, rather than an
    ''' empty value, so an unset CHD_CB_DT or LASTUPD_DT reads as that value.
    ''' </summary>
    Public CHD_CB_DT As Date = Nothing
    Public CHD_CB_TIME As String = Nothing
    Public CHD_BLOODTYPE_CD As String = Nothing
    Public CHD_RH_CD As String = Nothing
    Public CHD_PATIENT_NO As String = Nothing
    Public CHD_REMARKS As String = Nothing
    Public CHD_CB_CHK1 As Integer = 0
    Public CHD_CB_CHK2 As Integer = 0
    Public CHD_CB_CHK3 As Integer = 0
    Public CHD_CB_CHK4 As Integer = 0
    Public CHD_CB_CHK5 As Integer = 0
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing

    ''' <summary>
    ''' Creates a new record and assigns each field from this one. A field added to the class but
    ''' not to this list comes back in the duplicate with its declared default.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_CB_CHILD_OneRec

        Dim rtn As New datLORRIRIA_CB_CHILD_OneRec

        With rtn
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .CB_SERIAL_NO = Me.CB_SERIAL_NO
            .GENDER_CD = Me.GENDER_CD
            .NEWBORN_STATURE = Me.NEWBORN_STATURE
            .NEWBORN_WEIGHT = Me.NEWBORN_WEIGHT
            .APGARSCORE_1MIN = Me.APGARSCORE_1MIN
            .APGARSCORE_5MIN = Me.APGARSCORE_5MIN
            .IMMATURE = Me.IMMATURE
            .DEFORMITY = Me.DEFORMITY
            .STILLBIRTH = Me.STILLBIRTH
            .CB_PTN1 = Me.CB_PTN1
            .CB_PTN2 = Me.CB_PTN2
            .CB_PTN3 = Me.CB_PTN3
            .CB_PTN4 = Me.CB_PTN4
            .NEWBORN_NO = Me.NEWBORN_NO
            .CHD_CB_DT = Me.CHD_CB_DT
            .CHD_CB_TIME = Me.CHD_CB_TIME
            .CHD_BLOODTYPE_CD = Me.CHD_BLOODTYPE_CD
            .CHD_RH_CD = Me.CHD_RH_CD
            .CHD_PATIENT_NO = Me.CHD_PATIENT_NO
            .CHD_REMARKS = Me.CHD_REMARKS
            .CHD_CB_CHK1 = Me.CHD_CB_CHK1
            .CHD_CB_CHK2 = Me.CHD_CB_CHK2
            .CHD_CB_CHK3 = Me.CHD_CB_CHK3
            .CHD_CB_CHK4 = Me.CHD_CB_CHK4
            .CHD_CB_CHK5 = Me.CHD_CB_CHK5
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
        End With

        Return rtn
    End Function

End Class
