''' <summary>
''' 処置ケアテーブル
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_CARE
    Implements IDisposable

    ''' <summary>
    ''' Every property is a String, including the serial number and the date, so values are stored
    ''' exactly as assigned, with no parsing or format checks.
    ''' </summary>
    Public Property PATIENT_NO As String                ' 患者CSID
    Public Property HSP_HISTORY_NO As String            ' 入院履歴番号
    Public Property CH_NO As String                     ' 来院履歴番号
    Public Property CARE_SERIAL_NO As String            ' ケア連番
    Public Property CARE_DIV As String                  ' ケア区分
    Public Property CARE_NM As String                   ' ケア名称
    Public Property CARE_DT As String                   ' ケア実施日付
    Public Property ASST_DIV As String                  ' アセスメント区分
    Public Property REMARKS1 As String                  ' 記録１
    Public Property REMARKS2 As String                  ' 記録２
    Public Property ICD9CM_CD As String                 ' アセスメントICD9CM
    Public Property L_GRP_CD As String                  ' アセスメント大分類コード
    Public Property M_GRP_CD As String                  ' アセスメント中分類コード
    Public Property DIGS3_GRP_CD As String               ' アセスメント3桁分類コード
    Public Property MNG_DIV As String                   ' 管理区分
    Public Property MNG_NO As String                    ' 管理者番号
    Public Property SCORE_CD As String                  ' アセスメントスコアコード
    Public Property HSP_OPE_CD As String                ' 病院運用コード

    ''' <summary>
    ''' The constructor goes through clear, so a new instance starts with every property set to
    ''' String.Empty rather than Nothing, and callers can concatenate or compare without null
    ''' checks.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Resets all eighteen properties to String.Empty, so one instance can be reused for another
    ''' row. It does not touch disposedValue, so calling it after Dispose restores empty strings but
    ''' the object stays marked as disposed.
    ''' </summary>
    Public Sub clear()
        Me.PATIENT_NO = String.Empty
        Me.HSP_HISTORY_NO = String.Empty
        Me.CH_NO = String.Empty
        Me.CARE_SERIAL_NO = String.Empty
        Me.CARE_DIV = String.Empty
        Me.CARE_NM = String.Empty
        Me.CARE_DT = String.Empty
        Me.ASST_DIV = String.Empty
        Me.REMARKS1 = String.Empty
        Me.REMARKS2 = String.Empty
        Me.ICD9CM_CD = String.Empty
        Me.L_GRP_CD = String.Empty
        Me.M_GRP_CD = String.Empty
        Me.DIGS3_GRP_CD = String.Empty
        Me.MNG_DIV = String.Empty
        Me.MNG_NO = String.Empty
        Me.SCORE_CD = String.Empty
        Me.HSP_OPE_CD = String.Empty

    End Sub

    ''' <summary>
    ''' Starts as False and becomes True on the first call to Dispose. Later calls then skip the
    ''' property resets.
    ''' </summary>
    Private disposedValue As Boolean

    ' IDisposableはPublic関数を公開します。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' 間違えてコールされたGCを抑制します。
        Dispose(True)
        ' Dispose(True) runs first, so by this point the cleanup is done and the runtime does not
        ' need to queue the object for finalization.
        System.GC.SuppressFinalize(Me)
    End Sub

    ' このクラスは破棄可能なリソースを保持していません。
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' This guard makes a second Dispose harmless: it finds True, skips the resets and only
        ' reassigns the flag.
        If disposedValue = False Then
            ' The public Dispose always passes True. After it runs, every property holds Nothing
            ' instead of String.Empty, so any read after disposal has to handle Nothing.
            If disposing Then
                ' 保持しているすべてのマネージリソースを解放します。
                Me.PATIENT_NO = Nothing
                Me.HSP_HISTORY_NO = Nothing
                Me.CH_NO = Nothing
                Me.CARE_SERIAL_NO = Nothing
                Me.CARE_DIV = Nothing
                Me.CARE_NM = Nothing
                Me.CARE_DT = Nothing
                Me.ASST_DIV = Nothing
                Me.REMARKS1 = Nothing
                Me.REMARKS2 = Nothing
                Me.ICD9CM_CD = Nothing
                Me.L_GRP_CD = Nothing
                Me.M_GRP_CD = Nothing
                Me.DIGS3_GRP_CD = Nothing
                Me.MNG_DIV = Nothing
                Me.MNG_NO = Nothing
                Me.SCORE_CD = Nothing
                Me.HSP_OPE_CD = Nothing
            End If

        End If
        ' The flag is set outside the guard, so it ends up True whichever branch ran, including a
        ' call with disposing False.
        Me.disposedValue = True
    End Sub

End Class
