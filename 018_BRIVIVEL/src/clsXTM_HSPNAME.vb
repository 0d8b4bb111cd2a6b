' Reads the first row of the hospital name master XTM_HSPNAME, meaning the row with the lowest ID.
' The same TOP 1 query comes in three forms: a DataTable, a datHspName_OneRec on a connection the
' method opens itself, and an overload that runs on the caller's clsDB. That overload can share
' the caller's connection and any transaction on it. Each entry point writes a debug-level log
' line before it queries.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst

''' -----------------------------------------------------------------------------
''' Project	 : BRIVIVEL
''' Class	 : XTM_HSPNAME
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' 病院名マスタアクセスクラス
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
Public Class clsXTM_HSPNAME

    ''' <summary>
    ''' 病院名マスタデータ１レコード目取得（データテーブル）
    ''' </summary>
    ''' <returns>Datatable</returns>
    Public Function getHspName_OneRec_DataTable() As System.Data.DataTable


        logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getHspName_OneRec_DataTable", "共通", "病院名マスタアクセスクラス", "病院名マスタデータ取得（データテーブル） START")

        Dim wDt As DataTable = Nothing

        Try

            wDt = New DataTable()
            Using Db As New clsDB(clsSysMst.ctlConfigData, False)

                ' TOP 1 with ORDER BY ID makes the choice stable, so the smallest ID wins when
                ' several rows exist; an empty table gives a DataTable with no rows.
                Db.setSQLDa(" SELECT TOP 1 ID,HSP_CD,HSP_NM,ZIP_CD,ADDRESS_NM,DPM_NM," & _
                            " TELNUMBER,FAXNUMBER,BEDCOUNT,LASTUPDUSER_CD,LASTUPD_DT" & _
                            " FROM XTM_HSPNAME ORDER BY ID", False)

                Db.execQueryDa(wDt)

            End Using

            Return wDt

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 病院名マスタデータ１レコード目取得（データクラス）
    ''' </summary>
    ''' <returns>datHspName_OneRec</returns>
    Public Function getHspName_OneRec_DataClass() As datHspName_OneRec

        logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getHspName_OneRec_DataClass", "共通", "病院名マスタアクセスクラス", "病院名マスタデータ取得（データクラス） START")

        Dim wAl As ArrayList = Nothing
        Try

            wAl = New ArrayList()
            Using Db As New clsDB(clsSysMst.ctlConfigData, False)

                Db.setSQL(" SELECT TOP 1 ID,HSP_CD,HSP_NM,ZIP_CD,ADDRESS_NM,DPM_NM," & _
                            " TELNUMBER,FAXNUMBER,BEDCOUNT,LASTUPDUSER_CD,LASTUPD_DT" & _
                            " FROM XTM_HSPNAME ORDER BY ID", False)

                Db.execQuery(GetType(datHspName_OneRec), wAl, True)

                ' Returning inside Using still disposes Db; an empty table yields Nothing.
                If wAl IsNot Nothing AndAlso wAl.Count > 0 Then
                    Return CType(wAl.Item(0), datHspName_OneRec)
                End If

                Return Nothing

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 病院名マスタデータ１レコード目取得（データクラス）
    ''' </summary>
    ''' <returns>datHspName_OneRec</returns>
    Public Function getHspName_OneRec_DataClass(ByVal db As TELREMEX.clsDB) As datHspName_OneRec

        logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getHspName_OneRec_DataClass", "共通", "病院名マスタアクセスクラス", "病院名マスタデータ取得（データクラス） START")

        Dim wAl As ArrayList = Nothing
        Try

            wAl = New ArrayList()

            ' The caller owns db, so it is not disposed here and remains usable after the call.
            db.setSQL(" SELECT TOP 1 ID,HSP_CD,HSP_NM,ZIP_CD,ADDRESS_NM,DPM_NM," & _
                        " TELNUMBER,FAXNUMBER,BEDCOUNT,LASTUPDUSER_CD,LASTUPD_DT" & _
                        " FROM XTM_HSPNAME ORDER BY ID", False)

            db.execQuery(GetType(datHspName_OneRec), wAl, True)

            ' As in the overload above, the result is the row with the lowest ID, or Nothing when
            ' the table is empty.
            If wAl IsNot Nothing AndAlso wAl.Count > 0 Then
                Return CType(wAl.Item(0), datHspName_OneRec)
            End If

            Return Nothing

        Catch ex As Exception
            Throw
        End Try

    End Function


End Class
