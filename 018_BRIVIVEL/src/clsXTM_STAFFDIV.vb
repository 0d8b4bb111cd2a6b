Option Strict On
Option Explicit On
Imports System.Data
Imports TELREMEX
Imports XCM.clsCommon
''' <summary>
''' Staff division lists.
''' </summary>
Public Class clsXTM_STAFFDIV

    '----------------------------------------------------------------------
    '全職員区分取得
    '----------------------------------------------------------------------
    Public Function getAllStaffDiv() As DataTable
        Dim dt As DataTable = Nothing

        Try
            dt = New DataTable
            ' The connection is opened from clsSysMst.ctlConfigData, and Using disposes it when
            ' the block ends, even if the query throws.
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cliDB
                    ' Every division, hidden ones included, ordered by DSPORDER and then by code.
                    Call .setSQLDa("SELECT STAFFDIV_CD,STAFFDIV_NM,STAFFDIV_RNM FROM XTM_STAFFDIV ORDER BY DSPORDER,STAFFDIV_CD ASC", False)
                    Call .execQueryDa(dt)
                End With
            End Using
        Catch ex As Exception
            ' Throw rethrows the original exception with its stack trace, so a failure reaches the
            ' caller instead of a partly filled table.
            Throw
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Unlike getAllStaffDiv, this gives a list of records rather than a DataTable, and it also
    ''' reads NONDSP_FLG and DSPORDER.
    ''' </summary>
    Public Function getAllDspStaffDiv() As ArrayList
        Dim alCustom As ArrayList = Nothing

        Try
            alCustom = New ArrayList

            Dim li_Count As Integer
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cliDB
                    ' Only divisions with NONDSP_FLG 0 are returned, as datXTM_STAFF_DIV records
                    ' in display order.
                    Call .setSQL("SELECT STAFFDIV_CD,STAFFDIV_NM,STAFFDIV_RNM,NONDSP_FLG,DSPORDER FROM XTM_STAFFDIV WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,STAFFDIV_CD", False)
                    ' execQuery gets the record type and alCustom, the list that collects the
                    ' result rows.
                    li_Count = .execQuery(GetType(datXTM_STAFF_DIV), alCustom, True)
                End With
            End Using
            Return alCustom

        Catch ex As Exception
            ' As in getAllStaffDiv, errors go to the caller unchanged.
            Throw
        End Try
    End Function

End Class
