'--------------------------------------------------------------------
'   RalmeVo ì‘ê¸‰ì‹¤ê¸°ë³¸   Table Class
'--------------------------------------------------------------------
''' <summary>
''' Record of one emergency-room visit. Every field is text, including ages, day counts and times,
''' so nothing here parses or range-checks a value; callers convert.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_EMERGENCY : Implements IDisposable

#Region " IDisposable Support "

    ''' <summary>
    ''' Guards against repeat disposal only; the properties and clear() ignore it.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls
    ''' <summary>
    ''' Nulls all nineteen properties when disposing is True; afterwards they hold Nothing, whereas
    ''' New and clear() leave String.Empty, so code reading a disposed record must check for
    ''' Nothing.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                EMERGENCY_SERIAL_NO = Nothing
                IN_METHOD_CD = Nothing
                OUT_METHOD_CD = Nothing
                ENTERING_DT = Nothing
                ENTERING_TIME = Nothing
                LEAVING_DT = Nothing
                LEAVING_TIME = Nothing
                ENTERING_AGE = Nothing
                ENTERING_MONTH_AGE = Nothing
                ENTERING_DAY_AGE = Nothing
                LEAVING_AGE = Nothing
                LEAVING_MONTH_AGE = Nothing
                LEAVING_DAY_AGE = Nothing
                IN_ROOM_DAYS = Nothing
                SEVERE_CD = Nothing
                MED_REQUIRED_TIME = Nothing
            End If
        End If
        ' Marked even when disposing is False, so such a call permanently skips the clearing on
        ' later calls.
        Me.disposedValue = True
    End Sub
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region


    Public Property PATIENT_NO() As String
    Public Property HSP_HISTORY_NO() As String
    Public Property CH_NO() As String
    Public Property EMERGENCY_SERIAL_NO() As String
    Public Property IN_METHOD_CD() As String
    Public Property OUT_METHOD_CD() As String
    ''' <summary>
    ''' Entering and leaving dates are kept apart from their times, so combining them into one
    ''' moment is left to the caller; no format is enforced on either.
    ''' </summary>
    Public Property ENTERING_DT() As String
    Public Property ENTERING_TIME() As String
    Public Property LEAVING_DT() As String
    Public Property LEAVING_TIME() As String
    ''' <summary>
    ''' The three age fields at entry and the three at leaving are separate strings; nothing here
    ''' derives one from another or from the dates.
    ''' </summary>
    Public Property ENTERING_AGE() As String
    Public Property ENTERING_MONTH_AGE() As String
    Public Property ENTERING_DAY_AGE() As String
    Public Property LEAVING_AGE() As String
    Public Property LEAVING_MONTH_AGE() As String
    Public Property LEAVING_DAY_AGE() As String
    Public Property IN_ROOM_DAYS() As String
    Public Property SEVERE_CD() As String
    Public Property MED_REQUIRED_TIME() As String

    ''' <summary>
    ''' Calls clear() so every property begins as String.Empty.
    ''' </summary>
    Public Sub New()
        Me.clear()
    End Sub

    ''' <summary>
    ''' Resets all nineteen fields to String.Empty in the same order as Dispose lists them; a
    ''' property added to the class must be added to both.
    ''' </summary>
    Public Sub clear()
        Me.PATIENT_NO = String.Empty
        Me.HSP_HISTORY_NO = String.Empty
        Me.CH_NO = String.Empty
        Me.EMERGENCY_SERIAL_NO = String.Empty
        Me.IN_METHOD_CD = String.Empty
        Me.OUT_METHOD_CD = String.Empty
        Me.ENTERING_DT = String.Empty
        Me.ENTERING_TIME = String.Empty
        Me.LEAVING_DT = String.Empty
        Me.LEAVING_TIME = String.Empty
        Me.ENTERING_AGE = String.Empty
        Me.ENTERING_MONTH_AGE = String.Empty
        Me.ENTERING_DAY_AGE = String.Empty
        Me.LEAVING_AGE = String.Empty
        Me.LEAVING_MONTH_AGE = String.Empty
        Me.LEAVING_DAY_AGE = String.Empty
        Me.IN_ROOM_DAYS = String.Empty
        Me.SEVERE_CD = String.Empty
        Me.MED_REQUIRED_TIME = String.Empty
    End Sub
End Class
