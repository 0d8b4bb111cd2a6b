' Reads the LTM_LENDAIM master into DataTables. Each function opens its own clsDB in a Using
' block, runs one SELECT through setSQLDa and execQueryDa, and rethrows any error unchanged.
Imports TELREMEX

Public Class clsLTM_LENDAIM

    ''' <summary>
    ''' 貸与目的マスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendAimList() As DataTable
        Dim dt As New DataTable

        Try

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Sorted by DSPORDER, with LENDAIM_CD breaking ties between equal display orders.
                Call db.setSQLDa("SELECT LENDAIM_CD, LENDAIM_NM, LENDAIM_RNM, LENDDAYS" _
                               & " FROM LTM_LENDAIM" _
                               & " ORDER BY DSPORDER, LENDAIM_CD", False)

                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 貸与目的マスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAll_LendAim() As DataTable

        Dim dt As New DataTable

        Try

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' There is no ORDER BY here, so the database returns rows in no guaranteed order.
                ' DSPORDER is selected so the caller can sort by it itself.
                Call db.setSQLDa("SELECT LENDAIM_CD, LENDAIM_NM, LENDAIM_RNM, LENDDAYS, DSPORDER" _
                               & " FROM LTM_LENDAIM", False)
                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 貸与目的マスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function get_LendAimLendAim(ByVal pLendAim As String) As DataTable
        Dim dt As New DataTable

        Try

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Filters to a single LENDAIM_CD. When pLendAim matches nothing, the returned
                ' table has no rows.
                Call db.setSQLDa("SELECT LENDAIM_CD, LENDAIM_NM, LENDAIM_RNM, LENDDAYS" _
                               & " FROM LTM_LENDAIM" _
                               & " WHERE LENDAIM_CD =@LENDAIM_CD" _
                               & " ORDER BY DSPORDER, LENDAIM_CD", False)
                Call db.setParamDa("@LENDAIM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                Call db.setValDa("@LENDAIM_CD", pLendAim)

                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

End Class
