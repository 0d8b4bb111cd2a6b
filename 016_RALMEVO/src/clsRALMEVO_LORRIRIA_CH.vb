''' <summary>
''' Holds one record as a flat set of public String auto-properties, with no validation, parsing or
''' behaviour beyond resetting and copying them. The constructor runs clear, so a new instance
''' starts with every property set to String.Empty rather than Nothing. Dispose(True) sets the same
''' properties to Nothing once, guarded by disposedValue, and calling clear afterwards puts them
''' back to String.Empty. Clone copies every field, disposal flag included, so a copy starts with
''' the source's values and its disposal state.
''' </summary>
Public Class clsRALMEVO_LORRIRIA_CH
    Implements IDisposable, ICloneable

    ''' <summary>
    ''' Starts as False and is only ever set to True, which makes the property-clearing body of
    ''' Dispose run at most once per instance, however many times Dispose is called.
    ''' </summary>
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

        ' On a second or later call this guard is False, so no property is touched and only the
        ' flag assignment below runs again, which changes nothing.
        If Not Me.disposedValue Then
            ' The public Dispose always passes True. A derived class can call this Overridable
            ' method with False, in which case no property is reset but the instance is still
            ' marked disposed.
            If disposing Then
                ' Each property is set to Nothing, not String.Empty, so after disposal a read
                ' returns Nothing and code that calls String members on a property will fail.
                ' Calling clear on a disposed instance restores String.Empty values, but Dispose
                ' will not reset them a second time.
                Me.PATIENT_NO = Nothing
                Me.HSP_HISTORY_NO = Nothing
                Me.CH_NO = Nothing
                Me.BYOREKI_NO = Nothing
                Me.DEPT_CD = Nothing
                Me.WARD_CD = Nothing
                Me.DOCTOR_CD = Nothing
                Me.HSP_FLG = Nothing
                Me.OUT_HSP_FLG = Nothing
                Me.MAIN_DPM_FLG = Nothing
                Me.ZIP_CD = Nothing
                Me.AREA_CD = Nothing
                Me.ADDRESS_NM = Nothing
                Me.TELNUMBER = Nothing
                Me.READMISSION_FLG = Nothing
                Me.HSP_AIM_CD = Nothing
                Me.HSP_FORM_CD = Nothing
                Me.INTRODUCED_CD = Nothing
                Me.INTRODUCED_NM = Nothing
                Me.INTRODUCED_DOCTOR_NM = Nothing
                Me.INTRODUCED_REMARKS = Nothing
                Me.REFERENCE_CD = Nothing
                Me.REFERENCE_NM = Nothing
                Me.REFERENCE_DOCTOR_NM = Nothing
                Me.REFERENCE_REMARKS = Nothing
                Me.START_CNL_CD = Nothing
                Me.START_DT = Nothing
                Me.START_TIME = Nothing
                Me.START_AGE = Nothing
                Me.START_MONTH_AGE = Nothing
                Me.START_DAY_AGE = Nothing
                Me.END_DT = Nothing
                Me.END_TIME = Nothing
                Me.END_AGE = Nothing
                Me.END_MONTH_AGE = Nothing
                Me.END_DAY_AGE = Nothing
                Me.HSP_DAYS = Nothing
                Me.END_CNL_CD = Nothing
                Me.END_OUTCOME_CD = Nothing
                Me.STATURE = Nothing
                Me.WEIGHT = Nothing
                Me.INSURANCE_CD1 = Nothing
                Me.INSURANCE_CD2 = Nothing
                Me.INSURANCE_CD3 = Nothing
                Me.CURRENT_JOB_CD = Nothing
                Me.FIRST_DIAGNOSIS_DT = Nothing
                Me.OTHER_DEPT_CHK = Nothing
                Me.BLOOD_TRAN_CHK = Nothing
                Me.OPE_CHK = Nothing
                Me.DPC_CD = Nothing
                Me.TOTAL_MED_COST = Nothing
                Me.INFECTION1 = Nothing
                Me.INFECTION2 = Nothing
                Me.INFECTION3 = Nothing
                Me.INFECTION4 = Nothing
                Me.INFECTION5 = Nothing
                Me.INFECTION6 = Nothing
                Me.OTHER_INFECTION = Nothing
                Me.ALLERGY1 = Nothing
                Me.ALLERGY2 = Nothing
                Me.ALLERGY3 = Nothing
                Me.ALLERGY4 = Nothing
                Me.ALLERGY5 = Nothing
                Me.ALLERGY6 = Nothing
                Me.OTHER_ALLERGY = Nothing
                Me.LAST_OUT_HSP_DT = Nothing
                Me.LAST_SELF_OTHER_HSP_DIV = Nothing
                Me.COMMENT = Nothing
                Me.EXCLUDE_STATISTICS_FLG = Nothing
                Me.REG_STATUS_CD = Nothing
                Me.REG_FINISHED_DT = Nothing
                Me.REG_PERSON_CD = Nothing
                Me.DISEASE_COUNT = Nothing
                Me.OPE_COUNT = Nothing
                Me.CARE_COUNT = Nothing
                Me.TEST_COUNT = Nothing
                Me.ASST_ITM1_COUNT = Nothing
                Me.ASST_ITM2_COUNT = Nothing
                Me.CB_COUNT = Nothing
                Me.EMERGENCY_COUNT = Nothing
                Me.OTHER_DEPT_COUNT = Nothing
                Me.MED_COST_COUNT = Nothing
                Me.HOUSEHOLDER_NM = Nothing
                Me.RELATION_CD = Nothing
                Me.TAKE_AMBULANCE_CHK = Nothing
                Me.PLAN_EMERGENCY_CD = Nothing
                Me.CLINICAL_TRIAL_CHK = Nothing
                Me.CNR_REG_COUNT = Nothing
                Me.CNR_REG_EXPECTED_COUNT = Nothing
                Me.SAME_DISEASE_LAST_HSP_DT = Nothing
                Me.REMARKS = Nothing
                Me.HSP_INFECTION_CHK = Nothing
                Me.DISEASE_READMISSION_FLG = Nothing
                Me.PATH_COUNT = Nothing
                Me.PAST_JOB_CD = Nothing
                Me.LIVE_TOGETHER_STATE_CD = Nothing
                Me.INTRODUCTION_CHK = Nothing
                Me.TIME_OUT_FLG = Nothing
            End If

        End If
        ' This sits outside the disposing check, so the instance is marked disposed even when
        ' called with disposing False and no property was reset.
        Me.disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるようにするために Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に配置します。
        Dispose(True)
        ' Stops the runtime from running a finalizer for this instance after an explicit Dispose.
        ' Any Finalize override in a derived class would depend on this call.
        GC.SuppressFinalize(Me)
    End Sub

#Region "プロパティ"
    ''' <summary>
    ''' Every property is a plain String auto-property with no setter logic, so the class accepts
    ''' any text, including Nothing, in any field. Keys, codes, flags, dates, counts and
    ''' measurements are all held as text, and any parsing or format checking is left to the caller.
    ''' </summary>
    Public Property PATIENT_NO As String
    Public Property HSP_HISTORY_NO As String
    Public Property CH_NO As String
    Public Property BYOREKI_NO As String
    Public Property DEPT_CD As String
    Public Property WARD_CD As String
    Public Property DOCTOR_CD As String
    Public Property HSP_FLG As String
    Public Property OUT_HSP_FLG As String
    Public Property MAIN_DPM_FLG As String
    Public Property ZIP_CD As String
    Public Property AREA_CD As String
    Public Property ADDRESS_NM As String
    Public Property TELNUMBER As String
    Public Property READMISSION_FLG As String
    Public Property HSP_AIM_CD As String
    Public Property HSP_FORM_CD As String
    Public Property INTRODUCED_CD As String
    Public Property INTRODUCED_NM As String
    Public Property INTRODUCED_DOCTOR_NM As String
    Public Property INTRODUCED_REMARKS As String
    Public Property REFERENCE_CD As String
    Public Property REFERENCE_NM As String
    Public Property REFERENCE_DOCTOR_NM As String
    Public Property REFERENCE_REMARKS As String
    Public Property START_CNL_CD As String
    ''' <summary>
    ''' Dates and times are kept as unparsed text with no format enforced here, so two instances may
    ''' hold the same moment in different spellings, and comparing them as strings is only
    ''' meaningful if callers write one fixed format.
    ''' </summary>
    Public Property START_DT As String
    Public Property START_TIME As String
    ''' <summary>
    ''' Ages are strings, so arithmetic needs an explicit conversion. An empty value, the state
    ''' after clear, will not convert to a number, and an Integer.Parse on it throws.
    ''' </summary>
    Public Property START_AGE As String
    Public Property START_MONTH_AGE As String
    Public Property START_DAY_AGE As String
    Public Property END_DT As String
    Public Property END_TIME As String
    Public Property END_AGE As String
    Public Property END_MONTH_AGE As String
    Public Property END_DAY_AGE As String
    ''' <summary>
    ''' Because this is text, ordinal comparison is lexical rather than numeric. For example, "9"
    ''' sorts after "12", because the first characters '9' and '1' are compared. Convert to a number
    ''' before sorting or range checks.
    ''' </summary>
    Public Property HSP_DAYS As String
    Public Property END_CNL_CD As String
    Public Property END_OUTCOME_CD As String
    Public Property STATURE As String
    Public Property WEIGHT As String
    Public Property INSURANCE_CD1 As String
    Public Property INSURANCE_CD2 As String
    Public Property INSURANCE_CD3 As String
    Public Property CURRENT_JOB_CD As String
    Public Property FIRST_DIAGNOSIS_DT As String
    Public Property OTHER_DEPT_CHK As String
    Public Property BLOOD_TRAN_CHK As String
    Public Property OPE_CHK As String
    Public Property DPC_CD As String
    ''' <summary>
    ''' A cost value as text keeps whatever separators or decimal marks the source supplied.
    ''' Converting it with a culture-sensitive parse can give different numbers on machines with
    ''' different regional settings.
    ''' </summary>
    Public Property TOTAL_MED_COST As String
    ''' <summary>
    ''' These are six fixed, separately named slots rather than a collection, so code that walks
    ''' them must name each property in turn, and adding a slot means editing the property list,
    ''' clear and Dispose together.
    ''' </summary>
    Public Property INFECTION1 As String
    Public Property INFECTION2 As String
    Public Property INFECTION3 As String
    Public Property INFECTION4 As String
    Public Property INFECTION5 As String
    Public Property INFECTION6 As String
    Public Property OTHER_INFECTION As String
    Public Property ALLERGY1 As String
    Public Property ALLERGY2 As String
    Public Property ALLERGY3 As String
    Public Property ALLERGY4 As String
    Public Property ALLERGY5 As String
    Public Property ALLERGY6 As String
    Public Property OTHER_ALLERGY As String
    Public Property LAST_OUT_HSP_DT As String
    Public Property LAST_SELF_OTHER_HSP_DIV As String
    Public Property COMMENT As String
    Public Property EXCLUDE_STATISTICS_FLG As String
    Public Property REG_STATUS_CD As String
    Public Property REG_FINISHED_DT As String
    Public Property REG_PERSON_CD As String
    ''' <summary>
    ''' The count properties are strings as well, so incrementing one means parsing, adding and
    ''' writing the text back. Parsing fails while the value is still String.Empty.
    ''' </summary>
    Public Property DISEASE_COUNT As String
    Public Property OPE_COUNT As String
    Public Property CARE_COUNT As String
    Public Property TEST_COUNT As String
    Public Property ASST_ITM1_COUNT As String
    Public Property ASST_ITM2_COUNT As String
    Public Property CB_COUNT As String
    Public Property EMERGENCY_COUNT As String
    Public Property OTHER_DEPT_COUNT As String
    Public Property MED_COST_COUNT As String
    Public Property HOUSEHOLDER_NM As String
    Public Property RELATION_CD As String
    Public Property TAKE_AMBULANCE_CHK As String
    Public Property PLAN_EMERGENCY_CD As String
    Public Property CLINICAL_TRIAL_CHK As String
    Public Property CNR_REG_COUNT As String
    Public Property CNR_REG_EXPECTED_COUNT As String
    Public Property SAME_DISEASE_LAST_HSP_DT As String
    Public Property REMARKS As String
    Public Property HSP_INFECTION_CHK As String
    Public Property DISEASE_READMISSION_FLG As String
    Public Property PATH_COUNT As String
    Public Property PAST_JOB_CD As String
    Public Property LIVE_TOGETHER_STATE_CD As String
    Public Property INTRODUCTION_CHK As String
    Public Property TIME_OUT_FLG As String

#End Region

    ''' <summary>
    ''' Delegating to clear means a freshly built instance never exposes Nothing from any property.
    ''' Each one reads as String.Empty until a caller assigns it.
    ''' </summary>
    Public Sub New()
        ' Keeping initialisation in clear means the constructor and a later reset produce the same
        ' state. A new property needs a line in clear so that new instances do not start it at
        ' Nothing.
        Me.clear()

    End Sub

    ''' <summary>
    ''' Public, so one instance can be reused for another record by resetting it in place instead of
    ''' building a new one. It resets to String.Empty, unlike Dispose, which uses Nothing, and it
    ''' does not touch disposedValue.
    ''' </summary>
    Public Sub clear()
        ' Each assignment mirrors one line of the Dispose body, in the same order. A property left
        ' out here would keep its old value across a reset and start as Nothing in a new instance.
        Me.PATIENT_NO = String.Empty
        Me.HSP_HISTORY_NO = String.Empty
        Me.CH_NO = String.Empty
        Me.BYOREKI_NO = String.Empty
        Me.DEPT_CD = String.Empty
        Me.WARD_CD = String.Empty
        Me.DOCTOR_CD = String.Empty
        Me.HSP_FLG = String.Empty
        Me.OUT_HSP_FLG = String.Empty
        Me.MAIN_DPM_FLG = String.Empty
        Me.ZIP_CD = String.Empty
        Me.AREA_CD = String.Empty
        Me.ADDRESS_NM = String.Empty
        Me.TELNUMBER = String.Empty
        Me.READMISSION_FLG = String.Empty
        Me.HSP_AIM_CD = String.Empty
        Me.HSP_FORM_CD = String.Empty
        Me.INTRODUCED_CD = String.Empty
        Me.INTRODUCED_NM = String.Empty
        Me.INTRODUCED_DOCTOR_NM = String.Empty
        Me.INTRODUCED_REMARKS = String.Empty
        Me.REFERENCE_CD = String.Empty
        Me.REFERENCE_NM = String.Empty
        Me.REFERENCE_DOCTOR_NM = String.Empty
        Me.REFERENCE_REMARKS = String.Empty
        Me.START_CNL_CD = String.Empty
        Me.START_DT = String.Empty
        Me.START_TIME = String.Empty
        Me.START_AGE = String.Empty
        Me.START_MONTH_AGE = String.Empty
        Me.START_DAY_AGE = String.Empty
        Me.END_DT = String.Empty
        Me.END_TIME = String.Empty
        Me.END_AGE = String.Empty
        Me.END_MONTH_AGE = String.Empty
        Me.END_DAY_AGE = String.Empty
        Me.HSP_DAYS = String.Empty
        Me.END_CNL_CD = String.Empty
        Me.END_OUTCOME_CD = String.Empty
        Me.STATURE = String.Empty
        Me.WEIGHT = String.Empty
        Me.INSURANCE_CD1 = String.Empty
        Me.INSURANCE_CD2 = String.Empty
        Me.INSURANCE_CD3 = String.Empty
        Me.CURRENT_JOB_CD = String.Empty
        Me.FIRST_DIAGNOSIS_DT = String.Empty
        Me.OTHER_DEPT_CHK = String.Empty
        Me.BLOOD_TRAN_CHK = String.Empty
        Me.OPE_CHK = String.Empty
        Me.DPC_CD = String.Empty
        Me.TOTAL_MED_COST = String.Empty
        Me.INFECTION1 = String.Empty
        Me.INFECTION2 = String.Empty
        Me.INFECTION3 = String.Empty
        Me.INFECTION4 = String.Empty
        Me.INFECTION5 = String.Empty
        Me.INFECTION6 = String.Empty
        Me.OTHER_INFECTION = String.Empty
        Me.ALLERGY1 = String.Empty
        Me.ALLERGY2 = String.Empty
        Me.ALLERGY3 = String.Empty
        Me.ALLERGY4 = String.Empty
        Me.ALLERGY5 = String.Empty
        Me.ALLERGY6 = String.Empty
        Me.OTHER_ALLERGY = String.Empty
        Me.LAST_OUT_HSP_DT = String.Empty
        Me.LAST_SELF_OTHER_HSP_DIV = String.Empty
        Me.COMMENT = String.Empty
        Me.EXCLUDE_STATISTICS_FLG = String.Empty
        Me.REG_STATUS_CD = String.Empty
        Me.REG_FINISHED_DT = String.Empty
        Me.REG_PERSON_CD = String.Empty
        Me.DISEASE_COUNT = String.Empty
        Me.OPE_COUNT = String.Empty
        Me.CARE_COUNT = String.Empty
        Me.TEST_COUNT = String.Empty
        Me.ASST_ITM1_COUNT = String.Empty
        Me.ASST_ITM2_COUNT = String.Empty
        Me.CB_COUNT = String.Empty
        Me.EMERGENCY_COUNT = String.Empty
        Me.OTHER_DEPT_COUNT = String.Empty
        Me.MED_COST_COUNT = String.Empty
        Me.HOUSEHOLDER_NM = String.Empty
        Me.RELATION_CD = String.Empty
        Me.TAKE_AMBULANCE_CHK = String.Empty
        Me.PLAN_EMERGENCY_CD = String.Empty
        Me.CLINICAL_TRIAL_CHK = String.Empty
        Me.CNR_REG_COUNT = String.Empty
        Me.CNR_REG_EXPECTED_COUNT = String.Empty
        Me.SAME_DISEASE_LAST_HSP_DT = String.Empty
        Me.REMARKS = String.Empty
        Me.HSP_INFECTION_CHK = String.Empty
        Me.DISEASE_READMISSION_FLG = String.Empty
        Me.PATH_COUNT = String.Empty
        Me.PAST_JOB_CD = String.Empty
        Me.LIVE_TOGETHER_STATE_CD = String.Empty
        Me.INTRODUCTION_CHK = String.Empty
        Me.TIME_OUT_FLG = String.Empty
    End Sub


    ''' <summary>
    ''' Shallow copy of every field. All properties are immutable Strings, so assigning a property
    ''' on the clone leaves the source unchanged, and the reverse holds as well. The copy is
    ''' returned as Object, so callers must cast it back to clsRALMEVO_LORRIRIA_CH.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        ' MemberwiseClone copies disposedValue along with the properties. A clone taken from a
        ' disposed instance is therefore already flagged disposed, and its Dispose will not reset
        ' its properties. A clone of a new or cleared instance holds empty strings, just like the
        ' source.
        Return MemberwiseClone()
    End Function

End Class
