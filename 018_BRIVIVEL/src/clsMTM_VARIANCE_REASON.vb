''' <summary>
''' 行動基準選択Add/Alter/Delete処理
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_VARIANCE_REASON
  Implements IDisposable

  ''' <summary>
  ''' 検索(中分類) に利用するワイルドカード
  ''' </summary>
  ''' <remarks></remarks>
  Private Const WILDCARDCHAR As String = "%"

  ''' <summary>
  ''' The only state the class has; the query opens its own connection.
  ''' </summary>
  Protected disposed As Boolean = False

  Protected Overloads Sub Dispose(disposing As Boolean)
    If Not Me.disposed Then

    End If
    Me.disposed = True
  End Sub

  Public Overloads Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub


  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub New()
  End Sub


  ''' <summary>
  ''' 行動基準選択情報一覧の取得
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getReason_List() As DataTable
    ' Returns every reason row with no filter. Rows are ordered by DSPORDER, and REASON_CD decides
    ' the order between rows that share a display order.
    Dim dt As DataTable
    Dim strSql As String

    Try
      dt = New DataTable

      ' The connection lives only for this query; an empty table comes back as an empty DataTable.
      Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
        strSql = " SELECT REASON_CD, REASON_NM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT FROM MTM_VARIANCE_REASON " & _
                 " ORDER BY DSPORDER, REASON_CD"

        db.setSQLDa(strSql, False)
        db.execQueryDa(dt)

      End Using

    Catch ex As Exception
      Throw

    End Try

    Return dt
  End Function

End Class
