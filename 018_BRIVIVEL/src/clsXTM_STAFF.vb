' Returns staff lists from XTM_STAFF as DataTables. Each method opens its own clsDB, fills a new
' table with one fixed query and rethrows any error unchanged, so the calls share no state. The
' lists differ by filter. NONDSP_FLG = '0' keeps only staff whose flag is '0'. The joined lists
' keep only staff whose XTM_STAFFOPK row has FIXED_CD1 = '1'.
Option Strict On
Option Explicit On
Imports System.Data
Imports TELREMEX
Imports XCM.clsCommon
Imports XCM.clsFunctions

Public Class clsXTM_STAFF

    Public Function getStaffList() As DataTable
        Dim dt As DataTable = Nothing

        Try
            dt = New DataTable
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' Rows are ordered by DSPORDER alone, so staff with equal DSPORDER values come
                ' back in no guaranteed order.
                Call cliDB.setSQLDa("SELECT STAFF_CD, STAFF_NM FROM XTM_STAFF WHERE NONDSP_FLG = '0' ORDER BY DSPORDER", False)
                Call cliDB.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    Public Function getStaffAllList() As DataTable
        Dim dt As DataTable = Nothing

        Try
            dt = New DataTable
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                Call cliDB.setSQLDa("SELECT STAFF_CD, STAFF_NM FROM XTM_STAFF ORDER BY DSPORDER, STAFF_CD", False)
                Call cliDB.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    Public Function getDoctorList() As DataTable
        Dim dt As DataTable = Nothing

        Try
            dt = New DataTable
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' The WHERE on XTM_STAFFOPK.FIXED_CD1 discards the null rows the LEFT JOIN would
                ' keep, so staff without a matching XTM_STAFFOPK row never appear.
                Call cliDB.setSQLDa("SELECT STAFF_CD, STAFF_NM FROM XTM_STAFF LEFT JOIN XTM_STAFFOPK " & _
                                    " ON XTM_STAFF.STAFFOPK_CD = XTM_STAFFOPK.STAFFOPK_CD" & _
                                    " WHERE XTM_STAFFOPK.FIXED_CD1 = @FIXED_CD1" & _
                                    " AND NONDSP_FLG = '0' " & _
                                    " ORDER BY XTM_STAFF.DSPORDER, XTM_STAFF.STAFF_CD", False)
                Call cliDB.setParamDa("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                ' The value is compared as the text '1' because the parameter is declared as
                ' NVarChar.
                Call cliDB.setValDa("@FIXED_CD1", CStr(1))
                Call cliDB.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    Public Function getDoctorAllList() As DataTable
        Dim dt As DataTable = Nothing

        Try
            dt = New DataTable
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' Uses the same FIXED_CD1 filter as getDoctorList but without the NONDSP_FLG
                ' check, so staff whose flag is not '0' are included.
                Call cliDB.setSQLDa("SELECT STAFF_CD, STAFF_NM FROM XTM_STAFF LEFT JOIN XTM_STAFFOPK " & _
                                    " ON XTM_STAFF.STAFFOPK_CD = XTM_STAFFOPK.STAFFOPK_CD" & _
                                    " WHERE XTM_STAFFOPK.FIXED_CD1 = @FIXED_CD1" & _
                                    " ORDER BY XTM_STAFF.DSPORDER, XTM_STAFF.STAFF_CD", False)
                Call cliDB.setParamDa("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                Call cliDB.setValDa("@FIXED_CD1", CStr(1))
                Call cliDB.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function

    Public Function getALL_Staff() As DataTable
        Dim dt As DataTable = Nothing

        Try
            dt = New DataTable
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cliDB
                    ' Columns that exist in more than one table are aliased with STAFF_, DIV_ or
                    ' OPK_ so the DataTable gets distinct names. The left joins keep staff with no
                    ' division or XTM_STAFFOPK row, with nulls in the joined columns. No ORDER BY
                    ' is given.
                    Call .setSQLDa("SELECT A.STAFF_CD,A.STAFF_NM,A.STAFF_KNM," & _
                                  " A.STAFFDIV_CD,A.STAFFOPK_CD," & _
                                  " A.NONDSP_FLG STAFF_NONDSP_FLG, A.DSPORDER AS STAFF_DSPORDER, A.NONPRINT_FLG AS STAFF_NONPRINT_FLG," & _
                                  " B.STAFFDIV_NM,B.STAFFDIV_RNM, B.NONDSP_FLG AS DIV_NONDSP_FLG, B.DSPORDER AS DIV_DSPORDER," & _
                                  " C.STAFFOPK_NM,C.STAFFOPK_RNM, C.DSPORDER AS OPK_DSPORDER, C.FIXED_CD1 AS OPK_FIXED_CD1" & _
                                  " FROM XTM_STAFF A LEFT JOIN XTM_STAFFDIV B ON A.STAFFDIV_CD=B.STAFFDIV_CD " & _
                                  " LEFT JOIN XTM_STAFFOPK C ON A.STAFFOPK_CD=C.STAFFOPK_CD", False)
                    Call .execQueryDa(dt)
                End With
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function

End Class
