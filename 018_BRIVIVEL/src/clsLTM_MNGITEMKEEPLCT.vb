' Reads the LTM_MNGITEMKEEPLCT table, which ties management items to keep locations through two
' fixed codes and a display order. Each query opens its own clsDB from clsSysMst.ctlConfigData and
' disposes it, except the overload that takes a caller's clsDB. The default-location lookup loads
' the whole table once per instance and searches it in memory, so that instance does not see later
' table changes.
Imports TELREMEX
Public Class clsLTM_MNGITEMKEEPLCT

  ''' <summary>
  ''' Filled on the first getDefaultKeepLct_Cd call and reused afterward; create a new instance to
  ''' read fresh data.
  ''' </summary>
  Private dtMngItemKeepLct_All As DataTable = Nothing

  ''' <summary>
  ''' Returns the other locations of the same item whose FIXED_CD1 is the InitDisplay value; a
  ''' non-empty table means a location other than keeplct already has that mark.
  ''' </summary>
  Function getLTM_MNGITEMKEEPLCT_FIXED_CD1(ByVal mngitem As String, ByVal keeplct As String) As DataTable
    Try
      Dim dt As New DataTable
      Using db As New clsDB(clsSysMst.ctlConfigData, False)
        With db
          '' 固定値1をチェック
          db.setSQLDa(" SELECT MNGITEM_CD FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD<>@KEEPLCT_CD AND FIXED_CD1=@FIXED_CD1", False)
          db.setParamDa("@MNGITEM_CD", OleDb.OleDbType.Double)
          db.setParamDa("@KEEPLCT_CD", OleDb.OleDbType.Double)
          db.setParamDa("@FIXED_CD1", OleDb.OleDbType.Double)
          db.setValDa("@MNGITEM_CD", mngitem)
          db.setValDa("@KEEPLCT_CD", keeplct)
          db.setValDa("@FIXED_CD1", CStr(TELREMEX.clsConst.Enum_MngItemKeepLct_Fix1.InitDisplay))
          db.execQueryDa(dt)
        End With
      End Using

      Return dt
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Lists the item's locations whose FIXED_CD2 equals fixed2, ordered by DSPORDER then KEEPLCT_CD;
  ''' the three-argument overload below checks for a conflicting location instead.
  ''' </summary>
  Function getLTM_MNGITEMKEEPLCT_FIXED_CD2(ByVal mngitem As String, ByVal fixed2 As String) As DataTable
		Try
			Dim dt As New DataTable
			Using db As New clsDB(clsSysMst.ctlConfigData, False)
				With db
					db.setSQLDa("SELECT KEEPLCT_CD, KEEPLCT_NM, KEEPLCT_RNM, FIXED_CD1, FIXED_CD2 FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD = @MNGITEM_CD " & _
															" AND FIXED_CD2=@FIXED_CD2" & _
											" ORDER BY DSPORDER, KEEPLCT_CD", False)
					db.setParamDa("@MNGITEM_CD", OleDb.OleDbType.Double)
					db.setParamDa("@FIXED_CD2", OleDb.OleDbType.Double)
					db.setValDa("@MNGITEM_CD", mngitem)
					db.setValDa("@FIXED_CD2", fixed2)
					db.execQueryDa(dt)
				End With
			End Using
			Return dt
		Catch ex As Exception
			Throw
		End Try
	End Function

  ''' <summary>
  ''' Works like the FIXED_CD1 check but uses FIXED_CD2 with a value the caller gives: any row
  ''' returned is another location of this item that already holds fixed2.
  ''' </summary>
  Function getLTM_MNGITEMKEEPLCT_FIXED_CD2(ByVal mngitem As String, ByVal keeplct As String, ByVal fixed2 As String) As DataTable
    Try
      Dim dt As New DataTable
      Using db As New clsDB(clsSysMst.ctlConfigData, False)
        With db
          '' 固定値2をチェック
          db.setSQLDa(" SELECT MNGITEM_CD FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD=@MNGITEM_CD AND KEEPLCT_CD<>@KEEPLCT_CD AND FIXED_CD2=@FIXED_CD2", False)
          db.setParamDa("@MNGITEM_CD", OleDb.OleDbType.Double)
          db.setParamDa("@KEEPLCT_CD", OleDb.OleDbType.Double)
          db.setParamDa("@FIXED_CD2", OleDb.OleDbType.Double)
          db.setValDa("@MNGITEM_CD", mngitem)
          db.setValDa("@KEEPLCT_CD", keeplct)
          db.setValDa("@FIXED_CD2", fixed2)
          db.execQueryDa(dt)
        End With
      End Using

      Return dt
    Catch ex As Exception
      Throw
    End Try
  End Function
  ''' <summary>
  ''' 管理品目毎の保管場所コード取得
  ''' </summary>
  Public Function getMngKeepLctList(ByVal strMNGITEM_CD As String) As System.Data.DataTable
    Try

      Dim dt As New DataTable
      Using db As New clsDB(clsSysMst.ctlConfigData, False)
        db.setSQLDa("SELECT KEEPLCT_CD, KEEPLCT_NM, KEEPLCT_RNM, FIXED_CD1, FIXED_CD2 FROM LTM_MNGITEMKEEPLCT WHERE MNGITEM_CD = @MNGITEM_CD " & _
                    " ORDER BY DSPORDER, KEEPLCT_CD", False)
        db.setParamDa("@MNGITEM_CD", OleDb.OleDbType.Double)
        db.setValDa("@MNGITEM_CD", strMNGITEM_CD)
        db.execQueryDa(dt)
      End Using

      Return dt
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function getMngKeepLctListAll() As DataTable
    Try
      Dim dt As New DataTable
      Using db As New clsDB(clsSysMst.ctlConfigData, False)
        db.setSQLDa("SELECT KEEPLCT_CD, KEEPLCT_NM, KEEPLCT_RNM, FIXED_CD1, FIXED_CD2, MNGITEM_CD FROM LTM_MNGITEMKEEPLCT" & _
                    " ORDER BY DSPORDER, KEEPLCT_CD", False)
        db.execQueryDa(dt)
      End Using

      Return dt
    Catch ex As Exception
      Throw
    End Try
  End Function

  ''' <summary>
  ''' Runs on the caller's connection and leaves it open, so several reads can share one clsDB; the
  ''' caller disposes it.
  ''' </summary>
  Public Function getMngKeepLctListAll(ByVal db as clsDB) As DataTable
    Try
      Dim dt As New DataTable
		
      db.setSQLDa("SELECT KEEPLCT_CD, KEEPLCT_NM, KEEPLCT_RNM, FIXED_CD1, FIXED_CD2, MNGITEM_CD FROM LTM_MNGITEMKEEPLCT" & _
                  " ORDER BY DSPORDER, KEEPLCT_CD", False)
        db.execQueryDa(dt)
      Return dt
    Catch ex As Exception
      Throw
    End Try
  End Function


  ''' <summary>
  ''' 標準保管場所コード取得
  ''' </summary>
  Public Function getDefaultKeepLct_Cd(ByVal strMngItem_Cd As String, ByVal MngItemKeepLct_Fix2 As TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2) As String
    Try

      If dtMngItemKeepLct_All Is Nothing Then
        dtMngItemKeepLct_All = getMngKeepLctListAll()
      End If

      If dtMngItemKeepLct_All Is Nothing Then
        Return String.Empty
      End If

      ' Receiving mode first looks for the item's Receiving row; if there is none, and in any
      ' other mode, the Imp row is used. For example, an item with an Imp row A and a Receiving
      ' row B gives B for Receiving and A otherwise.
      If MngItemKeepLct_Fix2 = TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2.Receiving Then
        '' 仮置き場を優先してチェック
        For Each dr As DataRow In dtMngItemKeepLct_All.Rows
          ' Codes are compared as text, so strMngItem_Cd must match the column value's string form
          ' exactly; the first match in DSPORDER order wins.
          If dr("MNGITEM_CD").ToString() = strMngItem_Cd Then
            If dr("FIXED_CD2").ToString() = CStr(TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2.Receiving) Then
              Return dr("KEEPLCT_CD").ToString()
            End If
          End If
        Next
      End If

      For Each dr As DataRow In dtMngItemKeepLct_All.Rows
        If dr("MNGITEM_CD").ToString() = strMngItem_Cd Then
          If dr("FIXED_CD2").ToString() = CStr(TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2.Imp) Then
            Return dr("KEEPLCT_CD").ToString()
          End If
        End If
      Next

      ' An empty string means the item has no row with the FIXED_CD2 value being sought.
      Return String.Empty
    Catch ex As Exception
      Throw
    End Try
  End Function

End Class
