' Migrates operating environment settings from TM_動作環境設定マスタ in BT3DMAST.mdb into the SQL Server
' table XTM_ENV, with the execution mode fixed to Upd. doPreProcess first reads XTM_ENV itself and
' builds hashOldPkToNewPk. That map links each old setting code (PREOPERATING_SET_CD) to the list
' of new codes (OPERATING_SET_CD) that replace it. convertDataRows then turns one source row into
' one target row per new code, choosing the setting value by per-code rules. setPutEndLog reports
' its totals from the size of that same map. The map is the state these methods share, so
' doPreProcess has to run before the other two.
Namespace Db
Public Class XTM_ENV
    Inherits VELRAVEL.Common.DbAccess

    Private Const TO_TABLE_JPN As String = "MTM_動作環境設定マスタ"
    Private Const FROM_MDB As String = "BT3DMAST.mdb"
    Private Const FROM_TABLE As String = "TM_動作環境設定マスタ"
    Private Const TO_TABLE As String = "XTM_ENV"
    Private Const SELECT_SQL As String = " SELECT 動作環境設定コード, 設定名, 説明, 設定値 FROM TM_動作環境設定マスタ"

    ''' <summary>
    ''' Key column of the source table; its value is also the lookup key into hashOldPkToNewPk in
    ''' convertDataRows.
    ''' </summary>
    Private primaryKeys() As String = New String() {"動作環境設定コード"}

    ''' <summary>
    ''' Maps an old setting code string to an ArrayList of new code strings. It stays Nothing when
    ''' XTM_ENV has no row with a usable PREOPERATING_SET_CD, and convertDataRows checks for that
    ''' before using it.
    ''' </summary>
    Private hashOldPkToNewPk As System.Collections.Hashtable = Nothing

    Public Sub New()
        ' Inherited flag set for this table, whose source rows can fan out into several target
        ' rows through convertDataRows.
        manyRows = True
    End Sub

    '------------------------------------------------------------
    'DataAdapter生成
    '------------------------------------------------------------
    Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        ' The generated TableAdapter supplies the SqlDataAdapter for XTM_ENV; mssqlConn is not
        ' used here.
        Dim adapter As New VELRAVEL.XTM_ENVDataSetTableAdapters.XTM_ENVTableAdapter
        Return adapter.GetAdapter()
    End Function
    '------------------------------------------------------------
    ' doPreProcess前処理
    '------------------------------------------------------------
    Protected Overrides Sub doPreProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection, ByVal mssqlConn As System.Data.SqlClient.SqlConnection)

        Try
            Using cmd As SqlClient.SqlCommand = mssqlConn.CreateCommand

                Dim reader As SqlClient.SqlDataReader = Nothing
                ' Reads the target table's own rows: each names a new code and the old code it
                ' replaces, so several rows sharing one PREOPERATING_SET_CD give that old code
                ' several new codes.
                cmd.CommandText = "SELECT OPERATING_SET_CD, PREOPERATING_SET_CD FROM XTM_ENV WHERE PREOPERATING_SET_CD IS NOT NULL"
                reader = cmd.ExecuteReader
                While reader.Read
                    ' The SQL already excludes NULL; this test also skips values that read as
                    ' empty strings, so they never become map keys.
                    If Not String.IsNullOrEmpty(reader.Item("PREOPERATING_SET_CD").ToString) Then
                        If hashOldPkToNewPk Is Nothing Then
                            ' Created lazily on the first usable row, which is why the map can
                            ' still be Nothing after the loop.
                            hashOldPkToNewPk = New System.Collections.Hashtable
                        End If
                        ' keyは動作環境設定コード
                        If Not hashOldPkToNewPk.ContainsKey(reader.Item("PREOPERATING_SET_CD").ToString) Then
                            ' PK 初期登録
                            Dim lst As System.Collections.ArrayList = Nothing
                            Try
                                lst = New System.Collections.ArrayList
                                lst.Add(reader.Item("OPERATING_SET_CD").ToString)

                                ' A clone is stored because the Finally block clears lst; storing
                                ' lst itself would leave an empty list in the map. Example: rows
                                ' (new A, old 1) then (new B, old 1) store {1: [A]} here, and the
                                ' Else branch below makes it [A, B].
                                hashOldPkToNewPk.Add(reader.Item("PREOPERATING_SET_CD").ToString, lst.Clone)
                            Catch ex As Exception

                            Finally
                                If Not lst Is Nothing Then
                                    lst.Clear()
                                End If
                                lst = Nothing
                            End Try
                        Else
                            ' Later rows for an old code already seen append to its stored list,
                            ' in reader order.
                            CType(hashOldPkToNewPk.Item(reader.Item("PREOPERATING_SET_CD").ToString), System.Collections.ArrayList).Add(reader.Item("OPERATING_SET_CD").ToString)
                        End If
                    End If
                End While
                ' Closed explicitly before End Using disposes the command.
                reader.Close()
                reader = Nothing
            End Using

        Catch ex As Exception
            ' Rethrows with the original stack trace; nothing is handled here.
            Throw
        End Try
    End Sub
    '------------------------------------------------------------
    '最終処理：PutEndログ書込み
    '------------------------------------------------------------
    Protected Overrides Sub setPutEndLog(ByVal execount As Long, ByVal allcount As Integer, ByVal errcount As Integer)
        ' Function key の Insertが　行われる場合
        If Not (allcount <= 0 OrElse execount <= 0) Then
            ' The counts are old codes in the map, not generated rows: with 5 keys and errcount 1
            ' the log ends with (4/5). execount and allcount only choose this branch over the base
            ' log.
            writeLog(String.Format(Now.ToString & Space(1) & toTableNameJpn & "テーブル" & "  変換完了  " & "({0}/{1}) ", hashOldPkToNewPk.Count - errcount, hashOldPkToNewPk.Count))
        Else
            ' Function key の Insertが　行われない場合
            MyBase.setPutEndLog(execount, allcount, errcount)
        End If


    End Sub
    '------------------------------------------------------------
    '動作関数モード（Upd固定）
    '------------------------------------------------------------
    Public Overrides ReadOnly Property getExeMode() As Common.DbAccess.Enum_Exe
        Get
            ' Fixed to Upd; no other mode is returned for this table.
            Return Common.DbAccess.Enum_Exe.Upd
        End Get
    End Property
    '------------------------------------------------------------
    'データセット生成(オーバーライド関数)
    '------------------------------------------------------------
    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New VELRAVEL.XTM_ENVDataSet
    End Function

    '------------------------------------------------------------
    '旧mdb名称
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromMdbName() As String
        Get
            Return FROM_MDB
        End Get
    End Property

    '------------------------------------------------------------
    '更新先SQLテーブル名（日本語）
    '------------------------------------------------------------
    Public Overrides ReadOnly Property toTableNameJpn() As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    '------------------------------------------------------------
    '更新元テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromTableName() As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    '------------------------------------------------------------
    '旧プライマリキーフィールド配列
    '------------------------------------------------------------
    Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
        Get
            Return primaryKeys
        End Get
    End Property

    '------------------------------------------------------------
    'SELECT文
    '------------------------------------------------------------

    Public Overrides ReadOnly Property selectSQL() As String
        Get
            Return SELECT_SQL
        End Get
    End Property

    '------------------------------------------------------------
    '新旧データ編集処理
    ' 戻り値=True(処理正常)、False(設定NG＝エラーのため書込み中止)
    '------------------------------------------------------------
    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean
        ' Writes nothing to toRow and returns False; rows for this table are built in
        ' convertDataRows instead.
        Return False
    End Function

    '------------------------------------------------------------
    '新旧データ編集処理(データリーダー１行に対して作成データが複数行の場合)
    'データの数だけ()
    '新規SQLRow挿入
    ' 戻り値 作成した行数　、引数にエラーメッセージ
    '------------------------------------------------------------
    Protected Overrides Function convertDataRows(ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                                 ByVal toDataSet As System.Data.DataSet, _
                                                 ByVal pk As String, _
                                                 ByRef errMsg As String, _
                                                 ByVal conn As System.Data.OleDb.OleDbConnection) As Integer
        ' 新テーブルセット
        Dim dataTable As VELRAVEL.XTM_ENVDataSet.XTM_ENVDataTable = toDataSet.Tables(0)
        ' 作成行数
        Dim createCount As Integer = 0

        ' A source row whose code is not an old code in the map, or any row when the map was never
        ' built, produces no target rows and returns 0.
        If Not hashOldPkToNewPk Is Nothing AndAlso hashOldPkToNewPk.ContainsKey(reader.Item("動作環境設定コード").ToString) Then
            ' One new row per new code listed for this old code; each is linked to pk in pkHash
            ' and counted.
            For Each newCd As String In CType(hashOldPkToNewPk.Item(reader.Item("動作環境設定コード").ToString), System.Collections.ArrayList)
                ' 行設定
                Dim rowData As VELRAVEL.XTM_ENVDataSet.XTM_ENVRow = toDataSet.Tables(0).NewRow
                ' PK関連付け
                pkHash.Add(rowData, pk)

                ' データ取得
                ' 新テーブル：動作環境設定コード
                setColumnData(newCd, rowData, dataTable.OPERATING_SET_CDColumn)

                ' The value rules depend on the new code, not the old one.
                Select Case newCd

                    Case "00012"

                        ' 　動作環境設定ＩＮＩファイルを取得
                        Dim objIni As clsVELRAVELIni = New clsVELRAVELIni()
                        ' Reads key IRYOHIKOUSIN of section RENKE from the INI at mdbPathString;
                        ' only the exact value 1 counts as set below, and Nothing or empty counts
                        ' as not set.
                        Dim strVELRAVELStart As String = objIni.GetIni(VELRAVEL.Common.DbAccess.mdbPathString, "RENKE", "IRYOHIKOUSIN", Nothing)

                        ' Source value and INI flag together pick the new value: 1 becomes 2 with
                        ' the flag or 1 without it, 2 becomes 4 or 3, and anything else becomes 0.
                        ' Example: source 2 with IRYOHIKOUSIN=1 gives 4.
                        Select Case reader.Item("設定値").ToString

                            Case "1"
                                ' 連携システムの稼動時（診療科/Ｂ）
                                If Not String.IsNullOrEmpty(strVELRAVELStart) AndAlso strVELRAVELStart.Equals("1") Then
                                    ' 個体番号連携
                                    setColumnData("2", rowData, dataTable.SET_VALColumn)

                                Else
                                    ' 個体番号連携
                                    setColumnData("1", rowData, dataTable.SET_VALColumn)
                                End If
                            Case "2"
                                ' 連携システムの稼動時（病棟/Ｂ）
                                If Not String.IsNullOrEmpty(strVELRAVELStart) AndAlso strVELRAVELStart.Equals("1") Then
                                    ' 個体番号連携
                                    setColumnData("4", rowData, dataTable.SET_VALColumn)
                                Else
                                    ' 個体番号連携
                                    setColumnData("3", rowData, dataTable.SET_VALColumn)
                                End If
                            Case Else
                                ' 個体番号連携：　【連携システム移行により、DEFAULT化する】
                                setColumnData("0", rowData, dataTable.SET_VALColumn)

                        End Select

                    ' A NULL source value reads as an empty string through ToString, so it takes
                    ' the 0 branch; 0 and 1 pass through and any other value is replaced by 1.
                    Case "00006"

                        ' 新テーブル：設定値
                        If String.IsNullOrEmpty(reader.Item("設定値").ToString) Then
                            ' 【初期値】
                            setColumnData("0", rowData, dataTable.SET_VALColumn)
                        Else
                            Select Case reader.Item("設定値").ToString
                                Case "0", "1"
                                    ' 変換したデータを設定する
                                    setColumnData(reader.Item("設定値").ToString, rowData, dataTable.SET_VALColumn)
                                Case Else
                                    ' 空欄、不正な不明値の場合
                                    ' 【BLANK】
                                    setColumnData("1", rowData, dataTable.SET_VALColumn)
                            End Select
                        End If

                    ' Always 0, whatever the source holds.
                    Case "00008"
                        ' 新テーブル：設定値
                        ' PACS連携
                        ' 【BLANK】
                        setColumnData("0", rowData, dataTable.SET_VALColumn)

                    ' The raw reader value is passed rather than its ToString, so a DBNull reaches
                    ' setColumnData unchanged.
                    Case Else
                        ' 新テーブル：設定値
                        ' 【EXIST】 その他
                        setColumnData(reader.Item("設定値"), rowData, dataTable.SET_VALColumn)


                End Select

                ' Audit columns are stamped on every generated row with the current time and
                ' UPDATE_ID.
                rowData.LASTUPD_DT = Now
                rowData.LASTUPDUSER_CD = UPDATE_ID

                ' データ追加
                toDataSet.Tables(0).Rows.Add(rowData)
                '戻り値設定()
                createCount += 1

            Next
        End If
        ' Equals the length of the matched list, or 0 when nothing matched.
        Return createCount
    End Function

    '------------------------------------------------------------
    '新テーブル名
    '------------------------------------------------------------
    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

End Class
End Namespace
