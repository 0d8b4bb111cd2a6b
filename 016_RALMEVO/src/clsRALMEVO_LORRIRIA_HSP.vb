' Holds one record as a flat set of auto-implemented String properties, with no parsing or
' validation of their values. The constructor calls clear, so a new instance starts with every
' property as String.Empty. Dispose sets every property to Nothing and marks the object as
' disposed, and Clone returns a shallow copy made by MemberwiseClone. Callers can reuse an
' instance by calling clear again, or copy it before changing fields independently.
Imports BRIVIVEL.clsCom

Public Class clsRALMEVO_LORRIRIA_HSP
    Implements IDisposable
    Implements ICloneable

#Region " IDisposable Support "
    ''' <summary>
    ''' Once True, later calls to Dispose skip the property reset entirely; clear does not read or
    ''' reset this flag.
    ''' </summary>
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' This guard makes repeated Dispose calls harmless, because the cleanup below runs at most
        ' once per instance.
        If Not Me.disposedValue Then
            ' The properties are reset only on the Dispose() path, which passes True; a call with
            ' False only sets the disposed flag.
            If disposing Then
                ' After disposal, every property reads as Nothing rather than String.Empty, so
                ' code that reads a disposed instance must handle Nothing; calling clear
                ' afterwards would restore empty strings, but the disposed flag would stay True.
                Me.PATIENT_NO = Nothing
                Me.HSP_HISTORY_NO = Nothing
                Me.BYOREKI_NO = Nothing
                Me.DEPT_CD = Nothing
                Me.WARD_CD = Nothing
                Me.DOCTOR_CD = Nothing
                Me.HSP_CNL_CD = Nothing
                Me.READMISSION_FLG = Nothing
                Me.HSP_AIM_CD = Nothing
                Me.HSP_FORM_CD = Nothing
                Me.HSP_DT = Nothing
                Me.HSP_TIME = Nothing
                Me.HSP_AGE = Nothing
                Me.HSP_MONTH_AGE = Nothing
                Me.HSP_DAY_AGE = Nothing
                Me.OUT_HSP_DT = Nothing
                Me.OUT_HSP_TIME = Nothing
                Me.OUT_HSP_AGE = Nothing
                Me.OUT_HSP_MONTH_AGE = Nothing
                Me.OUT_HSP_DAY_AGE = Nothing
                Me.OUT_HSP_CNL_CD = Nothing
                Me.OUT_HSP_OUTCOME_CD = Nothing
                Me.HSP_DAYS = Nothing
                Me.CHANGE_DEPT_CHK = Nothing
                Me.HOLD_DEPT_CHK = Nothing
                Me.TAKE_AMBULANCE_CHK = Nothing
                Me.PLAN_EMERGENCY_CD = Nothing
                Me.CLINICAL_TRIAL_CHK = Nothing
                Me.LAST_SELF_OTHER_HSP_DIV = Nothing
                Me.LAST_OUT_HSP_DT = Nothing
                Me.DPC_NO = Nothing
                Me.TOTAL_MED_COST = Nothing
                Me.MED_COST_COUNT = Nothing
                Me.EXCLUDE_STATISTICS_FLG = Nothing
                Me.SAME_DISEASE_LAST_HSP_DT = Nothing
                Me.REMARKS = Nothing
                Me.HSP_INFECTION_CHK = Nothing
                Me.HSP_FREEITEM1 = Nothing
                Me.HSP_FREEITEM2 = Nothing
                Me.HSP_FREEITEM3 = Nothing
                Me.HSP_FREEITEM4 = Nothing
                Me.HSP_FREEITEM5 = Nothing
                Me.HSP_FREEITEM6 = Nothing
                Me.DISEASE_READMISSION_FLG = Nothing
                Me.STATURE = Nothing
                Me.WEIGHT = Nothing
                Me.TIME_OUT_FLG = Nothing
            End If
        End If
        ' This is set outside the disposing check, so even a call with disposing False blocks any
        ' later cleanup.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。Dispose() を実行するクリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' This tells the garbage collector not to run a finalizer for this instance, since the
        ' cleanup has already been done through Dispose.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    '===============================================================================
    '@<summary>
    'プロパティ定義
    '@</summary>
    '@<param name="val"></param>
    '@<remarks>
    '@修　正：
    '@</remarks>
    '===============================================================================
    Public Property PATIENT_NO As String
    ''' <summary>
    ''' Every property is a String, including those named for dates, times, ages, amounts and flags.
    ''' Values are stored and copied exactly as given, for example "170" or "", and any conversion
    ''' or range check is left to the caller.
    ''' </summary>
    Public Property HSP_HISTORY_NO As String
    Public Property BYOREKI_NO As String
    Public Property DEPT_CD As String
    Public Property WARD_CD As String
    Public Property DOCTOR_CD As String
    Public Property HSP_CNL_CD As String
    Public Property READMISSION_FLG As String
    Public Property HSP_AIM_CD As String
    Public Property HSP_FORM_CD As String
    Public Property HSP_DT As String
    Public Property HSP_TIME As String
    Public Property HSP_AGE As String
    Public Property HSP_MONTH_AGE As String
    Public Property HSP_DAY_AGE As String
    Public Property OUT_HSP_DT As String
    Public Property OUT_HSP_TIME As String
    Public Property OUT_HSP_AGE As String
    Public Property OUT_HSP_MONTH_AGE As String
    Public Property OUT_HSP_DAY_AGE As String
    Public Property OUT_HSP_CNL_CD As String
    Public Property OUT_HSP_OUTCOME_CD As String
    Public Property HSP_DAYS As String
    Public Property CHANGE_DEPT_CHK As String
    Public Property HOLD_DEPT_CHK As String
    Public Property TAKE_AMBULANCE_CHK As String
    Public Property PLAN_EMERGENCY_CD As String
    Public Property CLINICAL_TRIAL_CHK As String
    Public Property LAST_SELF_OTHER_HSP_DIV As String
    Public Property LAST_OUT_HSP_DT As String
    Public Property DPC_NO As String
    Public Property TOTAL_MED_COST As String
    Public Property MED_COST_COUNT As String
    Public Property EXCLUDE_STATISTICS_FLG As String
    Public Property SAME_DISEASE_LAST_HSP_DT As String
    Public Property REMARKS As String
    Public Property HSP_INFECTION_CHK As String
    Public Property HSP_FREEITEM1 As String
    Public Property HSP_FREEITEM2 As String
    Public Property HSP_FREEITEM3 As String
    Public Property HSP_FREEITEM4 As String
    Public Property HSP_FREEITEM5 As String
    Public Property HSP_FREEITEM6 As String
    Public Property DISEASE_READMISSION_FLG As String
    Public Property STATURE As String
    Public Property WEIGHT As String
    Public Property TIME_OUT_FLG As String
    '===============================================================================
    '@<summary>
    'コンストラクタ
    '@</summary>
    '@<remarks>
    '@修　正：
    '@</remarks>
    '===============================================================================
    Public Sub New()
        ' Calling clear here means a fresh instance never exposes Nothing in any property: a new
        ' object's DEPT_CD reads as "", not Nothing.
        clear()
    End Sub

    '===============================================================================
    '@<summary>
    'クリア
    '@</summary>
    '@<remarks>
    '@修　正：
    '@</remarks>
    '===============================================================================
    Public Sub clear()
        ' Each property is set to String.Empty, the same values the constructor produces. Code
        ' that builds a new record can reuse an existing instance this way instead of creating
        ' another one. When a property is added to the class, it also needs a line here and in
        ' Dispose, or it will keep its old value on reset.
        Me.PATIENT_NO = String.Empty
        Me.HSP_HISTORY_NO = String.Empty
        Me.BYOREKI_NO = String.Empty
        Me.DEPT_CD = String.Empty
        Me.WARD_CD = String.Empty
        Me.DOCTOR_CD = String.Empty
        Me.HSP_CNL_CD = String.Empty
        Me.READMISSION_FLG = String.Empty
        Me.HSP_AIM_CD = String.Empty
        Me.HSP_FORM_CD = String.Empty
        Me.HSP_DT = String.Empty
        Me.HSP_TIME = String.Empty
        Me.HSP_AGE = String.Empty
        Me.HSP_MONTH_AGE = String.Empty
        Me.HSP_DAY_AGE = String.Empty
        Me.OUT_HSP_DT = String.Empty
        Me.OUT_HSP_TIME = String.Empty
        Me.OUT_HSP_AGE = String.Empty
        Me.OUT_HSP_MONTH_AGE = String.Empty
        Me.OUT_HSP_DAY_AGE = String.Empty
        Me.OUT_HSP_CNL_CD = String.Empty
        Me.OUT_HSP_OUTCOME_CD = String.Empty
        Me.HSP_DAYS = String.Empty
        Me.CHANGE_DEPT_CHK = String.Empty
        Me.HOLD_DEPT_CHK = String.Empty
        Me.TAKE_AMBULANCE_CHK = String.Empty
        Me.PLAN_EMERGENCY_CD = String.Empty
        Me.CLINICAL_TRIAL_CHK = String.Empty
        Me.LAST_SELF_OTHER_HSP_DIV = String.Empty
        Me.LAST_OUT_HSP_DT = String.Empty
        Me.DPC_NO = String.Empty
        Me.TOTAL_MED_COST = String.Empty
        Me.MED_COST_COUNT = String.Empty
        Me.EXCLUDE_STATISTICS_FLG = String.Empty
        Me.SAME_DISEASE_LAST_HSP_DT = String.Empty
        Me.REMARKS = String.Empty
        Me.HSP_INFECTION_CHK = String.Empty
        Me.HSP_FREEITEM1 = String.Empty
        Me.HSP_FREEITEM2 = String.Empty
        Me.HSP_FREEITEM3 = String.Empty
        Me.HSP_FREEITEM4 = String.Empty
        Me.HSP_FREEITEM5 = String.Empty
        Me.HSP_FREEITEM6 = String.Empty
        Me.DISEASE_READMISSION_FLG = String.Empty
        Me.STATURE = String.Empty
        Me.WEIGHT = String.Empty
        Me.TIME_OUT_FLG = String.Empty

    End Sub

    '===============================================================================
    '@<summary>
    'c[ÌÝW.
    '@</summary>
    '@<param name=""></param>
    '@<returns /><remarks>
    '@C³ÐF
    '@</remarks>
    '===============================================================================
    Public Function Clone() As Object Implements System.ICloneable.Clone
        ' MemberwiseClone copies every field, including disposedValue. Because Strings are
        ' immutable, assigning a property on the copy leaves the original unchanged. Cloning a
        ' disposed instance gives a copy that is already marked disposed, with properties that are
        ' Nothing, and whose Dispose does nothing. The result is typed Object, so callers cast it
        ' back to clsRALMEVO_LORRIRIA_HSP.
        Return Me.MemberwiseClone()
    End Function
End Class
