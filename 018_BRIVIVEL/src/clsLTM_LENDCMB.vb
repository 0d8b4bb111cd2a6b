' Reads the LTM_LENDCMB master into DataTables, either filtered by management item and division
' code or in full. The overloads that take a clsDB run their SQL on the caller's object and do not
' dispose it. The others open their own object in a Using block. In both cases setSQLDa comes
' first, then each parameter is declared and given its value, then execQueryDa fills the table
' that is returned.
Imports TELREMEX

Public Class clsLTM_LENDCMB

    ''' <summary>
    ''' 貸与コンボマスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendCmbList(ByVal strMNGITEM_CD As String, _
                                   ByVal strDIV_CD As String) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Both keys must match: a row is returned only when MNGITEM_CD and DIV_CD each
                ' equal the given values. Results are ordered by DSPORDER and then CMB_CD.
                Call db.setSQLDa( _
                        "SELECT CMB_CD, CMBCNT_NM " _
                      & "FROM LTM_LENDCMB " _
                      & "WHERE MNGITEM_CD = @MNGITEM_CD " _
                      & "   AND DIV_CD = @DIV_CD " _
                      & "ORDER BY DSPORDER, CMB_CD", False _
                        )
                ' Each parameter is declared with setParamDa before setValDa assigns it, the same
                ' order every query in these classes follows.
                Call db.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                Call db.setValDa("@MNGITEM_CD", strMNGITEM_CD)
                Call db.setParamDa("@DIV_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                Call db.setValDa("@DIV_CD", strDIV_CD)

                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function
    ''' <summary>
    ''' 貸与コンボマスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendCmbList(ByVal db As clsDB, _
                                   ByVal strMNGITEM_CD As String, _
                                   ByVal strDIV_CD As String) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            ' This is the same query as the overload above, but it runs on the caller's clsDB, so
            ' no Using block disposes it here.
            Call db.setSQLDa( _
                    "SELECT CMB_CD, CMBCNT_NM " _
                  & "FROM LTM_LENDCMB " _
                  & "WHERE MNGITEM_CD = @MNGITEM_CD " _
                  & "   AND DIV_CD = @DIV_CD " _
                  & "ORDER BY DSPORDER, CMB_CD", False _
                    )
            Call db.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            Call db.setValDa("@MNGITEM_CD", strMNGITEM_CD)
            Call db.setParamDa("@DIV_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            Call db.setValDa("@DIV_CD", strDIV_CD)

            Call db.execQueryDa(dt)
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 貸与コンボマスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendCmbListAll() As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Unlike getLendCmbList, this orders by DSPORDER and then CMB_CD across the whole
                ' table. Rows of different MNGITEM_CD and DIV_CD values are therefore interleaved,
                ' and both columns are returned so the caller can tell them apart.
                Call db.setSQLDa( _
                        "SELECT CMB_CD, CMBCNT_NM, CMBCNT_RNM, MNGITEM_CD, DIV_CD " _
                      & "FROM LTM_LENDCMB " _
                      & "ORDER BY DSPORDER, CMB_CD", False _
                        )
                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function
    ''' <summary>
    ''' 貸与コンボマスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendCmbListAll(ByVal db As clsDB) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            ' This variant of getLendCmbListAll takes a caller-supplied clsDB and uses identical
            ' SQL and ordering.
            Call db.setSQLDa( _
                    "SELECT CMB_CD, CMBCNT_NM, CMBCNT_RNM, MNGITEM_CD, DIV_CD " _
                  & "FROM LTM_LENDCMB " _
                  & "ORDER BY DSPORDER, CMB_CD", False _
                    )
            Call db.execQueryDa(dt)

        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 貸与コンボマスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAll_LendCmb() As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Returns every row, including DSPORDER, but has no ORDER BY, so row order is not
                ' guaranteed.
                Call db.setSQLDa( _
                        " SELECT MNGITEM_CD, DIV_CD, CMB_CD, CMBCNT_NM, CMBCNT_RNM, DSPORDER" _
                      & " FROM LTM_LENDCMB", False _
                        )
                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

End Class
