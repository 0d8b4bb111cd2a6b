''' <summary>
''' Care entry plus four CARE_DIV_ fields for the care type. The first 22 fields mirror
''' datLORRIRIA_CARE_OneRec and must stay in step with it for OrgCopy to produce a full plain record.
''' </summary>
Public NotInheritable Class datLORRIRIA_CARE_PLUS_OneRec

    ''' <summary>
    ''' Uses the same start values as datLORRIRIA_CARE_OneRec for the 22 shared fields, so a fresh
    ''' instance passed through OrgCopy matches a freshly constructed plain record.
    ''' </summary>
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
        ' The four CARE_DIV_ fields start empty. The strings start as null, and CARE_DIV_DSPORDER
        ' starts with no value rather than 0, unlike MNG_NO and the other Integer fields.
        CARE_DIV_NM = Nothing
        CARE_DIV_RNM = Nothing
        CARE_DIV_FIXED_CD = Nothing
        CARE_DIV_DSPORDER = Nothing
    End Sub

    ''' <summary>
    ''' Copies all 26 fields. Each is a String, Integer, Integer?, Double? or Date, so reassigning a
    ''' field on the copy does not change this instance.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_CARE_PLUS_OneRec
        Dim copiedInstance As New datLORRIRIA_CARE_PLUS_OneRec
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
            ' These four assignments are the only difference from OrgCopy, which stops before
            ' them.
            .CARE_DIV_NM = CARE_DIV_NM
            .CARE_DIV_RNM = CARE_DIV_RNM
            .CARE_DIV_FIXED_CD = CARE_DIV_FIXED_CD
            .CARE_DIV_DSPORDER = CARE_DIV_DSPORDER
        End With
        Return copiedInstance
    End Function

    ''' <summary>
    ''' Returns a plain datLORRIRIA_CARE_OneRec with the 22 shared fields; the four CARE_DIV_ fields are
    ''' dropped. A field added to both classes must be added here too.
    ''' </summary>
    Public Function OrgCopy() As datLORRIRIA_CARE_OneRec
        ' The target starts from its constructor defaults. A shared field left out of this block
        ' would therefore come back as Nothing or 0 without any error, which makes the mismatch
        ' easy to miss.
        Dim CopiedInstance As New datLORRIRIA_CARE_OneRec
        With CopiedInstance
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
        Return CopiedInstance
    End Function

    ''' <summary>
    ''' The first 22 fields have the same names and types as in datLORRIRIA_CARE_OneRec. OrgCopy
    ''' relies on this to assign them one to one without any conversion.
    ''' </summary>
    Public PATIENT_NO As String
    Public HSP_HISTORY_NO As Integer
    Public CH_NO As Integer
    Public CARE_SERIAL_NO As Integer
    Public CARE_DIV As String
    Public CARE_NM As String
    Public CARE_DT As Date
    Public ASST_DIV As String
    Public REMARKS1 As String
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
    ''' <summary>
    ''' Nothing in this class derives these values from CARE_DIV. Copy keeps them and OrgCopy drops
    ''' them.
    ''' </summary>
    Public CARE_DIV_NM As String
    Public CARE_DIV_RNM As String
    Public CARE_DIV_FIXED_CD As String
    ''' <summary>
    ''' Declared as Integer? so that a missing display order stays distinct from an order of 0,
    ''' which a plain Integer could not express.
    ''' </summary>
    Public CARE_DIV_DSPORDER As Integer?

End Class
