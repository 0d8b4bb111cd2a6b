' Moves the doctors recorded for each surgery from the Access table TI_手術医師情報 in BT3DINF2.mdb into
' the SQL Server table LORRIRIA_OPE_DOCTOR, using the same Common.DbAccess pattern as the surgery
' class. Its overrides supply the source file, source table, SELECT text, key columns, typed
' DataSet and adapter. convertDataRow copies each reader row into a LORRIRIA_OPE_DOCTORRow, and
' doCheckDataProcess and CheckDataSub run a single date check.
Namespace Db

    ''' <summary>
    ''' TCVに渡すローカルDBから履歴DBへの変換クラス　手術医師情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class LORRIRIA_OPE_DOCTOR
        Inherits Common.DbAccess

        Private Const TO_TABLE_JPN As String = "LORRIRIA_手術医師情報"
        Private Const FROM_MDB As String = "BT3DINF2.mdb"
        Private Const FROM_TABLE As String = "TI_手術医師情報"
        Private Const TO_TABLE As String = "LORRIRIA_OPE_DOCTOR"
        ''' <summary>
        ''' All eight selected columns are read by name in convertDataRow. 最終更新日 is selected only to
        ''' fill LASTUPD_DT.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号,手術連番,手術医師連番, 手術医師区分コード, 医師コード, 最終更新日 FROM TI_手術医師情報"
        ''' <summary>
        ''' The first four columns are LORRIRIA_OPE's key. 手術医師連番 lets one surgery have several doctor
        ''' rows.
        ''' </summary>
        Private primaryKeys() As String = New String() {"患者番号", "入退院歴番号", "科歴番号", "手術連番", "手術医師連番"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter

            Dim adapter As New LORRIRIA_OPE_DOCTORDataSetTableAdapters.LORRIRIA_OPE_DOCTORTableAdapter
            ' Assigning to the function name sets its return value, the same as Return does. The
            ' adapter comes from the typed LORRIRIA_OPE_DOCTORTableAdapter.
            createDataAdapter = adapter.GetAdapter

        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New LORRIRIA_OPE_DOCTORDataSet
        End Function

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
        ''' Copies the seven key and doctor columns as read. LASTUPD_DT gets the source value, or
        ''' Now when that value is null or empty. LASTUPDUSER_CD, which has no source column, is
        ''' stamped with UPDATE_ID. It returns True on every path that completes.
        ''' </summary>
        Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                           ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

            '実データセットクラスオブジェクトへキャストする
            Dim todr As LORRIRIA_OPE_DOCTORDataSet.LORRIRIA_OPE_DOCTORRow = toRow
            Dim dt As LORRIRIA_OPE_DOCTORDataSet.LORRIRIA_OPE_DOCTORDataTable = todr.Table

            '追加項目、加工項目の設定
            With reader

                setColumnData(.Item("患者番号"), todr, dt.PATIENT_NOColumn)
                setColumnData(.Item("入退院歴番号"), todr, dt.HSP_HISTORY_NOColumn)
                setColumnData(.Item("科歴番号"), todr, dt.CH_NOColumn)
                setColumnData(.Item("手術連番"), todr, dt.OPE_SERIAL_NOColumn)
                ' 手術医師連番 is the fifth key column. Without it, two doctors on the same surgery
                ' would share the surgery's four-column key.
                setColumnData(.Item("手術医師連番"), todr, dt.OPE_DOCTOR_SERIAL_NOColumn)
                setColumnData(.Item("手術医師区分コード"), todr, dt.OPE_DOCTOR_DIVColumn)
                setColumnData(.Item("医師コード"), todr, dt.DOCTOR_CDColumn)
                '＊20141023 LORRIRIA_機能一覧091対応START
                If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                    setColumnData(Now, todr, dt.LASTUPD_DTColumn)
                Else
                    setColumnData(.Item("最終更新日"), todr, dt.LASTUPD_DTColumn)
                End If
                '＊20141023 LORRIRIA_機能一覧091対応END

            End With

            todr.LASTUPDUSER_CD = UPDATE_ID

            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

        Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)

            Try
                ' There is a single process name, one for the single Check_V4DateTime call in
                ' CheckDataSub.
                Check_ProcessName = New String() {"日付"}

                Using cliCheckFunction As New Common.CheckFunction

                    With cliCheckFunction
                        ' 最終更新日 is the only date column this table selects, so it is the only
                        ' column given to the date-time check.
                        .Check_DateTime = New String() {"最終更新日"}
                    End With

                    CheckDataProcess(dbaseConn, cliCheckFunction)
                End Using
            Catch ex As Exception
                Throw
            End Try

        End Sub

        Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As Common.CheckFunction, _
                                            ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toTableNameJpn As String)
            Try

                ' Each reader passed in gets only the date-time check, given the source table
                ' name. Any exception propagates unchanged.
                cliCheckFunction.Check_V4DateTime(reader, fromTableName)

            Catch ex As Exception
                Throw
            End Try

        End Sub

    End Class

End Namespace
