''' <summary>
''' Carries one lending record as twenty-two string fields covering patient keys, item, slip,
''' purpose, location, four dates, borrower, taker, clerks and remarks, with no parsing or
''' validation. The constructor calls clear, so every field starts as an empty string instead of
''' Nothing. Dispose later sets them all to Nothing. One instance can be reused by calling clear
''' between rows. After Dispose the fields stay Nothing until clear runs again, because nothing
''' outside Dispose reads disposedValue.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_LEND
    Implements IDisposable
    Private disposedValue As Boolean

    ''' <summary>
    ''' Protected inside a NotInheritable class, so only this class can call it. The only call shown
    ''' passes True, so the field reset runs on the first disposal.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.PATIENT_NO = Nothing
                Me.HSP_HISTORY_NO = Nothing
                Me.CH_NO = Nothing
                Me.LENDITEM_CD = Nothing
                Me.LENDSERIAL_NO = Nothing
                Me.SLIP_CD = Nothing
                Me.LENDAIM_CD = Nothing
                Me.LCT_CD = Nothing
                Me.ISSUE_DT = Nothing
                Me.EXPECTBACK_DT = Nothing
                Me.URGEDBACK_DT = Nothing
                Me.BACK_DT = Nothing
                Me.BORROWER_DIV = Nothing
                Me.BORROWER_CD = Nothing
                Me.BORROWER_NM = Nothing
                Me.TAKER_DIV = Nothing
                Me.TAKER_CD = Nothing
                Me.TAKER_NM = Nothing
                Me.LENDCLERK_CD = Nothing
                Me.BACKCLERK_CD = Nothing
                Me.REMARKS = Nothing
                Me.IN_OUT_HSP_DIV = Nothing
            End If
        End If
        ' Set outside the guard. A second Dispose call finds the flag already True, skips the
        ' reset and does not throw.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Tells the runtime to skip finalization for this instance. The fields were already set to
        ' Nothing by the call above.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Property"

    Public Property PATIENT_NO As String
    Public Property HSP_HISTORY_NO As String
    Public Property CH_NO As String
    Public Property LENDITEM_CD As String
    Public Property LENDSERIAL_NO As String
    Public Property SLIP_CD As String
    Public Property LENDAIM_CD As String
    Public Property LCT_CD As String
    Public Property ISSUE_DT As String
    Public Property EXPECTBACK_DT As String
    Public Property URGEDBACK_DT As String
    Public Property BACK_DT As String
    Public Property BORROWER_DIV As String
    Public Property BORROWER_CD As String
    Public Property BORROWER_NM As String
    Public Property TAKER_DIV As String
    Public Property TAKER_CD As String
    Public Property TAKER_NM As String
    Public Property LENDCLERK_CD As String
    Public Property BACKCLERK_CD As String
    Public Property REMARKS As String
    Public Property IN_OUT_HSP_DIV As String

#End Region

#Region "Function"

    ''' <summary>
    ''' Starting from clear means a new record never holds Nothing. Calls such as Length or Trim on
    ''' any field work without a null check until Dispose runs.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Resets all twenty-two fields to empty strings, including the date fields. While the object
    ''' is in use, an empty string marks an unset value. After Dispose, Nothing marks it instead.
    ''' </summary>
    Public Sub clear()
        Me.PATIENT_NO = String.Empty
        Me.HSP_HISTORY_NO = String.Empty
        Me.CH_NO = String.Empty
        Me.LENDITEM_CD = String.Empty
        Me.LENDSERIAL_NO = String.Empty
        Me.SLIP_CD = String.Empty
        Me.LENDAIM_CD = String.Empty
        Me.LCT_CD = String.Empty
        Me.ISSUE_DT = String.Empty
        Me.EXPECTBACK_DT = String.Empty
        Me.URGEDBACK_DT = String.Empty
        Me.BACK_DT = String.Empty
        Me.BORROWER_DIV = String.Empty
        Me.BORROWER_CD = String.Empty
        Me.BORROWER_NM = String.Empty
        Me.TAKER_DIV = String.Empty
        Me.TAKER_CD = String.Empty
        Me.TAKER_NM = String.Empty
        Me.LENDCLERK_CD = String.Empty
        Me.BACKCLERK_CD = String.Empty
        Me.REMARKS = String.Empty
        Me.IN_OUT_HSP_DIV = String.Empty
    End Sub

#End Region
End Class
