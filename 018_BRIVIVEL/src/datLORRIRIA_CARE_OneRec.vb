''' <summary>
''' Holds one care entry as 22 public fields with no validation, and Copy builds a second instance
''' from them field by field. Every field is a String, Integer, Date or Double?, so reassigning any
''' field on a copy leaves the source unchanged. The constructor gives each field an explicit start
''' value. The Date fields start at Date.MinValue, because Nothing assigned to a Date yields its
''' default rather than an empty date.
''' </summary>
Public NotInheritable Class datLORRIRIA_CARE_OneRec

    Public Sub New()
        PATIENT_NO = Nothing
        HSP_HISTORY_NO = 0
        CH_NO = 0
        CARE_SERIAL_NO = 0
        CARE_DIV = Nothing
        CARE_NM = Nothing
        CARE_DT = Nothing
        ASST_DIV = Nothing
        REMARKS1 = Nothing
        REMARKS2 = Nothing
        ICD9CM_CD = Nothing
        L_GRP_CD = Nothing
        M_GRP_CD = Nothing
        DIGS3_GRP_CD = Nothing
        MNG_DIV = Nothing
        MNG_NO = 0
        SCORE_CD = Nothing
        HSP_OPE_CD = Nothing
        DATA_CAPTURE_DT = Nothing
        NEW_REG_DT = Nothing
        LASTUPDUSER_CD = Nothing
        LASTUPD_DT = Nothing
    End Sub

    ''' <summary>
    ''' Copy lists every field by hand. A field added to the class is not copied unless it is also
    ''' assigned here; in copies it keeps its constructor default, such as Nothing or 0.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_CARE_OneRec
        Dim copiedInstance As New datLORRIRIA_CARE_OneRec
        With copiedInstance
            .PATIENT_NO = PATIENT_NO
            .HSP_HISTORY_NO = HSP_HISTORY_NO
            .CH_NO = CH_NO
            .CARE_SERIAL_NO = CARE_SERIAL_NO
            .CARE_DIV = CARE_DIV
            .CARE_NM = CARE_NM
            .CARE_DT = CARE_DT
            .ASST_DIV = ASST_DIV
            .REMARKS1 = REMARKS1
            .REMARKS2 = REMARKS2
            .ICD9CM_CD = ICD9CM_CD
            .L_GRP_CD = L_GRP_CD
            .M_GRP_CD = M_GRP_CD
            .DIGS3_GRP_CD = DIGS3_GRP_CD
            .MNG_DIV = MNG_DIV
            .MNG_NO = MNG_NO
            .SCORE_CD = SCORE_CD
            .HSP_OPE_CD = HSP_OPE_CD
            .DATA_CAPTURE_DT = DATA_CAPTURE_DT
            .NEW_REG_DT = NEW_REG_DT
            .LASTUPDUSER_CD = LASTUPDUSER_CD
            .LASTUPD_DT = LASTUPD_DT
        End With
        Return copiedInstance
    End Function

    Public PATIENT_NO As String
    Public HSP_HISTORY_NO As Integer
    Public CH_NO As Integer
    Public CARE_SERIAL_NO As Integer
    Public CARE_DIV As String
    Public CARE_NM As String
    Public CARE_DT As Date
    Public ASST_DIV As String
    Public REMARKS1 As String
    ''' <summary>
    ''' Nullable, so unlike REMARKS1 it can hold no value at all. Nothing here means HasValue is
    ''' False, not zero.
    ''' </summary>
    Public REMARKS2 As Double?
    Public ICD9CM_CD As String
    Public L_GRP_CD As String
    Public M_GRP_CD As String
    Public DIGS3_GRP_CD As String
    Public MNG_DIV As String
    Public MNG_NO As Integer
    Public SCORE_CD As String
    Public HSP_OPE_CD As String
    Public DATA_CAPTURE_DT As Date
    Public NEW_REG_DT As Date
    Public LASTUPDUSER_CD As String
    Public LASTUPD_DT As Date

End Class
