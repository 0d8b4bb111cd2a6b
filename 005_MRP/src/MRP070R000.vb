''' <summary>
''' Prepares and prints a report from the rows a user has marked as selected in a bound
''' DataGridView. exeReport looks up the print setting for the calling form and this runtime type.
''' On one database connection it then clears and rewrites the header work data and the per-host
''' MTW_SEARCH_OPE work rows. Only after that does it ask BRIVIVEL.clsReportFunc to print or
''' preview. setWorkData inserts one work row per selected grid row using the INSERT prepared by
''' setSql, then runs setSql's UPDATE, which fills the remaining columns from joined patient, course
''' and operation tables; pMakeWork turns both the work delete and the work insert on or off.
''' </summary>
Public Class MRP070R000
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable
    ''' <summary>
    ''' setSql handles INS and UPD; any other value, DEL included, falls to its Case Else and sets
    ''' no SQL.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS
        UPD
        DEL
    End Enum

    '******************************************************************************
    '* 処理概要   : 手術情報一覧（Report）コンストラクタ
    '* 戻り値     : void
    '* 作成日     : 2010.10.28
    '******************************************************************************
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean)
        ' The constructor only stores its arguments; no database or report work happens until
        ' exeReport is called.
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork

    End Sub

    '******************************************************************************
    '* 処理概要   : デストラクタ
    '* 戻り値     : void
    '* 作成日     : 2010.10.28
    '******************************************************************************
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' When disposing, references are dropped and the Boolean fields fall back to False, since
        ' Nothing assigned to a Boolean is False.
        If disposing = True Then
            Me.pForm = Nothing
            Me.pPrint = Nothing
            Me.pDgv = Nothing
            Me.pTitle = Nothing
            Me.pPrivacy = Nothing
            Me.pMakeWork = Nothing
        End If
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    '******************************************************************************
    '* 処理概要   : 実行処理
    '* 戻り値     : 成否
    '* 作成日     : 2010.10.28
    '******************************************************************************
    Public Overridable Function exeReport() As Boolean
        ' ローカル変数宣言
        Const METHOD_NM As String = "exeReport"
        Dim brivivelTXTPRINTSETTING As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
        Dim brivivelCom As BRIVIVEL.clsCom
        Dim lodXTMPRINTSETTING As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim strXlsPath As String = Nothing

        '--------------------------------------------------
        '処理開始ログ出力
        '--------------------------------------------------
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, METHOD_NM, "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")
        '##################################################

        Try
            '====================================================================================================
            '帳票保存パスを設定する
            '====================================================================================================
            '------------------------------
            'プロパティクラス生成
            '------------------------------
            brivivelTXTPRINTSETTING = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS()

            '------------------------------
            '帳票保存パス取得処理の呼び出し
            '------------------------------
            lodXTMPRINTSETTING = brivivelTXTPRINTSETTING.getAccessSettingOneRec(Me.pForm.Name, Me.GetType().Name)
            ' No print setting row for this form name and runtime type name means nothing is
            ' printed. A subclass such as MRP070R010 looks up its own row because
            ' Me.GetType().Name gives the subclass name.
            If lodXTMPRINTSETTING Is Nothing Then Return False

            '------------------------------
            'ファイルパス生成（テンプレートパス＋ファイル名）
            '------------------------------
            brivivelCom = New BRIVIVEL.clsCom()
            ' FILE_NM from the setting is turned into the template path that clsReportFunc opens;
            ' REPORT_NM and the print flag go to it as well.
            strXlsPath = brivivelCom.setReportPath(lodXTMPRINTSETTING.FILE_NM)

            '------------------------------
            '印刷処理
            '------------------------------
            Using brivivelReport As New BRIVIVEL.clsReportFunc(Me.pForm, strXlsPath, lodXTMPRINTSETTING.REPORT_NM, Me.pPrint)
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    ' The order matters: old header and work rows are removed before the new
                    ' header is inserted and the work rows are built, so the report reads only
                    ' this run's data. The header key here is the runtime type name, the same
                    ' value getHeaderData writes to PRT_ID.
                    Call brivivelReport.exeHeaderDel(db, Me.GetType.Name, True)                    'ヘッダワーク削除SQL/パラメータ設定&SQL実行
                    Call brivivelReport.exeWorkDel(db, Me.getDelSql, "@HOST_NM", True)             'ワーク削除
                    Call brivivelReport.exeHeaderIns(db, Me.getHeaderData, True)                   'ヘッダワーク作成SQL/パラメータ設定&SQL実行
                    ' A False from setWorkData leaves both Using blocks early, so the connection
                    ' and the report object are disposed and no print or preview happens.
                    If Not Me.setWorkData(db) Then Return False                               'ワークデータ作成
                End Using

                'プレビューの表示有無をチェックする
                If Not brivivelReport.AcPrint(lodXTMPRINTSETTING.NUMBERPRINTED) Then Return False
            End Using
        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace; the Finally still clears the
            ' local references.
            Throw
        Finally
            brivivelTXTPRINTSETTING = Nothing
            lodXTMPRINTSETTING = Nothing
            brivivelCom = Nothing
        End Try

        '処理終了
        Return True
    End Function

    '******************************************************************************
    '* 処理概要   : ワーク削除SQL取得処理
    '* 作成日     : 2010.10.28
    '******************************************************************************
    Protected Overridable Function getDelSql() As String
        ' ローカル変数宣言
        Const METHOD_NM As String = "getDelSql"

        '--------------------------------------------------
        '処理開始ログ出力
        '--------------------------------------------------
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, METHOD_NM, "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")
        '##################################################

        Try
            ' The delete is limited to rows whose HOST_NM matches the bound value, so rows written
            ' by other hosts stay. When pMakeWork is False, Nothing is returned, matching
            ' setWorkData, which then writes no work rows.
            If Me.pMakeWork = True Then
                Return "DELETE FROM MTW_SEARCH_OPE WHERE HOST_NM=@HOST_NM"
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    '******************************************************************************
    '* 処理概要   : ヘッダ情報取得処理
    '* 作成日     : 2010.10.28
    '******************************************************************************
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader
        ' ローカル変数宣言
        Const METHOD_NM As String = "getHeaderData"

        '--------------------------------------------------
        '処理開始ログ出力
        '--------------------------------------------------
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, METHOD_NM, "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")
        '##################################################

        Try
            Dim brivivelHead As New BRIVIVEL.datHeader()

            With brivivelHead
                ' PRT_ID uses the runtime type name, so each subclass writes its own header row,
                ' matching the key used by exeHeaderDel.
                .PRT_ID = Me.GetType().Name
                .TITLE_NM = Me.pTitle
                ' CInt turns True into -1 and False into 0, and Math.Abs makes that 1 or 0. For
                ' example, pPrivacy = True gives STR1 = "1", and False gives "0".
                .STR1 = Math.Abs(CInt(Me.pPrivacy)).ToString
                .STR2 = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00062)

            End With
            Return brivivelHead
        Catch ex As Exception
            Throw
        End Try
    End Function

    '******************************************************************************
    '* 処理概要   : ワークデータ作成処理
    '* 戻り値     : 成否
    '* 作成日     : 2010.10.28
    '******************************************************************************
    Protected Overridable Function setWorkData(db As TELREMEX.clsDB) As Boolean
        ' ローカル変数宣言
        Const METHOD_NM As String = "setWorkData"

        '--------------------------------------------------
        '処理開始ログ出力
        '--------------------------------------------------
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, METHOD_NM, "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")
        '##################################################

        Dim lodDataGridViewRow As DataGridViewRow
        ' intCnt starts at 0, so the first selected row gets DSPORDER 1.
        Dim lodDataRow As DataRow = Nothing
        Dim intCnt As Integer

        Try
            ' With no work to build, the method counts as a success and skips both the insert and
            ' the header update.
            If Me.pMakeWork = False Then Return True

            'ワーク登録処理
            With db
                '------------------------------
                'SQL/パラメータ設定
                '------------------------------
                Call Me.setSql(db, ENUM_SQLTYPE.INS)

                ' Every grid row must be bound to a DataRowView whose table has SELECTED,
                ' PATIENT_NO, HSP_HISTORY_NO, CH_NO and SERIAL_NO columns. Otherwise the cast or
                ' the column lookups below fail and the exception is rethrown.
                For Each lodDataGridViewRow In Me.pDgv.Rows
                    lodDataRow = (CType(lodDataGridViewRow.DataBoundItem, DataRowView)).Row

                    ' Only rows with SELECTED equal to "1" are written, and DSPORDER counts only
                    ' those rows in grid order. For example, grid rows 1 to 5 with rows 2 and 4
                    ' selected are stored with DSPORDER 1 and 2.
                    If lodDataRow("SELECTED") = CStr(1) Then
                        intCnt += 1
                        .setVal("@DSPORDER", intCnt)
                        .setVal("@PATIENT_NO", lodDataRow("PATIENT_NO").ToString())                         '患者番号
                        .setVal("@HSP_HISTORY_NO", lodDataRow("HSP_HISTORY_NO").ToString())                 '入院歴番号
                        .setVal("@CH_NO", lodDataRow("CH_NO").ToString())                                   '科歴番号
                        ' SERIAL_NO from the grid is stored in OPE_SERIAL_NO, the column the
                        ' UPD uses to join LORRIRIA_OPE.
                        .setVal("@SERIAL_NO", lodDataRow("SERIAL_NO").ToString())                           'シリアル番号

                        'ワーク追加
                        .execNonQuery()
                    End If
                Next

                '------------------------------
                'ヘッダワーク更新SQL/パラメータ設定&SQL実行
                '------------------------------
                Call Me.setSql(db, ENUM_SQLTYPE.UPD)
                ' The UPDATE touches only this host's work rows. If it changes none, for example
                ' because no row was selected and none remain for the host, the method reports
                ' failure and exeReport prints nothing.
                If db.execNonQuery() = 0 Then Return False
            End With

        Catch ex As Exception
            Throw
        Finally
            lodDataRow = Nothing
        End Try

        Return True
    End Function

    '******************************************************************************
    '* 処理概要   : ワーク更新用SQL/パラメータ設定
    '* 作成日     : 2010.10.28
    '******************************************************************************
    Protected Overridable Sub setSql(db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE)
        ' ローカル変数宣言
        Const METHOD_NM As String = "setSql"

        '--------------------------------------------------
        '処理開始ログ出力
        '--------------------------------------------------
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, METHOD_NM, "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")
        '##################################################

        Try
            ' Only the statement and its type-specific parameters differ between the cases. The
            ' host, user and timestamp parameters are set once after the Select, so every row
            ' inserted with this setup shares one LASTUPD_DT.
            With db
                Select Case type
                    ' The INSERT stores the grid keys and the display order. @HOST_NM,
                    ' @LASTUPDUSER_CD and @LASTUPD_DT get their values below, while the five row
                    ' parameters are filled per row by setWorkData.
                    Case ENUM_SQLTYPE.INS
                        '手術一覧Excel出力用ワーク
                        .setSQL(
                              "INSERT INTO MTW_SEARCH_OPE ( " _
                              & "HOST_NM," _
                              & "DSPORDER," _
                              & "PATIENT_NO," _
                              & "HSP_HISTORY_NO," _
                              & "CH_NO," _
                              & "OPE_SERIAL_NO," _
                              & "LASTUPDUSER_CD," _
                              & "LASTUPD_DT" _
                              & ") VALUES ( " _
                              & "@HOST_NM," _
                              & "@DSPORDER," _
                              & "@PATIENT_NO," _
                              & "@HSP_HISTORY_NO," _
                              & "@CH_NO," _
                              & "@SERIAL_NO," _
                              & "@LASTUPDUSER_CD," _
                              & "@LASTUPD_DT" _
                              & ")", False)
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    ' The UPDATE fills the descriptive columns of this host's work rows from the
                    ' patient basic table (B), the course table (c) and the operation table (i).
                    ' The match uses the keys written by the INSERT. Because the joins are LEFT
                    ' JOINs, a work row with no match is kept and its copied columns become NULL.
                    Case ENUM_SQLTYPE.UPD
                        '手術一覧Excel出力用ワーク
                        .setSQL(
                              "UPDATE MTW_SEARCH_OPE SET " _
                            & "PATIENT_NM          =  b.PATIENT_NM," _
                            & "OPE_DIV             =  i.OPE_DIV," _
                            & "OPE_NM              =  i.OPE_NM," _
                            & "OPE_DT              =  i.OPE_DT," _
                            & "ANESTHESIA_DIV1     =  i.ANESTHESIA_DIV1," _
                            & "GENDER_CD           =  b.GENDER_CD," _
                            & "BIRTH_DT            =  b.BIRTH_DT," _
                            & "PATIENT_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," _
                            & "PATIENT_MONTH_AGE	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," _
                            & "PATIENT_DAY_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," _
                            & "BYOREKI_NO          =  c.BYOREKI_NO," _
                            & "DEPT_CD             =  c.DEPT_CD," _
                            & "WARD_CD             =  c.WARD_CD," _
                            & "DOCTOR_CD           =  c.DOCTOR_CD," _
                            & "START_CNL_CD        =  c.START_CNL_CD," _
                            & "START_DT            =  c.START_DT," _
                            & "END_CNL_CD          =  c.END_CNL_CD," _
                            & "END_OUTCOME_CD      =  c.END_OUTCOME_CD," _
                            & "END_DT              =  c.END_DT," _
                            & "HSP_DAYS            =  c.HSP_DAYS," _
                            & "OPE_TIME            =  i.OPE_TIME," _
                            & "OPE_REQUIRED_TIME   =  i.OPE_REQUIRED_TIME," _
                            & "ANESTHESIA_TIME     =  i.ANESTHESIA_TIME," _
                            & "ANESTHESIA_DIV2     =  i.ANESTHESIA_DIV2," _
                            & "ASST_DIV1           =  i.ASST_DIV1," _
                            & "ASST_DIV2           =  i.ASST_DIV2," _
                            & "REMARKS1            =  i.REMARKS1," _
                            & "REMARKS2            =  i.REMARKS2," _
                            & "ICD9CM_CD           =  i.ICD9CM_CD," _
                            & "PATIENT_KNM         =  b.PATIENT_KNM," _
                            & "ICD10_CD            =  i.SPT_DISEASE_ICD10_CD," _
                            & "DISEASE             =  i.SPT_DISEASE_NM," _
                            & "START_AGE           =  c.START_AGE," _
                            & "START_MONTH_AGE     =  c.START_MONTH_AGE," _
                            & "START_DAY_AGE       =  c.START_DAY_AGE," _
                            & "END_AGE             =  c.END_AGE," _
                            & "END_MONTH_AGE       =  c.END_MONTH_AGE," _
                            & "END_DAY_AGE         =  c.END_DAY_AGE," _
                            & "OPE_AGE             =  i.OPE_AGE," _
                            & "OPE_MONTH_AGE       =  i.OPE_MONTH_AGE," _
                            & "OPE_DAY_AGE         =  i.OPE_DAY_AGE," _
                            & "SCORE_CD            =  i.SCORE_CD," _
                            & "LASTUPDUSER_CD	    = @LASTUPDUSER_CD," _
                            & "LASTUPD_DT			= @LASTUPD_DT " _
                            & "FROM MTW_SEARCH_OPE AS w " _
                            & "      LEFT JOIN QUAVOTEC_BASICINFO AS B " _
                            & "                ON w.PATIENT_NO     = B.PATIENT_NO  " _
                            & "      LEFT JOIN LORRIRIA_CH AS c " _
                            & "                ON w.PATIENT_NO     = c.PATIENT_NO " _
                            & "               AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO " _
                            & "               AND w.CH_NO          = c.CH_NO  " _
                            & "      LEFT JOIN LORRIRIA_OPE AS i " _
                            & "                ON w.PATIENT_NO     = i.PATIENT_NO " _
                            & "               AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO " _
                            & "               AND w.CH_NO          = i.CH_NO " _
                            & "               AND w.OPE_SERIAL_NO  = i.OPE_SERIAL_NO " _
                            & "WHERE w.HOST_NM=@HOST_NM", False)
                        ' @ENV_AGE picks which ages fill PATIENT_AGE, PATIENT_MONTH_AGE and
                        ' PATIENT_DAY_AGE. For example, a setting of "1" copies c.START_AGE and
                        ' the other start values, and any other value copies the end values.
                        .setParam("@ENV_AGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@ENV_AGE", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00050))

                    ' Leaving here skips the shared parameters below too, so the connection is
                    ' left without any new statement or values.
                    Case Else
                        Exit Sub

                End Select

                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The host name bound here is what scopes both the inserted rows and the UPDATE's
                ' WHERE clause to this machine.
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' The timestamp is taken when setSql runs, not when each row is executed.
                .setVal("@LASTUPD_DT", Date.Now)

            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' These fields hold the constructor arguments until exeReport and its helper methods read
    ''' them; Boolean fields initialised with Nothing start as False.
    ''' </summary>
    Private pForm As TELREMEX.frmBase = Nothing
    Private pPrint As Boolean = Nothing
    Private pDgv As DataGridView = Nothing
    Private pTitle As String = Nothing
    Private pPrivacy As Boolean = Nothing
    ''' <summary>
    ''' pMakeWork decides both whether getDelSql returns a delete statement and whether setWorkData
    ''' writes any rows.
    ''' </summary>
    Private pMakeWork As Boolean = Nothing
    ''' <summary>
    ''' This label is passed to every debug log call in the class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "手術情報一覧（Report）"
End Class
