' Reads the LTM_MNGITEMLCT location master; each call uses its own clsDB, which is disposed before
' the table is returned.
Imports TELREMEX
Public Class clsLTM_MNGITEMLCT

  Public Function getMngItemLctList() As DataTable

    Dim dt As New DataTable
    Try

      Using db As New clsDB(clsSysMst.ctlConfigData, False)
        With db
          db.setSQLDa("SELECT LCT_CD, LCT_NM, LCT_RNM FROM LTM_MNGITEMLCT ORDER BY DSPORDER, LCT_CD", False)
          db.execQueryDa(dt)
        End With
      End Using
    Catch ex As Exception
      Throw
    End Try

    Return dt
  End Function

  Public Function getAll_MngLct() As DataTable
    Dim dt As New DataTable

    Try
      Using db As New clsDB(clsSysMst.ctlConfigData, False)
        ' There is no ORDER BY here, so row order is up to the database; DSPORDER is returned so
        ' the caller can sort.
        db.setSQLDa("SELECT LCT_CD, LCT_NM, LCT_RNM, DSPORDER FROM LTM_MNGITEMLCT", False)
        db.execQueryDa(dt)
      End Using

    Catch ex As Exception
      Throw
    End Try

    Return dt
  End Function
End Class
