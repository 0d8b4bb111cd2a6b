' Copies patient basic information from BT3DINF1.mdb into QUAVOTEC_BASICINFO and, unlike the
' master tables, compiles with Option Strict On. convertDataRow maps each reader row by column
' name, runs getNewHspOutDt on the same OleDb connection for the discharge date, and replaces an
' empty 最終更新日 with the current time. doCheckDataProcess sets up a CheckFunction with six date
' columns for the inherited CheckDataProcess, and CheckDataSub overrides the check step to call
' only Check_V4DateTime. The three view statements expose the target table under the source name
' and must run drop, create, then index.
Option Strict On
Option Explicit On

Imports VELRAVEL.Common

Namespace Db
''' <summary>
''' Copies TI_基本情報 from BT3DINF1.mdb into QUAVOTEC_BASICINFO. It takes the latest discharge date from
''' TI_入退院情報 and checks the date columns of the source.
''' </summary>
Public Class QUAVOTEC_BASICINFO
  Inherits Common.DbAccess

  Private Const TO_TABLE_JPN As String = "QUAVOTEC_基本情報"
  Private Const FROM_MDB As String = "BT3DINF1.mdb"
  Private Const FROM_TABLE As String = "TI_基本情報"
  Private Const TO_TABLE As String = "QUAVOTEC_BASICINFO"

#Region "Overrides Prop"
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
#End Region

  ''' <summary>
  ''' Every name read in convertDataRow and every name listed in doCheckDataProcess appears here; a
  ''' reader lookup for a name missing from this list throws.
  ''' </summary>
  Private Const SELECT_SQL As String = "SELECT 患者番号,氏名,氏名カナ,性別コード,生年月日,血液型コード,Ｒｈコード, " & _
                                        "最終来院日,最終受診科コード, コメント, 本籍住所,関連患者番号, データ取込日,新規登録日,最終更新日,更新フラグ, " & _
                                        "連絡先氏名,連絡先郵便番号,連絡先住所,連絡先電話番号,連絡先続柄コード, 初回来院日, 飲酒有無コード,煙草有無コード,煙草本数,輸血有無コード, 旧姓１,旧姓１カナ,旧姓２,旧姓２カナ" & _
                                        " FROM TI_基本情報"
  Private primaryKeys() As String = {"患者番号"}
  Public Overrides ReadOnly Property selectSQL() As String
    Get
      Return SELECT_SQL
    End Get
  End Property

#Region "テーブル作成処理"
  Protected Overrides Function createDataAdapter(ByVal mssqlConn As SqlClient.SqlConnection) As SqlClient.SqlDataAdapter
    Dim da As New QUAVOTEC_BASICINFODataSetTableAdapters.QUAVOTEC_BASICINFOTableAdapter
    Return da.GetAdapter()
  End Function

  Protected Overrides Function createDataSet() As DataSet
    Return New QUAVOTEC_BASICINFODataSet
  End Function

  Protected Overrides Function convertDataRow(ByVal reader As OleDb.OleDbDataReader _
                                             , ByVal toRow As DataRow _
                                             , ByRef errMsg As String _
                                             , ByVal conn As System.Data.OleDb.OleDbConnection) As Boolean

    ' Option Strict On forbids the implicit narrowing from DataRow, so CType is required here, and
    ' it throws if toRow is not a QUAVOTEC_BASICINFO row.
    Dim mtRow As QUAVOTEC_BASICINFODataSet.QUAVOTEC_BASICINFORow = CType(toRow, QUAVOTEC_BASICINFODataSet.QUAVOTEC_BASICINFORow)

    Dim dtTbl As QUAVOTEC_BASICINFODataSet.QUAVOTEC_BASICINFODataTable = CType(mtRow.Table, QUAVOTEC_BASICINFODataSet.QUAVOTEC_BASICINFODataTable)
    With reader
      setColumnData(.Item("患者番号"), mtRow, dtTbl.PATIENT_NOColumn) ' 患者番号
      setColumnData(.Item("氏名"), mtRow, dtTbl.PATIENT_NMColumn) '患者名
      setColumnData(.Item("氏名カナ"), mtRow, dtTbl.PATIENT_KNMColumn) '患者名カナ
      setColumnData(.Item("旧姓１"), mtRow, dtTbl.PREVIOUS1_NMColumn) '旧姓１
      setColumnData(.Item("旧姓１カナ"), mtRow, dtTbl.PREVIOUS1_KNMColumn) '旧姓１カナ
      setColumnData(.Item("旧姓２"), mtRow, dtTbl.PREVIOUS2_NMColumn) '旧姓２
      setColumnData(.Item("旧姓２カナ"), mtRow, dtTbl.PREVIOUS2_KNMColumn) '旧姓２カナ

      setColumnData(.Item("性別コード"), mtRow, dtTbl.GENDER_CDColumn) '性別コード
      setColumnData(.Item("生年月日"), mtRow, dtTbl.BIRTH_DTColumn) '生年月日

      setColumnData(.Item("血液型コード"), mtRow, dtTbl.BLOODTYPE_CDColumn) '血液型コード
      setColumnData(.Item("Ｒｈコード"), mtRow, dtTbl.RH_CDColumn) 'RHコード

      setColumnData(.Item("輸血有無コード"), mtRow, dtTbl.BLOOD_TRAN_CHKColumn) '輸血有無コード

      setColumnData(.Item("関連患者番号"), mtRow, dtTbl.RELATION_PATIENT_NOColumn) '関連患者番号

      setColumnData(.Item("煙草有無コード"), mtRow, dtTbl.SMOKING_CHKColumn) '煙草有無コード
      ' This is the only mapping here that goes through setColumnDataAsInteger, with 999 and 0
      ' passed as its extra arguments; every other column goes through setColumnData.
      setColumnDataAsInteger(.Item("煙草本数"), mtRow, dtTbl.SMOKING_COUNTColumn, 999, 0) 'VARCHAR(50)から数値（DB)へ条件を指定

      setColumnData(.Item("飲酒有無コード"), mtRow, dtTbl.DRINKING_CHKColumn) '飲酒有無コード
      setColumnData(.Item("コメント"), mtRow, dtTbl.REMARKSColumn) 'コメント

      setColumnData(.Item("初回来院日"), mtRow, dtTbl.FIRSTHSPVST_DTColumn) '初回来院日
      setColumnData(.Item("最終来院日"), mtRow, dtTbl.LASTHSPVST_DTColumn) '最終来院日
      setColumnData(.Item("最終受診科コード"), mtRow, dtTbl.LASTDEPT_CDColumn) '最終受診科コード
      ' Runs one extra query per patient on conn. A DBNull 患者番号 becomes an empty string through
      ' ToString, and a patient with no dated discharge passes DBNull.Value to setColumnData.
      setColumnData(getNewHspOutDt(.Item("患者番号").ToString, conn), mtRow, dtTbl.LASTLEFTHSP_DTColumn) '最終退院日

      setColumnData(.Item("本籍住所"), mtRow, dtTbl.DOMICILE_ADDRESSColumn) '本籍住所

      setColumnData(.Item("連絡先氏名"), mtRow, dtTbl.CONTACT_PATIENT_NMColumn) '連絡先氏名
      setColumnData(.Item("連絡先続柄コード"), mtRow, dtTbl.CONTACT_RELATIONColumn) '連絡先続柄コード
      setColumnData(.Item("連絡先郵便番号"), mtRow, dtTbl.CONTACT_ZIP_CDColumn) '連絡先郵便番号
      setColumnData(.Item("連絡先電話番号"), mtRow, dtTbl.CONTACT_TELNUMBERColumn) '連絡先電話番号
      setColumnData(.Item("連絡先住所"), mtRow, dtTbl.CONTACT_ADDRESSColumn) '連絡先住所

      setColumnData(.Item("新規登録日"), mtRow, dtTbl.NEW_REG_DTColumn) '新規登録日
      setColumnData(.Item("データ取込日"), mtRow, dtTbl.DATA_CAPTURE_DTColumn) 'データ取込日
      ' DBNull.Value.ToString returns an empty string, so a null 最終更新日 in the source falls back to
      ' Now, and a present value goes to setColumnData as read.
      If String.IsNullOrEmpty(.Item("最終更新日").ToString) Then
        setColumnData(Now, mtRow, dtTbl.LASTUPD_DTColumn) '最終更新日  
      Else
        setColumnData(.Item("最終更新日"), mtRow, dtTbl.LASTUPD_DTColumn) '最終更新日  
      End If
    End With
    '最終更新者コード
    mtRow.LASTUPDUSER_CD = UPDATE_ID

    Return True
  End Function

  ''' <summary>
  ''' Returns the 退院日 as a string, or DBNull.Value when the patient has no non-null 退院日. The
  ''' exception is passed to the caller when the query throws.
  ''' </summary>
  Private Function getNewHspOutDt(ByVal patientno As String, ByVal conn As System.Data.OleDb.OleDbConnection) As Object
    ' Must match the column selected in commText, because the first row's value is read through
    ' this name.
    Dim colName As String = "退院日"

    ' OleDb matches parameters by position, so the value added below as Parameters(0) is the one
    ' bound to this single marker.
    Dim param1 As String = "@患者番号"

    ' Rows without 退院日 are filtered out and the rest are sorted by 入退院歴番号 descending; with history
    ' numbers 3 (退院日 null), 2 and 1 (both dated), the first row returned is number 2.
    Dim commText As String = _
              "SELECT 退院日 FROM TI_入退院情報" & _
              " WHERE 患者番号=" & param1 & _
              " AND 退院日 Is Not Null ORDER BY 入退院歴番号 DESC"
    Try
      Using da As New OleDb.OleDbDataAdapter(commText, conn)
        With da.SelectCommand
          ' The patient number is sent as a Char parameter, matching the string that
          ' convertDataRow builds with ToString.
          .Parameters.Add(param1, OleDb.OleDbType.Char)
          .Parameters(0).Value = patientno
        End With

        Dim dt = New DataTable
        ' Fill opens and closes conn itself when conn is closed, and leaves an already open
        ' connection open.
        da.Fill(dt)
        ' Only row 0 is used, and its date becomes text through ToString, so the text format
        ' follows the current culture.
        If dt IsNot Nothing AndAlso _
           dt.Rows.Count > 0 Then
          '最初の1件を設定
          Return dt.Rows(0).Item(colName).ToString
        End If
        If dt IsNot Nothing Then
          dt.Dispose()
        End If
        dt = Nothing
        ' Reached when no row has a 退院日, which includes a patient number that matches no row at
        ' all.
        Return DBNull.Value
      End Using
    Catch ex As Exception
      '例外は呼び出し元へ通知
      Throw
    End Try
  End Function

  Public Overrides ReadOnly Property toTableName() As String
    Get
      Return TO_TABLE
    End Get
  End Property

  ''' <summary>
  ''' A view named TI_基本情報 blocks a second CREATE VIEW of that name and, through schema binding,
  ''' changes to the QUAVOTEC_BASICINFO columns it references, so this runs before both; IF EXISTS
  ''' keeps it harmless when no view exists yet.
  ''' </summary>
  Protected Overrides Property dropViewSQL() As String = "IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[TI_基本情報]'))DROP VIEW [dbo].[TI_基本情報]"
  ''' <summary>
  ''' Maps each target column back to a Japanese name. Some aliases, such as 輸血歴有無コード and 喫煙本数,
  ''' differ from the source names read in convertDataRow, so code reading the view must use the
  ''' alias names.
  ''' </summary>
  Protected Overrides Property createViewSQL() As String = "CREATE VIEW [dbo].[TI_基本情報] WITH SCHEMABINDING AS SELECT PATIENT_NO AS 患者番号, PATIENT_NM AS 氏名, PATIENT_KNM AS 氏名カナ, PREVIOUS1_NM AS 旧姓１, PREVIOUS1_KNM AS 旧姓１カナ, PREVIOUS2_NM AS 旧姓２, PREVIOUS2_KNM AS 旧姓２カナ, GENDER_CD AS 性別コード, BIRTH_DT AS 生年月日, BLOODTYPE_CD AS 血液型コード, RH_CD AS Ｒｈコード, BLOOD_TRAN_CHK AS 輸血歴有無コード, RELATION_PATIENT_NO AS 関連患者番号, SMOKING_CHK AS 喫煙歴有無コード, SMOKING_START_AGE AS 喫煙開始年齢, SMOKING_END_AGE AS 喫煙終了年齢, SMOKING_COUNT AS 喫煙本数, SMOKING_AGE AS 喫煙年数, DRINKING_CHK AS 飲酒有無コード, PREGNANCY_CHK AS 妊娠歴有無コード, PREGNANCY_COUNT AS 妊娠回数, CB_CHK AS 出産歴有無コード, CB_COUNT AS 出産回数, MENARCHE_AGE AS 初潮年齢, MENOPAUSE_AGE AS 閉経年齢, REMARKS AS コメント, FIRSTHSPVST_DT AS 初回来院日, LASTHSPVST_DT AS 最終来院日, LASTDEPT_CD AS 最終受診科コード, LASTLEFTHSP_DT AS 最終退院日, NATIONALITY_CD AS 国籍, DOMICILE_ADDRESS_CD AS 出生地コード, DOMICILE_ADDRESS AS 本籍住所, CONTACT_PATIENT_NM AS 連絡先氏名, CONTACT_RELATION AS 連絡先続柄コード, CONTACT_ZIP_CD AS 連絡先郵便番号, CONTACT_TELNUMBER AS 連絡先電話番号, CONTACT_ADDRESS AS 連絡先住所, NEW_REG_DT AS 新規登録日, DATA_CAPTURE_DT AS データ取込日, LASTUPDUSER_CD AS 更新者コード, LASTUPD_DT AS 最終更新日 FROM dbo.QUAVOTEC_BASICINFO"
  ''' <summary>
  ''' Needs the schema-bound view from createViewSQL and fails if QUAVOTEC_BASICINFO holds a duplicate
  ''' 患者番号.
  ''' </summary>
  Protected Overrides Property createIndexSQL() As String = "CREATE UNIQUE CLUSTERED INDEX [IV_TI_基本情報] ON [dbo].[TI_基本情報] ([患者番号] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]"
#End Region

  Protected Overrides Sub doCheckDataProcess(ByVal dbaseConn As OleDb.OleDbConnection)
    Try
      ' A single process label, 日付, matching the date-only check that CheckDataSub performs.
      Me.Check_ProcessName = New String() {"日付"} '処理区分
      '基本情報は直接マスタに対してチェックを行わない
      Using cliCheckFunction As New CheckFunction
        With cliCheckFunction
          ' These are source column names, and each one also appears in SELECT_SQL.
          .Check_DateTime = New String() {"生年月日", "初回来院日", "最終来院日", "新規登録日", "データ取込日", "最終更新日"}
          ' Both are set to String.Empty, so only the date column names are configured for this
          ' table.
          .Check_HspHistoryNo = String.Empty
          .Check_ChNo = String.Empty
        End With
        ' The Using block disposes the CheckFunction once CheckDataProcess returns or throws, so
        ' it must not be kept past this call.
        CheckDataProcess(dbaseConn, cliCheckFunction) 'チェック処理を実行
      End Using
    Catch ex As Exception
      ' Throw without an argument rethrows the original exception with its stack trace; this Try
      ' adds no handling of its own.
      Throw
    End Try

  End Sub

  Protected Overrides Sub CheckDataSub(ByVal cliCheckFunction As Common.CheckFunction, _
                               ByVal reader As System.Data.OleDb.OleDbDataReader, _
                               ByVal toTableNameJpn As String)
    ' The source table name, TI_基本情報 from fromTableName, is passed to Check_V4DateTime in place of
    ' the toTableNameJpn argument.
    Try
      '日付項目チェック
      cliCheckFunction.Check_V4DateTime(reader, Me.fromTableName)
    Catch ex As Exception
      Throw
    End Try
  End Sub

End Class
End Namespace
