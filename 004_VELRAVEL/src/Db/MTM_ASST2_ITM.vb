' Loads the 補足項目２ item master from BT3DMAST.mdb into MTM_ASST2_ITM, but unlike the plain copies it
' does not take 表示順 from the source. doPreProcess first runs four grouped queries against the
' Access connection and stores a computed display position for each item code in hadsporder.
' convertDataRow later looks up each record's code there to fill DSPORDER. doPreProcess therefore
' has to run before rows are converted, or DSPORDER stays unset. This class also overrides
' getExeMode to return Enum_Exe.Upd.
Option Explicit On 

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common
Imports VELRAVEL.MTM_ASST2_ITMDataSetTableAdapters

Namespace Db

    ''' <summary>補足項目２項目マスタ</summary>
    Public Class MTM_ASST2_ITM
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_補足項目２項目マスタ"

        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_補足項目２項目マスタ"
        Private Const TO_TABLE As String = "MTM_ASST2_ITM"
        Private Const SELECT_SQL As String = _
            " SELECT" & _
            " 項目コード," & _
            " 項目名," & _
            " 略称名," & _
            " 表示順" & _
            " FROM TM_補足項目２項目マスタ"


        Private primaryKeys() As String = {"項目コード"}


        Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim dap As New MTM_ASST2_ITMTableAdapter
            Return dap.GetAdapter
        End Function


        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_ASST2_ITMDataSet
        End Function


        Public Overrides ReadOnly Property getExeMode() As Enum_Exe
            Get
                Return Enum_Exe.Upd
            End Get
        End Property

        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                Return FROM_MDB
            End Get
        End Property

        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                Return TO_TABLE_JPN
            End Get
        End Property

        Public Overrides ReadOnly Property fromTableName() As String
            Get
                Return FROM_TABLE
            End Get
        End Property


        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                Return primaryKeys
            End Get
        End Property


        Public Overrides ReadOnly Property selectSQL() As String
            Get
                Return SELECT_SQL
            End Get
        End Property

        ''' <summary>
        ''' VBAのcomonSetAdsp
        ''' </summary>
        Protected Overrides Sub doPreProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection, ByVal mssqlConn As SqlConnection)

            Const pkey As String = "項目コード"
            ' Each query selects one group of code ranges, sorted by 表示順 and then by code. That
            ' order fixes the row number used in the position formula, so changing the ORDER BY
            ' changes every computed position.
            Const SELECT_SQL1 As String = _
                " SELECT 項目コード, 項目名, 略称名, 表示順" & _
                " FROM TM_補足項目２項目マスタ" & _
                " WHERE 項目コード BETWEEN '001' AND '012'" & _
                " OR 項目コード BETWEEN '049' AND '056'" & _
                " OR 項目コード BETWEEN '057' AND '066'" & _
                " ORDER BY 表示順, 項目コード"

            Const SELECT_SQL2 As String = _
                " SELECT 項目コード, 項目名, 略称名, 表示順" & _
                " FROM TM_補足項目２項目マスタ" & _
                " WHERE 項目コード BETWEEN '013' AND '024'" & _
                " OR 項目コード BETWEEN '067' AND '084'" & _
                " ORDER BY 表示順, 項目コード"

            Const SELECT_SQL3 As String = _
                " SELECT 項目コード, 項目名, 略称名, 表示順" & _
                " FROM TM_補足項目２項目マスタ" & _
                " WHERE 項目コード BETWEEN '025' AND '036'" & _
                " ORDER BY 表示順, 項目コード"

            Const SELECT_SQL4 As String = _
                " SELECT 項目コード, 項目名, 略称名, 表示順" & _
                " FROM TM_補足項目２項目マスタ" & _
                " WHERE 項目コード BETWEEN '037' AND '048'" & _
                " OR 項目コード BETWEEN '085' AND '096'" & _
                " OR 項目コード BETWEEN '097' AND '108'" & _
                " ORDER BY 表示順, 項目コード"

            Dim selectSQLs() As String = {SELECT_SQL1, SELECT_SQL2, SELECT_SQL3, SELECT_SQL4}
            ' Per-query group widths. They add up to 18, the same stride used for each row band
            ' below, so each band of 18 positions is split as 1-5, 6-10, 11-12 and 13-18 among the
            ' four queries.
            Dim divisionnums() As Integer = {5, 5, 2, 6}
            ' Running offset, which is 0, 5, 10 and 12 for the four queries in turn.
            Dim index As Integer = 0
            Dim table As DataTable = Nothing

            ' Rebuilt on each call, so positions from an earlier run do not carry over.
            hadsporder = New Hashtable
            ' Any exception ends the loop and is passed on to the caller.
            Try
                For sqlIndex As Integer = 0 To selectSQLs.Length - 1
                    Using dap As New OleDbDataAdapter(selectSQLs(sqlIndex), dbaseConn)

                        table = New DataTable
                        dap.Fill(table)

                        If table IsNot Nothing AndAlso table.Rows.Count > 0 Then

                            ' Position = index + Int(row / width) * 18 + (row Mod width + 1). For
                            ' the third query (index 10, width 2), rows 0, 1 and 2 give 11, 12 and
                            ' 29. For the first query (index 0, width 5), row 5 gives 19.
                            For row = 0 To table.Rows.Count - 1
                                ' Debug-only trace of code:position; Debug.Print is dropped from
                                ' release builds.
                                Debug.Print(table.Rows(row).Item(pkey).ToString _
                                            & ":" & (index + Int(row / divisionnums(sqlIndex)) * 18 + (row Mod divisionnums(sqlIndex) + 1)))
                                ' A code returned by more than one query keeps the position from
                                ' the first query that returned it.
                                If hadsporder.ContainsKey(table.Rows(row).Item(pkey).ToString) = False Then
                                    hadsporder.Add(table.Rows(row).Item(pkey).ToString, _
                                    index + Int(row / divisionnums(sqlIndex)) * 18 + (row Mod divisionnums(sqlIndex) + 1))
                                End If
                            Next

                        End If
                        ' Advances even when a query returned no rows, so later groups keep their
                        ' fixed columns.
                        index = index + divisionnums(sqlIndex)
                    End Using
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' VBAのconvDataRowByAdr
        ''' </summary>
        Protected Overrides Function convertDataRow( _
        ByVal reader As System.Data.OleDb.OleDbDataReader, _
        ByVal toRow As System.Data.DataRow, _
        ByRef errMsg As String, _
        ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

            Dim dstRow As MTM_ASST2_ITMDataSet.MTM_ASST2_ITMRow = toRow
            Dim table As MTM_ASST2_ITMDataSet.MTM_ASST2_ITMDataTable = dstRow.Table

            setColumnData(reader.Item("項目コード"), dstRow, table.ITEM_CDColumn)
            setColumnData(reader.Item("項目名"), dstRow, table.ITEM_NMColumn)
            setColumnData(reader.Item("略称名"), dstRow, table.ITEM_RNMColumn)

            ' Codes not covered by any of the four queries get no DSPORDER value here. The lookup
            ' uses the code's string form, the same form doPreProcess stored. The stored position
            ' is the Double produced by Int, passed on as text such as "29".
            If hadsporder IsNot Nothing AndAlso hadsporder.ContainsKey(reader.Item("項目コード").ToString) Then
                setColumnData(hadsporder.Item(reader.Item("項目コード").ToString).ToString, dstRow, table.DSPORDERColumn)
            End If

            dstRow.LASTUPD_DT = Now
            dstRow.LASTUPDUSER_CD = UPDATE_ID

            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

#Region "MyHashtable"

        ''' <summary>
        ''' Maps each item code string to its computed display position. doPreProcess fills it and
        ''' convertDataRow reads it; it is Nothing until doPreProcess has run.
        ''' </summary>
        Dim hadsporder As Hashtable = Nothing

#End Region

    End Class


End Namespace
