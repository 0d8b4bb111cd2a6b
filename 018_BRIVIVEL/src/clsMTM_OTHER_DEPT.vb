''' <summary>
''' 他部署マスタ情報の参照 
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_OTHER_DEPT
  Implements IDisposable

  ''' <summary>
  ''' The only state the class has; no connection is held between calls.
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
  ''' 他部署マスタ情報の取得
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMstOtherDept() As ArrayList
    ' Opens a connection for this call alone and delegates to the clsDB overload. The Using
    ' disposes the connection after the list has been built and returned.
    Try
      Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
        Return getMstOtherDept(db)
      End Using
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' 他部署マスタ情報の取得
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMstOtherDept(db As TELREMEX.clsDB) As ArrayList
    ' Both overloads share this query, so a caller already holding a clsDB can read the
    ' departments on that same connection.
    Dim rtn As ArrayList = Nothing
    Dim intRecCnt As Integer

    Try

      ' This list is returned even when the table is empty, so the method gives an empty
      ' ArrayList, never Nothing.
      rtn = New ArrayList

      db.setSQL(" SELECT OTHER_DEPT_CD, OTHER_DEPT_NM" & _
                " FROM MTM_OTHER_DEPT" & _
                " ORDER BY OTHER_DEPT_CD ", False)
      ' Each row becomes a datMTM_OTHER_DEPT_INFO, in OTHER_DEPT_CD order.
      intRecCnt = db.execQuery(GetType(datMTM_OTHER_DEPT_INFO), rtn, True)

    Catch ex As Exception
      Throw
    End Try

    Return rtn
  End Function


  ''' <summary>
  ''' 他部署マスタ情報の取得
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMstOtherDeptDa() As DataTable
    ' Same pattern as getMstOtherDept, but returns a DataTable filled through the Da calls.
    Try
      Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
        Return getMstOtherDeptDa(db)
      End Using
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' 他部署マスタ情報の取得
  ''' </summary>
  ''' <param name="db"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMstOtherDeptDa(db As TELREMEX.clsDB) As DataTable
    Dim dt As DataTable

    Try

      dt = New DataTable

      ' Same columns and order as the ArrayList query, so both forms list departments identically.
      db.setSQLDa(" SELECT OTHER_DEPT_CD, OTHER_DEPT_NM" & _
                " FROM MTM_OTHER_DEPT" & _
                " ORDER BY OTHER_DEPT_CD ", False)
      db.execQueryDa(dt)

    Catch ex As Exception
      Throw
    End Try

    Return dt
  End Function
End Class
