''' <summary>
''' Holds one record made only of string properties, and every property starts as an empty string,
''' so callers can read any field without a null check. The constructor runs clear, and clear can be
''' called again later to reset the record for reuse. Dispose sets each property to Nothing. A flag
''' makes sure this happens only on the first call, and any later Dispose calls do nothing.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_CB_CHILD
    Implements IDisposable

    ''' <summary>
    ''' Becomes True after the first Dispose call, whether or not disposing was True, so the
    ''' property reset below runs at most once for each object.
    ''' </summary>
    Private disposedValue As Boolean

    Protected Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Properties get Nothing here rather than String.Empty, so code that reads a
                ' property after Dispose must allow for a null reference, unlike after New or
                ' clear.
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                CB_SERIAL_NO = Nothing
                GENDER_CD = Nothing
                NEWBORN_STATURE = Nothing
                NEWBORN_WEIGHT = Nothing
                APGARSCORE_1MIN = Nothing
                APGARSCORE_5MIN = Nothing
                IMMATURE = Nothing
                DEFORMITY = Nothing
                STILLBIRTH = Nothing
                CB_PTN1 = Nothing
                CB_PTN2 = Nothing
                CB_PTN3 = Nothing
                CB_PTN4 = Nothing
                NEWBORN_NO = Nothing
                CHD_CB_DT = Nothing
                CHD_CB_TIME = Nothing
                CHD_BLOODTYPE_CD = Nothing
                CHD_RH_CD = Nothing
                CHD_PATIENT_NO = Nothing
                CHD_REMARKS = Nothing
                CHD_CB_CHK1 = Nothing
                CHD_CB_CHK2 = Nothing
                CHD_CB_CHK3 = Nothing
                CHD_CB_CHK4 = Nothing
                CHD_CB_CHK5 = Nothing
            End If
        End If
        ' This is set outside the disposing check, so a call with disposing False also marks the
        ' object as done, and after that even a call with True will skip the reset.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Property PATIENT_NO As String
    Public Property HSP_HISTORY_NO As String
    Public Property CH_NO As String
    Public Property CB_SERIAL_NO As String
    Public Property GENDER_CD As String
    Public Property NEWBORN_STATURE As String
    Public Property NEWBORN_WEIGHT As String
    Public Property APGARSCORE_1MIN As String
    Public Property APGARSCORE_5MIN As String
    Public Property IMMATURE As String
    Public Property DEFORMITY As String
    Public Property STILLBIRTH As String
    Public Property CB_PTN1 As String
    Public Property CB_PTN2 As String
    Public Property CB_PTN3 As String
    Public Property CB_PTN4 As String
    Public Property NEWBORN_NO As String

    ''' <summary>
    ''' Properties with the CHD prefix are reset along with the others in both clear and Dispose.
    ''' Any property added to this class must also be added to both lists, or it will keep its old
    ''' value.
    ''' </summary>
    Public Property CHD_CB_DT As String
    Public Property CHD_CB_TIME As String
    Public Property CHD_BLOODTYPE_CD As String
    Public Property CHD_RH_CD As String
    Public Property CHD_PATIENT_NO As String
    Public Property CHD_REMARKS As String

    Public Property CHD_CB_CHK1 As String
    Public Property CHD_CB_CHK2 As String
    Public Property CHD_CB_CHK3 As String
    Public Property CHD_CB_CHK4 As String
    Public Property CHD_CB_CHK5 As String

    Public Sub New()
        ' Calling clear here means no property starts as Nothing.
        Me.clear()
    End Sub

    ''' <summary>
    ''' Gives each of the 28 properties String.Empty. It does not touch the disposed flag, so
    ''' calling it after Dispose brings back empty strings, but a later Dispose will not set them to
    ''' Nothing again.
    ''' </summary>
    Public Sub clear()
        PATIENT_NO = String.Empty
        HSP_HISTORY_NO = String.Empty
        CH_NO = String.Empty
        CB_SERIAL_NO = String.Empty
        GENDER_CD = String.Empty
        NEWBORN_STATURE = String.Empty
        NEWBORN_WEIGHT = String.Empty
        APGARSCORE_1MIN = String.Empty
        APGARSCORE_5MIN = String.Empty
        IMMATURE = String.Empty
        DEFORMITY = String.Empty
        STILLBIRTH = String.Empty
        CB_PTN1 = String.Empty
        CB_PTN2 = String.Empty
        CB_PTN3 = String.Empty
        CB_PTN4 = String.Empty
        NEWBORN_NO = String.Empty
        CHD_CB_DT = String.Empty
        CHD_CB_TIME = String.Empty
        CHD_BLOODTYPE_CD = String.Empty
        CHD_RH_CD = String.Empty
        CHD_PATIENT_NO = String.Empty
        CHD_REMARKS = String.Empty
        CHD_CB_CHK1 = String.Empty
        CHD_CB_CHK2 = String.Empty
        CHD_CB_CHK3 = String.Empty
        CHD_CB_CHK4 = String.Empty
        CHD_CB_CHK5 = String.Empty
    End Sub

End Class
