' Moves surgery records from the Access table TI_手術情報 in BT3DINF2.mdb into the SQL Server table
' LORRIRIA_OPE. It then makes them readable again under the old table name through a schema-bound,
' indexed view. The overrides give the inherited Common.DbAccess logic its source file, source
' table, SELECT text, key columns, typed DataSet and adapter. convertDataRow maps one OleDb reader
' row into a typed LORRIRIA_OPERow. doCheckDataProcess and CheckDataSub set up and run the checks
' on the source data.
Namespace Db

    ''' <summary>
    ''' TCVに渡すローカルDBから履歴DBへの変換クラス　手術情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class LORRIRIA_OPE
        Inherits Common.DbAccess

        Private Const TO_TABLE_JPN As String = "LORRIRIA_手術情報"
        Private Const FROM_MDB As String = "BT3DINF2.mdb"
        Private Const FROM_TABLE As String = "TI_手術情報"
        Private Const TO_TABLE As String = "LORRIRIA_OPE"
        ''' <summary>
        ''' Every column that convertDataRow reads by name must be selected here, or reader.Item
        ''' throws for that name. Two source columns change names on the way: 麻酔分類コード is read here
        ''' and stored in ASA_PS_GRP_CD, and 休診フラグ is stored in TIME_OUT_FLG.
        ''' </summary>
        Private Const SELECT_SQL As String = " SELECT 患者番号,入退院歴番号,科歴番号,手術連番, 手術区分コード,手術名, 実施日,実施時刻,手術所要時間,手術時年齢,手術時月齢,手術時日齢, 麻酔区分コード１,全身麻酔時間,麻酔区分コード２,補助区分コード１,補助区分コード２, 備考１,備考２,対応病名連番,ＩＣＤ９ＣＭコード, 大分類コード,中分類コード,[３桁分類コード],管理記号,管理番号, データ取込日,新規登録日,最終更新日, 手術回数コード,手術側数コード, 終了日,終了時刻,病名,ＩＣＤ１０コード,病名転帰コード,病名管理記号,病名管理番号, 点数表コード,術後日数,術後合併症有無コード,院内手術コード,術前日数, 緊急区分コード,麻酔分類コード,休診フラグ,出血量,輸血量 FROM TI_手術情報"
        ''' <summary>
        ''' These four columns identify one surgery. They are the same four columns, in the same
        ''' order, as the key of the view's unique clustered index.
        ''' </summary>
        Private primaryKeys() As String = New String() {"患者番号", "入退院歴番号", "科歴番号", "手術連番"}

        'ビュー用
        Protected Overrides Property dropViewSQL As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_手術情報]'))DROP VIEW [dbo].[TI_手術情報]"

        ''' <summary>
        ''' The view keeps the source table's name and Japanese column names, but reads from
        ''' dbo.LORRIRIA_OPE. SQL Server needs WITH SCHEMABINDING and the two-part name dbo.LORRIRIA_OPE
        ''' before the clustered index below can be built on the view. Style 108 formats a time as
        ''' hh:mi:ss, for example 14:05:00, and a null or blank time becomes NULL.
        ''' </summary>
        Protected Overrides Property createViewSQL As String = "CREATE VIEW [dbo].[TI_手術情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, HSP_HISTORY_NO AS 入退院歴番号, CH_NO AS 科歴番号, OPE_SERIAL_NO AS 手術連番, OPE_DIV AS 手術区分コード, OPE_NM AS 手術名, OPE_DT AS 実施日, CASE WHEN RTrim(ISNULL(OPE_TIME, '')) <> '' THEN CONVERT(VARCHAR, OPE_TIME, 108) ELSE NULL END AS 実施時刻, OPE_REQUIRED_TIME AS 手術所要時間, OPE_AGE AS 手術時年齢, OPE_MONTH_AGE AS 手術時月齢, OPE_DAY_AGE AS 手術時日齢, ANESTHESIA_DIV1 AS 麻酔区分コード１, ANESTHESIA_TIME AS 全身麻酔時間, ANESTHESIA_DIV2 AS 麻酔区分コード２, ASST_DIV1 AS 補助区分コード１, ASST_DIV2 AS 補助区分コード２, REMARKS1 AS 備考１, REMARKS2 AS 備考２, SPT_DISEASE_SERIAL_NO AS 対応病名連番, ICD9CM_CD AS ＩＣＤ９ＣＭコード, L_GRP_CD AS 大分類コード, M_GRP_CD AS 中分類コード, DIGS3_GRP_CD AS [３桁分類コード], MNG_DIV AS 管理記号, MNG_NO AS 管理番号, OPE_COUNT_CD AS 手術回数コード, OPE_PART_CD AS 手術側数コード, END_DT AS 終了日, CASE WHEN RTrim(ISNULL(END_TIME, '')) <> '' THEN CONVERT(VARCHAR, END_TIME, 108) ELSE NULL END AS 終了時刻, SPT_DISEASE_NM AS 病名, SPT_DISEASE_ICD10_CD AS ＩＣＤ１０コード, SPT_DISEASE_OUTCOME_CD AS 病名転帰コード, SPT_DISEASE_MNG_DIV1 AS 病名管理記号, SPT_DISEASE_MNG_NO AS 病名管理番号, SCORE_CD AS 点数表コード, AFTER_OPE_DAYS AS 術後日数, AFTER_OPE_CMPC_CHK AS 術後合併症有無コード, HSP_OPE_CD AS 院内手術コード, PRE_OPE_DAYS AS 術前日数, PLAN_EMERGENCY_CD AS 緊急区分コード, ASA_PS_GRP_CD AS ＡＳＡ＿ＰＳコード, TIME_OUT_FLG AS 時間外フラグ, BLEEDING_VOLUME AS 出血量, BLOOD_TRAN_VOLUME AS 輸血量, DATA_CAPTURE_DT AS データ取込日, NEW_REG_DT AS 新規登録日, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 FROM dbo.LORRIRIA_OPE"

        ''' <summary>
        ''' This unique clustered index is what makes the view an indexed view. It cannot be built
        ''' if two LORRIRIA_OPE rows share the same four key values.
        ''' </summary>
        Protected Overrides Property createIndexSQL As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_手術情報] ON [dbo].[TI_手術情報] ([患者番号] ASC,[入退院歴番号] ASC,[科歴番号] ASC,[手術連番] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"


        ''' <summary>
        ''' The adapter comes from the designer-generated LORRIRIA_OPETableAdapter through
        ''' GetAdapter, so the SQL Server commands that write LORRIRIA_OPE are the ones defined on
        ''' that typed adapter.
        ''' </summary>
        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter

            Dim da As New LORRIRIA_OPEDataSetTableAdapters.LORRIRIA_OPETableAdapter
            Return da.GetAdapter

        End Function

        ''' <summary>
        ''' This must be LORRIRIA_OPEDataSet, because convertDataRow casts each target row to
        ''' LORRIRIA_OPERow, and a row of any other type would throw an InvalidCastException there.
        ''' </summary>
        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New LORRIRIA_OPEDataSet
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
        ''' Fills one target row from the current reader row, one column at a time through
        ''' setColumnData. Three values are changed on the way: a blank operation name gets a
        ''' placeholder, both times pass through clsVELRAVELCom.convDateToTime, and an empty
        ''' last-update date becomes the current time. It returns True on every path that completes.
        ''' </summary>
        Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, _
                                           ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean
            '実データセットクラスオブジェクトへキャストする
            Dim todr As LORRIRIA_OPEDataSet.LORRIRIA_OPERow = toRow
            ' The typed table supplies the DataColumn objects that setColumnData writes to, so
            ' each target column is picked by a typed property rather than by a name string.
            Dim dt As LORRIRIA_OPEDataSet.LORRIRIA_OPEDataTable = todr.Table

            '追加項目、加工項目の設定
            With reader

                setColumnData(.Item("患者番号"), todr, dt.PATIENT_NOColumn)
                setColumnData(.Item("入退院歴番号"), todr, dt.HSP_HISTORY_NOColumn)
                setColumnData(.Item("科歴番号"), todr, dt.CH_NOColumn)
                setColumnData(.Item("手術連番"), todr, dt.OPE_SERIAL_NOColumn)
                setColumnData(.Item("手術区分コード"), todr, dt.OPE_DIVColumn)
                ' ToString turns DBNull into an empty string. So a null name, an empty name, or an
                ' all-space name such as "   " is stored as （手術名未登録）.
                If String.IsNullOrWhiteSpace(.Item("手術名").ToString) Then
                    setColumnData("（手術名未登録）", todr, dt.OPE_NMColumn)
                Else
                    setColumnData(.Item("手術名"), todr, dt.OPE_NMColumn)
                End If
                setColumnData(.Item("実施日"), todr, dt.OPE_DTColumn)
                ' The start time here and the end time below are the only values passed through
                ' convDateToTime before they are stored; the other columns are stored as read.
                setColumnData(clsVELRAVELCom.convDateToTime(.Item("実施時刻")), todr, dt.OPE_TIMEColumn)
                setColumnData(.Item("手術所要時間"), todr, dt.OPE_REQUIRED_TIMEColumn)
                setColumnData(.Item("手術時年齢"), todr, dt.OPE_AGEColumn)
                setColumnData(.Item("手術時月齢"), todr, dt.OPE_MONTH_AGEColumn)
                setColumnData(.Item("手術時日齢"), todr, dt.OPE_DAY_AGEColumn)
                setColumnData(.Item("麻酔区分コード１"), todr, dt.ANESTHESIA_DIV1Column)
                setColumnData(.Item("全身麻酔時間"), todr, dt.ANESTHESIA_TIMEColumn)
                setColumnData(.Item("麻酔区分コード２"), todr, dt.ANESTHESIA_DIV2Column)
                setColumnData(.Item("補助区分コード１"), todr, dt.ASST_DIV1Column)
                setColumnData(.Item("補助区分コード２"), todr, dt.ASST_DIV2Column)
                setColumnData(.Item("備考１"), todr, dt.REMARKS1Column)
                setColumnData(.Item("備考２"), todr, dt.REMARKS2Column)
                setColumnData(.Item("対応病名連番"), todr, dt.SPT_DISEASE_SERIAL_NOColumn)
                setColumnData(.Item("ＩＣＤ９ＣＭコード"), todr, dt.ICD9CM_CDColumn)
                setColumnData(.Item("大分類コード"), todr, dt.L_GRP_CDColumn)
                setColumnData(.Item("中分類コード"), todr, dt.M_GRP_CDColumn)
                setColumnData(.Item("３桁分類コード"), todr, dt.DIGS3_GRP_CDColumn)
                setColumnData(.Item("管理記号"), todr, dt.MNG_DIVColumn)
                setColumnData(.Item("管理番号"), todr, dt.MNG_NOColumn)
                setColumnData(.Item("データ取込日"), todr, dt.DATA_CAPTURE_DTColumn)
                setColumnData(.Item("新規登録日"), todr, dt.NEW_REG_DTColumn)
                '＊20141023 LORRIRIA_機能一覧091対応START
                If String.IsNullOrEmpty(.Item("最終更新日").ToString()) Then
                    setColumnData(Now, todr, dt.LASTUPD_DTColumn)
                Else
                    setColumnData(.Item("最終更新日"), todr, dt.LASTUPD_DTColumn)
                End If
                '＊20141023 LORRIRIA_機能一覧091対応END

                setColumnData(.Item("手術回数コード"), todr, dt.OPE_COUNT_CDColumn)
                setColumnData(.Item("手術側数コード"), todr, dt.OPE_PART_CDColumn)
                setColumnData(.Item("終了日"), todr, dt.END_DTColumn)
                setColumnData(clsVELRAVELCom.convDateToTime(.Item("終了時刻")), todr, dt.END_TIMEColumn)
                setColumnData(.Item("病名"), todr, dt.SPT_DISEASE_NMColumn)
                setColumnData(.Item("ＩＣＤ１０コード"), todr, dt.SPT_DISEASE_ICD10_CDColumn)
                setColumnData(.Item("病名転帰コード"), todr, dt.SPT_DISEASE_OUTCOME_CDColumn)
                setColumnData(.Item("病名管理記号"), todr, dt.SPT_DISEASE_MNG_DIV1Column)
                setColumnData(.Item("病名管理番号"), todr, dt.SPT_DISEASE_MNG_NOColumn)
                setColumnData(.Item("点数表コード"), todr, dt.SCORE_CDColumn)
                setColumnData(.Item("術後日数"), todr, dt.AFTER_OPE_DAYSColumn)
                setColumnData(.Item("術後合併症有無コード"), todr, dt.AFTER_OPE_CMPC_CHKColumn)
                setColumnData(.Item("院内手術コード"), todr, dt.HSP_OPE_CDColumn)
                setColumnData(.Item("術前日数"), todr, dt.PRE_OPE_DAYSColumn)
                setColumnData(.Item("緊急区分コード"), todr, dt.PLAN_EMERGENCY_CDColumn)
                setColumnData(.Item("麻酔分類コード"), todr, dt.ASA_PS_GRP_CDColumn)
                setColumnData(.Item("休診フラグ"), todr, dt.TIME_OUT_FLGColumn)
                setColumnData(.Item("出血量"), todr, dt.BLEEDING_VOLUMEColumn)
                setColumnData(.Item("輸血量"), todr, dt.BLOOD_TRAN_VOLUMEColumn)

            End With

            ' LASTUPDUSER_CD has no source column in SELECT_SQL, so every converted row is stamped
            ' with the inherited UPDATE_ID.
            todr.LASTUPDUSER_CD = UPDATE_ID

            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

        ''' <summary>
        ''' Gives a CheckFunction the source table's date-time columns and its hour-minute columns,
        ''' then hands it to the inherited CheckDataProcess. The Using block disposes it once that
        ''' call returns or throws.
        ''' </summary>
        Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As System.Data.OleDb.OleDbConnection)

            Try


                ' There is one process name for each of the three checks that CheckDataSub runs.
                Check_ProcessName = New String() {"手術名未登録", "時間", "日付"}

                Using cliCheckFunction As New Common.CheckFunction

                    With cliCheckFunction
                        .Check_DateTime = New String() {"実施日", "終了日", "データ取込日", "新規登録日", _
                                                        "最終更新日"}
                        ' 手術所要時間 and 全身麻酔時間 are durations, so they go in the hour-minute list
                        ' rather than the date-time list.
                        .Check_HourMinutes = New String() {"手術所要時間", "全身麻酔時間"}
                    End With

                    CheckDataProcess(dbaseConn, cliCheckFunction)
                End Using
            Catch ex As Exception
                ' Throw with no argument rethrows the same exception and keeps its original stack
                ' trace.
                Throw
            End Try

        End Sub

        ''' <summary>
        ''' Runs three checks on the given reader, each given the source table name: the operation
        ''' check first, then the date-time check, then the hour-minute check. Any exception from
        ''' them propagates unchanged.
        ''' </summary>
        Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As Common.CheckFunction, _
                                            ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toTableNameJpn As String)
            Try

                cliCheckFunction.Check_Ope(reader, fromTableName)
                cliCheckFunction.Check_V4DateTime(reader, fromTableName)
                cliCheckFunction.Check_V4HourMinutes(reader, fromTableName)


            Catch ex As Exception
                Throw
            End Try

        End Sub

    End Class

End Namespace
