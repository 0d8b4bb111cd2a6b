' Copies TM_DPC抽出項目マスタ from BT3DMAST.mdb into the SQL Server table MTM_EXTRACT_ITM, filling in two
' name columns that the source lacks. doPreProcess first reads MTM_SEARCH_TABLE and
' MTM_SEARCH_FIELD over the SQL Server connection into two hashtables kept in fields.
' convertDataRow then looks up TABLE_NM and FIELD_NM in those tables for each source row, so the
' names can be found only after doPreProcess has run on the same instance. UpdateConvertAfter is a
' separate public step that uses its own connection and one transaction to rewrite or blank rows
' whose field codes point at items of MTM_ASST1_ITM and MTM_ASST2_ITM.
Option Strict On
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb

Namespace Db
Public Class MTM_EXTRACT_ITM
	Inherits VELRAVEL.Common.DbAccess

	Private Const TO_TABLE_JPN As String = "MTM_DPC抽出項目マスタ"
	Private Const FROM_MDB As String = "BT3DMAST.mdb"
    Private Const FROM_TABLE As String = "TM_DPC抽出項目マスタ"
    Private Const TO_TABLE As String = "MTM_EXTRACT_ITM"
    ''' <summary>
    ''' All ten columns are read by name in convertDataRow; テーブルコード is read there three times, once
    ''' for TABLE_CD and once for each lookup.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 大分類コード, 中分類コード, 内容, 内容略称, 入力条件, テーブルコード, テーブル名, フィールドコード, フィールド名, 抽出対象 FROM TM_DPC抽出項目マスタ"
    ''' <summary>
    ''' A row is identified by both group codes together, so codes 1 and 2 and codes 1 and 3 are
    ''' separate rows.
    ''' </summary>
    Private primaryKeys() As String = {"大分類コード", "中分類コード"}


    #Region "DataAdapter作成"
    ''' <summary>
    ''' DataAdapter作成処理
    ''' </summary>
    ''' <param name="mssqlConn">DB接続</param>
    ''' <returns>データセットアダプター</returns>
    ''' <remarks></remarks>
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) _
        As System.Data.SqlClient.SqlDataAdapter

		Return New VELRAVEL.MTM_EXTRACT_ITMDataSetTableAdapters.MTM_EXTRACT_ITMTableAdapter().GetAdapter()

    End Function
    #End Region

    #Region "データセット作成"
    ''' <summary>
    ''' データセット作成
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Protected Overrides Function createDataSet() As System.Data.DataSet

		Return New VELRAVEL.MTM_EXTRACT_ITMDataSet()

    End Function
    #End Region

    #Region "TM_DPC抽出項目マスタ 列プロパティ実装"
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
	#End Region

    'テーブルとフィールド
    Private haTbl As System.Collections.Hashtable = New System.Collections.Hashtable
    ''' <summary>
    ''' Both tables start empty, and doPreProcess adds only rows with non-blank codes.
    ''' </summary>
    Private haField As System.Collections.Hashtable = New System.Collections.Hashtable
    ''' <summary>
    ''' Builds the two lookups: TABLE_CD to TABLE_NM, and TABLE_CD plus FIELD_CD to FIELD_NM. Both
    ''' hashtables stay on the instance and are never cleared, so a second call only adds codes that
    ''' are not already present.
    ''' </summary>
    Protected Overrides Sub doPreProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection, ByVal mssqlConn As System.Data.SqlClient.SqlConnection)
        ' One command serves both queries on the caller's connection, and the first reader is
        ' closed before the second ExecuteReader, because a connection without MARS allows only
        ' one open reader at a time.
        Using cmd As SqlCommand = mssqlConn.CreateCommand()

            Dim dr As SqlDataReader = Nothing
            cmd.CommandText = ("SELECT TABLE_CD, TABLE_NM FROM MTM_SEARCH_TABLE")
            dr = cmd.ExecuteReader
            Do While dr.Read()
                ' A NULL code arrives as DBNull, whose ToString is empty, so that row is skipped
                ' instead of being stored under an empty key.
                If String.IsNullOrEmpty(dr("TABLE_CD").ToString) = False Then
                    If haTbl Is Nothing Then
                        haTbl = New System.Collections.Hashtable
                    End If
                    ' If TABLE_CD is duplicated, the first row read wins and later names are
                    ' ignored, which avoids the Hashtable's duplicate-key exception.
                    If haTbl.ContainsKey(dr("TABLE_CD").ToString) = False Then
                        haTbl.Add(dr("TABLE_CD").ToString, dr("TABLE_NM").ToString)
                    Else
                    End If
                End If
            Loop
            dr.Close()
            dr = Nothing

            ' FIELD_CD is unique only within its table, which is why the field lookup is keyed on
            ' both codes.
            cmd.CommandText = ("SELECT TABLE_CD, FIELD_CD, FIELD_NM FROM MTM_SEARCH_FIELD")
            dr = cmd.ExecuteReader()
            Do While dr.Read()
                ' Both codes must be non-blank, so a field row that has a blank table code is
                ' dropped.
                If String.IsNullOrEmpty(dr("TABLE_CD").ToString) = False _
                        AndAlso String.IsNullOrEmpty(dr("FIELD_CD").ToString) = False Then
                    If haField Is Nothing Then
                        haField = New System.Collections.Hashtable
                    End If
                    ' The key joins the two codes with a tab, so table "1" with field "23" and
                    ' table "12" with field "3" stay distinct.
                    If haField.ContainsKey(dr("TABLE_CD").ToString + vbTab + dr("FIELD_CD").ToString) = False Then
                        haField.Add(dr("TABLE_CD").ToString + vbTab + dr("FIELD_CD").ToString, dr("FIELD_NM").ToString)
                    Else
                    End If
                End If
            Loop
            dr.Close()
            dr = Nothing
        End Using
    End Sub

    #Region "行変換"
    ''' <summary>
    ''' 行変換
    ''' </summary>
    ''' <param name="reader"></param>
    ''' <param name="toRow"></param>
    ''' <param name="errMsg"></param>
    ''' <param name="conn"></param>
    ''' <returns></returns>
    ''' <remarks>変換元(DataRow)から変換先に値を設定</remarks>
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

		Dim toRow1 As VELRAVEL.MTM_EXTRACT_ITMDataSet.MTM_EXTRACT_ITMRow = DirectCast(toRow, VELRAVEL.MTM_EXTRACT_ITMDataSet.MTM_EXTRACT_ITMRow)
		Dim toTable As VELRAVEL.MTM_EXTRACT_ITMDataSet.MTM_EXTRACT_ITMDataTable = DirectCast(toRow1.Table, VELRAVEL.MTM_EXTRACT_ITMDataSet.MTM_EXTRACT_ITMDataTable)

        setColumnData(reader("大分類コード"), toRow1, toTable.L_GRP_CDColumn)
        setColumnData(reader("中分類コード"), toRow1, toTable.M_GRP_CDColumn)
        setColumnData(reader("内容"), toRow1, toTable.CONTENTColumn)
        setColumnData(reader("内容略称"), toRow1, toTable.CONTENT_RNMColumn)
        setColumnData(reader("入力条件"), toRow1, toTable.INPUTCONDITIONColumn)
        setColumnData(reader("テーブルコード"), toRow1, toTable.TABLE_CDColumn)
        ' A blank or NULL table code leaves TABLE_NM NULL. Otherwise the name comes from haTbl,
        ' and a code that is absent from MTM_SEARCH_TABLE makes Hashtable.Item return Nothing,
        ' which is passed on to setColumnData.
        If String.IsNullOrEmpty(reader("テーブルコード").ToString) = True Then
            toRow1.SetTABLE_NMNull()
        Else
            setColumnData(haTbl.Item(reader("テーブルコード").ToString), _
                          toRow1, toTable.TABLE_NMColumn)
        End If
        setColumnData(reader("フィールドコード"), toRow1, toTable.FIELD_CDColumn)
        ' FIELD_NM needs both codes: table 3 with no field code gives NULL, while table 3 with
        ' field 7 looks up the key "3", tab, "7".
        If String.IsNullOrEmpty(reader("テーブルコード").ToString) = False _
            AndAlso String.IsNullOrEmpty(reader("フィールドコード").ToString) = False Then
            setColumnData(haField.Item(reader("テーブルコード").ToString _
                                       + vbTab + reader("フィールドコード").ToString), _
                                      toRow1, toTable.FIELD_NMColumn)
        Else
            toRow1.SetFIELD_NMNull()
        End If
        setColumnData(reader("抽出対象"), toRow1, toTable.EXTRACT_OBJECTColumn)

        ' Stamped per row with the local time at conversion, together with the inherited
        ' UPDATE_ID.
        toRow1.LASTUPD_DT = Now()
        toRow1.LASTUPDUSER_CD = UPDATE_ID

        ' Lookup misses do not fail the row; every row reports success.
        Return True

    End Function
    #End Region

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

	#Region "変換後の処理"
	''' <summary>
	''' Targets rows with L_GRP_CD 1 and TABLE_CD 14 and joins each MTM_ASST1_ITM item whose ITEM_CD
	''' plus 3 equals FIELD_CD, so item 2 updates the row with field code 5. A non-empty ITEM_NM
	''' becomes CONTENT and ITEM_RNM becomes CONTENT_RNM. A NULL or empty ITEM_NM blanks CONTENT
	''' through FIELD_NM and nulls EXTRACT_OBJECT; TABLE_CD is then no longer 14, so that row is not
	''' matched again.
	''' </summary>
	Private Const sqlUpdateASST1 As String = _
		"UPDATE MTM_EXTRACT_ITM " _
			& "SET " _
				& "CONTENT = CASE WHEN ISNULL(ASST1.ITEM_NM, '') = '' THEN '' ELSE ISNULL(ASST1.ITEM_NM, '') END, " _
				& "CONTENT_RNM = CASE WHEN ISNULL(ASST1.ITEM_NM, '') = '' THEN '' ELSE ISNULL(ASST1.ITEM_RNM, '') END, " _
				& "TABLE_CD = CASE WHEN ISNULL(ASST1.ITEM_NM, '') = '' THEN '' ELSE TABLE_CD END, " _
				& "TABLE_NM = CASE WHEN ISNULL(ASST1.ITEM_NM, '') = '' THEN '' ELSE TABLE_NM END, " _
				& "FIELD_CD = CASE WHEN ISNULL(ASST1.ITEM_NM, '') = '' THEN '' ELSE FIELD_CD END, " _
				& "FIELD_NM = CASE WHEN ISNULL(ASST1.ITEM_NM, '') = '' THEN '' ELSE FIELD_NM END, " _
				& "EXTRACT_OBJECT = CASE WHEN ISNULL(ASST1.ITEM_NM, '') = '' THEN NULL ELSE EXTRACT_OBJECT END " _
		& "FROM " _
			& "MTM_EXTRACT_ITM " _
			& "INNER JOIN " _
					& "( " _
						& " SELECT ITEM_CD, ITEM_NM, ITEM_RNM  " _
						& " FROM MTM_ASST1_ITM " _
					& ") ASST1 " _
				& "ON " _
				& " L_GRP_CD = 1 AND TABLE_CD = 14 AND FIELD_CD = ASST1.ITEM_CD + 3"
	''' <summary>
	''' Performs the same rewrite as sqlUpdateASST1, but for TABLE_CD 15 against MTM_ASST2_ITM.
	''' Because the two statements require different TABLE_CD values, they touch disjoint rows, and
	''' their order does not matter.
	''' </summary>
	Private Const sqlUpdateASST2 As String = _
		"UPDATE MTM_EXTRACT_ITM " _
				& "SET " _
					& "CONTENT = CASE WHEN ISNULL(ASST2.ITEM_NM, '') = '' THEN '' ELSE ISNULL(ASST2.ITEM_NM, '') END, " _
					& "CONTENT_RNM = CASE WHEN ISNULL(ASST2.ITEM_NM, '') = '' THEN '' ELSE ISNULL(ASST2.ITEM_RNM, '') END, " _
					& "TABLE_CD = CASE WHEN ISNULL(ASST2.ITEM_NM, '') = '' THEN '' ELSE TABLE_CD END, " _
					& "TABLE_NM = CASE WHEN ISNULL(ASST2.ITEM_NM, '') = '' THEN '' ELSE TABLE_NM END, " _
					& "FIELD_CD = CASE WHEN ISNULL(ASST2.ITEM_NM, '') = '' THEN '' ELSE FIELD_CD END, " _
					& "FIELD_NM = CASE WHEN ISNULL(ASST2.ITEM_NM, '') = '' THEN '' ELSE FIELD_NM END, " _
					& "EXTRACT_OBJECT = CASE WHEN ISNULL(ASST2.ITEM_NM, '') = '' THEN NULL ELSE EXTRACT_OBJECT END " _
			& "FROM " _
				& "MTM_EXTRACT_ITM " _
				& "INNER JOIN " _
						& "( " _
							& " SELECT ITEM_CD, ITEM_NM, ITEM_RNM  " _
							& " FROM MTM_ASST2_ITM " _
						& ") ASST2 " _
					& "ON " _
					& " L_GRP_CD = 1 AND TABLE_CD = 15 AND FIELD_CD = ASST2.ITEM_CD + 3"
	''' <summary>
	''' Acts on the rows already present in MTM_EXTRACT_ITM. It opens its own connection from the
	''' given string and applies cmdTimeout to each statement.
	''' </summary>
	Public Sub UpdateConvertAfter(ByVal mssqlConnectionString As String, ByVal cmdTimeout As Integer)

		Dim tran As SqlTransaction = Nothing
		Try
			' ログ
			My.Application.Log.WriteEntry("MTM_DPC抽出項目マスタテーブル開始")
			' Start is logged to both My.Application.Log and the shared Logger; the matching end
			' entries are written only when the commit succeeds.
			VELRAVEL.Common.Logger.getInstance.Write(Now().ToString() + Space(1) + "MTM_DPC抽出項目マスタテーブル  処理開始")

			Using mssqlConn = New SqlConnection(mssqlConnectionString)
				mssqlConn.Open()
				' トランザクション開始
				tran = mssqlConn.BeginTransaction()

				' コマンド
				Using cmd = New SqlCommand()
					cmd.Connection = mssqlConn
					' The command must be enlisted, because ADO.NET refuses to run a command
					' without a transaction on a connection that has a pending local transaction.
					cmd.Transaction = tran
					cmd.CommandTimeout = cmdTimeout

					cmd.CommandText = sqlUpdateASST1
					cmd.ExecuteNonQuery()

					cmd.CommandText = sqlUpdateASST2
					cmd.ExecuteNonQuery()
				End Using

				' Commits only after both statements succeed, so either both rewrites land or
				' neither does.
				tran.Commit()

				mssqlConn.Close()
			End Using

			' ログ
			VELRAVEL.Common.Logger.getInstance.Write(Now().ToString() + Space(1) + "MTM_DPC抽出項目マスタテーブル  更新完了")
			My.Application.Log.WriteEntry("MTM_DPC抽出項目マスタテーブル終了")
		Catch ex As Exception
			' By the time Catch runs, the Using block has already disposed the connection, so
			' Rollback may itself throw. That error is swallowed so the original exception is the
			' one rethrown, and Throw keeps its stack trace.
			Try
				' tran is still Nothing if the failure came before BeginTransaction, for example
				' while opening the connection.
				If tran IsNot Nothing Then
					tran.Rollback()
				End If
			Catch ex2 As Exception
				' NOP
			End Try
			Throw
		End Try
	End Sub
	#End Region

End Class
End Namespace
