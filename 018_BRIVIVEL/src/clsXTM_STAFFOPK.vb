' Returns every row of XTM_STAFFOPK as a DataTable with STAFFOPK_CD, STAFFOPK_NM and STAFFOPK_RNM,
' ordered by DSPORDER and then by code. Any database error is rethrown unchanged.
Option Strict On
Option Explicit On
Imports System.Data
Imports TELREMEX
Imports XCM.clsCommon

Public Class clsXTM_STAFFOPK

    Public Function getAllStaffOpk() As DataTable
        Dim dt As DataTable = Nothing

        Try
            dt = New DataTable
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                With cliDB
                    Call .setSQLDa("SELECT STAFFOPK_CD,STAFFOPK_NM,STAFFOPK_RNM FROM XTM_STAFFOPK ORDER BY DSPORDER,STAFFOPK_CD ASC", False)
                    Call .execQueryDa(dt)
                End With
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function

End Class
