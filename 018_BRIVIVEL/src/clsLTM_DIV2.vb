' Reads the LTM_DIV2 master through clsDB and returns each result as a DataTable. Every function
' sets its SQL with setSQLDa, declares and assigns any parameters, and passes a new table to
' execQueryDa, which becomes the return value. Functions without a clsDB argument create and
' dispose their own object in a Using block. The getDiv2ListAll overload with a clsDB parameter
' works on the caller's object instead. Any error is rethrown unchanged.
Option Strict Off
Option Explicit On

Imports TELREMEX

Public Class clsLTM_DIV2

    ''' <summary>
    ''' 「LTM_DIV2」の貸与区分２コード１件を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLTM_DIV2_FIXED_CD1(ByVal mngitem As String, ByVal div2 As String) As DataTable
        Try
            Dim rtn As New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    ' Looks for other DIV2 codes of the same management item, meaning any DIV2_CD
                    ' except div2, that have FIXED_CD1 equal to "1". No rows means none exist, and
                    ' one or more rows means the flag is already held elsewhere under mngitem.
                    .setSQLDa(" SELECT MNGITEM_CD FROM LTM_DIV2 " _
                            & "WHERE MNGITEM_CD=@MNGITEM_CD " _
                            & "AND DIV2_CD<>@DIV2_CD " _
                            & "AND FIXED_CD1=@FIXED_CD1", False)
                    .setParamDa("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@DIV2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' CStr(1) yields "1", passed as the nvarchar value of @FIXED_CD1.
                    .setValDa("@FIXED_CD1", CStr(1))
                    .setValDa("@MNGITEM_CD", mngitem)
                    .setValDa("@DIV2_CD", div2)

                    .execQueryDa(rtn)
                    ' The Using block disposes db even though the Return sits inside it.
                    Return rtn
                End With
            End Using
        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its stack trace intact.
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 貸与区分２マスタを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv2List(ByVal strMNGITEM_CD As String) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Filters to one management item and sorts by DSPORDER, with DIV2_CD breaking ties
                ' between equal display orders.
                Call db.setSQLDa( _
                        "SELECT DIV2_CD, DIV2_NM, FIXED_CD1 " _
                      & "FROM LTM_DIV2 " _
                      & "WHERE MNGITEM_CD = @MNGITEM_CD  " _
                      & "ORDER BY DSPORDER, DIV2_CD", False _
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
    ''' 貸与区分２マスタを全件返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv2ListAll() As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' MNGITEM_CD leads the sort so each item's codes stay together. DSPORDER and
                ' DIV2_CD then order them within the item.
                Call db.setSQLDa( _
                        "SELECT DIV2_CD, DIV2_NM, FIXED_CD1, MNGITEM_CD, DIV2_RNM " _
                      & "FROM LTM_DIV2 " _
                      & "ORDER BY MNGITEM_CD, DSPORDER, DIV2_CD", False _
                        )
                Call db.execQueryDa(dt)
            End Using
        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function


    ''' <summary>
    ''' 貸与区分２マスタを全件返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv2ListAll(ByVal db As clsDB) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            ' Runs on the caller's clsDB, which is neither created nor disposed here, so the
            ' caller owns its lifetime.
            Call db.setSQLDa( _
                    "SELECT DIV2_CD, DIV2_NM, FIXED_CD1, MNGITEM_CD, DIV2_RNM " _
                  & "FROM LTM_DIV2 " _
                  & "ORDER BY MNGITEM_CD, DSPORDER, DIV2_CD", False _
                    )
            Call db.execQueryDa(dt)

        Catch ex As Exception

            Throw

        End Try

        Return dt
    End Function

    ''' <summary>
    ''' 貸与区分２マスタのコードの最大文字数を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiv2CdMaxLength(ByVal strMNGITEM_CD As String) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' The query always returns a single row. For codes "A" and "AB1" under the item,
                ' MAX_LENGTH is 3. With no rows for the item, MAX returns NULL and ISNULL makes it
                ' 0.
                Call db.setSQLDa( _
                        "SELECT ISNULL(MAX(LEN(DIV2_CD)), 0) AS MAX_LENGTH " _
                      & "FROM LTM_DIV2 " _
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
