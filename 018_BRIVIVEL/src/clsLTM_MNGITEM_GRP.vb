' Reads the LTM_MNGITEM_GRP group master, sorted by DSPORDER then MNGITEM_GRP_CD. Overloads
' without a clsDB open and dispose their own connection; overloads that take one run on the
' caller's connection and leave it open, so the caller owns its lifetime.
Imports TELREMEX
Public Class clsLTM_MNGITEM_GRP
  Implements IDisposable

  Protected disposed As Boolean = False

  Protected Overloads Sub Dispose(ByVal disposing As Boolean)
    If Not Me.disposed Then
    End If
    Me.disposed = True
  End Sub
  Public Overloads Sub Dispose() Implements IDisposable.Dispose
    ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

  ''' <summary>
  ''' 全管理項目グループマスタ取得
  ''' </summary>
  Public Function getMngItemListAll() As DataTable
    Try
      Dim dt As New DataTable
      Using db As New clsDB(clsSysMst.ctlConfigData, False)
        ' Returns the short name and DSPORDER too, while getAllMngItemGrp returns only code and
        ' name.
        db.setSQLDa(" SELECT MNGITEM_GRP_CD, MNGITEM_GRP_NM, MNGITEM_GRP_RNM, DSPORDER FROM LTM_MNGITEM_GRP " & _
                    "ORDER BY DSPORDER, MNGITEM_GRP_CD", False)
        db.execQueryDa(dt)
      End Using
      Return dt
    Catch ex As Exception
      Throw
    End Try
  End Function
	
	''' <summary>
	''' 全管理項目グループマスタ取得
	''' </summary>
	Public Function getMngItemListAll(ByVal db as clsDB) As DataTable
		Try
			Dim dt As New DataTable
			db.setSQLDa(" SELECT MNGITEM_GRP_CD, MNGITEM_GRP_NM, MNGITEM_GRP_RNM, DSPORDER FROM LTM_MNGITEM_GRP " & _
									"ORDER BY DSPORDER, MNGITEM_GRP_CD", False)
			db.execQueryDa(dt)
			Return dt
		Catch ex As Exception
			Throw
		End Try
	End Function

  ''' <summary>
  ''' 全管理項目グループマスタ取得
  ''' </summary>
  Public Function getAllMngItemGrp() As DataTable
    Try
      Using dbSDB As New clsDB(clsSysMst.ctlConfigData, False)
        ' The Using block disposes dbSDB after the delegated query returns, so the table outlives
        ' the connection.
        Return Me.getAllMngItemGrp(dbSDB)
      End Using
    Catch ex As Exception
      Throw
    End Try
  End Function
	''' <summary>
	''' 全管理項目グループマスタ取得
	''' </summary>
	Public Function getAllMngItemGrp(ByVal db As clsDB) As DataTable
		Dim dtGrp As New DataTable
		Try
			With db
				Call db.setSQLDa("SELECT MNGITEM_GRP_CD,MNGITEM_GRP_NM FROM LTM_MNGITEM_GRP ORDER BY DSPORDER,MNGITEM_GRP_CD ASC", False)
				Call db.execQueryDa(dtGrp)
			End With
		Catch ex As Exception
			' Throw on its own rethrows the exception with its original stack trace.
			Throw
		End Try
		Return dtGrp
	End Function
End Class
