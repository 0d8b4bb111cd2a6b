' Reads the LTM_DIV1 master through clsDB and returns each result as a DataTable. Every function
' sets its SQL with setSQLDa, declares and fills any parameters with setParamDa and setValDa, and
' then passes a fresh table to execQueryDa; that table is what the caller receives. Functions
' without a clsDB argument open their own object in a Using block and dispose it. The
' getDiv1ListAll overload that takes a clsDB runs on the caller's object and leaves its lifetime
' to the caller. Any error is rethrown unchanged.
Option Strict Off
Option Explicit On

Imports TELREMEX

Public Class clsLTM_DIV1

    ''' <summary>
    ''' 「LTM_DIV1」の貸与区分１コード１件を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLTM_DIV1_FIXED_CD1(ByVal mngitem As String, ByVal div1 As String) As DataTable
        Try
            Dim rtn As New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    ' Matches rows of the same management item whose DIV1_CD differs from div1 and
                    ' whose FIXED_CD1 is "1". An empty table means no other code under mngitem
                    ' carries that flag, and any row means another code already does.
                    .setSQLDa(" SELECT MNGITEM_CD FROM LTM_DIV1 " _
                            & "WHERE MNGITEM_CD=@MNGITEM_CD " _
                            & "AND DIV1_CD<>@DIV1_CD " _
                            & "AND FIXED_CD1=@FIXED_CD1", False)
                    .setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@DIV1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' CStr(1) gives the string "1", which fits the nvarchar type declared for
                    ' @FIXED_CD1.
                    .setValDa("@FIXED_CD1", CStr(1))
                    .setValDa("@MNGITEM_CD", mngitem)
                    .setValDa("@DIV1_CD", div1)

                    .execQueryDa(rtn)
                    ' Returning inside the Using block still disposes db before the caller gets
                    ' rtn.
                    Return rtn
                End With
            End Using
        Catch ex As Exception
            ' Throw with no operand rethrows the same exception and keeps its original stack
            ' trace.
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 貸与区分１マスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv1List(ByVal strMNGITEM_CD As String) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Filters to one management item and sorts by DSPORDER. DIV1_CD breaks ties, so
                ' equal display orders still come back in a fixed sequence.
                Call db.setSQLDa( _
                        "SELECT DIV1_CD, DIV1_NM, FIXED_CD1 " _
                      & "FROM LTM_DIV1 " _
                      & "WHERE MNGITEM_CD = @MNGITEM_CD  " _
                      & "ORDER BY DSPORDER, DIV1_CD", False _
                        )
                Call db.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                Call db.setValDa("@MNGITEM_CD", strMNGITEM_CD)

                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 貸与区分１マスタを全件返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv1ListAll() As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Sorting by MNGITEM_CD first keeps each item's codes together. Within an item,
                ' DSPORDER and then DIV1_CD order them as getDiv1List does.
                Call db.setSQLDa( _
                        "SELECT DIV1_CD, DIV1_NM, FIXED_CD1, MNGITEM_CD, DIV1_RNM " _
                      & "FROM LTM_DIV1 " _
                      & "ORDER BY MNGITEM_CD, DSPORDER, DIV1_CD", False _
                        )
                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 貸与区分１マスタを全件返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv1ListAll(ByVal db As clsDB) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            ' Uses the caller's clsDB and does not dispose it, so the caller must release it.
            Call db.setSQLDa( _
                    "SELECT DIV1_CD, DIV1_NM, FIXED_CD1, MNGITEM_CD, DIV1_RNM " _
                  & "FROM LTM_DIV1 " _
                  & "ORDER BY MNGITEM_CD, DSPORDER, DIV1_CD", False _
                    )
            Call db.execQueryDa(dt)


        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function
    ''' <summary>
    ''' 貸与区分１マスタのコードの最大文字数を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv1CdMaxLength(ByVal strMNGITEM_CD As String) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The query always yields exactly one row, because an aggregate without GROUP BY
                ' does. For codes "1", "10" and "100", MAX_LENGTH is 3. For an item with no rows,
                ' MAX is NULL, and ISNULL turns that into 0.
                Call db.setSQLDa( _
                        "SELECT ISNULL(MAX(LEN(DIV1_CD)), 0) AS MAX_LENGTH " _
                      & "FROM LTM_DIV1 " _
                      & "WHERE MNGITEM_CD = @MNGITEM_CD ", False _
                        )
                Call db.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                Call db.setValDa("@MNGITEM_CD", strMNGITEM_CD)


                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try

        Return dt
    End Function
End Class
