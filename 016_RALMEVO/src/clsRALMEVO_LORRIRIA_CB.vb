'--------------------------------------------------------------------
'   RalmeVo ë¶„ë§Œê¸°ë³¸   Table Class
'--------------------------------------------------------------------
''' <summary>
''' Record of one childbirth. Counts, gestation weeks and days, and bleeding volume are all text; no
''' value is parsed or range-checked here.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_CB : Implements IDisposable

#Region " IDisposable Support "

    ''' <summary>
    ''' Stays False until the first Dispose call; afterwards the clearing block is skipped, but
    ''' nothing else in the class checks it, so the properties and clear() remain usable.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls
    ''' <summary>
    ''' Sets each property to Nothing, not String.Empty, so a disposed record reads differently from
    ''' a new or cleared one and any reader must handle Nothing; a property added to the class has
    ''' to be listed here and in clear().
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                CB_DT = Nothing
                CB_AGE = Nothing
                CB_MONTH_AGE = Nothing
                GESTATIONAL_WEEK_COUNT = Nothing
                GESTATIONAL_DAY_COUNT = Nothing
                CHD_COUNT = Nothing
                CB_DIV1 = Nothing
                CB_DIV2 = Nothing
                CB_DIV3 = Nothing
                CB_DIV4 = Nothing
                PREMATURE_BIRTH = Nothing
                MISCARRIAGE = Nothing
                BLEEDING_VOLUME = Nothing
                CAESAREAN_OPE_CD = Nothing
                CB_CHK1 = Nothing
                CB_CHK2 = Nothing
                CB_CHK3 = Nothing
                REMARKS = Nothing

            End If
        End If
        ' Set outside the disposing test, so a call with False also marks the object done without
        ' clearing anything.
        Me.disposedValue = True
    End Sub
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region


    ''' <summary>
    ''' Auto-implemented with no checks: any string, Nothing included, can be assigned, and the
    ''' values are kept exactly as given.
    ''' </summary>
    Public Property PATIENT_NO() As String
    Public Property HSP_HISTORY_NO() As String
    Public Property CH_NO() As String
    Public Property CB_DT() As String
    Public Property CB_AGE() As String
    Public Property CB_MONTH_AGE() As String
    Public Property GESTATIONAL_WEEK_COUNT() As String
    Public Property GESTATIONAL_DAY_COUNT() As String
    Public Property CHD_COUNT() As String
    Public Property CB_DIV1() As String
    Public Property CB_DIV2() As String
    Public Property CB_DIV3() As String
    Public Property CB_DIV4() As String
    Public Property PREMATURE_BIRTH() As String
    Public Property MISCARRIAGE() As String
    Public Property BLEEDING_VOLUME() As String
    Public Property CAESAREAN_OPE_CD() As String
    Public Property CB_CHK1() As String
    Public Property CB_CHK2() As String
    Public Property CB_CHK3() As String
    Public Property REMARKS() As String

    ''' <summary>
    ''' Routes through clear() so a fresh instance starts with all twenty-one properties as
    ''' String.Empty rather than Nothing.
    ''' </summary>
    Public Sub New()
        Me.clear()
    End Sub

    ''' <summary>
    ''' Resets the record for reuse without touching disposedValue; calling it after Dispose brings
    ''' back empty strings, but a second Dispose will not clear them again.
    ''' </summary>
    Public Sub clear()
        Me.PATIENT_NO = String.Empty
        Me.HSP_HISTORY_NO = String.Empty
        Me.CH_NO = String.Empty
        Me.CB_DT = String.Empty
        Me.CB_AGE = String.Empty
        Me.CB_MONTH_AGE = String.Empty
        Me.GESTATIONAL_WEEK_COUNT = String.Empty
        Me.GESTATIONAL_DAY_COUNT = String.Empty
        Me.CHD_COUNT = String.Empty
        Me.CB_DIV1 = String.Empty
        Me.CB_DIV2 = String.Empty
        Me.CB_DIV3 = String.Empty
        Me.CB_DIV4 = String.Empty
        Me.PREMATURE_BIRTH = String.Empty
        Me.MISCARRIAGE = String.Empty
        Me.BLEEDING_VOLUME = String.Empty
        Me.CAESAREAN_OPE_CD = String.Empty
        Me.CB_CHK1 = String.Empty
        Me.CB_CHK2 = String.Empty
        Me.CB_CHK3 = String.Empty
        Me.REMARKS = String.Empty
    End Sub
End Class
