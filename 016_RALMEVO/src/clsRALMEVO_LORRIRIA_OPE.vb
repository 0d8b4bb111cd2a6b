''' <summary>
''' Two sealed classes hold plain string records, one with 45 operation fields and one with 7
''' operation-doctor fields, and neither does any parsing or validation. Each class follows the same
''' lifecycle: the constructor calls clear so that every property starts as String.Empty, callers
''' then set and read properties freely, and Dispose sets the same properties to Nothing once. Both
''' classes declare PATIENT_NO, HSP_HISTORY_NO, CH_NO and OPE_SERIAL_NO first, so a doctor record
''' can carry the same four values as its operation record.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_OPE
    Implements IDisposable

#Region "Private"
    ''' <summary>
    ''' Once True, later Dispose calls skip the reset. A second Dispose after clear therefore leaves
    ''' the empty strings in place.
    ''' </summary>
    Private disposedValue As Boolean

    ''' <summary>
    ''' This only drops property references, since the class owns no other resources. After it runs,
    ''' every property reads Nothing rather than String.Empty, so code that still uses a disposed
    ''' instance must expect Nothing.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                OPE_SERIAL_NO = Nothing
                OPE_DIV = Nothing
                OPE_NM = Nothing
                OPE_DT = Nothing
                OPE_TIME = Nothing
                OPE_REQUIRED_TIME = Nothing
                OPE_AGE = Nothing
                OPE_MONTH_AGE = Nothing
                OPE_DAY_AGE = Nothing
                ANESTHESIA_DIV1 = Nothing
                ANESTHESIA_TIME = Nothing
                ANESTHESIA_DIV2 = Nothing
                ASST_DIV1 = Nothing
                ASST_DIV2 = Nothing
                REMARKS1 = Nothing
                REMARKS2 = Nothing
                SPT_DISEASE_SERIAL_NO = Nothing
                ICD9CM_CD = Nothing
                L_GRP_CD = Nothing
                M_GRP_CD = Nothing
                DIGS3_GRP_CD = Nothing
                MNG_DIV = Nothing
                MNG_NO = Nothing
                OPE_COUNT_CD = Nothing
                OPE_PART_CD = Nothing
                END_DT = Nothing
                END_TIME = Nothing
                SPT_DISEASE_NM = Nothing
                SPT_DISEASE_ICD10_CD = Nothing
                SPT_DISEASE_OUTCOME_CD = Nothing
                SPT_DISEASE_MNG_DIV1 = Nothing
                SPT_DISEASE_MNG_NO = Nothing
                SCORE_CD = Nothing
                AFTER_OPE_DAYS = Nothing
                AFTER_OPE_CMPC_CHK = Nothing
                HSP_OPE_CD = Nothing
                PRE_OPE_DAYS = Nothing
                PLAN_EMERGENCY_CD = Nothing
                ASA_PS_GRP_CD = Nothing
                TIME_OUT_FLG = Nothing
                BLEEDING_VOLUME = Nothing
                BLOOD_TRAN_VOLUME = Nothing
            End If

        End If
        ' This sits outside the disposing branch, so a call with False also marks the object as
        ' disposed even though no property is reset.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "コンストラクター"
    ''' <summary>
    ''' Starting from clear means no property is Nothing on a new instance, so concatenation or
    ''' comparison of unset fields sees an empty string.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub
#End Region

#Region "メソッド"
    ''' <summary>
    ''' This resets the same 45 properties that Dispose sets to Nothing and that the property region
    ''' declares. A property added to the region but not here starts as Nothing.
    ''' </summary>
    Public Sub clear()
        PATIENT_NO = String.Empty
        HSP_HISTORY_NO = String.Empty
        CH_NO = String.Empty
        OPE_SERIAL_NO = String.Empty
        OPE_DIV = String.Empty
        OPE_NM = String.Empty
        OPE_DT = String.Empty
        OPE_TIME = String.Empty
        OPE_REQUIRED_TIME = String.Empty
        OPE_AGE = String.Empty
        OPE_MONTH_AGE = String.Empty
        OPE_DAY_AGE = String.Empty
        ANESTHESIA_DIV1 = String.Empty
        ANESTHESIA_TIME = String.Empty
        ANESTHESIA_DIV2 = String.Empty
        ASST_DIV1 = String.Empty
        ASST_DIV2 = String.Empty
        REMARKS1 = String.Empty
        REMARKS2 = String.Empty
        SPT_DISEASE_SERIAL_NO = String.Empty
        ICD9CM_CD = String.Empty
        L_GRP_CD = String.Empty
        M_GRP_CD = String.Empty
        DIGS3_GRP_CD = String.Empty
        MNG_DIV = String.Empty
        MNG_NO = String.Empty
        OPE_COUNT_CD = String.Empty
        OPE_PART_CD = String.Empty
        END_DT = String.Empty
        END_TIME = String.Empty
        SPT_DISEASE_NM = String.Empty
        SPT_DISEASE_ICD10_CD = String.Empty
        SPT_DISEASE_OUTCOME_CD = String.Empty
        SPT_DISEASE_MNG_DIV1 = String.Empty
        SPT_DISEASE_MNG_NO = String.Empty
        SCORE_CD = String.Empty
        AFTER_OPE_DAYS = String.Empty
        AFTER_OPE_CMPC_CHK = String.Empty
        HSP_OPE_CD = String.Empty
        PRE_OPE_DAYS = String.Empty
        PLAN_EMERGENCY_CD = String.Empty
        ASA_PS_GRP_CD = String.Empty
        TIME_OUT_FLG = String.Empty
        BLEEDING_VOLUME = String.Empty
        BLOOD_TRAN_VOLUME = String.Empty
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' The first four properties here are also the first four of clsRALMEVO_LORRIRIA_OPE_DOCTOR. Keep the
    ''' two classes matched when changing them.
    ''' </summary>
    Public Property PATIENT_NO As String
    ''' <summary>
    ''' Every value, including dates, times, ages, day counts and volumes, is kept as text exactly
    ''' as assigned, and String.Empty marks a field that has not been set.
    ''' </summary>
    Public Property HSP_HISTORY_NO As String
    Public Property CH_NO As String
    Public Property OPE_SERIAL_NO As String
    Public Property OPE_DIV As String
    Public Property OPE_NM As String
    Public Property OPE_DT As String
    Public Property OPE_TIME As String
    Public Property OPE_REQUIRED_TIME As String
    Public Property OPE_AGE As String
    Public Property OPE_MONTH_AGE As String
    Public Property OPE_DAY_AGE As String
    Public Property ANESTHESIA_DIV1 As String
    Public Property ANESTHESIA_TIME As String
    Public Property ANESTHESIA_DIV2 As String
    Public Property ASST_DIV1 As String
    Public Property ASST_DIV2 As String
    Public Property REMARKS1 As String
    Public Property REMARKS2 As String
    Public Property SPT_DISEASE_SERIAL_NO As String
    Public Property ICD9CM_CD As String
    Public Property L_GRP_CD As String
    Public Property M_GRP_CD As String
    Public Property DIGS3_GRP_CD As String
    Public Property MNG_DIV As String
    Public Property MNG_NO As String
    Public Property OPE_COUNT_CD As String
    Public Property OPE_PART_CD As String
    Public Property END_DT As String
    Public Property END_TIME As String
    Public Property SPT_DISEASE_NM As String
    Public Property SPT_DISEASE_ICD10_CD As String
    Public Property SPT_DISEASE_OUTCOME_CD As String
    Public Property SPT_DISEASE_MNG_DIV1 As String
    Public Property SPT_DISEASE_MNG_NO As String
    Public Property SCORE_CD As String
    Public Property AFTER_OPE_DAYS As String
    Public Property AFTER_OPE_CMPC_CHK As String
    Public Property HSP_OPE_CD As String
    Public Property PRE_OPE_DAYS As String
    Public Property PLAN_EMERGENCY_CD As String
    Public Property ASA_PS_GRP_CD As String
    Public Property TIME_OUT_FLG As String
    Public Property BLEEDING_VOLUME As String
    Public Property BLOOD_TRAN_VOLUME As String
#End Region

End Class


''' <summary>
''' Holds one doctor entry for an operation, with OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV and DOCTOR_CD
''' added after the four leading key properties shared with the operation class.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_OPE_DOCTOR
    Implements IDisposable

#Region "Private"
    ''' <summary>
    ''' Guards the reset in Dispose exactly as in the operation class, so the reset runs at most
    ''' once per instance.
    ''' </summary>
    Private disposedValue As Boolean

    ''' <summary>
    ''' When disposing is True, all seven properties become Nothing, and the list must stay in step
    ''' with clear and the property region.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                OPE_SERIAL_NO = Nothing
                OPE_DOCTOR_SERIAL_NO = Nothing
                OPE_DOCTOR_DIV = Nothing
                DOCTOR_CD = Nothing
            End If

        End If
        ' This is set even when disposing is False, so a later Dispose(True) will not clear the
        ' properties.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "コンストラクター"
    ''' <summary>
    ''' Calling clear here gives all seven properties String.Empty before any caller assigns them.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub
#End Region

#Region "メソッド"
    ''' <summary>
    ''' Can be called again on a live instance to blank every field for reuse, and on a disposed one
    ''' it turns the Nothing values back into empty strings.
    ''' </summary>
    Public Sub clear()
        PATIENT_NO = String.Empty
        HSP_HISTORY_NO = String.Empty
        CH_NO = String.Empty
        OPE_SERIAL_NO = String.Empty
        OPE_DOCTOR_SERIAL_NO = String.Empty
        OPE_DOCTOR_DIV = String.Empty
        DOCTOR_CD = String.Empty
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' These four keep the same names and order as the leading properties of
    ''' clsRALMEVO_LORRIRIA_OPE.
    ''' </summary>
    Public Property PATIENT_NO As String
    Public Property HSP_HISTORY_NO As String
    Public Property CH_NO As String
    Public Property OPE_SERIAL_NO As String
    ''' <summary>
    ''' This is the doctor row's own number, distinct from OPE_SERIAL_NO above, which repeats the
    ''' operation's value.
    ''' </summary>
    Public Property OPE_DOCTOR_SERIAL_NO As String
    Public Property OPE_DOCTOR_DIV As String
    Public Property DOCTOR_CD As String
#End Region

End Class
