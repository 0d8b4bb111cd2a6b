' Builds per-host SQL Server work tables for a search and export step. setSearchWork fills
' MTW_SEARCH_WORK with selected patients, stays, chapters or serials, either from one patient
' passed in or from the checked rows of a DataGridView. It then stamps each patient with their
' latest LORRIRIA_CH stay. setDpcWork relies on those rows: it copies them into MTW_SEARCH_DPC and
' fills disease, operation and supplementary columns. It also builds DpcHeader, DpcHeaderHash and
' DpcCodeList, which getDpcHeader and chkDpcAsstCode read afterwards and Dispose clears. Each
' delete, insert and update here filters on @HOST_NM bound to clsConst.CST_HOST_NM, so a run only
' replaces its own host's rows.
Option Explicit On

Imports System.Windows.Forms
Imports TELREMEX
Imports TELREMEX.clsDB

#Region "ワーク作成クラス"
''' <summary>
''' ワーク作成クラス
''' </summary>
''' <remarks>呼出元は必ずTry-Catch-Finallyを実装し、リソースをDisposeしてください</remarks>
Public Class clsMakeWork : Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "共通定数"
    ''' <summary>システム管理</summary>
    Private Const CST_LOG_PRODUCT As String = "診療情報管理"

    ''' <summary>クラス名</summary>
    Private Const CST_LOG_CLASS As String = "ワーク作成クラス"
#End Region

#Region "定数(Public Enum)"
    ''' <summary>
    ''' カラムセットキー区分
    ''' </summary>
    Public Enum ENUM_SEARCH_WORK_KEY As Byte
        ''' <summary>自動設定</summary>
        AUTO = 0

        ''' <summary>
        ''' Copies only PATIENT_NO from each selected grid row; HSP_HISTORY_NO, CH_NO and SERIAL_NO
        ''' keep the 0 bound before the loop.
        ''' </summary>
        PATIENT_NO = 1

        ''' <summary>
        ''' Copies PATIENT_NO and HSP_HISTORY_NO; CH_NO and SERIAL_NO stay 0.
        ''' </summary>
        HSP_NO = 2

        ''' <summary>
        ''' Copies PATIENT_NO, HSP_HISTORY_NO and CH_NO; SERIAL_NO stays 0.
        ''' </summary>
        CH_NO = 3

        ''' <summary>
        ''' Copies all four key columns from the grid row; AUTO picks this first when the bound
        ''' DataTable has a SERIAL_NO column.
        ''' </summary>
        SERIAL_NO = 4
    End Enum
#End Region

#Region "定数(Private Enum)"
    ''' <summary>
    ''' DPCワーク用SQL区分
    ''' </summary>
    Protected Enum ENUM_DPC_SQL As Byte
        ''' <summary>DPCワークのDELETE文</summary>
        DEL_DPC = 0

        ''' <summary>DPCワークのInsert文</summary>
        INS_DPC

        ''' <summary>DPCワークのUPDATE文(診断明細Ｆ！上段）</summary>
        UPD_DISEASE1

        ''' <summary>DPCワークのUPDATE文(診断明細Ｆ！下段）</summary>
        UPD_DISEASE5

        ''' <summary>DPCワークのUPDATE文(診断明細Ｆ！の残りの４つ）</summary>
        UPD_DISEASE9

        ''' <summary>DPCワークのUPDATE文(手術明細Ｆ！）</summary>
        UPD_OPE = 6

        ''' <summary>
        ''' Selects the extraction item list; setDpcSql returns right after setting this text, so it
        ''' binds no parameters.
        ''' </summary>
        SEL_DPC = 10

        ''' <summary>補足項目をセット</summary>
        UPD_ASST1 = 12

        UPD_ASST2
    End Enum
#End Region

#Region "メンバー変数"
    ''' <summary>DPCヘッダーを格納する配列</summary>
    Private DpcHeader As String()

    ''' <summary>DPCヘッダーを格納する連想配列(キー：コード項目)</summary>
    Private DpcHeaderHash As Hashtable

    ''' <summary>DPCコード項目(Stringの連番)を格納するList</summary>
    Private DpcCodeList As List(Of String)
#End Region

#Region "デストラクタ/Dispose"
    ''' <summary>
    ''' Disposeパターン(Protectedに実装)
    ''' </summary>
    ''' <param name="disposing">Dispose中はTrue</param>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        ' Drops the three lookups built by setDpcWork. After this, as before setDpcWork has run,
        ' getDpcHeader() returns Nothing, and getDpcHeader(key) and chkDpcAsstCode raise
        ' NullReferenceException, which their Catch blocks rethrow.
        If disposing Then
            DpcHeader = Nothing
            If DpcHeaderHash IsNot Nothing Then
                DpcHeaderHash.Clear()
                DpcHeaderHash = Nothing
            End If
            If DpcCodeList IsNot Nothing Then
                DpcCodeList.Clear()
                DpcCodeList = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' メモリを解放します
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose

        ' Releases the lookups first and then tells the GC to skip finalization of this
        ' CriticalFinalizerObject. A caller that disposes in its Finally therefore frees
        ' everything at once.
        Call Dispose(True)

        '直ぐに解放する場合は、明示的に呼出元からDisposeを呼び出し
        Call GC.SuppressFinalize(Me)

    End Sub
#End Region

#Region " 検索対象者の設定 "

    ''' <summary>
    ''' 検索対象者の取得(Public)
    ''' </summary>
    ''' <param name="PatientNo">返却用： 患者番号</param>
    ''' <param name="HspNo">返却用： 入院番号 </param>
    ''' <param name="ChNo">返却用： 入院中地区番号</param>
    Public Function setSearchWork(ByVal db As clsDB, _
                                  ByRef PatientNo As String, _
                                  ByRef HspNo As Integer, _
                                  ByRef ChNo As Integer _
                                 ) As Boolean

        ' Writes a debug-level log entry tagged with assembly, class and method names before any
        ' database work.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             Reflection.MethodInfo.GetCurrentMethod.Name, _
                             CST_LOG_PRODUCT, CST_LOG_CLASS, _
                             "ワークの作成 START")

        ' This overload calls no ctlTran, so the delete, insert and update run under whatever
        ' transaction state db already has from the caller.
        Try
            With db

                ' Removes this host's previous search set, so after the insert the table holds
                ' exactly one row for this host.
                .setSQL("DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM", False)
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)

                .execNonQuery()

                ' Inserts a single row from the arguments. PatientNo, HspNo and ChNo are only read
                ' here and never assigned, and SERIAL_NO is fixed at 0 and OUT_ORDER at 1.
                .setSQL("INSERT INTO MTW_SEARCH_WORK" & _
                        "(HOST_NM,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,OUT_ORDER,LASTUPDUSER_CD,LASTUPD_DT)" & _
                        " VALUES (@HOST_NM,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@SERIAL_NO,@OUT_ORDER,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", PatientNo, False)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", HspNo, False)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", ChNo, False)
                .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@SERIAL_NO", 0, False)
                .setParam("@OUT_ORDER", clsDB.Enum_dbType.dbInt)
                .setVal("@OUT_ORDER", 1)
                '---------------------------------------
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                ' Stamps the login id and the current local time on the row; the update below
                ' restamps both.
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)

                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)

                ' Runs the insert before the ranking update, because that update joins
                ' MTW_SEARCH_WORK to itself and needs the row to exist.
                .execNonQuery()

                '指定された患者の最終入院を設定する
                .setSQL("UPDATE MTW_SEARCH_WORK " & _
                        "   SET NEW_HSP_NO     = a.NEW_HSP_NO, " & _
                        "       NEW_CH_NO      = a.NEW_CH_NO, " & _
                        "       LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
                        "       LASTUPD_DT     = @LASTUPD_DT " & _
                        "  FROM MTW_SEARCH_WORK AS w " & _
                        " INNER JOIN (SELECT c.PATIENT_NO, " & _
                        "                    c.HSP_HISTORY_NO AS NEW_HSP_NO, " & _
                        "                    c.CH_NO          AS NEW_CH_NO, " & _
                        "                    ROW_NUMBER() OVER ( PARTITION BY c.PATIENT_NO " & _
                        "                                      ORDER BY c.HSP_HISTORY_NO DESC," & _
                        "                                               c.CH_NO DESC) AS ROWNUM " & _
                        "               FROM MTW_SEARCH_WORK AS w " & _
                        "              INNER JOIN LORRIRIA_CH as c ON w.PATIENT_NO = c.PATIENT_NO" & _
                        "              WHERE w.HOST_NM = @HOST_NM" & _
                        "              ) as a " & _
                        "   ON w.PATIENT_NO     = a.PATIENT_NO " & _
                        "  AND 1                = a.ROWNUM" & _
                        " WHERE w.HOST_NM = @HOST_NM", False)
                ' The statement uses @HOST_NM twice, inside the ranking subquery and in the outer
                ' WHERE. This keeps both the ranking and the update to this host's rows.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)
                .execNonQuery()

                ' Reaching here means all three statements ran. Any failure instead leaves through
                ' the Catch below, so this overload never returns False.
                Return True

            End With

        Catch ex As Exception
            ' Rethrows with the original stack, so the caller sees the database error unchanged.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 検索対象者の設定(Public)
    ''' </summary>
    ''' <param name="pDgv">検索対象のCollection</param>
    Public Function setSearchWork(ByVal db As clsDB, _
                                  ByRef pDgv As DataGridView, _
                                  Optional ByVal type As ENUM_SEARCH_WORK_KEY = ENUM_SEARCH_WORK_KEY.AUTO _
                                 ) As Boolean

        ' Debug log entry for the grid overload; it shares the message text of the single-patient
        ' overload.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             Reflection.MethodInfo.GetCurrentMethod.Name, _
                             CST_LOG_PRODUCT, CST_LOG_CLASS, _
                             "ワークの作成 START")

        ' Counts selected rows only and becomes OUT_ORDER. For example, if grid rows 2 and 4 of
        ' five are checked, they get OUT_ORDER 1 and 2.
        Dim i As Integer = 0

        ' Holds the DataRow behind the current grid row; the Finally block releases the reference.
        Dim dr As DataRow

        Try
            With db
                ' Opens the transaction that wraps the delete, every insert and the ranking
                ' update, so a failure rolls back the whole search set together.
                .ctlTran(clsDB.Enum_TranMode.Begin, False)

                .setSQL("DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM", False)
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)

                ' Clears this host's previous rows inside the transaction, so a rollback also
                ' restores the old set.
                .execNonQuery(False)

                ' The insert text and its parameters are set up once. The loop then only changes
                ' values with setVal and re-executes the same statement for each selected row.
                .setSQL("INSERT INTO MTW_SEARCH_WORK" & _
                        "(HOST_NM,PATIENT_NO,HSP_HISTORY_NO,CH_NO,SERIAL_NO,OUT_ORDER,LASTUPDUSER_CD,LASTUPD_DT)" & _
                        " VALUES (@HOST_NM,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@SERIAL_NO,@OUT_ORDER,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' @PATIENT_NO gets no value here because the loop assigns it for every selected
                ' row before executing.
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                ' These zeros are the values written for key columns the chosen type does not
                ' copy. Because type stays fixed for the whole loop, a column the loop never sets
                ' stays 0 for every row.
                .setVal("@HSP_HISTORY_NO", 0, False)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", 0, False)
                .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@SERIAL_NO", 0, False)
                .setParam("@OUT_ORDER", clsDB.Enum_dbType.dbInt)
                '---------------------------------------
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)

                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)

                ' AUTO picks the most specific key the grid's table offers, checking SERIAL_NO,
                ' then CH_NO, then HSP_HISTORY_NO. For example, columns PATIENT_NO, HSP_HISTORY_NO
                ' and CH_NO give CH_NO. DataSource must be a DataTable for this cast.
                If type = ENUM_SEARCH_WORK_KEY.AUTO Then
                    With CType(pDgv.DataSource, DataTable).Columns
                        Select Case True
                            Case .Contains("SERIAL_NO")
                                type = ENUM_SEARCH_WORK_KEY.SERIAL_NO

                            Case .Contains("CH_NO")
                                type = ENUM_SEARCH_WORK_KEY.CH_NO

                            Case .Contains("HSP_HISTORY_NO")
                                type = ENUM_SEARCH_WORK_KEY.HSP_NO

                            Case Else
                                type = ENUM_SEARCH_WORK_KEY.PATIENT_NO
                        End Select
                    End With
                End If

                ' Each grid row must be bound to a DataRowView so the underlying DataRow and its
                ' SELECTED and key columns can be read.
                For Each row As DataGridViewRow In pDgv.Rows
                    dr = CType(row.DataBoundItem, DataRowView).Row

                    ' Only rows whose SELECTED value compares equal to "1" are inserted. With
                    ' Option Strict off the Object-to-String comparison is late bound.
                    If dr.Item("SELECTED") = CStr(1) Then
                        i += 1

                        ' i advances before the insert runs. A row skipped below for a key
                        ' violation still uses up its number, so OUT_ORDER can have gaps, for
                        ' example 1 and 3 when the second of three rows is skipped.
                        .setVal("@OUT_ORDER", i)
                        .setVal("@PATIENT_NO", dr.Item("PATIENT_NO").ToString)

                        ' The grid values are passed as strings to parameters declared as
                        ' integers, so each must hold a whole number or the execution fails.
                        Select Case type
                            Case ENUM_SEARCH_WORK_KEY.HSP_NO
                                .setVal("@HSP_HISTORY_NO", dr.Item("HSP_HISTORY_NO").ToString)

                            Case ENUM_SEARCH_WORK_KEY.CH_NO
                                .setVal("@HSP_HISTORY_NO", dr.Item("HSP_HISTORY_NO").ToString)
                                .setVal("@CH_NO", dr.Item("CH_NO").ToString)

                            Case ENUM_SEARCH_WORK_KEY.SERIAL_NO
                                .setVal("@HSP_HISTORY_NO", dr.Item("HSP_HISTORY_NO").ToString)
                                .setVal("@CH_NO", dr.Item("CH_NO").ToString)
                                .setVal("@SERIAL_NO", dr.Item("SERIAL_NO").ToString)
                        End Select

                        ' The inner Try lets one failing insert be judged on its own. SQL error
                        ' 2627 is passed over and the loop moves to the next grid row.
                        Try
                            .execNonQuery(False)

                        Catch ex As SqlClient.SqlException
                            Select Case ex.Number
                                Case 2627
                                    '整合性制約で止まったらやり過ごす
                                    '(「主キーまたは一意キー制約違反」)

                                Case Else
                                    ' Other SQL errors reach the outer SqlException handler. That
                                    ' handler rolls back and lets the function end with its
                                    ' default False, without rethrowing.
                                    Throw

                            End Select

                        Catch ex As Exception
                            ' Non-SQL errors reach the outer general handler, which rolls back and
                            ' rethrows.
                            Throw

                        End Try
                    End If
                Next

                ' ROW_NUMBER ranks each patient's LORRIRIA_CH rows by HSP_HISTORY_NO and then CH_NO,
                ' both descending, and row 1 becomes NEW_HSP_NO and NEW_CH_NO. For example, rows
                ' (2,1), (3,1) and (3,2) give 3 and 2. Patients without any LORRIRIA_CH row are not
                ' matched by the inner join and are left unchanged.
                .setSQL("UPDATE MTW_SEARCH_WORK " & _
                        "   SET NEW_HSP_NO     = a.NEW_HSP_NO, " & _
                        "       NEW_CH_NO      = a.NEW_CH_NO, " & _
                        "       LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
                        "       LASTUPD_DT     = @LASTUPD_DT " & _
                        "  FROM MTW_SEARCH_WORK AS w " & _
                        " INNER JOIN (SELECT c.PATIENT_NO, " & _
                        "                    c.HSP_HISTORY_NO AS NEW_HSP_NO, " & _
                        "                    c.CH_NO          AS NEW_CH_NO, " & _
                        "                    ROW_NUMBER() OVER ( PARTITION BY c.PATIENT_NO " & _
                        "                                      ORDER BY c.HSP_HISTORY_NO DESC," & _
                        "                                               c.CH_NO DESC) AS ROWNUM " & _
                        "               FROM MTW_SEARCH_WORK AS w " & _
                        "              INNER JOIN LORRIRIA_CH as c ON w.PATIENT_NO = c.PATIENT_NO" & _
                        "              WHERE w.HOST_NM = @HOST_NM" & _
                        "              ) as a " & _
                        "   ON w.PATIENT_NO     = a.PATIENT_NO " & _
                        "  AND 1                = a.ROWNUM" & _
                        " WHERE w.HOST_NM = @HOST_NM", False)
                ' The parameters are bound again for the ranking update; the statement needs
                ' @HOST_NM, @LASTUPDUSER_CD and @LASTUPD_DT.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)
                ' The update runs inside the same transaction, so NEW_HSP_NO and NEW_CH_NO are
                ' committed together with the inserted rows.
                .execNonQuery(False)

                ' Commits only after every selected row and the ranking update have gone through.
                ' Nothing becomes visible part-way through.
                .ctlTran(clsDB.Enum_TranMode.Commit, False)

                ' True is returned only on this path; the SqlException path ends with False.
                Return True

            End With

        Catch ex As SqlClient.SqlException
            ' statTran is checked before rolling back, so no rollback is attempted when no
            ' transaction is open, for example if ctlTran Begin itself failed.
            If db.statTran Then
                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If

        Catch ex As Exception
            If db.statTran Then
                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If
            Throw

        Finally
            ' Releases the last DataRow reference on every exit path, including the early Return
            ' True.
            dr = Nothing

        End Try

    End Function
#End Region

#Region " DPCワークの作成 "

    ''' <summary>
    ''' DPCワークの作成
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks>DPCヘッダーは、設定による上限券に基づききほどん選択する</remarks>
    Public Function setDpcWork(ByVal db As clsDB) As Boolean

        ' Debug log entry marking the start of the DPC work build.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             Reflection.MethodInfo.GetCurrentMethod.Name, _
                             CST_LOG_PRODUCT, CST_LOG_CLASS, _
                             "ＤＰＣワークの作成 START")

        Try
            ' Holds 100 entries, indexes 0 to 99, which matches the TOP 100 of the extraction
            ' query. The index nCnt - 1 used below therefore never goes past 99.
            DpcHeader = New String(99) {}
            ' The lookups are rebuilt on every call, so headers and codes from an earlier run
            ' never carry over.
            DpcHeaderHash = New Hashtable
            DpcCodeList = New List(Of String)

            Dim enum_Sqls As ENUM_DPC_SQL()

            ' The order matters. The delete clears this host's old DPC rows, the insert rebuilds
            ' them from MTW_SEARCH_WORK, and the disease and operation updates then fill columns
            ' on those fresh rows. setSearchWork must already have filled MTW_SEARCH_WORK, or no
            ' rows are created.
            enum_Sqls = New ENUM_DPC_SQL() {ENUM_DPC_SQL.DEL_DPC, _
                                            ENUM_DPC_SQL.INS_DPC, _
                                            ENUM_DPC_SQL.UPD_DISEASE1, _
                                            ENUM_DPC_SQL.UPD_DISEASE5, _
                                            ENUM_DPC_SQL.UPD_DISEASE9, _
                                            ENUM_DPC_SQL.UPD_OPE}

            ' setDpcSql sets the statement and binds its parameters, and execNonQuery then runs
            ' it, once for each step in the list above.
            For Each s As ENUM_DPC_SQL In enum_Sqls
                Call setDpcSql(db, s)

                ' A failure stops the loop and propagates through the outer Catch. Steps already
                ' run are not undone here.
                db.execNonQuery()
            Next

            'DPCヘッダ出力項目及びコード項目を作成ワークに設定する
            Dim dm As New ArrayList
            ' Advances for every extraction row, including skipped ones. This keeps the column
            ' suffix, header index and hash key tied to the row's position in M_GRP_CD order.
            Dim nCnt As Integer = 0
            ' nCnt as three digits, used as the column suffix. For example, the seventh row gives
            ' "007" and so ASST_CD007, ASST007 and ASST_RNM007.
            Dim nCntS As String = Nothing
            ' Holds the UPDATE text built for the current extraction row.
            Dim SQL_Update As String = Nothing

            Try
                ' Only the query text is set here; execQuery below runs it and maps each result
                ' row onto a datDpcMst object in dm.
                Call setDpcSql(db, ENUM_DPC_SQL.SEL_DPC)

                '抽出項目より、補足項目（丸健連番を採番する）
                db.execQuery(GetType(sqlMakeWork.datDpcMst), dm, True)

                ' Each row either builds and runs one UPDATE on MTW_SEARCH_DPC and records its
                ' header, or is skipped with Continue For.
                For Each row As sqlMakeWork.datDpcMst In dm
                    nCnt += 1
                    nCntS = nCnt.ToString("000")
                    ' TABLE_CD is compared with the decimal strings "14" and "15", produced from
                    ' the hex literals through CByte and CStr.
                    Select Case row.TABLE_CD
                        Case CStr(CByte(&HE))
                            ' The code column is registered before EXTRACT_OBJECT is checked. An
                            ' item skipped by the Case Else below still makes chkDpcAsstCode
                            ' return True for its ASST_CDnnn key.
                            DpcCodeList.Add(String.Format("ASST_CD{0}", nCntS))

                            Select Case row.EXTRACT_OBJECT
                                ' The flag is read from the LORRIRIA_ASST1 row of the chapter that has
                                ' MAIN_DPM_FLG on. {0} is the suffix and {1} is FIELD_NM, which is
                                ' placed into the SQL text and must name a column of LORRIRIA_ASST1. A
                                ' matched row gets @FLG_ON as its code and the checkbox label as
                                ' both names.
                                Case 1 '主DPC抽出有の場合のUPDATE文
                                    ' A matching row gets @FLG_ON as its code, with the checkbox
                                    ' label as both names. Stays where the flag is not on keep
                                    ' whatever these columns already held.
                                    SQL_Update = _
                                        "UPDATE MTW_SEARCH_DPC " & _
                                        "   SET ASST_CD{0}	= @FLG_ON," & _
                                        "       ASST{0}		= @FLG_NM_ON," & _
                                        "       ASST_RNM{0} = @FLG_NM_ON," & _
                                        "       LASTUPD_DT	= @LASTUPD_DT " & _
                                        " FROM MTW_SEARCH_DPC AS w" & _
                                        " INNER JOIN LORRIRIA_CH          AS c" & _
                                        "    ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                        "   AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                        " INNER JOIN LORRIRIA_ASST1       AS a" & _
                                        "    ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                        "   AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                        "   AND c.CH_NO           = a.CH_NO" & _
                                        " WHERE w.HOST_NM                = @HOST_NM" & _
                                        "   AND c.MAIN_DPM_FLG           = @FLG_ON" & _
                                        "   AND a.{1}                    = @FLG_ON"

                                ' The flag is read as in case 1, from the chapter that has
                                ' MAIN_DPM_FLG on.
                                Case 2
                                    SQL_Update = _
                                        "UPDATE MTW_SEARCH_DPC " & _
                                        "   SET ASST_CD{0}	= @FLG_ON," & _
                                        "       ASST{0}		= @FLG_NM_ON," & _
                                        "       ASST_RNM{0} = @FLG_NM_ON," & _
                                        "       LASTUPD_DT	= @LASTUPD_DT " & _
                                        " FROM MTW_SEARCH_DPC AS w" & _
                                        " INNER JOIN LORRIRIA_CH          AS c" & _
                                        "    ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                        "   AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                        " INNER JOIN LORRIRIA_ASST1       AS a" & _
                                        "    ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                        "   AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                        "   AND c.CH_NO           = a.CH_NO" & _
                                        " WHERE w.HOST_NM                = @HOST_NM" & _
                                        "   AND c.MAIN_DPM_FLG           = @FLG_ON" & _
                                        "   AND a.{1}                    = @FLG_ON"

                                ' For TABLE_CD 14, EXTRACT_OBJECT other than 1 or 2 runs no SQL
                                ' and gets no header slot or hash entry.
                                Case Else
                                    SQL_Update = Nothing
                                    Continue For
                            End Select

                            'Field項目をSQL文にセットする
                            SQL_Update = String.Format(SQL_Update, nCntS, row.FIELD_NM)
                            ' The SQL text is set first because setDpcSql with UPD_ASST1 only
                            ' binds parameters and never sets statement text.
                            db.setSQL(SQL_Update, False)

                            ' Binds @FLG_ON, @FLG_NM_ON, @HOST_NM and @LASTUPD_DT for the
                            ' statement just set.
                            Call setDpcSql(db, ENUM_DPC_SQL.UPD_ASST1)

                        ' TABLE_CD 15 items read from LORRIRIA_ASST2. FIELD_NM is placed straight
                        ' into the SQL text, so it must name a column of that table.
                        Case CStr(CByte(&HF))
                            ' A FIELD_NM containing "combo" in any letter case, such as "Combo3",
                            ' takes the coded branch below. Any other name takes this value-only
                            ' branch.
                            If row.FIELD_NM.ToLower.IndexOf("combo") = -1 Then
                                ' The value-only branch writes just ASST{n} as text. It registers
                                ' no ASST_CD code, so chkDpcAsstCode returns False for these
                                ' items.
                                Select Case row.EXTRACT_OBJECT
                                    '主DPC
                                    Case 1
                                        ' The CASE compares the field name itself, as a literal,
                                        ' with 'DATE%'. A name starting with DATE is formatted
                                        ' with CONVERT style 111 (yyyy/mm/dd), and any other name
                                        ' gets a plain VARCHAR conversion.
                                        SQL_Update = String.Format( _
                                                "UPDATE MTW_SEARCH_DPC " & _
                                                "   SET ASST{0}		= CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, a.{1} ,111) " & _
                                                "                          ELSE CONVERT(VARCHAR,a.{1}) " & _
                                                "                 END, " & _
                                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                                " FROM MTW_SEARCH_DPC AS w" & _
                                                " INNER JOIN LORRIRIA_CH          AS c" & _
                                                "    ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                                "   AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                                " INNER JOIN LORRIRIA_ASST2       AS a" & _
                                                "    ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                                "   AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                                "   AND c.CH_NO           = a.CH_NO" & _
                                                " WHERE w.HOST_NM                = @HOST_NM" & _
                                                "   AND c.MAIN_DPM_FLG           = @FLG_ON", _
                                                nCntS, row.FIELD_NM)

                                    '主診療科最終地区中優先度最終DPC
                                    Case 3
                                        ' Among the stay's chapters with a non-null value, ranks
                                        ' by MAIN_DPM_FLG ascending and then CH_NO descending, and
                                        ' takes row 1. For example, chapters (flag 0, CH 1), (0,
                                        ' 3) and (1, 2) yield the value from flag 0, CH 3.
                                        SQL_Update = String.Format( _
                                                "UPDATE MTW_SEARCH_DPC " & _
                                                "   SET ASST{0}		= CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, s.VAL ,111) ELSE CONVERT(VARCHAR,s.VAL) END, " & _
                                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                                " FROM MTW_SEARCH_DPC AS p" & _
                                                " INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," & _
                                                "                    ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " & _
                                                "               FROM MTW_SEARCH_DPC AS w" & _
                                                "              INNER JOIN LORRIRIA_CH          AS c" & _
                                                "                 ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                                "                AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                                "              INNER JOIN LORRIRIA_ASST2       AS a" & _
                                                "                 ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                                "                AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                                "                AND c.CH_NO           = a.CH_NO" & _
                                                "              WHERE w.HOST_NM                = @HOST_NM" & _
                                                "                AND a.{1} IS NOT NULL " & _
                                                "       ) AS s" & _
                                                "   ON p.PATIENT_NO      = s.PATIENT_NO" & _
                                                "  AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" & _
                                                " WHERE p.HOST_NM                = @HOST_NM" & _
                                                "   AND s.ROW_NO                 = 1", _
                                                nCntS, row.FIELD_NM, "c.MAIN_DPM_FLG,c.CH_NO DESC")
                                    '主診療科診療科領域中優先度最終DPC
                                    Case 4
                                        ' Same as case 3 but with CH_NO ascending. The example
                                        ' chapters (0, 1), (0, 3) and (1, 2) now yield the value
                                        ' from flag 0, CH 1.
                                        SQL_Update = String.Format( _
                                                "UPDATE MTW_SEARCH_DPC " & _
                                                "   SET ASST{0}		= CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, s.VAL ,111) ELSE CONVERT(VARCHAR,s.VAL) END, " & _
                                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                                " FROM MTW_SEARCH_DPC AS p" & _
                                                " INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," & _
                                                "                    ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " & _
                                                "               FROM MTW_SEARCH_DPC AS w" & _
                                                "              INNER JOIN LORRIRIA_CH          AS c" & _
                                                "                 ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                                "                AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                                "              INNER JOIN LORRIRIA_ASST2       AS a" & _
                                                "                 ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                                "                AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                                "                AND c.CH_NO           = a.CH_NO" & _
                                                "              WHERE w.HOST_NM                = @HOST_NM" & _
                                                "                AND a.{1} IS NOT NULL " & _
                                                "       ) AS s" & _
                                                "   ON p.PATIENT_NO      = s.PATIENT_NO" & _
                                                "  AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" & _
                                                " WHERE p.HOST_NM                = @HOST_NM" & _
                                                "   AND s.ROW_NO                 = 1", _
                                                nCntS, row.FIELD_NM, "c.MAIN_DPM_FLG,c.CH_NO")
                                    '入院中地区中優先度最終DPC
                                    Case 5
                                        ' The inner format turns "a.{1}" into "a." plus FIELD_NM,
                                        ' so the ranking uses the field's own value ascending.
                                        ' Values 20, 5 and 12 across chapters give 5.
                                        SQL_Update = String.Format( _
                                                "UPDATE MTW_SEARCH_DPC " & _
                                                "   SET ASST{0}		= CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, s.VAL ,111) ELSE CONVERT(VARCHAR,s.VAL) END, " & _
                                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                                " FROM MTW_SEARCH_DPC AS p" & _
                                                " INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," & _
                                                "                    ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " & _
                                                "               FROM MTW_SEARCH_DPC AS w" & _
                                                "              INNER JOIN LORRIRIA_CH          AS c" & _
                                                "                 ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                                "                AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                                "              INNER JOIN LORRIRIA_ASST2       AS a" & _
                                                "                 ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                                "                AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                                "                AND c.CH_NO           = a.CH_NO" & _
                                                "              WHERE w.HOST_NM                = @HOST_NM" & _
                                                "                AND a.{1} IS NOT NULL " & _
                                                "       ) AS s" & _
                                                "   ON p.PATIENT_NO      = s.PATIENT_NO" & _
                                                "  AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" & _
                                                " WHERE p.HOST_NM                = @HOST_NM" & _
                                                "   AND s.ROW_NO                 = 1", _
                                                nCntS, row.FIELD_NM, String.Format("a.{1}", Nothing, row.FIELD_NM))
                                    ' Other EXTRACT_OBJECT values run nothing and record no
                                    ' header. nCnt has still advanced, so this row's DpcHeader
                                    ' slot stays Nothing.
                                    Case Else
                                        SQL_Update = Nothing
                                        Continue For
                                End Select
                            Else
                                ' Coded items register their ASST_CD column, so chkDpcAsstCode
                                ' returns True for this suffix.
                                DpcCodeList.Add(String.Format("ASST_CD{0}", nCntS))

                                Select Case row.EXTRACT_OBJECT
                                    '主DPC
                                    Case 1
                                        ' Resolves the item by matching the literal field name
                                        ' against MTM_ASST2_ITM.SPT_FIELD_NM, then the value
                                        ' against MTM_ASST2_CNT.CNT_CD. A stay whose value has no
                                        ' master entry is dropped by these inner joins and is not
                                        ' updated.
                                        SQL_Update = String.Format( _
                                                "UPDATE MTW_SEARCH_DPC " & _
                                                "   SET ASST_CD{0}	= a.{1}," & _
                                                "       ASST{0}		= MTM_ASST2_CNT.CNT_NM," & _
                                                "       ASST_RNM{0} = MTM_ASST2_CNT.CNT_RNM," & _
                                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                                " FROM MTW_SEARCH_DPC AS w" & _
                                                " INNER JOIN LORRIRIA_CH          AS c" & _
                                                "    ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                                "   AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                                " INNER JOIN LORRIRIA_ASST2       AS a" & _
                                                "    ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                                "   AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                                "   AND c.CH_NO           = a.CH_NO" & _
                                                " INNER JOIN MTM_ASST2_ITM " & _
                                                "    ON '{1}' " & _
                                                "	          = MTM_ASST2_ITM.SPT_FIELD_NM" & _
                                                " INNER JOIN MTM_ASST2_CNT " & _
                                                "    ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD " & _
                                                "   AND a.{1}                 = MTM_ASST2_CNT.CNT_CD" & _
                                                " WHERE w.HOST_NM                  = @HOST_NM" & _
                                                "   AND c.MAIN_DPM_FLG             = @FLG_ON", _
                                                nCntS, row.FIELD_NM)

                                    '主診療科最終地区中優先度最終DPC
                                    Case 3
                                        ' Ranked as in the value-only case 3 (flag ascending,
                                        ' CH_NO descending), then decoded through the same two
                                        ' masters. ASST_CD gets the raw value and ASST and
                                        ' ASST_RNM get its name and short name.
                                        SQL_Update = String.Format( _
                                                "UPDATE MTW_SEARCH_DPC " & _
                                                "   SET ASST_CD{0}  = s.VAL," & _
                                                "       ASST{0}		= MTM_ASST2_CNT.CNT_NM," & _
                                                "       ASST_RNM{0} = MTM_ASST2_CNT.CNT_RNM," & _
                                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                                " FROM MTW_SEARCH_DPC AS p" & _
                                                " INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," & _
                                                "                    ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " & _
                                                "               FROM MTW_SEARCH_DPC AS w" & _
                                                "              INNER JOIN LORRIRIA_CH          AS c" & _
                                                "                 ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                                "                AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                                "              INNER JOIN LORRIRIA_ASST2       AS a" & _
                                                "                 ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                                "                AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                                "                AND c.CH_NO           = a.CH_NO" & _
                                                "              WHERE w.HOST_NM                = @HOST_NM" & _
                                                "                AND a.{1} IS NOT NULL " & _
                                                "       ) AS s" & _
                                                "   ON p.PATIENT_NO      = s.PATIENT_NO" & _
                                                "  AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" & _
                                                " INNER JOIN MTM_ASST2_ITM " & _
                                                "    ON '{1}' " & _
                                                "	          = MTM_ASST2_ITM.SPT_FIELD_NM" & _
                                                " INNER JOIN MTM_ASST2_CNT " & _
                                                "    ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD " & _
                                                "   AND s.VAL                 = MTM_ASST2_CNT.CNT_CD" & _
                                                " WHERE p.HOST_NM                  = @HOST_NM" & _
                                                "   AND s.ROW_NO                   = 1", _
                                                nCntS, row.FIELD_NM, "c.MAIN_DPM_FLG,c.CH_NO DESC")

                                    '主診療科診療科領域中優先度最終DPC
                                    Case 4
                                        ' Ranked as in the value-only case 4 (flag ascending,
                                        ' CH_NO ascending), then decoded through MTM_ASST2_ITM and
                                        ' MTM_ASST2_CNT.
                                        SQL_Update = String.Format( _
                                                "UPDATE MTW_SEARCH_DPC " & _
                                                "   SET ASST_CD{0}  = s.VAL," & _
                                                "       ASST{0}		= MTM_ASST2_CNT.CNT_NM," & _
                                                "       ASST_RNM{0} = MTM_ASST2_CNT.CNT_RNM," & _
                                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                                " FROM MTW_SEARCH_DPC AS p" & _
                                                " INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," & _
                                                "                    ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " & _
                                                "               FROM MTW_SEARCH_DPC AS w" & _
                                                "              INNER JOIN LORRIRIA_CH          AS c" & _
                                                "                 ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                                "                AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                                "              INNER JOIN LORRIRIA_ASST2       AS a" & _
                                                "                 ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                                "                AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                                "                AND c.CH_NO           = a.CH_NO" & _
                                                "              WHERE w.HOST_NM                = @HOST_NM" & _
                                                "                AND a.{1} IS NOT NULL " & _
                                                "       ) AS s" & _
                                                "   ON p.PATIENT_NO      = s.PATIENT_NO" & _
                                                "  AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" & _
                                                " INNER JOIN MTM_ASST2_ITM " & _
                                                "    ON '{1}' " & _
                                                "	          = MTM_ASST2_ITM.SPT_FIELD_NM" & _
                                                " INNER JOIN MTM_ASST2_CNT " & _
                                                "    ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD " & _
                                                "   AND s.VAL                 = MTM_ASST2_CNT.CNT_CD" & _
                                                " WHERE p.HOST_NM                  = @HOST_NM" & _
                                                "   AND s.ROW_NO                   = 1", _
                                                nCntS, row.FIELD_NM, "c.MAIN_DPM_FLG,c.CH_NO")
                                    '入院中地区中優先度最終DPC
                                    Case 5
                                        ' Ranks by the field's own value ascending, as in the
                                        ' value-only case 5, then decodes the lowest non-null
                                        ' value through the masters.
                                        SQL_Update = String.Format( _
                                                "UPDATE MTW_SEARCH_DPC " & _
                                                "   SET ASST_CD{0}  = s.VAL," & _
                                                "       ASST{0}		= MTM_ASST2_CNT.CNT_NM," & _
                                                "       ASST_RNM{0} = MTM_ASST2_CNT.CNT_RNM," & _
                                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                                " FROM MTW_SEARCH_DPC AS p" & _
                                                " INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL," & _
                                                "                    ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " & _
                                                "               FROM MTW_SEARCH_DPC AS w" & _
                                                "              INNER JOIN LORRIRIA_CH          AS c" & _
                                                "                 ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                                "                AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                                "              INNER JOIN LORRIRIA_ASST2       AS a" & _
                                                "                 ON c.PATIENT_NO      = a.PATIENT_NO" & _
                                                "                AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" & _
                                                "                AND c.CH_NO           = a.CH_NO" & _
                                                "              WHERE w.HOST_NM                = @HOST_NM" & _
                                                "                AND a.{1} IS NOT NULL " & _
                                                "       ) AS s" & _
                                                "   ON p.PATIENT_NO      = s.PATIENT_NO" & _
                                                "  AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" & _
                                                " INNER JOIN MTM_ASST2_ITM " & _
                                                "    ON '{1}' " & _
                                                "	          = MTM_ASST2_ITM.SPT_FIELD_NM" & _
                                                " INNER JOIN MTM_ASST2_CNT " & _
                                                "    ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD " & _
                                                "   AND s.VAL                 = MTM_ASST2_CNT.CNT_CD" & _
                                                " WHERE p.HOST_NM                  = @HOST_NM" & _
                                                "   AND s.ROW_NO                   = 1", _
                                                nCntS, row.FIELD_NM, String.Format("a.{1}", Nothing, row.FIELD_NM))
                                    ' Unlisted EXTRACT_OBJECT values are skipped even though the
                                    ' ASST_CD key was already added to DpcCodeList above.
                                    Case Else
                                        SQL_Update = Nothing
                                        Continue For
                                End Select
                            End If

                            ' Both TABLE_CD 15 branches end here. The text is set before setDpcSql
                            ' adds the parameters.
                            db.setSQL(SQL_Update, False)
                            ' Binds @FLG_ON, @HOST_NM and @LASTUPD_DT for the statement just set.
                            Call setDpcSql(db, ENUM_DPC_SQL.UPD_ASST2)
                        ' Any TABLE_CD other than 14 or 15 is skipped. It gets no statement,
                        ' header slot or hash entry.
                        Case Else
                            Continue For

                    End Select

                    ' Runs the statement prepared for this row. Each extraction item costs one
                    ' round trip.
                    db.execNonQuery()

                    ' Stores "CONTENT,CONTENT_RNM" at the row's position. For example, the seventh
                    ' row's pair goes to index 6.
                    DpcHeader(nCnt - 1) = String.Format("{0},{1}", _
                                                        row.CONTENT, _
                                                        row.CONTENT_RNM)

                    ' Keyed by the same ASST_CDnnn name the UPDATE wrote, this holds only CONTENT.
                    ' Item assignment overwrites rather than failing on a repeated key.
                    DpcHeaderHash.Item(String.Format("ASST_CD{0}", nCntS)) = row.CONTENT
                Next

                ' Returns True once every extraction row has been handled. Errors leave through
                ' the Catch blocks instead.
                Return True

            Catch ex As Exception
                ' Rethrows so the Finally below still clears dm before the error leaves the
                ' method.
                Throw

            Finally
                ' Empties the result list on every exit path, including the early Return True.
                If dm IsNot Nothing Then
                    dm.Clear()
                    dm = Nothing
                End If

                ' Releases the last SQL text, which can be long.
                SQL_Update = Nothing

            End Try

        Catch ex As Exception
            ' The outer handler only rethrows; errors from the first six steps and from the item
            ' loop reach the caller unchanged.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' DPCヘッダーをObjectで返却
    ''' </summary>
    ''' <returns>DPCヘッダー配列（ObjectType）</returns>
    Public Function getDpcHeader() As String()
        ' Debug log entry before the header array is returned.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             Reflection.MethodInfo.GetCurrentMethod.Name, _
                             CST_LOG_PRODUCT, CST_LOG_CLASS, _
                             "ＤＰＣヘッダの返却 START")

        Try
            ' Returns the field's array reference, so the caller sees and can change the same
            ' array. It is Nothing before setDpcWork runs and after Dispose.
            Return DpcHeader

        Catch ex As Exception
            ' Rethrows unchanged; returning a field cannot normally fail.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' DPCヘッダーをObjectで返却
    ''' </summary>
    ''' <param name="key">キー</param>
    ''' <returns>DPCヘッダー（ObjectType）</returns>
    Public Function getDpcHeader(ByVal key As String) As String
        ' Debug log entry; it shares its message with the array overload.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             Reflection.MethodInfo.GetCurrentMethod.Name, _
                             CST_LOG_PRODUCT, CST_LOG_CLASS, _
                             "ＤＰＣヘッダの返却 START")

        Try
            ' Keys look like "ASST_CD007", built by setDpcWork from the three-digit position. The
            ' stored Object is returned as a String.
            If DpcHeaderHash.ContainsKey(key) Then
                Return DpcHeaderHash.Item(key)
            End If

            ' An unknown key, or a skipped or value-only item, gives Nothing rather than an
            ' exception.
            Return Nothing
        Catch ex As Exception
            ' A NullReferenceException from calling this before setDpcWork or after Dispose is
            ' rethrown here.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' ＤＰＣ補足項目の存在チェック
    ''' </summary>
    ''' <param name="key">キー</param>
    Public Function chkDpcAsstCode(ByVal key As String) As Boolean
        ' Debug log entry before the membership test.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             Reflection.MethodInfo.GetCurrentMethod.Name, _
                             CST_LOG_PRODUCT, CST_LOG_CLASS, _
                             "ＤＰＣ補足項目の存在チェック START")

        Try
            ' List.IndexOf compares strings with the default equality, which is ordinal and case
            ' sensitive. "asst_cd007" therefore does not match "ASST_CD007".
            If DpcCodeList.IndexOf(key) >= 0 Then
                Return True

            Else
                ' Returns False for keys never registered, which includes all value-only TABLE_CD
                ' 15 items.
                Return False
            End If
        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' SQLの設定(DPC作成ワーク用)
    ''' </summary>
    ''' <param name="type">DPCワーク用SQL区分</param>
    Private Sub setDpcSql(ByVal db As clsDB, ByRef type As ENUM_DPC_SQL)

        ' Logged under the fixed name "setSql" rather than the method's reflected name.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                             Me.GetType.Assembly.GetName.Name, Me.GetType.Name, _
                             "setSql", CST_LOG_PRODUCT, CST_LOG_CLASS, _
                             "SQL文/パラメータ設定")

        ' Each arm below sets the statement text itself, or expects the caller to have set it.
        ' Control then falls through to bind @HOST_NM and @LASTUPD_DT, except where an arm exits
        ' early.
        Try
            With db
                'クエリー作成
                Select Case type
                    ' Removes only this host's DPC rows, so other hosts' work is untouched.
                    Case ENUM_DPC_SQL.DEL_DPC
                        .setSQL("DELETE FROM MTW_SEARCH_DPC WHERE HOST_NM=@HOST_NM", False)

                    ' Groups by patient and HSP_HISTORY_NO, so several work rows for one stay
                    ' become one DPC row. For example, (P, 5, CH 1) and (P, 5, CH 2) give a single
                    ' (P, 5). MAX picks one LASTUPDUSER_CD for the group.
                    Case ENUM_DPC_SQL.INS_DPC
                        .setSQL("INSERT INTO MTW_SEARCH_DPC ( HOST_NM,PATIENT_NO,HSP_HISTORY_NO,LASTUPDUSER_CD,LASTUPD_DT)" & _
                                "SELECT HOST_NM,PATIENT_NO,HSP_HISTORY_NO,MAX(LASTUPDUSER_CD),@LASTUPD_DT " & _
                                " FROM MTW_SEARCH_WORK WHERE HOST_NM=@HOST_NM" & _
                                " GROUP BY HOST_NM,PATIENT_NO,HSP_HISTORY_NO", False)

                    '診断明細Ｆ(上３行）
                    Case ENUM_DPC_SQL.UPD_DISEASE1
                        ' All four joins are LEFT, so every host row is updated and slots without
                        ' a match are set to NULL. Slot 01 comes from the main chapter with
                        ' FIXED_CD, and slots 02 to 04 from the first disease carrying each flag,
                        ' ordered by CH_NO and DISEASE_SERIAL_NO.
                        .setSQL("UPDATE MTW_SEARCH_DPC " & _
                                "   SET ICD10_CD01	= s1.ICD10_CD," & _
                                "       DISEASE01	= s1.DISEASE," & _
                                "       ICD10_CD02	= s2.ICD10_CD," & _
                                "       DISEASE02	= s2.DISEASE," & _
                                "       ICD10_CD03	= s3.ICD10_CD," & _
                                "       DISEASE03	= s3.DISEASE," & _
                                "       ICD10_CD04	= s4.ICD10_CD," & _
                                "       DISEASE04	= s4.DISEASE," & _
                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                " FROM MTW_SEARCH_DPC p " & _
                                " LEFT JOIN  (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                     ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC AS w" & _
                                "              INNER JOIN LORRIRIA_CH          AS c" & _
                                "                 ON w.PATIENT_NO      = c.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON c.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND c.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "                AND c.CH_NO           = d.CH_NO" & _
                                "              INNER JOIN MTM_DISEASE_DIV AS m " & _
                                "                 ON d.DISEASE_DIV     = m.DISEASE_DIV_CD" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND c.MAIN_DPM_FLG           = @FLG_ON " & _
                                "                AND m.FIXED_CD               = @FIXED_CD" & _
                                "        ) as s1" & _
                                "   ON p.PATIENT_NO         = s1.PATIENT_NO" & _
                                "  AND p.HSP_HISTORY_NO     = s1.HSP_HISTORY_NO" & _
                                "  AND 1                    = s1.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC AS w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.HSP_CHANCE_DISEASE_FLG = @FLG_ON" & _
                                "        ) as s2" & _
                                "   ON p.PATIENT_NO         = s2.PATIENT_NO" & _
                                "  AND p.HSP_HISTORY_NO     = s2.HSP_HISTORY_NO" & _
                                "  AND 1                    = s2.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC AS w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.DISEASE_MED_RES_FLG1   = @FLG_ON" & _
                                "        ) as s3" & _
                                "   ON p.PATIENT_NO         = s3.PATIENT_NO" & _
                                "  AND p.HSP_HISTORY_NO     = s3.HSP_HISTORY_NO" & _
                                "  AND 1                    = s3.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC AS w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.DISEASE_MED_RES_FLG2   = @FLG_ON" & _
                                "        ) as s4" & _
                                "   ON p.PATIENT_NO         = s4.PATIENT_NO" & _
                                "  AND p.HSP_HISTORY_NO     = s4.HSP_HISTORY_NO" & _
                                "  AND 1                    = s4.ROW_NO" & _
                                " WHERE p.HOST_NM = @HOST_NM", False)

                        ' @FLG_ON is the integer value of CheckOn and is compared with each flag
                        ' column named in the statement.
                        .setParam("@FLG_ON", clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", CInt(clsConst.Enum_CheckBox_Flg.CheckOn))

                        ' @FIXED_CD is declared NVarChar but given the integer 1; it is compared
                        ' with MTM_DISEASE_DIV.FIXED_CD.
                        .setParam("@FIXED_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@FIXED_CD", 1)

                    '診断明細Ｆ(下２行）
                    Case ENUM_DPC_SQL.UPD_DISEASE5
                        ' Slots 05 to 08 take ranks 1 to 4 of the same HSP_DISEASE_FLG ranking. A
                        ' fifth flagged disease is not stored. Because the rank-1 join is INNER, a
                        ' stay with no flagged disease is not updated at all.
                        .setSQL("UPDATE MTW_SEARCH_DPC " & _
                                "   SET ICD10_CD05	= s1.ICD10_CD," & _
                                "       DISEASE05	= s1.DISEASE," & _
                                "       ICD10_CD06	= s2.ICD10_CD," & _
                                "       DISEASE06	= s2.DISEASE," & _
                                "       ICD10_CD07	= s3.ICD10_CD," & _
                                "       DISEASE07	= s3.DISEASE," & _
                                "       ICD10_CD08	= s4.ICD10_CD," & _
                                "       DISEASE08	= s4.DISEASE," & _
                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                " FROM MTW_SEARCH_DPC AS p" & _
                                " INNER JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.HSP_DISEASE_FLG        = @FLG_ON" & _
                                "       ) AS s1	" & _
                                "   ON p.PATIENT_NO		= s1.PATIENT_NO								" & _
                                "  AND p.HSP_HISTORY_NO	= s1.HSP_HISTORY_NO							" & _
                                "  AND 1					= s1.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.HSP_DISEASE_FLG        = @FLG_ON" & _
                                "       ) AS s2	" & _
                                "   ON p.PATIENT_NO		= s2.PATIENT_NO								" & _
                                "  AND p.HSP_HISTORY_NO	= s2.HSP_HISTORY_NO							" & _
                                "  AND 2					= s2.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.HSP_DISEASE_FLG        = @FLG_ON" & _
                                "       ) AS s3	" & _
                                "   ON p.PATIENT_NO		= s3.PATIENT_NO								" & _
                                "  AND p.HSP_HISTORY_NO	= s3.HSP_HISTORY_NO							" & _
                                "  AND 3					= s3.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.HSP_DISEASE_FLG        = @FLG_ON" & _
                                "       ) AS s4	" & _
                                "   ON p.PATIENT_NO		= s4.PATIENT_NO								" & _
                                "  AND p.HSP_HISTORY_NO	= s4.HSP_HISTORY_NO							" & _
                                "  AND 4					= s4.ROW_NO" & _
                                " WHERE p.HOST_NM = @HOST_NM", False)

                        ' This statement needs only @FLG_ON beyond the common parameters.
                        .setParam("@FLG_ON", clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", CInt(clsConst.Enum_CheckBox_Flg.CheckOn))

                    '診断明細Ｆ(残り４行）
                    Case ENUM_DPC_SQL.UPD_DISEASE9
                        ' Slots 09 to 12 hold ranks 1 to 4 of diseases with AFTER_HSP_DISEASE_FLG
                        ' on. As above, the INNER rank-1 join leaves stays without such a disease
                        ' untouched.
                        .setSQL("UPDATE MTW_SEARCH_DPC " & _
                                "   SET ICD10_CD09	= s1.ICD10_CD," & _
                                "       DISEASE09	= s1.DISEASE," & _
                                "       ICD10_CD10	= s2.ICD10_CD," & _
                                "       DISEASE10	= s2.DISEASE," & _
                                "       ICD10_CD11	= s3.ICD10_CD," & _
                                "       DISEASE11	= s3.DISEASE," & _
                                "       ICD10_CD12	= s4.ICD10_CD," & _
                                "       DISEASE12	= s4.DISEASE," & _
                                "       LASTUPD_DT	= @LASTUPD_DT  " & _
                                " FROM MTW_SEARCH_DPC AS p" & _
                                " INNER JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC AS w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.AFTER_HSP_DISEASE_FLG  = @FLG_ON" & _
                                "       ) AS s1	" & _
                                "   ON p.PATIENT_NO		= s1.PATIENT_NO								" & _
                                "  AND p.HSP_HISTORY_NO	= s1.HSP_HISTORY_NO							" & _
                                "  AND 1					= s1.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC AS w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.AFTER_HSP_DISEASE_FLG  = @FLG_ON" & _
                                "       ) AS s2	" & _
                                "   ON p.PATIENT_NO		= s2.PATIENT_NO								" & _
                                "  AND p.HSP_HISTORY_NO	= s2.HSP_HISTORY_NO							" & _
                                "  AND 2					= s2.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC AS w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.AFTER_HSP_DISEASE_FLG  = @FLG_ON" & _
                                "       ) AS s3	" & _
                                "   ON p.PATIENT_NO		= s3.PATIENT_NO								" & _
                                "  AND p.HSP_HISTORY_NO	= s3.HSP_HISTORY_NO							" & _
                                "  AND 3					= s3.ROW_NO" & _
                                " LEFT JOIN (SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " & _
                                "               FROM MTW_SEARCH_DPC AS w" & _
                                "              INNER JOIN LORRIRIA_DISEASE     AS d " & _
                                "                 ON w.PATIENT_NO      = d.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" & _
                                "              WHERE w.HOST_NM                = @HOST_NM " & _
                                "                AND d.AFTER_HSP_DISEASE_FLG  = @FLG_ON" & _
                                "       ) AS s4	" & _
                                "   ON p.PATIENT_NO		= s4.PATIENT_NO								" & _
                                "  AND p.HSP_HISTORY_NO	= s4.HSP_HISTORY_NO							" & _
                                "  AND 4					= s4.ROW_NO" & _
                                " WHERE p.HOST_NM = @HOST_NM", False)

                        ' Same flag binding as the other disease steps.
                        .setParam("@FLG_ON", clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", CInt(clsConst.Enum_CheckBox_Flg.CheckOn))

                    '手術明細（抽出優先度は環境設定による）
                    Case ENUM_DPC_SQL.UPD_OPE
                        ' A template filled below. {0} is a prefix for the ranking ORDER BY, ahead
                        ' of OPE_DT, CH_NO and OPE_SERIAL_NO, and {1} is an extra filter. Slots 01
                        ' to 05 take ranks 1 to 5, and the INNER rank-1 join skips stays with no
                        ' qualifying operation.
                        Dim OpeSqlSelect As String = _
                                "UPDATE MTW_SEARCH_DPC " & _
                                "   SET OPE_NM01			= o1.OPE_NM," & _
                                "       ICD9CM_CD01			= o1.ICD9CM_CD," & _
                                "       SCORE_CD01			= o1.SCORE_CD," & _
                                "       OPE_COUNT_CD01		= o1.OPE_COUNT_CD," & _
                                "       OPE_PART_CD01		= o1.OPE_PART_CD," & _
                                "       OPE_DT01			= o1.OPE_DT," & _
                                "       ANESTHESIA_CD01		= o1.ANESTHESIA_CD," & _
                                "       OPE_NM02			= o2.OPE_NM," & _
                                "       ICD9CM_CD02			= o2.ICD9CM_CD," & _
                                "       SCORE_CD02			= o2.SCORE_CD," & _
                                "       OPE_COUNT_CD02		= o2.OPE_COUNT_CD," & _
                                "       OPE_PART_CD02		= o2.OPE_PART_CD," & _
                                "       OPE_DT02			= o2.OPE_DT," & _
                                "       ANESTHESIA_CD02		= o2.ANESTHESIA_CD," & _
                                "       OPE_NM03			= o3.OPE_NM," & _
                                "       ICD9CM_CD03			= o3.ICD9CM_CD," & _
                                "       SCORE_CD03			= o3.SCORE_CD," & _
                                "       OPE_COUNT_CD03		= o3.OPE_COUNT_CD," & _
                                "       OPE_PART_CD03		= o3.OPE_PART_CD," & _
                                "       OPE_DT03			= o3.OPE_DT," & _
                                "       ANESTHESIA_CD03		= o3.ANESTHESIA_CD," & _
                                "       OPE_NM04			= o4.OPE_NM," & _
                                "       ICD9CM_CD04			= o4.ICD9CM_CD," & _
                                "       SCORE_CD04			= o4.SCORE_CD," & _
                                "       OPE_COUNT_CD04		= o4.OPE_COUNT_CD," & _
                                "       OPE_PART_CD04		= o4.OPE_PART_CD," & _
                                "       OPE_DT04			= o4.OPE_DT," & _
                                "       ANESTHESIA_CD04		= o4.ANESTHESIA_CD," & _
                                "       OPE_NM05			= o5.OPE_NM," & _
                                "       ICD9CM_CD05			= o5.ICD9CM_CD," & _
                                "       SCORE_CD05			= o5.SCORE_CD," & _
                                "       OPE_COUNT_CD05		= o5.OPE_COUNT_CD," & _
                                "       OPE_PART_CD05		= o5.OPE_PART_CD," & _
                                "       OPE_DT05			= o5.OPE_DT," & _
                                "       ANESTHESIA_CD05		= o5.ANESTHESIA_CD," & _
                                "       LASTUPD_DT			= @LASTUPD_DT  " & _
                                " FROM MTW_SEARCH_DPC AS w" & _
                                " INNER JOIN (SELECT o.PATIENT_NO,o.HSP_HISTORY_NO," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY o.PATIENT_NO,o.HSP_HISTORY_NO ORDER BY {0}o.OPE_DT,o.CH_NO,o.OPE_SERIAL_NO) AS ROW_NO," & _
                                "                    o.OPE_NM,o.ICD9CM_CD,o.SCORE_CD,o.OPE_COUNT_CD,o.OPE_PART_CD,o.OPE_DT,o.ANESTHESIA_DIV1 AS ANESTHESIA_CD " & _
                                "               FROM MTW_SEARCH_DPC " & _
                                "              INNER JOIN LORRIRIA_OPE		AS o" & _
                                "                 ON MTW_SEARCH_DPC.PATIENT_NO		= o.PATIENT_NO" & _
                                "                AND MTW_SEARCH_DPC.HSP_HISTORY_NO	= o.HSP_HISTORY_NO" & _
                                "              WHERE MTW_SEARCH_DPC.HOST_NM = @HOST_NM{1}" & _
                                "        ) AS o1" & _
                                "   ON w.PATIENT_NO = o1.PATIENT_NO" & _
                                "  AND w.HSP_HISTORY_NO  = o1.HSP_HISTORY_NO" & _
                                "  AND 1 = o1.ROW_NO " & _
                                " LEFT JOIN (SELECT o.PATIENT_NO,o.HSP_HISTORY_NO," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY o.PATIENT_NO,o.HSP_HISTORY_NO ORDER BY {0}o.OPE_DT,o.CH_NO,o.OPE_SERIAL_NO) AS ROW_NO," & _
                                "                    o.OPE_NM,o.ICD9CM_CD,o.SCORE_CD,o.OPE_COUNT_CD,o.OPE_PART_CD,o.OPE_DT,o.ANESTHESIA_DIV1 AS ANESTHESIA_CD " & _
                                "               FROM MTW_SEARCH_DPC " & _
                                "              INNER JOIN LORRIRIA_OPE		AS o" & _
                                "                 ON MTW_SEARCH_DPC.PATIENT_NO		= o.PATIENT_NO" & _
                                "                AND MTW_SEARCH_DPC.HSP_HISTORY_NO	= o.HSP_HISTORY_NO" & _
                                "              WHERE MTW_SEARCH_DPC.HOST_NM = @HOST_NM{1}" & _
                                "        ) AS o2" & _
                                "   ON w.PATIENT_NO = o2.PATIENT_NO" & _
                                "  AND w.HSP_HISTORY_NO  = o2.HSP_HISTORY_NO" & _
                                "  AND 2 = o2.ROW_NO " & _
                                " LEFT JOIN (SELECT o.PATIENT_NO,o.HSP_HISTORY_NO," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY o.PATIENT_NO,o.HSP_HISTORY_NO ORDER BY {0}o.OPE_DT,o.CH_NO,o.OPE_SERIAL_NO) AS ROW_NO," & _
                                "                    o.OPE_NM,o.ICD9CM_CD,o.SCORE_CD,o.OPE_COUNT_CD,o.OPE_PART_CD,o.OPE_DT,o.ANESTHESIA_DIV1 AS ANESTHESIA_CD " & _
                                "               FROM MTW_SEARCH_DPC " & _
                                "              INNER JOIN LORRIRIA_OPE		AS o" & _
                                "                 ON MTW_SEARCH_DPC.PATIENT_NO		= o.PATIENT_NO" & _
                                "                AND MTW_SEARCH_DPC.HSP_HISTORY_NO	= o.HSP_HISTORY_NO" & _
                                "              WHERE MTW_SEARCH_DPC.HOST_NM = @HOST_NM{1}" & _
                                "        ) AS o3" & _
                                "   ON w.PATIENT_NO = o3.PATIENT_NO" & _
                                "  AND w.HSP_HISTORY_NO  = o3.HSP_HISTORY_NO" & _
                                "  AND 3 = o3.ROW_NO " & _
                                " LEFT JOIN (SELECT o.PATIENT_NO,o.HSP_HISTORY_NO," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY o.PATIENT_NO,o.HSP_HISTORY_NO ORDER BY {0}o.OPE_DT,o.CH_NO,o.OPE_SERIAL_NO) AS ROW_NO," & _
                                "                    o.OPE_NM,o.ICD9CM_CD,o.SCORE_CD,o.OPE_COUNT_CD,o.OPE_PART_CD,o.OPE_DT,o.ANESTHESIA_DIV1 AS ANESTHESIA_CD " & _
                                "               FROM MTW_SEARCH_DPC " & _
                                "              INNER JOIN LORRIRIA_OPE		AS o" & _
                                "                 ON MTW_SEARCH_DPC.PATIENT_NO		= o.PATIENT_NO" & _
                                "                AND MTW_SEARCH_DPC.HSP_HISTORY_NO	= o.HSP_HISTORY_NO" & _
                                "              WHERE MTW_SEARCH_DPC.HOST_NM = @HOST_NM{1}" & _
                                "        ) AS o4" & _
                                "   ON w.PATIENT_NO = o4.PATIENT_NO" & _
                                "  AND w.HSP_HISTORY_NO  = o4.HSP_HISTORY_NO" & _
                                "  AND 4 = o4.ROW_NO " & _
                                " LEFT JOIN (SELECT o.PATIENT_NO,o.HSP_HISTORY_NO," & _
                                "                    ROW_NUMBER() OVER(PARTITION BY o.PATIENT_NO,o.HSP_HISTORY_NO ORDER BY {0}o.OPE_DT,o.CH_NO,o.OPE_SERIAL_NO) AS ROW_NO," & _
                                "                    o.OPE_NM,o.ICD9CM_CD,o.SCORE_CD,o.OPE_COUNT_CD,o.OPE_PART_CD,o.OPE_DT,o.ANESTHESIA_DIV1 AS ANESTHESIA_CD " & _
                                "               FROM MTW_SEARCH_DPC " & _
                                "              INNER JOIN LORRIRIA_OPE		AS o" & _
                                "                 ON MTW_SEARCH_DPC.PATIENT_NO		= o.PATIENT_NO" & _
                                "                AND MTW_SEARCH_DPC.HSP_HISTORY_NO	= o.HSP_HISTORY_NO" & _
                                "              WHERE MTW_SEARCH_DPC.HOST_NM = @HOST_NM{1}" & _
                                "        ) AS o5" & _
                                "   ON w.PATIENT_NO = o5.PATIENT_NO" & _
                                "  AND w.HSP_HISTORY_NO  = o5.HSP_HISTORY_NO" & _
                                "  AND 5 = o5.ROW_NO" & _
                                " WHERE w.HOST_NM = @HOST_NM"

                        ' The setting is lower-cased, so "A" and "a" select the same ordering.
                        Dim ope_div As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00179).ToLower

                        Try
                            ' Settings a to d sort first by the chosen column, then by OPE_DIV,
                            ' and keep only operations where that column is not null.
                            Select Case ope_div
                                Case "a"
                                    ' Ranks by REMARKS1, then OPE_DIV, then the fixed keys. For
                                    ' example, REMARKS1 values 2 and 1 on one stay put the
                                    ' operation with 1 in slot 01.
                                    OpeSqlSelect = String.Format(OpeSqlSelect, "o.REMARKS1,o.OPE_DIV,", "  AND o.REMARKS1 Is NOT NULL")

                                Case "b"
                                    OpeSqlSelect = String.Format(OpeSqlSelect, "o.REMARKS2,o.OPE_DIV,", "  AND o.REMARKS2 Is NOT NULL")

                                Case "c"
                                    OpeSqlSelect = String.Format(OpeSqlSelect, "o.ASST_DIV1,o.OPE_DIV,", "  AND o.ASST_DIV1 Is NOT NULL")

                                Case "d"
                                    OpeSqlSelect = String.Format(OpeSqlSelect, "o.ASST_DIV2,o.OPE_DIV,", "  AND o.ASST_DIV2 Is NOT NULL")

                                ' A numeric setting keeps only operations whose OPE_DIV equals it
                                ' and ranks by the fixed keys alone. Any other text ranks by
                                ' OPE_DIV first, with no filter.
                                Case Else
                                    'ただし、クライアント環境に固定値を設定した場合
                                    '1.クライアント環境の設定値は、3桁
                                    '2.ＤＢの手術明細.手術区分　が存在していないと固定してしまう
                                    If IsNumeric(ope_div) Then
                                        ' Passing Nothing for {0} formats as empty, so the ranking
                                        ' starts at OPE_DT.
                                        OpeSqlSelect = String.Format(OpeSqlSelect, Nothing, "  AND o.OPE_DIV = @OPE_DIV")

                                        ' The text is set here, not below, so that @OPE_DIV can be
                                        ' bound right after it.
                                        db.setSQL(OpeSqlSelect, False)

                                        db.setParam("@OPE_DIV", clsDB.Enum_dbType.dbNVarChar)
                                        db.setVal("@OPE_DIV", ope_div, False)

                                        ' Setting this to Nothing skips the second setSQL below,
                                        ' so the statement and its @OPE_DIV binding stay as set
                                        ' here.
                                        OpeSqlSelect = Nothing

                                    Else
                                        ' Ranks by OPE_DIV first and then the fixed keys, with no
                                        ' filter.
                                        OpeSqlSelect = String.Format(OpeSqlSelect, "o.OPE_DIV,", Nothing)
                                    End If
                            End Select

                            '任意手術文字列のSQL文を作成していたら再度設定
                            If OpeSqlSelect IsNot Nothing Then
                                ' Sets the finished text for the a to d branches and the
                                ' non-numeric branch. The common parameters are bound after this
                                ' Select ends.
                                db.setSQL(OpeSqlSelect, False)
                            End If

                        Catch ex As Exception
                            ' Rethrows errors from formatting or from setting the SQL; the Finally
                            ' still clears the locals.
                            Throw

                        Finally
                            ' Releases the long statement text on every path.
                            OpeSqlSelect = Nothing
                            ' Clears the setting string read above.
                            ope_div = Nothing
                        End Try

                    'SELECT文はここで作成
                    Case ENUM_DPC_SQL.SEL_DPC
                        ' Reads at most 100 items where L_GRP_CD is 1 and M_GRP_CD is not empty,
                        ' ordered by M_GRP_CD. That order fixes each item's three-digit suffix in
                        ' setDpcWork.
                        db.setSQL("SELECT TOP 100 TABLE_CD,FIELD_NM,EXTRACT_OBJECT,CONTENT,CONTENT_RNM " & _
                                  " FROM MTM_EXTRACT_ITM" & _
                                  " WHERE L_GRP_CD = 1   AND M_GRP_CD<> ''" & _
                                  " ORDER BY M_GRP_CD", False)

                        ' Exits so that the SELECT gets no @HOST_NM or @LASTUPD_DT parameters.
                        Exit Sub

                    ' The caller has already set the statement text; this arm only binds the flag
                    ' value and its label.
                    Case ENUM_DPC_SQL.UPD_ASST1
                        .setParam("@FLG_ON", clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", CInt(clsConst.Enum_CheckBox_Flg.CheckOn))

                        ' The checkbox table supplies the text shown for CheckOn, which the UPDATE
                        ' writes into both ASST and ASST_RNM.
                        Dim dtCheckBox As DataTable = clsConst.getCheckBox
                        Try
                            .setParam("@FLG_NM_ON", clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@FLG_NM_ON", clsMRPCOMMON.getDtItem(dtCheckBox, clsConst.Enum_CheckBox_Flg.CheckOn))

                        Finally
                            ' The table is disposed in Finally, so it is freed even if binding the
                            ' label fails.
                            dtCheckBox.Dispose()
                            dtCheckBox = Nothing
                        End Try

                    ' The caller has set the TABLE_CD 15 text; only the flag value is bound here.
                    Case ENUM_DPC_SQL.UPD_ASST2
                        .setParam("@FLG_ON", clsDB.Enum_dbType.dbInt)
                        .setVal("@FLG_ON", CInt(clsConst.Enum_CheckBox_Flg.CheckOn))

                    ' Every named enum value is handled above. Any other byte value binds nothing
                    ' and leaves the current statement as it is.
                    Case Else
                        Exit Sub
                End Select

                ' Common binding reached by every arm except SEL_DPC and Case Else; each
                ' work-table statement filters on @HOST_NM.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)

                ' Each statement is stamped with the time setDpcSql was called, so the steps of
                ' one run carry slightly different LASTUPD_DT values.
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now())
            End With

        Catch ex As Exception
            Throw

        End Try

    End Sub

#End Region

End Class
#End Region
