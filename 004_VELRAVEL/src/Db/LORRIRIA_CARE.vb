' Copies rows of the treatment table in the same Access file into LORRIRIA_CARE, with the same
' override structure as LORRIRIA_ASST2. convertDataRow copies each column through setColumnData,
' puts a placeholder into a blank treatment name, and applies the current-time fallback to the
' update date. Checking runs two named checks: a treatment check followed by the date check.
Imports System.Data.SqlClient

Namespace Db
''' <summary>
''' Copies each row of TI_治療処置情報 into LORRIRIA_CARE. The key adds 治療処置連番 to the three keys used by
''' LORRIRIA_ASST2, so one department history can hold several treatments.
''' </summary>
Public Class LORRIRIA_CARE
    Inherits Common.DbAccess

    Private Const TO_TABLE_JPN As String = "LORRIRIA_治療処置情報"
    Private Const FROM_MDB As String = "BT3DINF3.mdb"
    Private Const FROM_TABLE As String = "TI_治療処置情報"
    Private Const TO_TABLE As String = "LORRIRIA_CARE"
    ''' <summary>
    ''' Every name read in convertDataRow and in Check_DateTime must be selected here. Brackets
    ''' quote the column name beginning with ３ for the Access SQL parser.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号,治療処置連番, " & _
                                                "治療処置区分コード,治療処置名,実施日, " & _
                                                "補助区分コード,備考１,備考２, " & _
                                                "ＩＣＤ９ＣＭコード,大分類コード,中分類コード,[３桁分類コード],管理記号,管理番号, " & _
                                                "データ取込日,新規登録日,最終更新日, " & _
                                                "点数表コード,院内手術コード FROM TI_治療処置情報"

    ''' <summary>
    ''' Four-part source key, ending in the treatment serial number, in select-list order. Returned
    ''' as the same array instance by fromPrimaryKeyNames.
    ''' </summary>
    Dim primaryKeys As String() = {"患者番号", "入退院歴番号", "科歴番号", "治療処置連番"}

    Protected Overrides Function createDataAdapter(mssqlConn As SqlConnection) As SqlDataAdapter
        Dim lorriria_careAdapter As New LORRIRIA_CAREDataSetTableAdapters.LORRIRIA_CARETableAdapter
        Return lorriria_careAdapter.GetAdapter()

    End Function

    Protected Overrides Function createDataSet() As DataSet
        Return New LORRIRIA_CAREDataSet()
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

    Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

        ' Like ASST2, the cast requires a row from LORRIRIA_CAREDataSet's table; any other row
        ' type throws InvalidCastException.
        Dim lorriria_careRow As LORRIRIA_CAREDataSet.LORRIRIA_CARERow = CType(toRow, LORRIRIA_CAREDataSet.LORRIRIA_CARERow)
        Dim dt As LORRIRIA_CAREDataSet.LORRIRIA_CAREDataTable = CType(lorriria_careRow.Table, LORRIRIA_CAREDataSet.LORRIRIA_CAREDataTable)

        With reader
            setColumnData(.Item("患者番号"), lorriria_careRow, dt.PATIENT_NOColumn)                         '患者番号
            setColumnData(.Item("入退院歴番号"), lorriria_careRow, dt.HSP_HISTORY_NOColumn)                 '入退院歴番号
            setColumnData(.Item("科歴番号"), lorriria_careRow, dt.CH_NOColumn)                             '科歴番号
            setColumnData(.Item("治療処置連番"), lorriria_careRow, dt.CARE_SERIAL_NOColumn)                   '治療処置連番
            setColumnData(.Item("治療処置区分コード"), lorriria_careRow, dt.CARE_DIVColumn)                 '治療処置区分コード

            ' IsNullOrWhiteSpace catches null, empty and space-only names. For example, "  " is
            ' stored as （治療処置名未登録）. The text inside the brackets matches the first entry of
            ' Check_ProcessName.
            If (String.IsNullOrWhiteSpace(.Item("治療処置名").ToString)) Then
                setColumnData("（治療処置名未登録）", lorriria_careRow, dt.CARE_NMColumn)                   '治療処置名
            Else
                setColumnData(.Item("治療処置名"), lorriria_careRow, dt.CARE_NMColumn)                   '治療処置名
            End If

            setColumnData(.Item("実施日"), lorriria_careRow, dt.CARE_DTColumn)                             '実施日
            setColumnData(.Item("補助区分コード"), lorriria_careRow, dt.ASST_DIVColumn)                     '補助区分コード
            setColumnData(.Item("備考１"), lorriria_careRow, dt.REMARKS1Column)                           '備考１
            setColumnData(.Item("備考２"), lorriria_careRow, dt.REMARKS2Column)                           '備考２
            setColumnData(.Item("ＩＣＤ９ＣＭコード"), lorriria_careRow, dt.ICD9CM_CDColumn)               'ＩＣＤ９ＣＭコード
            setColumnData(.Item("大分類コード"), lorriria_careRow, dt.L_GRP_CDColumn)                     '大分類コード
            setColumnData(.Item("中分類コード"), lorriria_careRow, dt.M_GRP_CDColumn)                     '中分類コード
            setColumnData(.Item("３桁分類コード"), lorriria_careRow, dt.DIGS3_GRP_CDColumn)                 '３桁分類コード
            setColumnData(.Item("管理記号"), lorriria_careRow, dt.MNG_DIVColumn)                           '管理記号
            setColumnData(.Item("管理番号"), lorriria_careRow, dt.MNG_NOColumn)                           '管理番号
            setColumnData(.Item("データ取込日"), lorriria_careRow, dt.DATA_CAPTURE_DTColumn)               'データ取込日
            setColumnData(.Item("新規登録日"), lorriria_careRow, dt.NEW_REG_DTColumn)                       '新規登録日

            ' Same fallback as LORRIRIA_ASST2: a null or empty 最終更新日 becomes the current time, read
            ' once per row.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                ' Now() is read per row; a non-empty value in the Else branch passes through as
                ' read.
                setColumnData(Now(), lorriria_careRow, dt.LASTUPD_DTColumn)                                '最終更新日
            Else
                setColumnData(.Item("最終更新日"), lorriria_careRow, dt.LASTUPD_DTColumn)                   '最終更新日
            End If
            ' These two columns follow 最終更新日 here, as they do in SELECT_SQL.
            setColumnData(.Item("点数表コード"), lorriria_careRow, dt.SCORE_CDColumn)                     '点数表コード
            setColumnData(.Item("院内手術コード"), lorriria_careRow, dt.HSP_OPE_CDColumn)                   '院内手術コード
        End With

        ' Overwrites the updating user after all source columns are copied. The method then
        ' reports success for every row.
        lorriria_careRow.LASTUPDUSER_CD = UPDATE_ID
        Return True
    End Function

    Public Overrides ReadOnly Property toTableName() As String
        Get
            Return TO_TABLE
        End Get
    End Property

    Protected Overrides Sub doCheckDataProcess(dbaseConn As System.Data.OleDb.OleDbConnection)
        Try
            ' Two named checks, the treatment-name placeholder and the dates, matching the two
            ' calls in CheckDataSub.
            Check_ProcessName = {"治療処置名未登録", "日付"}
            Using cliCheckFunction As New Common.CheckFunction
                With cliCheckFunction
                    ' The four date columns of the source table, named by their source names; each
                    ' is also selected in SELECT_SQL.
                    .Check_DateTime = {"実施日", "データ取込日", "新規登録日", "最終更新日"}
                End With
                CheckDataProcess(dbaseConn, cliCheckFunction)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Protected Overrides Sub CheckDataSub(cliCheckFunction As VELRAVEL.Common.CheckFunction, reader As System.Data.OleDb.OleDbDataReader, toTableNameJpn As String)
        Try
            ' The treatment check runs before the date check. If it throws, the date check does
            ' not run for that reader.
            cliCheckFunction.Check_Care(reader, fromTableName)
            cliCheckFunction.Check_V4DateTime(reader, fromTableName)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
End Namespace
