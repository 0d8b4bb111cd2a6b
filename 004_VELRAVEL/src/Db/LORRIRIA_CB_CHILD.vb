' Supplies the inherited DbAccess machinery with names, keys, the source SELECT and view SQL for
' moving per-child delivery records from TI_分娩子情報 in the Access database into LORRIRIA_CB_CHILD.
' Rows are keyed by the delivery triple plus a child serial number. convertDataRow copies each
' source row onto a typed row: it turns Apgar scores into two-digit codes, converts the birth time
' through clsVELRAVELCom.convDateToTime, sets stature to zero, and fills a missing last-update
' date with the current time. The view maps the new columns back to the old Japanese names and
' renders the birth time as text. doCheckDataProcess and CheckDataSub validate two date columns.
Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Migrates TI_分娩子情報 into LORRIRIA_CB_CHILD, one row per child of a delivery, and rebuilds the view with
''' the old Japanese column names.
''' </summary>
Public Class LORRIRIA_CB_CHILD
    Inherits DbAccess

#Region "定数定義 Constant definitions"
    Private Const TO_TABLE_JPN As String = "LORRIRIA_分娩子情報"
    Private Const FROM_MDB As String = "BT3DINF3.mdb"
    Private Const FROM_TABLE As String = "TI_分娩子情報"
    Private Const TO_TABLE As String = "LORRIRIA_CB_CHILD"

    ''' <summary>
    ''' Names must match the reader.Item keys in convertDataRow. 新生児身長 is not read, yet the view
    ''' still exposes it from NEWBORN_STATURE, which convertDataRow sets to zero.
    ''' </summary>
    Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号,分娩子連番, 性別コード,新生児番号,新生児体重, アプガー指数１分,アプガー指数５分, 未熟,奇形,流死産, 分娩様式コード１,分娩様式コード２,分娩様式コード３,分娩様式コード４, 最終更新日, 子分娩日,子分娩時刻, 子患者番号,子血液型コード,子Ｒｈコード,子備考, 子分娩チェック項目１,子分娩チェック項目２,子分娩チェック項目３,子分娩チェック項目４,子分娩チェック項目５ FROM TI_分娩子情報"
#End Region
    ''' <summary>
    ''' The delivery triple used by LORRIRIA_CB plus 分娩子連番, so one delivery can have several child
    ''' rows; it matches the columns of the view's unique index.
    ''' </summary>
    Private primaryKeys As String() = New String() {"患者番号", "入退院歴番号", "科歴番号", "分娩子連番"}

    Protected Overrides Property dropViewSQL As String =
"IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_分娩子情報]'))" _
& "DROP VIEW [dbo].[TI_分娩子情報]"

    ''' <summary>
    ''' SCHEMABINDING with the two-part name dbo.LORRIRIA_CB_CHILD is what lets createIndexSQL put a
    ''' unique clustered index on this view. The CASE returns NULL when the time, with NULL treated
    ''' as empty, trims to an empty string, and otherwise returns CONVERT style 108 text in hh:mi:ss
    ''' form.
    ''' </summary>
    Protected Overrides Property createViewSQL As String =
"CREATE VIEW [dbo].[TI_分娩子情報] WITH SCHEMABINDING " _
 & "AS SELECT PATIENT_NO AS 患者番号, " _
& "HSP_HISTORY_NO AS 入退院歴番号, " _
& "CH_NO AS 科歴番号, " _
& "CB_SERIAL_NO AS 分娩子連番, " _
& "GENDER_CD AS 性別コード, " _
& "NEWBORN_STATURE AS 新生児身長, " _
& "NEWBORN_WEIGHT AS 新生児体重, " _
& "APGARSCORE_1MIN AS アプガー指数１分, " _
& "APGARSCORE_5MIN AS アプガー指数５分, " _
& "IMMATURE AS 未熟, " _
& "DEFORMITY AS 奇形, " _
& "STILLBIRTH AS 流死産, " _
& "CB_PTN1 AS 分娩様式コード１, " _
& "CB_PTN2 AS 分娩様式コード２, " _
& "CB_PTN3 AS 分娩様式コード３, " _
& "CB_PTN4 AS 分娩様式コード４, " _
& "NEWBORN_NO AS 新生児番号, " _
& "CHD_CB_DT AS 子分娩日, " _
& "CASE WHEN RTrim(ISNULL(CHD_CB_TIME, '')) <> '' THEN CONVERT(VARCHAR, CHD_CB_TIME, 108) ELSE NULL END AS 子分娩時刻, " _
& "CHD_BLOODTYPE_CD AS 子血液型コード, " _
& "CHD_RH_CD AS 子Ｒｈコード, " _
& "CHD_PATIENT_NO AS 子患者番号, " _
& "CHD_REMARKS AS 子備考, " _
& "CHD_CB_CHK1 AS 子分娩チェック項目１, " _
& "CHD_CB_CHK2 AS 子分娩チェック項目２, " _
& "CHD_CB_CHK3 AS 子分娩チェック項目３, " _
& "CHD_CB_CHK4 AS 子分娩チェック項目４, " _
& "CHD_CB_CHK5 AS 子分娩チェック項目５, " _
& "LASTUPDUSER_CD AS 更新者コード, " _
& "LASTUPD_DT AS 最終更新日 " _
& "FROM dbo.LORRIRIA_CB_CHILD"

    ''' <summary>
    ''' Must run after createViewSQL. With IGNORE_DUP_KEY = OFF it fails when two rows share all
    ''' four key values, for example two children of one delivery both numbered 1.
    ''' </summary>
    Protected Overrides Property createIndexSQL As String =
"CREATE UNIQUE CLUSTERED INDEX [IV_TI_分娩子情報] ON [dbo].[TI_分娩子情報] " _
& "([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC,[分娩子連番] ASC)" _
& "WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

    ''' <summary>
    ''' The typed table adapter builds the SqlDataAdapter; mssqlConn is not handed to it.
    ''' </summary>
    Protected Overrides Function createDataAdapter(mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
        Dim adapter As New LORRIRIA_CB_CHILDDataSetTableAdapters.LORRIRIA_CB_CHILDTableAdapter
        Return adapter.GetAdapter
    End Function

    Protected Overrides Function createDataSet() As System.Data.DataSet
        Return New LORRIRIA_CB_CHILDDataSet
    End Function

    Public Overrides ReadOnly Property fromMdbName As String
        Get
            Return FROM_MDB
        End Get
    End Property

    Public Overrides ReadOnly Property toTableNameJpn As String
        Get
            Return TO_TABLE_JPN
        End Get
    End Property

    Public Overrides ReadOnly Property fromTableName As String
        Get
            Return FROM_TABLE
        End Get
    End Property

    Public Overrides ReadOnly Property fromPrimaryKeyNames As String()
        Get
            Return primaryKeys
        End Get
    End Property

    Public Overrides ReadOnly Property selectSQL As String
        Get
            Return SELECT_SQL
        End Get
    End Property

    Protected Overrides Function convertDataRow(reader As System.Data.OleDb.OleDbDataReader, toRow As System.Data.DataRow, ByRef errMsg As String, conn As System.Data.OleDb.OleDbConnection) As Boolean


        ' toRow must be a LORRIRIA_CB_CHILDRow or the implicit cast throws; its Table supplies the
        ' typed columns used below.
        Dim dataRow As LORRIRIA_CB_CHILDDataSet.LORRIRIA_CB_CHILDRow = toRow
        Dim dt As LORRIRIA_CB_CHILDDataSet.LORRIRIA_CB_CHILDDataTable = dataRow.Table
        With reader
            setColumnData(.Item("患者番号"), dataRow, dt.PATIENT_NOColumn)
            setColumnData(.Item("入退院歴番号"), dataRow, dt.HSP_HISTORY_NOColumn)
            setColumnData(.Item("科歴番号"), dataRow, dt.CH_NOColumn)
            setColumnData(.Item("分娩子連番"), dataRow, dt.CB_SERIAL_NOColumn)
            setColumnData(.Item("性別コード"), dataRow, dt.GENDER_CDColumn)
            setColumnData(.Item("新生児番号"), dataRow, dt.NEWBORN_NOColumn)
            ' The SELECT has no stature column, so every migrated row gets 0.0 here instead of a
            ' null.
            dataRow.NEWBORN_STATURE = 0.0
            setColumnData(.Item("新生児体重"), dataRow, dt.NEWBORN_WEIGHTColumn)
            ' Both scores pass through convAPGARSCORE_CD before being stored; for example, a
            ' source value of 7 is written as the text 07.
            setColumnData(convAPGARSCORE_CD(.Item("アプガー指数１分")), dataRow, dt.APGARSCORE_1MINColumn)
            setColumnData(convAPGARSCORE_CD(.Item("アプガー指数５分")), dataRow, dt.APGARSCORE_5MINColumn)
            setColumnData(.Item("未熟"), dataRow, dt.IMMATUREColumn)
            setColumnData(.Item("奇形"), dataRow, dt.DEFORMITYColumn)
            setColumnData(.Item("流死産"), dataRow, dt.STILLBIRTHColumn)
            setColumnData(.Item("分娩様式コード１"), dataRow, dt.CB_PTN1Column)
            setColumnData(.Item("分娩様式コード２"), dataRow, dt.CB_PTN2Column)
            setColumnData(.Item("分娩様式コード３"), dataRow, dt.CB_PTN3Column)
            setColumnData(.Item("分娩様式コード４"), dataRow, dt.CB_PTN4Column)
            ' A null 最終更新日 gives an empty string from ToString, so it is replaced with the current
            ' local time.
            If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                setColumnData(Now, dataRow, dt.LASTUPD_DTColumn)
            Else
                setColumnData(.Item("最終更新日"), dataRow, dt.LASTUPD_DTColumn)
            End If
            setColumnData(.Item("子分娩日"), dataRow, dt.CHD_CB_DTColumn)
            ' The time is stored in CHD_CB_TIME after conversion by convDateToTime, and the view
            ' turns it back into hh:mi:ss text.
            setColumnData(clsVELRAVELCom.convDateToTime(.Item("子分娩時刻")), dataRow, dt.CHD_CB_TIMEColumn)
            setColumnData(.Item("子血液型コード"), dataRow, dt.CHD_BLOODTYPE_CDColumn)
            setColumnData(.Item("子Ｒｈコード"), dataRow, dt.CHD_RH_CDColumn)
            setColumnData(.Item("子患者番号"), dataRow, dt.CHD_PATIENT_NOColumn)
            setColumnData(.Item("子備考"), dataRow, dt.CHD_REMARKSColumn)
            setColumnData(.Item("子分娩チェック項目１"), dataRow, dt.CHD_CB_CHK1Column)
            setColumnData(.Item("子分娩チェック項目２"), dataRow, dt.CHD_CB_CHK2Column)
            setColumnData(.Item("子分娩チェック項目３"), dataRow, dt.CHD_CB_CHK3Column)
            setColumnData(.Item("子分娩チェック項目４"), dataRow, dt.CHD_CB_CHK4Column)
            setColumnData(.Item("子分娩チェック項目５"), dataRow, dt.CHD_CB_CHK5Column)

        End With

        ' 更新者コード
        dataRow.LASTUPDUSER_CD = UPDATE_ID

        Return True
    End Function

    ''' <summary>V3 のアプガー指数（0～10）を MTM_CB_APGARSCORE.APGARSCORE_CD（2桁）に。空は DBNull、数値でないものはそのまま。</summary>
    Private Function convAPGARSCORE_CD(ByVal value As Object) As Object
        ' Null and whitespace-only inputs both become DBNull; for example, "   " is stored as a
        ' missing score.
        If Convert.IsDBNull(value) OrElse String.IsNullOrWhiteSpace(value.ToString) Then Return DBNull.Value
        ' CInt rounds halves to the nearest even number, so 7.5 and 8.5 both give 08. The "00"
        ' format only pads, so 10 stays 10 and 123 keeps all three digits.
        If IsNumeric(value) Then Return CInt(value).ToString("00")
        ' Text that is not numeric is kept, trimmed, rather than rejected; " A " is stored as A.
        Return value.ToString.Trim
    End Function

    Public Overrides ReadOnly Property toTableName As String
        Get
            Return TO_TABLE
        End Get
    End Property

    ''' <summary>
    ''' Names a single process, 日付, on this instance before CheckDataProcess runs with the
    ''' CheckFunction configured below.
    ''' </summary>
    Protected Overrides Sub doCheckDataProcess(dbaseConn As System.Data.OleDb.OleDbConnection)
        Try


            With Me
                .Check_ProcessName = New String() {"日付"}
            End With

            Using clsChk As New CheckFunction
                With clsChk
                    ' Only the child birth date and the last-update date are checked; the child
                    ' birth time is not in this list.
                    .Check_DateTime = New String() {"子分娩日", "最終更新日"}
                End With

                Call CheckDataProcess(dbaseConn, clsChk)
            End Using


        Catch ex As Exception
            ' Rethrows the original exception unchanged, with its stack trace intact.
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Runs the date check configured in doCheckDataProcess on the current reader row.
    ''' </summary>
    Protected Overrides Sub CheckDataSub(cliCheckFunction As CheckFunction, reader As System.Data.OleDb.OleDbDataReader, toTableNameJpn As String)

        Try
            With cliCheckFunction
                ' Passes fromTableName, the Access source table, as the table label.
                Call .Check_V4DateTime(reader, Me.fromTableName)

            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
End Namespace
