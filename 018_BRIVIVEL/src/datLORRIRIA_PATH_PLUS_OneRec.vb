''' <summary>
''' LORRIRIA_PATH_OneRec
''' </summary>
Public NotInheritable Class datLORRIRIA_PATH_PLUS_OneRec

    ''' <summary>
    ''' These stored columns carry the same names and types as datLORRIRIA_PATH_OneRec. OrgCopy maps
    ''' them across one by one, so a column added to either class also needs adding here, in Copy
    ''' and in OrgCopy, or it is silently lost in conversion.
    ''' </summary>
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public PATH_SERIAL_NO As Integer = 0
    Public PATH_CD As String = Nothing
    ''' <summary>
    ''' A Date initialised with Nothing holds Date.MinValue, not a null, so an unset START_DT,
    ''' END_DT, VARIANCE_DAY or LASTUPD_DT is detected by comparing with Date.MinValue rather than
    ''' with Nothing.
    ''' </summary>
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

    '表示用
    Public PATH_NM As String = Nothing                      'クリニカル・パス名称
    ''' <summary>
    ''' These display names only ride along with the record. This class neither derives them from
    ''' the matching codes nor checks that they agree, and OrgCopy drops them, so they never reach a
    ''' datLORRIRIA_PATH_OneRec.
    ''' </summary>
    Public DOCTOR_NM As String = Nothing                    '主治医名
    Public VARIANCE_CHK_NM As String = Nothing              'バリアンス有り／無し　名称
    Public VARIANCE_TYPE_NM As String = Nothing             'バリアンス要因　名称
    Public REASON1_NM As String = Nothing                   'バリアンス事由(大分類)　名称
    Public REASON2_NM As String = Nothing                   'バリアンス事由(中分類)　名称
    Public REASON3_NM As String = Nothing                   'バリアンス事由(小分類)　名称
    Public REASON4_NM As String = Nothing                   'バリアンス事由(小分類)　名称

    ''' <summary>
    ''' コピーを作成する
    ''' </summary>
    Public Function Copy() As datLORRIRIA_PATH_PLUS_OneRec

        ' Copy builds a fresh instance and assigns each field in turn. Strings are immutable and
        ' Date and Integer are value types, so the copy shares no mutable state: editing a field
        ' on either object later leaves the other unchanged.
        Dim ret As datLORRIRIA_PATH_PLUS_OneRec
        ret = New datLORRIRIA_PATH_PLUS_OneRec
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

            '表示用
            .PATH_NM = Me.PATH_NM
            ' Unlike OrgCopy, Copy also carries the display names, so the result stays a full
            ' display record of the same type.
            .DOCTOR_NM = Me.DOCTOR_NM
            .VARIANCE_CHK_NM = Me.VARIANCE_CHK_NM
            .VARIANCE_TYPE_NM = Me.VARIANCE_TYPE_NM
            .REASON1_NM = Me.REASON1_NM
            .REASON2_NM = Me.REASON2_NM
            .REASON3_NM = Me.REASON3_NM
            .REASON4_NM = Me.REASON4_NM

        End With
        Return ret

    End Function

    ''' <summary>
    ''' コピーを作成する
    ''' </summary>
    Public Function OrgCopy() As datLORRIRIA_PATH_OneRec

        ' Turns the display record back into a plain datLORRIRIA_PATH_OneRec with only the stored
        ' columns, dropping every display name. Keep this field list in step with
        ' datLORRIRIA_PATH_OneRec.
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
        ' The returned record is independent of this one, so editing the display record afterwards
        ' does not alter the stored-column copy handed out here.
        Return ret
    End Function


End Class
