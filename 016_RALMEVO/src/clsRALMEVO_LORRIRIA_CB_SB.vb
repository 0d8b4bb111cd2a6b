''' <summary>
''' Holds another record made only of string properties, with the same lifecycle as the child record
''' class. The constructor calls clear to give every property an empty string, clear can reset the
''' record for reuse, and the first Dispose call sets each property to Nothing.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_CB_SB
    Implements IDisposable

    ''' <summary>
    ''' Guards Dispose, so repeated calls leave the properties untouched.
    ''' </summary>
    Private disposedValue As Boolean

    Protected Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' After this, reading a property gives Nothing instead of String.Empty, so callers
                ' that keep using a disposed record must handle null.
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                CB_SERIAL_NO = Nothing
                SB_NO = Nothing
                SB_DT = Nothing
                SB_TIME = Nothing
                WEEK_COUNT = Nothing
                SB_LCT = Nothing
                AUTOPSY_CHK = Nothing
                AUTOPSY_NO = Nothing
                INDUCED_ABORTION_CHK = Nothing
                MOTHER_CMPC_CHK = Nothing
                REMARKS = Nothing

            End If
        End If
        ' This is set even when disposing is False, so a later call with True will not reset the
        ' properties.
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
    Public Property SB_NO As String
    Public Property SB_DT As String
    Public Property SB_TIME As String
    Public Property WEEK_COUNT As String
    Public Property SB_LCT As String
    Public Property AUTOPSY_CHK As String
    Public Property AUTOPSY_NO As String
    Public Property INDUCED_ABORTION_CHK As String
    Public Property MOTHER_CMPC_CHK As String
    Public Property REMARKS As String


    Public Sub New()
        Me.clear()
    End Sub

    ''' <summary>
    ''' Gives each of the fourteen properties String.Empty. A property added to the class needs a
    ''' line here and in Dispose, or it will not be reset. The disposed flag is left as it is.
    ''' </summary>
    Public Sub clear()
        PATIENT_NO = String.Empty
        HSP_HISTORY_NO = String.Empty
        CH_NO = String.Empty
        CB_SERIAL_NO = String.Empty
        SB_NO = String.Empty
        SB_DT = String.Empty
        SB_TIME = String.Empty
        WEEK_COUNT = String.Empty
        SB_LCT = String.Empty
        AUTOPSY_CHK = String.Empty
        AUTOPSY_NO = String.Empty
        INDUCED_ABORTION_CHK = String.Empty
        MOTHER_CMPC_CHK = String.Empty
        REMARKS = String.Empty
    End Sub

End Class
