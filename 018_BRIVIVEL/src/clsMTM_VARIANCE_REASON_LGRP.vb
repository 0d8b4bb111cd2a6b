''' <summary>
''' 行動基準選択 大分類マスタ Add/Alter/Delete処理
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_VARIANCE_REASON_LGRP
  Implements IDisposable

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
  ''' 行動基準 大分類マスタ一覧の取得
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getReason_LGrpList() As DataTable
    ' Returns every large-group row with no filter. Rows are sorted by DSPORDER, and L_GRP_CD
    ' breaks ties between equal display orders.
    Dim dtl As DataTable
    Dim strSql As String

    Try
      dtl = New DataTable

      ' The connection is scoped to this single read and disposed before the table is returned.
      Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
        strSql = " SELECT L_GRP_CD, L_GRP_NM, DSPORDER, LASTUPDUSER_CD, LASTUPD_DT FROM MTM_VARIANCE_REASON_LGRP " & _
                 " ORDER BY DSPORDER, L_GRP_CD"

        db.setSQLDa(strSql, False)
        db.execQueryDa(dtl)

      End Using

    Catch ex As Exception
      Throw

    End Try

    Return dtl
  End Function

End Class
