Option Strict On

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VELRAVEL.Common

Namespace Db

    ''' <summary>
    ''' MTM_貸出物管理状況マスタ：データアクセスクラス
    ''' </summary>
    Public Class MTM_LENDITEM_MNGSTATUS
        Inherits DbAccess

        '変換元のフィールド名、移行先のフィールド名、変換先フィールドタイプ、長さ、ビュー、固定値、変換データ、固定長の時のフォーマット、固定長の時のパディング文字、頻度、編集方法、編集,setテーブルは 共通1.xlsm を参照

#Region "定数 "
        ' 移行先テーブル名（日本語）
        Private Const TO_TABLE_JPN As String = "MTM_貸出物管理状況マスタ"

        ' アクセス実行時に指定するMDB 
        Private Const FROM_MDB As String = "BT3DMAST.mdb"

        ' 変換する元テーブル名
        Private Const FROM_TABLE As String = "TM_貸出物管理状況マスタ"

        ' 変換先テーブル名
        Private Const TO_TABLE As String = "MTM_LENDITEM_MNGSTATUS"

        ' SELECT文
        Private Const SELECT_SQL As String = _
        " SELECT 貸出物コード," & _
        "管理状況コード," & _
        " 管理状況," & _
        "略称名１,略称名２," & _
        " 固定コード１,固定コード２,表示順,色コード" & _
        " FROM TM_貸出物管理状況マスタ"

        ' 主キー（移行元）
        Private primaryKeys() As String = {"貸出物コード", "管理状況コード"}

        ''' <summary>
        ''' Drops the view only when it exists, so a rerun does not fail. This has to run before
        ''' createViewSQL, because CREATE VIEW fails on a name that is already taken.
        ''' </summary>
        Protected Overrides Property dropViewSQL As String = _
        "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[QM_貸出物管理状況マスタカルテ]'))DROP VIEW [dbo].[QM_貸出物管理状況マスタカルテ]"
        ''' <summary>
        ''' SQL Server needs SCHEMABINDING and the two-part name dbo.MTM_LENDITEM_MNGSTATUS before
        ''' it can build the clustered index below. While the view exists, the columns it references
        ''' cannot be altered or dropped. The view shows only rows with LENDITEM_CD '1', under the
        ''' old Access column names.
        ''' </summary>
        Protected Overrides Property createViewSQL As String = _
            "CREATE VIEW [dbo].[QM_貸出物管理状況マスタカルテ] WITH SCHEMABINDING " & _
            "AS " & _
            "SELECT LENDITEM_CD AS 貸出物コード, " & _
            "MNGSTATUS_CD AS 管理状況コード, " & _
            "MNGSTATUS_NM AS 管理状況, " & _
            "MNGSTATUS1_RNM AS 略称名１, " & _
            "MNGSTATUS2_RNM AS 略称名２, " & _
            "FIXED_CD1 AS 固定コード１, " & _
            "FIXED_CD2 AS 固定コード２, " & _
            "DSPORDER AS 表示順 FROM dbo.MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = '1'"
        ''' <summary>
        ''' The view must already exist. The index is unique, so it fails to build if two rows with
        ''' LENDITEM_CD '1' share a status code.
        ''' </summary>
        Protected Overrides Property createIndexSQL As String = _
            "CREATE UNIQUE CLUSTERED INDEX [IV_QM_貸出物管理状況マスタカルテ] ON [dbo].[QM_貸出物管理状況マスタカルテ] " & _
            "([貸出物コード] ASC," & _
            "[管理状況コード] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, " & _
            "ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"

#End Region ' 定数


#Region "オーバーライド メソッド"

        ''' <summary>
        ''' データアダプター生成
        ''' </summary>
        ''' <param name="mssqlConn">SQLコネクション（移行先にアクセスする）</param>
        ''' <returns>SqlDataAdapterオブジェクト</returns>
        Protected Overrides Function createDataAdapter(mssqlConn As SqlConnection) As SqlDataAdapter
            Dim ta As New MTM_LENDITEM_MNGSTATUSDataSetTableAdapters.MTM_LENDITEM_MNGSTATUSTableAdapter
            Return ta.GetAdapter
        End Function

        ''' <summary>
        ''' データセットを生成する
        ''' </summary>
        Protected Overrides Function createDataSet() As DataSet
            ' This must be the dataset whose row type convertDataRow casts to. Any other type
            ' makes that CType throw InvalidCastException.
            Return New MTM_LENDITEM_MNGSTATUSDataSet
        End Function

        ''' <summary>
        ''' Accessデータベース（.mdb）名称
        ''' </summary>
        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                Return FROM_MDB
            End Get
        End Property

        ''' <summary>
        ''' 移行先テーブル名（日本語）
        ''' </summary>
        ''' <remarks>エラーログ出力時に使用する</remarks>
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                Return TO_TABLE_JPN
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                Return FROM_TABLE
            End Get
        End Property

        ''' <summary>
        ''' 移行元テーブル主キー名一覧
        ''' </summary>
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                ' These are source column names, so each must also appear in SELECT_SQL.
                Return primaryKeys
            End Get
        End Property

        ''' <summary>
        ''' SELECT文
        ''' </summary>
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                ' Every column read through reader(...) in convertDataRow must be listed here, or
                ' the reader throws IndexOutOfRangeException. The source table is named both here
                ' and in FROM_TABLE, so change them together.
                Return SELECT_SQL
            End Get
        End Property

        ''' <summary>
        ''' データ変換処理
        ''' </summary>
        ''' <param name="reader">Accessデータリーダーオブジェクト</param>
        ''' <param name="toRow">移行先データテーブルの行オブジェクト</param>
        ''' <param name="errMsg">エラーメッセージ（エラー発生時に設定する）</param>
        ''' <param name="conn">OleDbConnection（移行元にアクセスする）</param>
        ''' <returns>true:変換成功、False:変換失敗</returns>
        Protected Overrides Function convertDataRow(ByVal reader As OleDbDataReader, ByVal toRow As DataRow, ByRef errMsg As String, ByVal conn As OleDbConnection) As Boolean

            ' 移行先行オブジェクト生成
            Dim row As MTM_LENDITEM_MNGSTATUSDataSet.MTM_LENDITEM_MNGSTATUSRow = CType(toRow, MTM_LENDITEM_MNGSTATUSDataSet.MTM_LENDITEM_MNGSTATUSRow)
            ' The typed table supplies the column objects that setColumnData writes into.
            Dim tb As MTM_LENDITEM_MNGSTATUSDataSet.MTM_LENDITEM_MNGSTATUSDataTable = CType(row.Table, MTM_LENDITEM_MNGSTATUSDataSet.MTM_LENDITEM_MNGSTATUSDataTable)


            ' ********** 以降、移行元テーブルから移行先テーブルへの変換処理を行う **********

            '50	貸出物コード	LENDITEM_CD	nvarchar	2	1 ''			テーブル直	貸出物コード	P	ソースのnvarcharを引き継ぐ
            '50	管理状況コード	MNGSTATUS_CD	nvarchar	2	50 ''			テーブル直	管理状況コード	P	ソースのcharcharを引き継ぐ
            '50	管理状況	MNGSTATUS_NM	nvarchar	50	10 ''			テーブル直	管理状況	○		ソースのnvarcharを引き継ぐ
            '11	略称名１	MNGSTATUS1_RNM	nvarchar	11		''			テーブル直	術語その１	○		ソースのnvarcharを引き継ぐ
            '5	略称名２	MNGSTATUS2_RNM	nvarchar	5		''			テーブル直	術語その２	○		ソースのnvarcharを引き継ぐ
            '50	固定コード１	FIXED_CD1	nvarchar	50		''			テーブル直	固定コード１	○		ソースのnvarcharを引き継ぐ
            '50	固定コード２	FIXED_CD2	nvarchar	50		''			テーブル直	固定コード２	○		ソースのnvarcharを引き継ぐ
            '	表示順	DSPORDER	int	3	70 ''			テーブル直	表示順	○		ソースのdoubleを引き継ぐ
            setColumnData(reader("貸出物コード"), row, tb.LENDITEM_CDColumn)
            setColumnData(reader("管理状況コード"), row, tb.MNGSTATUS_CDColumn)
            setColumnData(reader("管理状況"), row, tb.MNGSTATUS_NMColumn)
            setColumnData(reader("略称名１"), row, tb.MNGSTATUS1_RNMColumn)
            setColumnData(reader("略称名２"), row, tb.MNGSTATUS2_RNMColumn)
            setColumnData(reader("固定コード１"), row, tb.FIXED_CD1Column)
            setColumnData(reader("固定コード２"), row, tb.FIXED_CD2Column)
            ' The source holds 表示順 as a double, while DSPORDER is an int column.
            setColumnData(reader("表示順"), row, tb.DSPORDERColumn)


            '色コード	COLOR_CD_R,G,B	tinyint	1	71 ''			貸出物管理状況マスタ	色コード	○		変換なし
            '	COLOR_CD_R	tinyint	1		色コードR	変換 tinyint	6		選択リスト	1:'r' 2:'g'	○		初期値:0
            '	COLOR_CD_G	tinyint	1		色コードG	変換 tinyint	6		選択リスト	1:'r' 2:'g'	○		初期値:0
            '	COLOR_CD_B	tinyint	1		色コードB	変換 tinyint	6		選択リスト	1:'r' 2:'g'	○		初期値:0

            Dim strColor As String = reader("色コード").ToString()
            ' The comparison is exact and case-sensitive. Only "r", "g" and "b" give pure red,
            ' green or blue (255 in one channel).
            If strColor = "r" Then
                row.COLOR_CD_R = 255
                row.COLOR_CD_G = 0
                row.COLOR_CD_B = 0
            ElseIf strColor = "g" Then
                row.COLOR_CD_R = 0
                row.COLOR_CD_G = 255
                row.COLOR_CD_B = 0
            ElseIf strColor = "b" Then
                row.COLOR_CD_R = 0
                row.COLOR_CD_G = 0
                row.COLOR_CD_B = 255
            Else
                ' Any other value ends as black, including "R", padded text or a null colour.
                ' Black matches the initial value 0 given in the mapping.
                row.COLOR_CD_R = 0
                row.COLOR_CD_G = 0
                row.COLOR_CD_B = 0
            End If


            ''	最終更新日	LASTUPD_DT	datetime	23	100 ''			変換なし
            ''	最終更新者コード	LASTUPDUSER_CD	nvarchar	15	101 ''			変換なし

            row.LASTUPD_DT = Now

            ' Each row gets the local time at its own conversion, so timestamps differ slightly
            ' within one run. Every row gets the same UPDATE_ID user code.
            row.LASTUPDUSER_CD = UPDATE_ID

            ' No row is rejected here, and errMsg is left unchanged.
            Return True
        End Function

#End Region ' メソッド


#Region "オーバーライド プロパティ"

        ''' <summary>
        ''' 移行先テーブル名
        ''' </summary>
        Public Overrides ReadOnly Property toTableName() As String
            Get
                Return TO_TABLE
            End Get
        End Property

#End Region ' プロパティ

    End Class  ' MTM_LENDITEM_MNGSTATUS
End Namespace
