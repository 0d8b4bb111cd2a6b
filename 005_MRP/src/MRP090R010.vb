' Builds and prints or previews a report from a data grid. exeReport looks up the print setting
' for the calling form and this class, then works through one database connection in a fixed
' order: delete the old header, delete this host's work rows, insert a new header, and rebuild the
' work table. Only then does it hand off to printing. setWorkData inserts one work row per
' selected grid row and then fills the rest of each row's columns with a single joined UPDATE.
' setSql prepares the statement and parameters shared by those steps, and the constructor flags
' decide whether the work table is rebuilt at all.
Option Explicit On


''' <summary>
''' 検査情報一覧貼付
''' </summary>
Public Class MRP090R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "Destructor"

    '''<summary>IDisposable Interface Method</summary>
    '''<remarks>ApplicationからのCall時、外部リソースを明示して解放出来る。</remarks>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Only the field references are cleared; no unmanaged resource is held.
        If (disposing) Then
            '   Insert Codes here for releasing Managed Resources.
            Me.pForm = Nothing
            Me.pPrint = Nothing
            Me.pDgv = Nothing
            Me.pTitle = Nothing
            Me.pPrivacy = Nothing
            Me.pMakeWork = Nothing
        End If
        '   Insert Codes here for releasing Non Managed Resources.
    End Sub
    '''<summary>IDisposable Interface Method</summary>
    '''<remarks>IDisposable Interface Method</remarks>
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        ' Releases the fields and then suppresses finalization so the object is not queued again
        ' for the finalizer.
        Call Me.Dispose(True)
        MyBase.Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Constructor"

#Region "定数宣言"
    ''' <summary>
    ''' Class label passed to every log call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "検査情報一覧（Report）"

#End Region

#Region "変数宣言"
    ''' <summary>
    ''' All six fields are set only by the constructor and read by the report steps. pPrint goes to
    ''' the report function, pPrivacy to the header, and pMakeWork gates both the work delete SQL
    ''' and the work rebuild.
    ''' </summary>
    Private pForm As TELREMEX.frmBase = Nothing      'フォームクラス
    Private pPrint As Boolean = Nothing         '直接印刷フラグ
    Private pDgv As DataGridView = Nothing      'グリッドデータ
    Private pTitle As String = Nothing          'タイトル
    Private pPrivacy As Boolean = Nothing       '入退院歴非表示フラグ
    Private pMakeWork As Boolean = Nothing      'ワーク作成フラグ

#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pMakeWork As Boolean)
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
    End Sub

#End Region

#Region "Method"

    ''' <summary>
    ''' Selects the statement setSql prepares. INS and UPD have cases, while any other value makes
    ''' setSql exit before setting parameters.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS
        UPD
        DEL
    End Enum


    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    ''' <returns>bool</returns>
    Public Overridable Function exeReport() As Boolean
        ' The steps below must run in this order, because printing reads the header and work rows
        ' written just before it.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "exeReport", _
            "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")
        Dim acSettingAccess As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
        Dim acSetting As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim reportFullPath As String = Nothing
        Dim clsCom As BRIVIVEL.clsCom
        Try
            acSettingAccess = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
            'アクセス設定マスター取得
            acSetting = acSettingAccess.getAccessSettingOneRec(Me.pForm.Name, Me.GetType().Name)

            ' With no print setting row for this form name and class name, nothing is deleted or
            ' printed and the caller gets False.
            If acSetting Is Nothing Then Return False
            clsCom = New BRIVIVEL.clsCom
            'レポートのフルパスを設定
            reportFullPath = clsCom.setReportPath(acSetting.FILE_NM)
            'Reportセットアップ
            Using clsRF As BRIVIVEL.clsReportFunc = New BRIVIVEL.clsReportFunc(Me.pForm, reportFullPath, acSetting.REPORT_NM, Me.pPrint)

                'データ処理
                Using cl As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    clsRF.exeHeaderDel(cl, Me.GetType.Name, True)
                    ' The delete text from getDelSql is parameterized by @HOST_NM, named here so
                    ' the delete is limited to this machine's work rows.
                    clsRF.exeWorkDel(cl, Me.getDelSql, "@HOST_NM", True)
                    clsRF.exeHeaderIns(cl, Me.getHeaderData, True)
                    ' A False from the work rebuild leaves the Using blocks and skips printing.
                    If Not Me.setWorkData(cl) Then Return False
                End Using

                'プレビュー処理
                If clsRF.AcPrint(acSetting.NUMBERPRINTED) = False Then Return False
            End Using

            Return True
        Catch ex As Exception
            ' Rethrows with the original stack. The Finally still clears the locals.
            Throw
        Finally
            acSettingAccess = Nothing
            acSetting = Nothing
            clsCom = Nothing
        End Try
    End Function

    ''' <summary>
    ''' ワーク削除SQL取得
    ''' </summary>
    ''' <returns>sqlText</returns>
    Protected Overridable Function getDelSql() As String
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getDelSql", _
           "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")

        Try
            If Me.pMakeWork Then
                ' Removes only rows keyed by this host's name, the same key that the insert and
                ' update use.
                Return "DELETE FROM MTW_SEARCH_TEST WHERE HOST_NM=@HOST_NM"
            Else
                ' When work rows are not being rebuilt, no delete text is supplied, so existing
                ' work rows are not targeted by this method.
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ヘッダ情報取得
    ''' </summary>
    ''' <returns>ヘッダ情報</returns>
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeaderData", _
                                 "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")
        Try
            Dim acReport As New BRIVIVEL.datHeader
            With acReport
                .PRT_ID = Me.GetType().Name
                .TITLE_NM = Me.pTitle
                ' VB converts True to -1 and False to 0, so Abs yields "1" when the flag is True
                ' and "0" when it is False.
                .STR1 = Math.Abs(CType(Me.pPrivacy, Integer)).ToString                      '入退院歴表示区分
                .STR2 = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001)
            End With

            Return acReport
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ワークデータ作成
    ''' </summary>
    ''' <returns>bool</returns>
    Protected Overridable Function setWorkData(ByVal db As TELREMEX.clsDB) As Boolean
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setWorkData", _
            "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")

        Dim drwView As DataRow = Nothing
        Try
            ' With pMakeWork False the work table is left as is and the report goes on to print.
            If Me.pMakeWork = False Then Return True
            With db
                ' The insert text and parameters are prepared once before the loop. Host, user and
                ' timestamp values are set there too, so every inserted row shares one timestamp
                ' and only the per-row values change below.
                Call Me.setSql(db, ENUM_SQLTYPE.INS)

                '一覧の行を登録
                Dim i As Integer
                For Each row As DataGridViewRow In pDgv.Rows

                    ' Each grid row must be bound to a DataRowView whose row has SELECTED,
                    ' PATIENT_NO, HSP_HISTORY_NO, CH_NO and SERIAL_NO columns.
                    drwView = CType(row.DataBoundItem, DataRowView).Row

                    ' Only rows whose SELECTED value equals "1" are written.
                    If drwView("SELECTED") = CStr(1) Then
                        With db

                            ' i starts at 0 and is raised only for selected rows, so numbering has
                            ' no gaps. For example, if grid rows 1 and 3 are selected, they get
                            ' display orders 1 and 2.
                            i = i + 1
                            .setVal("@DSPORDER", i)
                            .setVal("@PATIENT_NO", drwView("PATIENT_NO").ToString)
                            .setVal("@HSP_HISTORY_NO", drwView("HSP_HISTORY_NO").ToString)
                            .setVal("@CH_NO", drwView("CH_NO").ToString)
                            ' SERIAL_NO is stored in the TEST_SERIAL_NO column, which the update
                            ' later joins on.
                            .setVal("@SERIAL_NO", drwView("SERIAL_NO").ToString)
                            .execNonQuery()


                        End With
                    End If
                Next

                '項目
                Call Me.setSql(db, ENUM_SQLTYPE.UPD)
                ' The update covers every work row for this host. A count of zero makes the method
                ' return False, which stops exeReport before printing.
                If db.execNonQuery() = 0 Then
                    Return False
                End If

            End With

            Return True
        Catch ex As Exception
            Throw
        Finally
            drwView = Nothing
        End Try
    End Function


    ''' <summary>
    ''' SQL文/パラメータ設定
    ''' </summary>
    Protected Overridable Sub setSql(ByVal db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE)
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setSql", _
            "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")
        Try
            With db
                ' Each case sets its own statement and its extra parameters. The shared parameters
                ' after the Select are then added for both cases.
                Select Case type
                    Case ENUM_SQLTYPE.INS
                        .setSQL("INSERT INTO MTW_SEARCH_TEST ( " _
                                & "HOST_NM," _
                                & "DSPORDER," _
                                & "PATIENT_NO," _
                                & "HSP_HISTORY_NO," _
                                & "CH_NO," _
                                & "TEST_SERIAL_NO," _
                                & "LASTUPDUSER_CD," _
                                & "LASTUPD_DT) VALUES ( " _
                                & "@HOST_NM," _
                                & "@DSPORDER," _
                                & "@PATIENT_NO," _
                                & "@HSP_HISTORY_NO," _
                                & "@CH_NO," _
                                & "@SERIAL_NO," _
                                & "@LASTUPDUSER_CD," _
                                & "@LASTUPD_DT)", False)
                        'パラメータ設定
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        ' The values arrive as strings from the grid, but HSP_HISTORY_NO and
                        ' SERIAL_NO are declared as integer parameters here.
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                    Case ENUM_SQLTYPE.UPD
                        ' LEFT JOINs keep every work row for this host, and columns from an
                        ' unmatched table are set to NULL. Patient details come from B, stay
                        ' details keyed by patient, history and CH number come from c, and test
                        ' details come from i, which also matches on the test serial number.
                        .setSQL("UPDATE MTW_SEARCH_TEST " _
                            & "SET PATIENT_NM          =  b.PATIENT_NM," _
                            & "TEST_DIV            =  i.TEST_DIV," _
                            & "TEST_NM             =  i.TEST_NM," _
                            & "TEST_DT             =  i.TEST_DT," _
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
                            & "ICD9CM_CD			=  i.ICD9CM_CD," _
                            & "PATIENT_KNM			=  b.PATIENT_KNM," _
                            & "START_AGE			=  c.START_AGE," _
                            & "START_MONTH_AGE		=  c.START_MONTH_AGE," _
                            & "START_DAY_AGE		=  c.START_DAY_AGE," _
                            & "END_AGE				=  c.END_AGE," _
                            & "END_MONTH_AGE		=  c.END_MONTH_AGE," _
                            & "END_DAY_AGE			=  c.END_DAY_AGE," _
                            & "LASTUPDUSER_CD		= @LASTUPDUSER_CD," _
                            & "LASTUPD_DT			= @LASTUPD_DT " _
                            & "FROM MTW_SEARCH_TEST AS w " _
                            & "      LEFT JOIN QUAVOTEC_BASICINFO AS B " _
                            & "                 ON w.PATIENT_NO     = B.PATIENT_NO " _
                            & "      LEFT JOIN LORRIRIA_CH AS c " _
                            & "                 ON w.PATIENT_NO     = c.PATIENT_NO " _
                            & "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO " _
                            & "                AND w.CH_NO          = c.CH_NO " _
                            & "      LEFT JOIN LORRIRIA_TEST AS i " _
                            & "                 ON w.PATIENT_NO     = i.PATIENT_NO " _
                            & "                AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO " _
                            & "                AND w.CH_NO          = i.CH_NO " _
                            & "                AND w.TEST_SERIAL_NO = i.TEST_SERIAL_NO " _
                            & "WHERE w.HOST_NM=@HOST_NM", False)
                        'パラメータ設定
                        .setParam("@ENV_AGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        '値設定
                        '環境設定取得
                        .setVal("@ENV_AGE", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00050))       '年齢表示
                    ' Any other statement type returns here without adding the host, user or
                    ' timestamp parameters.
                    Case Else
                        Exit Sub
                End Select
                '必ず設定する項目
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)        'ホスト名
                ' Both statements use @HOST_NM: the insert writes it and the update filters on it.
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)                    'ホスト名
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)      'ラストアップデートユーザーコード
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())         'ログインアカウントからラストアップデートユーザーコード取得
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)    'ラストアップデート日時
                ' Read once per setSql call. All inserted rows therefore share one timestamp, and
                ' the later update call stamps a newer one.
                .setVal("@LASTUPD_DT", Date.Now)                               'ラストアップデート日時
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
End Class
