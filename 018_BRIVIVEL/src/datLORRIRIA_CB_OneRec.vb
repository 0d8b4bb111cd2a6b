' Holds one LORRIRIA_CB row as plain public fields, with no logic beyond resetting and duplicating
' them. The constructor puts every field into its empty state. Copy returns a second instance with
' every field carried over, so a caller can edit the copy and still compare it with the row as
' first read. A field added here must also be reset in New and copied in Copy, or copies will
' silently lose it.
Option Explicit On 

''' <summary>
''' Carries one LORRIRIA_CB row. The fields correspond one to one with the columns selected and inserted
''' by sqlLORRIRIA_CB.
''' </summary>
Public NotInheritable Class datLORRIRIA_CB_OneRec

#Region "ÉÅÉìÉoïœêî(Entity)"
    Public PATIENT_NO As String
    Public HSP_HISTORY_NO As Integer
    Public CH_NO As Integer
    Public CB_DT As Date
    Public CB_AGE As Integer
    Public CB_MONTH_AGE As Integer
    ''' <summary>
    ''' Only the two gestational counts and BLEEDING_VOLUME are nullable, so only they can record
    ''' "no value"; the other Integer and Date fields fall back to 0 and Date.MinValue when unset.
    ''' </summary>
    Public GESTATIONAL_WEEK_COUNT As Integer?
    Public GESTATIONAL_DAY_COUNT As Integer?
    Public CHD_COUNT As Integer
    Public CB_DIV1 As String
    Public CB_DIV2 As String
    Public CB_DIV3 As String
    Public CB_DIV4 As String
    Public PREMATURE_BIRTH As Integer    'Add 2013/11/26
    Public MISCARRIAGE As Integer
    Public BLEEDING_VOLUME As Integer?
    Public CAESAREAN_OPE_CD As String
    Public CB_CHK1 As Integer
    Public CB_CHK2 As Integer
    Public CB_CHK3 As Integer
    Public REMARKS As String
    Public DATA_CAPTURE_DT As Date
    Public NEW_REG_DT As Date
    Public LASTUPDUSER_CD As String
    Public LASTUPD_DT As Date
#End Region

    ''' <summary>
    ''' Assigning Nothing gives each field its type's default: strings become null references,
    ''' Integer fields 0, Date fields Date.MinValue, and the Integer? fields no value (HasValue is
    ''' False).
    ''' </summary>
    Public Sub New()

        ' èâä˙âªÇÃÇΩÇﬂÉÅÉìÉoïœêîÇíºê⁄ë„ì¸ÇµÇ»Ç¢ÅÖ

        PATIENT_NO = Nothing
        HSP_HISTORY_NO = Nothing
        CH_NO = Nothing
        CB_DT = Nothing
        CB_AGE = Nothing
        CB_MONTH_AGE = Nothing
        GESTATIONAL_WEEK_COUNT = Nothing
        GESTATIONAL_DAY_COUNT = Nothing
        CHD_COUNT = Nothing
        CB_DIV1 = Nothing
        CB_DIV2 = Nothing
        CB_DIV3 = Nothing
        CB_DIV4 = Nothing
        PREMATURE_BIRTH = Nothing       'Add 2013/11/26
        MISCARRIAGE = Nothing
        BLEEDING_VOLUME = Nothing
        CAESAREAN_OPE_CD = Nothing
        CB_CHK1 = Nothing
        CB_CHK2 = Nothing
        CB_CHK3 = Nothing
        REMARKS = Nothing
        DATA_CAPTURE_DT = Nothing
        NEW_REG_DT = Nothing
        LASTUPDUSER_CD = Nothing
        LASTUPD_DT = Nothing
    End Sub

    ''' <summary>
    ''' Builds the result in the implicit Copy return variable. Every field is a String, Date,
    ''' Integer or Integer?, all immutable or value types, so the copy shares no changeable state
    ''' with the source.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_CB_OneRec
        Copy = New datLORRIRIA_CB_OneRec
        With Copy
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .CB_DT = Me.CB_DT
            .CB_AGE = Me.CB_AGE
            .CB_MONTH_AGE = Me.CB_MONTH_AGE
            .GESTATIONAL_WEEK_COUNT = Me.GESTATIONAL_WEEK_COUNT
            .GESTATIONAL_DAY_COUNT = Me.GESTATIONAL_DAY_COUNT
            .CHD_COUNT = Me.CHD_COUNT
            .CB_DIV1 = Me.CB_DIV1
            .CB_DIV2 = Me.CB_DIV2
            .CB_DIV3 = Me.CB_DIV3
            .CB_DIV4 = Me.CB_DIV4
            .PREMATURE_BIRTH = Me.PREMATURE_BIRTH       'Add 2013/11/26
            .MISCARRIAGE = Me.MISCARRIAGE
            .BLEEDING_VOLUME = Me.BLEEDING_VOLUME
            .CAESAREAN_OPE_CD = Me.CAESAREAN_OPE_CD
            .CB_CHK1 = Me.CB_CHK1
            .CB_CHK2 = Me.CB_CHK2
            .CB_CHK3 = Me.CB_CHK3
            .REMARKS = Me.REMARKS
            .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
            .NEW_REG_DT = Me.NEW_REG_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
        End With
    End Function

End Class
