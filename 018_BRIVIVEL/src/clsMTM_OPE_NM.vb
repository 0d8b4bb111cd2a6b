''' <summary>
''' 手術名マスタアクセスクラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsMTM_OPE_NM
  Implements IDisposable

  ''' <summary>
  ''' Set only by Dispose(Boolean), and only the Dispose pair reads it. The class keeps no
  ''' connection between calls, because each query method opens and disposes its own clsDB.
  ''' </summary>
  Protected disposed As Boolean = False

  ''' <summary>
  ''' Releases nothing, since the If block is empty. A first call and any later call both end with
  ''' disposed True, and that is their only effect.
  ''' </summary>
  Protected Overloads Sub Dispose(ByVal disposing As Boolean)
    If Not Me.disposed Then

    End If
    Me.disposed = True
  End Sub

  ''' <summary>
  ''' Public IDisposable entry point, which lets callers wrap the class in Using even though nothing
  ''' is held between method calls.
  ''' </summary>
  Public Overloads Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub New()
  End Sub


  ''' <summary>
  ''' 手術名マスタ情報１レコード取得処理
  ''' </summary>
  ''' <param name="MNG_DIV"></param>
  ''' <param name="MNG_NO"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMTM_OPE_NM_OneRec(ByVal MNG_DIV As String, _
                                      ByVal MNG_NO As Integer) As datMTM_OPE_NM_OneRec
    ' Filled by execQuery with objects of the type passed to it; only the object at index 0 is
    ' used.
    Dim data As ArrayList
    Dim intRecCount As Long
    Dim strSelect As String
    ' Starts as Nothing so that a lookup with no match hands Nothing back to the caller rather
    ' than an empty record.
    Dim rtnRec As datMTM_OPE_NM_OneRec = Nothing

    Try
      data = New ArrayList

      '手術名マスタ情報を取得するSQL文
      With data
        ' The same column list appears in getMTM_OPE_NM_SAME_ICD9CM_CD. It also appears, prefixed
        ' with NM., in both PLUS queries and in the INSERT column list. A column change therefore
        ' has to be made in all five statements.
        strSelect = "SELECT " & _
                    "MNG_DIV, " & _
                    "MNG_NO, " & _
                    "OPE_KANJI, " & _
                    "OPE_KNM, " & _
                    "SPT_STATUS_CD, " & _
                    "ICD9CM1_CD, " & _
                    "ICD9CM2_CD, " & _
                    "ICD9CM3_CD, " & _
                    "ICD9CM4_CD, " & _
                    "ICD9CM5_CD, " & _
                    "L_GRP_CD, " & _
                    "M_GRP_CD, " & _
                    "DIGS3_GRP_CD, " & _
                    "SOCIETY_ENGLISH_NM, " & _
                    "SUBDIVISION, " & _
                    "MODEL_CD, " & _
                    "REVISION_DT, " & _
                    "AUTHORITY_CD, " & _
                    "RECEIPT_MASTER, " & _
                    "GENDER_NM, " & _
                    "RECEIPT_CD, " & _
                    "K_CD, " & _
                    "NONDSP_FLG, " & _
                    "DSP_GRP1_FLG, " & _
                    "DSP_GRP2_FLG, " & _
                    "DSP_GRP3_FLG, " & _
                    "DSP_GRP4_FLG, " & _
                    "DSP_GRP5_FLG, " & _
                    "HSP_OPE_CD, " & _
                    "LASTUPDUSER_CD, " & _
                    "LASTUPD_DT " & _
                    "FROM MTM_OPE_NM " & _
                    "WHERE MNG_DIV = @MNG_DIV AND MNG_NO = @MNG_NO"

        '手術名マスタ情報を取得するSQL文を生成
        Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

          ' The key values are bound as typed parameters instead of being joined into the SQL
          ' text. Each name is declared with setParam before setVal assigns its value, and every
          ' method in this class follows that order.
          db.setSQL(strSelect, False)
          db.setParam("@MNG_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          db.setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
          db.setVal("@MNG_DIV", MNG_DIV)
          db.setVal("@MNG_NO", MNG_NO, False)
          '手術名マスタ情報を取得するSQLを実行
          intRecCount = db.execQuery(GetType(datMTM_OPE_NM_OneRec), data, True)

          ' The query has no ORDER BY. If more than one row ever matched a MNG_DIV and MNG_NO
          ' pair, the database decides which row is returned.
          If intRecCount > 0 Then
            '該当レコードがあった場合、返却用クラスに移し変える
            rtnRec = DirectCast(data.Item(0), datMTM_OPE_NM_OneRec)
          Else
            '該当レコードがない場合、Nothing設定
            rtnRec = Nothing
          End If

        End Using

      End With

    Catch ex As Exception
      ' A bare Throw rethrows with the original stack trace, so database errors reach the caller
      ' unchanged; the Finally block still runs first.
      Throw

    Finally
      ' Clearing data does not affect rtnRec, which still references the record taken from the
      ' list before it was released.
      data = Nothing
      intRecCount = 0

    End Try

    Return rtnRec

  End Function

  ''' <summary>
  ''' 同じ手術ICD9CM1_CDのレコードを取得する
  ''' </summary>
  ''' <param name="ICD9CM_CD"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMTM_OPE_NM_SAME_ICD9CM_CD(ByVal ICD9CM_CD As String) As ArrayList

    Dim strSelect As String
    ' This list is both the target that execQuery fills and the value returned, unless it is
    ' replaced by Nothing below.
    Dim result As ArrayList = Nothing

    Dim intRecCount As Long

    Try
      result = New ArrayList

      With result
        ' The statement uses the same columns as the single-record query, but filters on the first
        ' ICD9CM code. It sorts by MNG_DIV and then MNG_NO, so the list comes back in key order.
        strSelect = "SELECT " & _
                    "MNG_DIV, " & _
                    "MNG_NO, " & _
                    "OPE_KANJI, " & _
                    "OPE_KNM, " & _
                    "SPT_STATUS_CD, " & _
                    "ICD9CM1_CD, " & _
                    "ICD9CM2_CD, " & _
                    "ICD9CM3_CD, " & _
                    "ICD9CM4_CD, " & _
                    "ICD9CM5_CD, " & _
                    "L_GRP_CD, " & _
                    "M_GRP_CD, " & _
                    "DIGS3_GRP_CD, " & _
                    "SOCIETY_ENGLISH_NM, " & _
                    "SUBDIVISION, " & _
                    "MODEL_CD, " & _
                    "REVISION_DT, " & _
                    "AUTHORITY_CD, " & _
                    "RECEIPT_MASTER, " & _
                    "GENDER_NM, " & _
                    "RECEIPT_CD, " & _
                    "K_CD, " & _
                    "NONDSP_FLG, " & _
                    "DSP_GRP1_FLG, " & _
                    "DSP_GRP2_FLG, " & _
                    "DSP_GRP3_FLG, " & _
                    "DSP_GRP4_FLG, " & _
                    "DSP_GRP5_FLG, " & _
                    "HSP_OPE_CD, " & _
                    "LASTUPDUSER_CD, " & _
                    "LASTUPD_DT " & _
                    "FROM MTM_OPE_NM " & _
                    "WHERE ICD9CM1_CD = @ICD9CM1_CD " & _
                    "ORDER BY MNG_DIV, MNG_NO"

        ' The connection exists only for this query and is disposed before the list is returned.
        Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
          db.setSQL(strSelect, False)

          db.setParam("@ICD9CM1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

          ' ICD9CM_CD is compared against ICD9CM1_CD only, so a code stored in ICD9CM2_CD through
          ' ICD9CM5_CD does not match.
          db.setVal("@ICD9CM1_CD", ICD9CM_CD)

          intRecCount = db.execQuery(GetType(datMTM_OPE_NM_OneRec), result, True)

          ' An empty result is turned into Nothing, so callers must test for Nothing instead of
          ' Count = 0. For example, a code with no rows returns Nothing, and a code with three
          ' rows returns a three-item list sorted by MNG_DIV and MNG_NO.
          If intRecCount = 0 Then
            result = Nothing
          End If
        End Using

      End With


    Catch ex As Exception
      ' Errors propagate unchanged; no partial list is returned.
      Throw

    End Try

    Return result

  End Function

  ''' <summary>
  ''' 手術名マスタ情報１レコード取得処理（大・中グループ名、3桁集計グループ名もＪＯＩＮ）
  ''' </summary>
  ''' <param name="MNG_DIV"></param>
  ''' <param name="MNG_NO"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMTM_OPE_NM_PLUS_OneRec(ByVal MNG_DIV As String, _
                                      ByVal MNG_NO As Integer) As datMTM_OPE_NM_PLUS_OneRec
    Dim data As ArrayList
    Dim intRecCount As Long
    Dim strSelect As String
    Dim rtnRec As datMTM_OPE_NM_PLUS_OneRec = Nothing

    Try
      data = New ArrayList

      '手術名マスタ情報を取得するSQL文
      With data
        ' This is the keyed lookup of getMTM_OPE_NM_OneRec plus the large group, middle group and
        ' 3-digit group names. The LEFT JOINs keep the operation row even when a group code has no
        ' master row, in which case that name column is NULL.
        strSelect = "SELECT NM.MNG_DIV, " & _
                         "NM.MNG_NO, " & _
                         "NM.OPE_KANJI, " & _
                         "NM.OPE_KNM, " & _
                         "NM.SPT_STATUS_CD, " & _
                         "NM.ICD9CM1_CD, " & _
                         "NM.ICD9CM2_CD, " & _
                         "NM.ICD9CM3_CD, " & _
                         "NM.ICD9CM4_CD, " & _
                         "NM.ICD9CM5_CD, " & _
                         "NM.L_GRP_CD, " & _
                         "NM.M_GRP_CD, " & _
                         "NM.DIGS3_GRP_CD, " & _
                         "NM.SOCIETY_ENGLISH_NM, " & _
                         "NM.SUBDIVISION, " & _
                         "NM.MODEL_CD, " & _
                         "NM.REVISION_DT, " & _
                         "NM.AUTHORITY_CD, " & _
                         "NM.RECEIPT_MASTER, " & _
                         "NM.GENDER_NM, " & _
                         "NM.RECEIPT_CD, " & _
                         "NM.K_CD, " & _
                         "NM.NONDSP_FLG, " & _
                         "NM.DSP_GRP1_FLG, " & _
                         "NM.DSP_GRP2_FLG, " & _
                         "NM.DSP_GRP3_FLG, " & _
                         "NM.DSP_GRP4_FLG, " & _
                         "NM.DSP_GRP5_FLG, " & _
                         "NM.HSP_OPE_CD, " & _
                         "NM.LASTUPDUSER_CD, " & _
                         "NM.LASTUPD_DT, " & _
                         "L.L_GRP_NM, " & _
                         "M.M_GRP_NM, " & _
                         "G.OPE_3DIGS_GRP_NM " & _
                  "FROM " & _
                         "MTM_OPE_NM AS NM LEFT JOIN MTM_OPE_LGRP AS L " & _
                              "ON NM.L_GRP_CD = L.L_GRP_CD " & _
                         "LEFT JOIN MTM_OPE_MGRP AS M " & _
                              "ON NM.M_GRP_CD = M.M_GRP_CD " & _
                         "LEFT JOIN MTM_OPE_3DIG_GRP_NM AS G " & _
                              "ON NM.DIGS3_GRP_CD = G.OPE_3DIGS_CD " & _
                  "WHERE NM.MNG_DIV =@MNG_DIV AND NM.MNG_NO =@MNG_NO"

        Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

          ' The parameters are bound exactly as in getMTM_OPE_NM_OneRec, so both lookups accept
          ' the same key values.
          db.setSQL(strSelect, False)
          db.setParam("@MNG_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)       '管理区分
          db.setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)     '管理番号
          db.setVal("@MNG_DIV", MNG_DIV)
          db.setVal("@MNG_NO", MNG_NO, False)

          '手術名マスタ情報を取得するSQLを実行
          intRecCount = db.execQuery(GetType(datMTM_OPE_NM_PLUS_OneRec), data, True)

          ' Only index 0 is read. As in the unjoined lookup, no match returns Nothing.
          If intRecCount > 0 Then
            '該当レコードがあった場合、返却用クラスに移し変える
            rtnRec = DirectCast(data.Item(0), datMTM_OPE_NM_PLUS_OneRec)
          Else
            '該当レコードがない場合、Nothing設定
            rtnRec = Nothing
          End If

        End Using

      End With

    Catch ex As Exception
      Throw

    Finally
      ' Clearing the locals leaves the returned record untouched.
      data = Nothing
      intRecCount = 0

    End Try

    Return rtnRec

  End Function

  ''' <summary>
  ''' 同じ手術ICD9CM1_CDのレコードを取得する
  ''' </summary>
  ''' <param name="ICD9CM_CD"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMTM_OPE_NM_PLUS_SAME_ICD9CM_CD(ByVal ICD9CM_CD As String) As ArrayList

    Dim strSelect As String
    Dim result As ArrayList = Nothing

    Dim intRecCount As Long

    Try
      result = New ArrayList

      With result
        ' Joined version of getMTM_OPE_NM_SAME_ICD9CM_CD, with the same filter on NM.ICD9CM1_CD
        ' and the same MNG_DIV, MNG_NO ordering. The three group names are added through the same
        ' LEFT JOINs as the single-record PLUS query.
        strSelect = "SELECT " & _
                         "NM.MNG_DIV, " & _
                         "NM.MNG_NO, " & _
                         "NM.OPE_KANJI, " & _
                         "NM.OPE_KNM, " & _
                         "NM.SPT_STATUS_CD, " & _
                         "NM.ICD9CM1_CD, " & _
                         "NM.ICD9CM2_CD, " & _
                         "NM.ICD9CM3_CD, " & _
                         "NM.ICD9CM4_CD, " & _
                         "NM.ICD9CM5_CD, " & _
                         "NM.L_GRP_CD, " & _
                         "NM.M_GRP_CD, " & _
                         "NM.DIGS3_GRP_CD, " & _
                         "NM.SOCIETY_ENGLISH_NM, " & _
                         "NM.SUBDIVISION, " & _
                         "NM.MODEL_CD, " & _
                         "NM.REVISION_DT, " & _
                         "NM.AUTHORITY_CD, " & _
                         "NM.RECEIPT_MASTER, " & _
                         "NM.GENDER_NM, " & _
                         "NM.RECEIPT_CD, " & _
                         "NM.K_CD, " & _
                         "NM.NONDSP_FLG, " & _
                         "NM.DSP_GRP1_FLG, " & _
                         "NM.DSP_GRP2_FLG, " & _
                         "NM.DSP_GRP3_FLG, " & _
                         "NM.DSP_GRP4_FLG, " & _
                         "NM.DSP_GRP5_FLG, " & _
                         "NM.HSP_OPE_CD, " & _
                         "NM.LASTUPDUSER_CD, " & _
                         "NM.LASTUPD_DT, " & _
                         "L.L_GRP_NM, " & _
                         "M.M_GRP_NM, " & _
                         "G.OPE_3DIGS_GRP_NM " & _
                  "FROM " & _
                         "MTM_OPE_NM AS NM LEFT JOIN MTM_OPE_LGRP AS L " & _
                              "ON NM.L_GRP_CD = L.L_GRP_CD " & _
                         "LEFT JOIN MTM_OPE_MGRP AS M " & _
                              "ON NM.M_GRP_CD = M.M_GRP_CD " & _
                         "LEFT JOIN MTM_OPE_3DIG_GRP_NM AS G " & _
                              "ON NM.DIGS3_GRP_CD = G.OPE_3DIGS_CD " & _
                  "WHERE NM.ICD9CM1_CD = @ICD9CM1_CD " & _
                  "ORDER BY NM.MNG_DIV, NM.MNG_NO"

        Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
          db.setSQL(strSelect, False)

          db.setParam("@ICD9CM1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

          db.setVal("@ICD9CM1_CD", ICD9CM_CD)

          ' Each row becomes a datMTM_OPE_NM_PLUS_OneRec in the list that is returned.
          intRecCount = db.execQuery(GetType(datMTM_OPE_NM_PLUS_OneRec), result, True)

          ' As in the unjoined version, no matching rows gives Nothing instead of an empty list.
          If intRecCount = 0 Then
            result = Nothing
          End If
        End Using

      End With


    Catch ex As Exception
      Throw

    End Try

    Return result

  End Function

  ''' <summary>
  ''' 手術名マスタ管理番号最大値取得処理
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function getMTM_OPE_NM_MAX_MNG_NO(ByVal MNG_DIV As String) As Integer

    ' Computes the next management number within one MNG_DIV from the current maximum. It reserves
    ' nothing; the value is only read here and used by a later insert.
    Dim dt As DataTable
    Dim intCnt As Integer
    Dim rtnInt As Integer

    Try

      '初期化
      dt = New DataTable()

      '取得する
      Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

        ' MAX with no GROUP BY returns one row even when no record has this MNG_DIV; in that case
        ' the row holds NULL.
        db.setSQLDa("SELECT MAX(MNG_NO) as MNG_NO  FROM MTM_OPE_NM " & _
                    " WHERE MNG_DIV =@MNG_DIV", False)
        db.setParamDa("@MNG_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                    '管理区分

        db.setValDa("@MNG_DIV", MNG_DIV)

        ' This query goes through the DataTable (Da) variants of the clsDB calls, not the
        ' ArrayList ones used elsewhere in this class.
        db.execQueryDa(dt)

        If Not dt Is Nothing Then

          ' A NULL maximum arrives as DBNull, whose ToString is an empty string, so TryParse fails
          ' and a new division starts at 1. With an existing maximum of 12, the result is 13.
          If Integer.TryParse(dt.Rows(0)("MNG_NO").ToString(), intCnt) = True Then
            rtnInt = (intCnt + 1)

          Else
            rtnInt = 1

          End If

        Else
          ' Same fallback of 1 as an unparsable maximum.
          rtnInt = 1

        End If

      End Using

    Catch ex As Exception
      Throw

    End Try

    Return rtnInt

  End Function

  ''' <summary>
  ''' 手術名マスタ書き込み処理
  ''' </summary>
  ''' <param name="OPE_NMRec"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function execInsMTM_OPE_NM_OneRec(ByVal db As TELREMEX.clsDB, _
                                          ByVal OPE_NMRec As datMTM_OPE_NM_OneRec)
    ' Runs on the caller's clsDB and neither opens nor disposes one, so the insert joins whatever
    ' connection or transaction the caller has set up. The function has no declared return type
    ' and hands back whatever execNonQuery returns.
    Dim strInsert As String

    '開始ログ出力
    TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name,
                        Me.GetType.Name,
                        Reflection.MethodBase.GetCurrentMethod.Name,
                        "共通基盤",
                        "手術名マスタ情報アクセスクラス",
                        "手術名マスタ情報１データを追加 Start")


    ' The start log is written before the Try, so it appears even when binding or executing the
    ' insert fails.
    Try

      '与えられたレコードを挿入するSQL文
      strInsert = "INSERT INTO MTM_OPE_NM(" & _
                    " MNG_DIV, " & _
                    "MNG_NO, " & _
                    "OPE_KANJI, " & _
                    "OPE_KNM, " & _
                    "SPT_STATUS_CD, " & _
                    "ICD9CM1_CD, " & _
                    "ICD9CM2_CD, " & _
                    "ICD9CM3_CD, " & _
                    "ICD9CM4_CD, " & _
                    "ICD9CM5_CD, " & _
                    "L_GRP_CD, " & _
                    "M_GRP_CD, " & _
                    "DIGS3_GRP_CD, " & _
                    "SOCIETY_ENGLISH_NM, " & _
                    "SUBDIVISION, " & _
                    "MODEL_CD, " & _
                    "REVISION_DT, " & _
                    "AUTHORITY_CD, " & _
                    "RECEIPT_MASTER, " & _
                    "GENDER_NM, " & _
                    "RECEIPT_CD, " & _
                    "K_CD, " & _
                    "NONDSP_FLG, " & _
                    "DSP_GRP1_FLG, " & _
                    "DSP_GRP2_FLG, " & _
                    "DSP_GRP3_FLG, " & _
                    "DSP_GRP4_FLG, " & _
                    "DSP_GRP5_FLG, " & _
                    "HSP_OPE_CD, " & _
                    "LASTUPDUSER_CD, " & _
                    "LASTUPD_DT" & _
                    ") " & _
                  "VALUES (" & _
                    "@MNG_DIV," & _
                    "@MNG_NO," & _
                    "@OPE_KANJI," & _
                    "@OPE_KNM," & _
                    "@SPT_STATUS_CD," & _
                    "@ICD9CM1_CD," & _
                    "@ICD9CM2_CD," & _
                    "@ICD9CM3_CD," & _
                    "@ICD9CM4_CD," & _
                    "@ICD9CM5_CD," & _
                    "@L_GRP_CD," & _
                    "@M_GRP_CD," & _
                    "@DIGS3_GRP_CD," & _
                    "@SOCIETY_ENGLISH_NM," & _
                    "@SUBDIVISION," & _
                    "@MODEL_CD," & _
                    "@REVISION_DT," & _
                    "@AUTHORITY_CD," & _
                    "@RECEIPT_MASTER," & _
                    "@GENDER_NM," & _
                    "@RECEIPT_CD," & _
                    "@K_CD," & _
                    "@NONDSP_FLG," & _
                    "@DSP_GRP1_FLG," & _
                    "@DSP_GRP2_FLG," & _
                    "@DSP_GRP3_FLG," & _
                    "@DSP_GRP4_FLG," & _
                    "@DSP_GRP5_FLG," & _
                    "@HSP_OPE_CD," & _
                    "@LASTUPDUSER_CD," & _
                    "@LASTUPD_DT" & _
                    ")"

      '与えられたレコードのデータを挿入するSQL文を設定
      db.setSQL(strInsert, False)

      ' Columns from OPE_NMRec are bound one to one in INSERT order; the two audit columns at the
      ' end are the exception.
      db.setParam("@MNG_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)                    '管理区分
      db.setVal("@MNG_DIV", OPE_NMRec.MNG_DIV)
      db.setParam("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)                '管理番号
      db.setVal("@MNG_NO", OPE_NMRec.MNG_NO, False)
      db.setParam("@OPE_KANJI", TELREMEX.clsDB.Enum_dbType.dbNVarChar)          '手術名（漢字）
      db.setVal("@OPE_KANJI", OPE_NMRec.OPE_KANJI)
      db.setParam("@OPE_KNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)          '手術名（カナ）
      db.setVal("@OPE_KNM", OPE_NMRec.OPE_KNM)
      db.setParam("@SPT_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   'SPT状態
      db.setVal("@SPT_STATUS_CD", OPE_NMRec.SPT_STATUS_CD)
      db.setParam("@ICD9CM1_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)           'ICD9CM第1分類コード
      db.setVal("@ICD9CM1_CD", OPE_NMRec.ICD9CM1_CD)
      db.setParam("@ICD9CM2_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)           'ICD9CM第2分類コード
      db.setVal("@ICD9CM2_CD", OPE_NMRec.ICD9CM2_CD)
      db.setParam("@ICD9CM3_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)           'ICD9CM第3分類コード
      db.setVal("@ICD9CM3_CD", OPE_NMRec.ICD9CM3_CD)
      db.setParam("@ICD9CM4_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)           'ICD9CM第4分類コード
      db.setVal("@ICD9CM4_CD", OPE_NMRec.ICD9CM4_CD)
      db.setParam("@ICD9CM5_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)           'ICD9CM第5分類コード
      db.setVal("@ICD9CM5_CD", OPE_NMRec.ICD9CM5_CD)
      db.setParam("@L_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)           '大グループコード
      db.setVal("@L_GRP_CD", OPE_NMRec.L_GRP_CD)
      db.setParam("@M_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)           '中グループコード
      db.setVal("@M_GRP_CD", OPE_NMRec.M_GRP_CD)
      db.setParam("@DIGS3_GRP_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   '3桁集計グループコード
      db.setVal("@DIGS3_GRP_CD", OPE_NMRec.DIGS3_GRP_CD)
      db.setParam("@SOCIETY_ENGLISH_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   '学会標準用語
      db.setVal("@SOCIETY_ENGLISH_NM", OPE_NMRec.SOCIETY_ENGLISH_NM)
      db.setParam("@SUBDIVISION", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   'SUBDIVISION
      db.setVal("@SUBDIVISION", OPE_NMRec.SUBDIVISION)
      db.setParam("@MODEL_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   'モデルコード
      db.setVal("@MODEL_CD", OPE_NMRec.MODEL_CD)
      ' REVISION_DT is bound as NVarChar like the other code columns, not as a date.
      db.setParam("@REVISION_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   '改定年月日
      db.setVal("@REVISION_DT", OPE_NMRec.REVISION_DT)
      db.setParam("@AUTHORITY_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   '管掌コード
      db.setVal("@AUTHORITY_CD", OPE_NMRec.AUTHORITY_CD)
      db.setParam("@RECEIPT_MASTER", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   'レセプト電算マスタ
      db.setVal("@RECEIPT_MASTER", OPE_NMRec.RECEIPT_MASTER)
      db.setParam("@GENDER_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   '性別名称
      db.setVal("@GENDER_NM", OPE_NMRec.GENDER_NM)
      db.setParam("@RECEIPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   'レセプトコード
      db.setVal("@RECEIPT_CD", OPE_NMRec.RECEIPT_CD)
      db.setParam("@K_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   '告示コード
      db.setVal("@K_CD", OPE_NMRec.K_CD)
      ' The display flags are bound as integers, unlike the code and name columns, which are all
      ' NVarChar.
      db.setParam("@NONDSP_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)          '非表示フラグ
      db.setVal("@NONDSP_FLG", OPE_NMRec.NONDSP_FLG, False)
      db.setParam("@DSP_GRP1_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)          '表示グループ1フラグ
      db.setVal("@DSP_GRP1_FLG", OPE_NMRec.DSP_GRP1_FLG, False)
      db.setParam("@DSP_GRP2_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)          '表示グループ2フラグ
      db.setVal("@DSP_GRP2_FLG", OPE_NMRec.DSP_GRP2_FLG, False)
      db.setParam("@DSP_GRP3_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)          '表示グループ3フラグ
      db.setVal("@DSP_GRP3_FLG", OPE_NMRec.DSP_GRP3_FLG, False)
      db.setParam("@DSP_GRP4_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)          '表示グループ4フラグ
      db.setVal("@DSP_GRP4_FLG", OPE_NMRec.DSP_GRP4_FLG, False)
      db.setParam("@DSP_GRP5_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)          '表示グループ5フラグ
      db.setVal("@DSP_GRP5_FLG", OPE_NMRec.DSP_GRP5_FLG, False)
      db.setParam("@HSP_OPE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   '院内手術コード
      db.setVal("@HSP_OPE_CD", OPE_NMRec.HSP_OPE_CD)
      db.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)   '最終更新者コード
      ' LASTUPDUSER_CD comes from the current login, not from OPE_NMRec, so any value set on the
      ' record for it is ignored.
      db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
      db.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)     '最終更新日時
      ' LASTUPD_DT is the local clock at insert time, so the record's own LASTUPD_DT is ignored as
      ' well.
      db.setVal("@LASTUPD_DT", Now)

      '与えられたレコードのデータを挿入するSQLを実行
      '  -->戻り値は関数の戻り値へ
      Return db.execNonQuery(False)


    Catch ex As Exception
      ' Errors from the insert propagate unchanged to the caller, which owns db and decides what
      ' happens to its connection.
      Throw

    End Try

  End Function

End Class
