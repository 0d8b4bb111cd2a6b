' Moves rows of TM_病名マスタ in BT3DMAST.mdb into the SQL Server table MTM_DISEASE through the
' DbAccess overrides, keyed on two source columns. The properties supply the source file, the
' table names, the keys and a 35-column SELECT. The create functions give the SqlClient adapter
' and the typed MTM_DISEASEDataSet. convertDataRow copies 34 columns one to one by name into a
' typed row. Unlike the other masters here, LASTUPD_DT comes from the source 最終更新日 and falls back
' to Now() only when that value is null or empty, while LASTUPDUSER_CD is always UPDATE_ID.
Imports VELRAVEL.MTM_DISEASEDataSetTableAdapters
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' MTM_病名マスタ
    ''' </summary>
    Public Class MTM_DISEASE
        Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_病名マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_病名マスタ"
        Private Const TO_TABLE As String = "MTM_DISEASE"

        ''' <summary>
        ''' The whole column list sits in one literal. The brackets around [３００分類コード] only quote the
        ''' identifier, so the result column is named ３００分類コード, which is the name convertDataRow
        ''' reads. 更新日付 and 最終更新日 are separate columns that go to UPDATE_DT and LASTUPD_DT.
        ''' </summary>
        Private Const SELECT_SQL As String = _
        " SELECT " + _
        "管理記号, 管理番号, 病名表記, 病名表記カナ, ＩＣＤ１０コード, 大分類コード, 中分類コード, 小分類コード, [３００分類コード], ａ分類コード, ｂ分類コード, ｃ分類コード, 死因分類コード, ＩＣＤ１０複数分類コード, 採択区分, 病名交換用コード, ＩＣＤ１０確度, 複数ＩＣＤ候補, レセ電算コード, レセ電算対応表記, レセ電算対応確度, 単独使用禁止区分, 保険請求外区分, 非表示フラグ, 表示分類フラグ１, 表示分類フラグ２, 表示分類フラグ３, 表示分類フラグ４, 表示分類フラグ５, 略称, 院内病名コード, 更新日付, 変更履歴番号, 移行先病名管理番号, 最終更新日 FROM TM_病名マスタ"

        ''' <summary>
        ''' The key is the pair of columns. A row with 管理記号 A and 管理番号 1 and a row with A and 2 have
        ''' different keys, and only a repeat of the whole pair is the same key. The same two names
        ''' also form the key in MTM_DISEASE_FORM.
        ''' </summary>
        Private primaryKeys As String() = {"管理記号", "管理番号"}

        '****************************************
        ' SqlAdapter作成
        '****************************************
        Protected Overloads Overrides Function createDataAdapter( _
                            ByVal mssqlConn As SqlClient.SqlConnection _
                                ) As SqlClient.SqlDataAdapter
            Dim adapter As New MTM_DISEASETableAdapter
            ' A new MTM_DISEASETableAdapter is built on every call, and the method returns
            ' whatever SqlDataAdapter its GetAdapter gives.
            Return adapter.GetAdapter()
        End Function

        '****************************************
        ' DataSet作成
        '****************************************
        Protected Overloads Overrides Function createDataSet() As DataSet
            Return New MTM_DISEASEDataSet
        End Function

        '****************************************
        ' 変換元ＭＤＢファイル名
        '****************************************
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                Return FROM_MDB
            End Get
        End Property

        '****************************************
        ' 変換先テーブル名（日本語）
        '****************************************
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                Return TO_TABLE_JPN
            End Get
        End Property

        '****************************************
        ' 変換元テーブル名
        '****************************************
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                Return FROM_TABLE
            End Get
        End Property

        '****************************************
        ' 変換元の主キー名のリスト
        '****************************************
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                Return primaryKeys
            End Get
        End Property

        '****************************************
        ' 変換元のＳＥＬＥＣＴ文
        '****************************************
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                Return SELECT_SQL
            End Get
        End Property

        '****************************************
        ' １行分のデータを変換する
        '****************************************
        Protected Overrides Function convertDataRow( _
                        ByVal reader As OleDbDataReader, _
                        ByVal toRow As DataRow, _
                        ByRef errMsg As String, _
                        ByVal conn As OleDbConnection _
                                ) As Boolean

            ' toRow has to be an MTM_DISEASERow, since this implicit conversion throws
            ' InvalidCastException for a row of any other table.
            Dim toMTM_DISEASERow As MTM_DISEASEDataSet.MTM_DISEASERow = toRow
            Dim toTable As MTM_DISEASEDataSet.MTM_DISEASEDataTable = toMTM_DISEASERow.Table

            ' Each line pairs one source column, read by name, with one destination column. A name
            ' missing from the SELECT result makes the read throw IndexOutOfRangeException before
            ' setColumnData runs.
            setColumnData(reader("管理記号"), toMTM_DISEASERow, toTable.MNG_DIVColumn)
            setColumnData(reader("管理番号"), toMTM_DISEASERow, toTable.MNG_NOColumn)
            setColumnData(reader("病名表記"), toMTM_DISEASERow, toTable.DISEASE_NMColumn)
            setColumnData(reader("病名表記カナ"), toMTM_DISEASERow, toTable.DISEASE_KNMColumn)
            setColumnData(reader("ＩＣＤ１０コード"), toMTM_DISEASERow, toTable.ICD10_CDColumn)
            setColumnData(reader("大分類コード"), toMTM_DISEASERow, toTable.L_GRP_CDColumn)
            setColumnData(reader("中分類コード"), toMTM_DISEASERow, toTable.M_GRP_CDColumn)
            setColumnData(reader("小分類コード"), toMTM_DISEASERow, toTable.S_GRP_CDColumn)
            ' Read without brackets, which matches the result column name that [３００分類コード] produces
            ' in SELECT_SQL.
            setColumnData(reader("３００分類コード"), toMTM_DISEASERow, toTable.GRP300_CDColumn)
            setColumnData(reader("ａ分類コード"), toMTM_DISEASERow, toTable.A_GRP_CDColumn)
            setColumnData(reader("ｂ分類コード"), toMTM_DISEASERow, toTable.B_GRP_CDColumn)
            setColumnData(reader("ｃ分類コード"), toMTM_DISEASERow, toTable.C_GRP_CDColumn)
            setColumnData(reader("死因分類コード"), toMTM_DISEASERow, toTable.DEATH_GRP_CDColumn)
            setColumnData(reader("ＩＣＤ１０複数分類コード"), toMTM_DISEASERow, toTable.ICD10_PLURAL_GRP_CDColumn)
            setColumnData(reader("採択区分"), toMTM_DISEASERow, toTable.ADOPTION_DIVColumn)
            setColumnData(reader("病名交換用コード"), toMTM_DISEASERow, toTable.DISEASE_EXCHANGE_CDColumn)
            setColumnData(reader("ＩＣＤ１０確度"), toMTM_DISEASERow, toTable.ICD10_ACCURACYColumn)
            setColumnData(reader("複数ＩＣＤ候補"), toMTM_DISEASERow, toTable.PLURAL_ICD_CANDIDATEColumn)
            setColumnData(reader("レセ電算コード"), toMTM_DISEASERow, toTable.RECEIPT_CDColumn)
            setColumnData(reader("レセ電算対応表記"), toMTM_DISEASERow, toTable.RECEIPT_SPT_NMColumn)
            setColumnData(reader("レセ電算対応確度"), toMTM_DISEASERow, toTable.RECEIPT_SPT_ACCURACYColumn)
            setColumnData(reader("単独使用禁止区分"), toMTM_DISEASERow, toTable.SINGLE_UNUSE_DIVColumn)
            setColumnData(reader("保険請求外区分"), toMTM_DISEASERow, toTable.EXCLUDE_INSURANCE_DIVColumn)
            setColumnData(reader("非表示フラグ"), toMTM_DISEASERow, toTable.NONDSP_FLGColumn)
            setColumnData(reader("表示分類フラグ１"), toMTM_DISEASERow, toTable.DSP_GRP1_FLGColumn)
            setColumnData(reader("表示分類フラグ２"), toMTM_DISEASERow, toTable.DSP_GRP2_FLGColumn)
            setColumnData(reader("表示分類フラグ３"), toMTM_DISEASERow, toTable.DSP_GRP3_FLGColumn)
            setColumnData(reader("表示分類フラグ４"), toMTM_DISEASERow, toTable.DSP_GRP4_FLGColumn)
            setColumnData(reader("表示分類フラグ５"), toMTM_DISEASERow, toTable.DSP_GRP5_FLGColumn)
            setColumnData(reader("略称"), toMTM_DISEASERow, toTable.ABBREVIATIONColumn)
            setColumnData(reader("院内病名コード"), toMTM_DISEASERow, toTable.HSP_DISEASE_CDColumn)
            setColumnData(reader("更新日付"), toMTM_DISEASERow, toTable.UPDATE_DTColumn)
            setColumnData(reader("変更履歴番号"), toMTM_DISEASERow, toTable.CHANGE_HISTORY_NOColumn)
            setColumnData(reader("移行先病名管理番号"), toMTM_DISEASERow, toTable.DESTINATION_DISEASE_MNG_NOColumn)
            ' A null source value reads as DBNull, and DBNull.ToString() gives an empty string, so
            ' null and empty text both take the Now() branch. For example, a stored date becomes a
            ' non-empty string and its value is passed on unchanged, while a null becomes the
            ' current local time. Text made only of spaces is not empty, so it goes through as it
            ' is.
            If (String.IsNullOrEmpty(reader("最終更新日").ToString())) Then
                ' The fallback is the local time at the moment this row is converted.
                setColumnData(Now(), toMTM_DISEASERow, toTable.LASTUPD_DTColumn)
            Else
                ' The value passed on is the one read from the source, not the string that was
                ' used for the test.
                setColumnData(reader("最終更新日"), toMTM_DISEASERow, toTable.LASTUPD_DTColumn)
            End If

            '****************************************
            ' システム項目
            '****************************************
            toMTM_DISEASERow.LASTUPDUSER_CD = UPDATE_ID

            ' Returns True for every row, and errMsg is not assigned here.
            Return True
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

    End Class
End Namespace
