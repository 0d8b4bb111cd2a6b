''' <summary>
''' Holds one item-level lending row. It has three patient key fields, followed by blocks for
''' record, summary and three other item groups. Each block carries a count, a receipt date, a keep
''' location and a management status, all as strings. The record block adds recipient and status
''' fields, and the summary block adds a maker field. A summary approval date sits last, apart from
''' its block. Construction runs clear, so all twenty-seven fields start empty. Dispose sets them to
''' Nothing, and further Dispose calls change nothing. Because counts and dates are plain strings,
''' the class enforces no format or range, and callers must parse and check them.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_LENDITM
    Implements IDisposable
    Private disposedValue As Boolean

    ''' <summary>
    ''' Only this class's own Dispose calls this, and always with True, so the reset branch runs on
    ''' the first call.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.PATIENT_NO = Nothing
                Me.HSP_HISTORY_NO = Nothing
                Me.CH_NO = Nothing
                Me.RECORD_COUNT = Nothing
                Me.RECORD_RECEIPT_DT = Nothing
                Me.RECORD_RECIPIENT_CD = Nothing
                Me.RECORD_KEEPLCT_CD = Nothing
                Me.RECORD_ARG_STATUS_CD = Nothing
                Me.RECORD_MNGSTATUS_CD = Nothing
                Me.SUMMARY_COUNT = Nothing
                Me.SUMMARY_RECEIPT_DT = Nothing
                Me.SUMMARY_KEEPLCT_CD = Nothing
                Me.SUMMARY_MAKER_CD = Nothing
                Me.SUMMARY_MNGSTATUS_CD = Nothing
                Me.OTHER1_COUNT = Nothing
                Me.OTHER1_RECEIPT_DT = Nothing
                Me.OTHER1_KEEPLCT_CD = Nothing
                Me.OTHER1_MNGSTATUS_CD = Nothing
                Me.OTHER2_COUNT = Nothing
                Me.OTHER2_RECEIPT_DT = Nothing
                Me.OTHER2_KEEPLCT_CD = Nothing
                Me.OTHER2_MNGSTATUS_CD = Nothing
                Me.OTHER3_COUNT = Nothing
                Me.OTHER3_RECEIPT_DT = Nothing
                Me.OTHER3_KEEPLCT_CD = Nothing
                Me.OTHER3_MNGSTATUS_CD = Nothing
                Me.SUMMARY_APPROVAL_DT = Nothing
            End If
        End If
        ' Set after the guard, so repeated Dispose calls are harmless no-ops that leave every
        ' field Nothing.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Stops the runtime from finalizing this instance. The reset above has already run.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Property"

    Public Property PATIENT_NO As String
    Public Property HSP_HISTORY_NO As String
    Public Property CH_NO As String
    ''' <summary>
    ''' The count is a string. After clear it is empty, not "0", so parse it with a check before
    ''' doing arithmetic, for example when totalling RECORD_COUNT and OTHER1_COUNT.
    ''' </summary>
    Public Property RECORD_COUNT As String
    Public Property RECORD_RECEIPT_DT As String
    Public Property RECORD_RECIPIENT_CD As String
    Public Property RECORD_KEEPLCT_CD As String
    Public Property RECORD_ARG_STATUS_CD As String
    Public Property RECORD_MNGSTATUS_CD As String
    Public Property SUMMARY_COUNT As String
    Public Property SUMMARY_RECEIPT_DT As String
    Public Property SUMMARY_KEEPLCT_CD As String
    Public Property SUMMARY_MAKER_CD As String
    Public Property SUMMARY_MNGSTATUS_CD As String
    Public Property OTHER1_COUNT As String
    Public Property OTHER1_RECEIPT_DT As String
    Public Property OTHER1_KEEPLCT_CD As String
    Public Property OTHER1_MNGSTATUS_CD As String
    Public Property OTHER2_COUNT As String
    Public Property OTHER2_RECEIPT_DT As String
    Public Property OTHER2_KEEPLCT_CD As String
    Public Property OTHER2_MNGSTATUS_CD As String
    Public Property OTHER3_COUNT As String
    Public Property OTHER3_RECEIPT_DT As String
    Public Property OTHER3_KEEPLCT_CD As String
    Public Property OTHER3_MNGSTATUS_CD As String
    ''' <summary>
    ''' Declared after the OTHER3 block, not with the other SUMMARY fields. Dispose and clear also
    ''' handle it last, so each of the three lists stays in the same order.
    ''' </summary>
    Public Property SUMMARY_APPROVAL_DT As String

#End Region

#Region "Function"

    ''' <summary>
    ''' Calls clear so no field starts as Nothing. Code reading a fresh row can test for an empty
    ''' string alone.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Sets all twenty-seven fields to empty strings in declaration order. Calling it twice gives
    ''' the same result, so resetting a reused instance before filling the next row is harmless.
    ''' After Dispose it also brings the fields back from Nothing to empty, because disposedValue is
    ''' never checked here.
    ''' </summary>
    Public Sub clear()
        Me.PATIENT_NO = String.Empty
        Me.HSP_HISTORY_NO = String.Empty
        Me.CH_NO = String.Empty
        Me.RECORD_COUNT = String.Empty
        Me.RECORD_RECEIPT_DT = String.Empty
        Me.RECORD_RECIPIENT_CD = String.Empty
        Me.RECORD_KEEPLCT_CD = String.Empty
        Me.RECORD_ARG_STATUS_CD = String.Empty
        Me.RECORD_MNGSTATUS_CD = String.Empty
        Me.SUMMARY_COUNT = String.Empty
        Me.SUMMARY_RECEIPT_DT = String.Empty
        Me.SUMMARY_KEEPLCT_CD = String.Empty
        Me.SUMMARY_MAKER_CD = String.Empty
        Me.SUMMARY_MNGSTATUS_CD = String.Empty
        Me.OTHER1_COUNT = String.Empty
        Me.OTHER1_RECEIPT_DT = String.Empty
        Me.OTHER1_KEEPLCT_CD = String.Empty
        Me.OTHER1_MNGSTATUS_CD = String.Empty
        Me.OTHER2_COUNT = String.Empty
        Me.OTHER2_RECEIPT_DT = String.Empty
        Me.OTHER2_KEEPLCT_CD = String.Empty
        Me.OTHER2_MNGSTATUS_CD = String.Empty
        Me.OTHER3_COUNT = String.Empty
        Me.OTHER3_RECEIPT_DT = String.Empty
        Me.OTHER3_KEEPLCT_CD = String.Empty
        Me.OTHER3_MNGSTATUS_CD = String.Empty
        Me.SUMMARY_APPROVAL_DT = String.Empty
    End Sub

#End Region


End Class
