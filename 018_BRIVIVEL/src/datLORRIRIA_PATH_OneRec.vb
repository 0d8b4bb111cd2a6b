''' <summary>
''' LORRIRIA_PATH_OneRec
''' </summary>
Public NotInheritable Class datLORRIRIA_PATH_OneRec

    ''' <summary>
    ''' Stored columns of one pathway record. An unset date holds Date.MinValue and an unset
    ''' number holds 0. Keep these fields in step with Copy below and with
    ''' datLORRIRIA_PATH_PLUS_OneRec.OrgCopy, which fills the same fields.
    ''' </summary>
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public PATH_SERIAL_NO As Integer = 0
    Public PATH_CD As String = Nothing
    Public START_DT As Date = Nothing
    Public END_DT As Date = Nothing
    Public DOCTOR_CD As String = Nothing
    Public VARIANCE_DAY As Date = Nothing
    Public CHK_CD As String = Nothing
    Public TYPE_CD As String = Nothing
    Public REASON1_CD As String = Nothing
    Public REASON2_CD As String = Nothing
    Public REASON3_CD As String = Nothing
    Public REASON4_CD As String = Nothing
    Public REMARKS As String = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing
    ''' <summary>
    ''' コピーを作成する
    ''' </summary>
    Public Function Copy() As datLORRIRIA_PATH_OneRec

        ' All fields are String, Integer or Date, so the copy can be changed without touching
        ' the source. A field added to the class must be added here too.
        Dim ret As datLORRIRIA_PATH_OneRec
        ret = New datLORRIRIA_PATH_OneRec
        With ret
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .PATH_SERIAL_NO = Me.PATH_SERIAL_NO
            .PATH_SERIAL_NO = Me.PATH_SERIAL_NO
            .PATH_CD = Me.PATH_CD
            .START_DT = Me.START_DT
            .END_DT = Me.END_DT
            .DOCTOR_CD = Me.DOCTOR_CD
            .VARIANCE_DAY = Me.VARIANCE_DAY
            .CHK_CD = Me.CHK_CD
            .TYPE_CD = Me.TYPE_CD
            .REASON1_CD = Me.REASON1_CD
            .REASON2_CD = Me.REASON2_CD
            .REASON3_CD = Me.REASON3_CD
            .REASON4_CD = Me.REASON4_CD
            .REMARKS = Me.REMARKS
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT

        End With
        Return ret

    End Function

End Class
