' Copies the surgery-name master from TM_手術名マスタ in the Access file BT3DMAST.mdb into MTM_OPE_NM.
' This is the widest of these transfers, with about thirty columns and a two-part key. The
' constants and overrides give the source and target names, and the typed dataset and its
' generated adapter describe the SQL Server side. convertDataRow maps each selected Japanese
' column to its English-named typed column one by one. Unlike its sibling classes, it takes the
' last-update time from the source and falls back to the current time only when that value is
' missing.
Option Strict On
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports VELRAVEL.Common

Namespace Db
    ''' <summary>
    ''' 手術名マスタ
    ''' </summary>
    Public Class MTM_OPE_NM : Inherits DbAccess

        Private Const TO_TABLE_JPN As String = "MTM_手術名マスタ"
        Private Const FROM_MDB As String = "BT3DMAST.mdb"
        Private Const FROM_TABLE As String = "TM_手術名マスタ"
        Private Const TO_TABLE As String = "MTM_OPE_NM"
        ''' <summary>
        ''' The query is built from concatenated pieces, so each piece after the first starts with a
        ''' comma. Any column added here also needs a matching setColumnData line, and removing a
        ''' column that convertDataRow still reads makes the reader throw.
        ''' </summary>
        Private Const SELECT_SQL As String = _
            " SELECT 管理記号, 管理番号, 手術等漢字,手術等カナ, 対応状況, ＩＣＤ９ＣＭ１, ＩＣＤ９ＣＭ２, ＩＣＤ９ＣＭ３" & _
            ", ＩＣＤ９ＣＭ４, ＩＣＤ９ＣＭ５, 大分類コード,中分類コード,[３桁分類コード], 学会英名,細分類,出典, 修正年月, ひな型" & _
            ", レセ電算マスター, 性別, レセ電算コード, Ｋコード, 非表示フラグ, 表示分類フラグ１, 表示分類フラグ２, 表示分類フラグ３" & _
            ", 表示分類フラグ４, 表示分類フラグ５, 院内手術コード, 最終更新日" & _
            " FROM TM_手術名マスタ"
        ''' <summary>
        ''' Source rows are identified by the pair 管理記号 and 管理番号 together. For example, two rows
        ''' with the same 管理記号 but different 管理番号 are distinct.
        ''' </summary>
        Private primaryKeys As String() = {"管理記号", "管理番号"}

        Protected Overrides Function createDataAdapter(ByVal mssqlConn As System.Data.SqlClient.SqlConnection) As System.Data.SqlClient.SqlDataAdapter
            Dim ta As New VELRAVEL.MTM_OPE_NMDataSetTableAdapters.MTM_OPE_NMTableAdapter
            ' The SQL Server adapter is obtained from the generated MTM_OPE_NM table adapter.
            createDataAdapter = ta.GetAdapter()
        End Function

        Protected Overrides Function createDataSet() As System.Data.DataSet
            Return New MTM_OPE_NMDataSet
        End Function

        Public Overrides ReadOnly Property fromMdbName() As String
            Get
                fromMdbName = FROM_MDB
            End Get
        End Property
        Public Overrides ReadOnly Property toTableNameJpn() As String
            Get
                toTableNameJpn = TO_TABLE_JPN
            End Get
        End Property
        Public Overrides ReadOnly Property fromTableName() As String
            Get
                fromTableName = FROM_TABLE
            End Get
        End Property
        Public Overrides ReadOnly Property fromPrimaryKeyNames() As String()
            Get
                fromPrimaryKeyNames = primaryKeys
            End Get
        End Property
        Public Overrides ReadOnly Property selectSQL() As String
            Get
                selectSQL = SELECT_SQL
            End Get
        End Property
        Protected Overrides Function convertDataRow(ByVal reader As System.Data.OleDb.OleDbDataReader, ByVal toRow As System.Data.DataRow, ByRef errMsg As String, ByVal conn As OleDbConnection) As Boolean
            ' toRow must come from the typed MTM_OPE_NM table, or this cast throws. The next cast
            ' reaches the typed column objects used as targets.
            Dim mtmRow As MTM_OPE_NMDataSet.MTM_OPE_NMRow = CType(toRow, MTM_OPE_NMDataSet.MTM_OPE_NMRow)
            Dim mtmTable As MTM_OPE_NMDataSet.MTM_OPE_NMDataTable = CType(mtmRow.Table, MTM_OPE_NMDataSet.MTM_OPE_NMDataTable)
            setColumnData(reader("管理記号"), mtmRow, mtmTable.MNG_DIVColumn)
            setColumnData(reader("管理番号"), mtmRow, mtmTable.MNG_NOColumn)
            setColumnData(reader("手術等漢字"), mtmRow, mtmTable.OPE_KANJIColumn)
            setColumnData(reader("手術等カナ"), mtmRow, mtmTable.OPE_KNMColumn)
            setColumnData(reader("対応状況"), mtmRow, mtmTable.SPT_STATUS_CDColumn)
            setColumnData(reader("ＩＣＤ９ＣＭ１"), mtmRow, mtmTable.ICD9CM1_CDColumn)
            setColumnData(reader("ＩＣＤ９ＣＭ２"), mtmRow, mtmTable.ICD9CM2_CDColumn)
            setColumnData(reader("ＩＣＤ９ＣＭ３"), mtmRow, mtmTable.ICD9CM3_CDColumn)
            setColumnData(reader("ＩＣＤ９ＣＭ４"), mtmRow, mtmTable.ICD9CM4_CDColumn)
            setColumnData(reader("ＩＣＤ９ＣＭ５"), mtmRow, mtmTable.ICD9CM5_CDColumn)
            setColumnData(reader("大分類コード"), mtmRow, mtmTable.L_GRP_CDColumn)
            setColumnData(reader("中分類コード"), mtmRow, mtmTable.M_GRP_CDColumn)
            ' In the SQL this name is quoted with brackets because it begins with a numeral. The
            ' reader exposes it without brackets, so the plain name is used here.
            setColumnData(reader("３桁分類コード"), mtmRow, mtmTable.DIGS3_GRP_CDColumn)
            setColumnData(reader("学会英名"), mtmRow, mtmTable.SOCIETY_ENGLISH_NMColumn)
            setColumnData(reader("細分類"), mtmRow, mtmTable.SUBDIVISIONColumn)
            setColumnData(reader("出典"), mtmRow, mtmTable.MODEL_CDColumn)
            setColumnData(reader("修正年月"), mtmRow, mtmTable.REVISION_DTColumn)
            setColumnData(reader("ひな型"), mtmRow, mtmTable.AUTHORITY_CDColumn)
            setColumnData(reader("レセ電算マスター"), mtmRow, mtmTable.RECEIPT_MASTERColumn)
            setColumnData(reader("性別"), mtmRow, mtmTable.GENDER_NMColumn)
            setColumnData(reader("レセ電算コード"), mtmRow, mtmTable.RECEIPT_CDColumn)
            setColumnData(reader("Ｋコード"), mtmRow, mtmTable.K_CDColumn)
            setColumnData(reader("非表示フラグ"), mtmRow, mtmTable.NONDSP_FLGColumn)
            setColumnData(reader("表示分類フラグ１"), mtmRow, mtmTable.DSP_GRP1_FLGColumn)
            setColumnData(reader("表示分類フラグ２"), mtmRow, mtmTable.DSP_GRP2_FLGColumn)
            setColumnData(reader("表示分類フラグ３"), mtmRow, mtmTable.DSP_GRP3_FLGColumn)
            setColumnData(reader("表示分類フラグ４"), mtmRow, mtmTable.DSP_GRP4_FLGColumn)
            setColumnData(reader("表示分類フラグ５"), mtmRow, mtmTable.DSP_GRP5_FLGColumn)
            setColumnData(reader("院内手術コード"), mtmRow, mtmTable.HSP_OPE_CDColumn)
            ' DBNull.ToString returns an empty string, so a NULL or empty 最終更新日 takes this branch.
            ' For example, a record with no update date gets the current time, while one holding a
            ' date keeps that date.
            If String.IsNullOrEmpty(reader("最終更新日").ToString) Then
                setColumnData(Now, mtmRow, mtmTable.LASTUPD_DTColumn)
            Else
                setColumnData(reader("最終更新日"), mtmRow, mtmTable.LASTUPD_DTColumn)
            End If
            ' Only the user code is always overwritten, with UPDATE_ID; the time above may still
            ' come from the source.
            mtmRow.LASTUPDUSER_CD = UPDATE_ID
            ' Returns True for every record, and errMsg is left unchanged.
            Return (True)
        End Function

        Public Overrides ReadOnly Property toTableName() As String
            Get
                toTableName = TO_TABLE
            End Get
        End Property
    End Class

End Namespace
