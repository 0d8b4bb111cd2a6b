''' <summary>
''' Repeats every field of datLORRIRIA_CB_CHILD_OneRec with the same names and types, then adds display
''' texts. OrgCopy assigns by name, so the two field lists must be kept in step.
''' </summary>
Public NotInheritable Class datLORRIRIA_CB_CHILD_PLUS_OneRec

    ''' <summary>
    ''' These thirty fields mirror the base record in the same order. Their defaults likewise mean
    ''' Nothing for strings, 0 for Integers, no value for the nullable stature and weight, and
    ''' DateTime.MinValue for the two Date fields.
    ''' </summary>
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public CB_SERIAL_NO As Integer = 0
    Public GENDER_CD As String = Nothing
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

    '>>付属情報
    Public GENDER_NM As String = Nothing
    ''' <summary>
    ''' From GENDER_NM on, the fields exist only on this class. OrgCopy drops them, so any text
    ''' placed in them is lost when the record is turned back into the base type, while Copy carries
    ''' them along.
    ''' </summary>
    Public APGARSCORE1 As String = Nothing
    Public APGARSCORE5 As String = Nothing
    Public CB_PTN_NM1 As String = Nothing
    Public CB_PTN_NM2 As String = Nothing
    Public CB_PTN_NM3 As String = Nothing
    Public CB_PTN_NM4 As String = Nothing
    Public CHD_BLOODTYPE_NM As String = Nothing
    Public CHD_RH_NM As String = Nothing
    Public IMMATURE_DSP As String = Nothing
    Public DEFORMITY_DSP As String = Nothing
    Public STILLBIRTH_DSP As String = Nothing
    Public CHD_CB_CHK1_DSP As String = Nothing
    Public CHD_CB_CHK2_DSP As String = Nothing
    Public CHD_CB_CHK3_DSP As String = Nothing
    Public CHD_CB_CHK4_DSP As String = Nothing
    Public CHD_CB_CHK5_DSP As String = Nothing

    ''' <summary>
    ''' Produces an independent duplicate of the whole record, base and extra fields alike. Every
    ''' field is a value type, a nullable or an immutable String, so a later change to either object
    ''' never shows in the other.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_CB_CHILD_PLUS_OneRec

        Dim rtn As New datLORRIRIA_CB_CHILD_PLUS_OneRec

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

            '>>付属情報
            .GENDER_NM = Me.GENDER_NM
            ' The extra fields are assigned after the base ones. Order does not matter, because
            ' each assignment touches only its own field. A newly added extra field must also be
            ' listed here, or the duplicate gets Nothing for it.
            .APGARSCORE1 = Me.APGARSCORE1
            .APGARSCORE5 = Me.APGARSCORE5
            .CB_PTN_NM1 = Me.CB_PTN_NM1
            .CB_PTN_NM2 = Me.CB_PTN_NM2
            .CB_PTN_NM3 = Me.CB_PTN_NM3
            .CB_PTN_NM4 = Me.CB_PTN_NM4
            .CHD_BLOODTYPE_NM = Me.CHD_BLOODTYPE_NM
            .CHD_RH_NM = Me.CHD_RH_NM
            .IMMATURE_DSP = Me.IMMATURE_DSP
            .DEFORMITY_DSP = Me.DEFORMITY_DSP
            .STILLBIRTH_DSP = Me.STILLBIRTH_DSP
            .CHD_CB_CHK1_DSP = Me.CHD_CB_CHK1_DSP
            .CHD_CB_CHK2_DSP = Me.CHD_CB_CHK2_DSP
            .CHD_CB_CHK3_DSP = Me.CHD_CB_CHK3_DSP
            .CHD_CB_CHK4_DSP = Me.CHD_CB_CHK4_DSP
            .CHD_CB_CHK5_DSP = Me.CHD_CB_CHK5_DSP

        End With

        Return rtn
    End Function

    ''' <summary>
    ''' Converts this record to the base record type by assigning only the thirty shared fields from
    ''' this object. The result has no link back to it, so edits made to the returned base record do
    ''' not reach this record's values.
    ''' </summary>
    Public Function OrgCopy() As datLORRIRIA_CB_CHILD_OneRec

        ' The base record starts with its declared defaults, so any shared field left out of the
        ' list below would stay at that default in the result.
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

        ' The caller receives a base record with no trace of the extra texts; Copy is the method
        ' that keeps them.
        Return rtn

    End Function

End Class
