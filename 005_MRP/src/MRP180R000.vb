' Prints an audit information list from the rows a user has ticked in a grid. exeReport reads the
' report settings for the calling form and the runtime class. Inside one report helper and one
' database connection, it clears and rewrites this host's header and work rows through the
' overridable getDelSql, getHeaderData and setWorkData, and then prints. The base setWorkData
' inserts one work row per selected grid row, then fills the other columns with one joined UPDATE.
' MRP180R010 reuses that flow under its own class name; MRP180R020 also rebuilds a second work
' table with one row per sheet code.
Imports TELREMEX
Imports TELREMEX.clsDB

''' <summary>
''' 監査情報一覧表用基底Class(印刷処理)
''' </summary>
''' <remarks>印刷処理を行う</remarks>
Public Class MRP180R000
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' SQL文種別
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        ''' <summary>
        ''' Only INS and UPD produce SQL in setSql. DEL, like any other value, makes setSql return
        ''' before any SQL text or parameter is set.
        ''' </summary>
        INS
        UPD
        DEL
    End Enum

    ''' <summary>
    ''' Every log call in this class's own methods passes this text; MRP180R020 declares its own
    ''' constant for its methods.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "監査情報一覧（Report）"      ' ログ出力
#Region "メンバー変数"
    ''' <summary>
    ''' Its Name is half of the key for the print-setting lookup in exeReport, and the form is
    ''' passed to the report helper.
    ''' </summary>
    Private pForm As TELREMEX.frmBase = Nothing
    ''' <summary>
    ''' Passed unchanged to the report helper's constructor.
    ''' </summary>
    Private pPrint As Boolean = False
    ''' <summary>
    ''' Source of the selected rows in setWorkData; every row must be bound to a DataRowView.
    ''' </summary>
    Private pDgv As DataGridView = Nothing
    ''' <summary>
    ''' Becomes TITLE_NM in the header row.
    ''' </summary>
    Private pTitle As String = Nothing
    ''' <summary>
    ''' Becomes STR1 in the header row, as "1" or "0".
    ''' </summary>
    Private pPrivacy As Boolean = False
    ''' <summary>
    ''' When False, getDelSql returns Nothing and the base setWorkData writes no work rows.
    ''' </summary>
    Private pMakeWork As Boolean = False
#End Region
#Region " IDisposable Support "

    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Drops the references to the form and grid; the Boolean fields fall back to False and the
        ' title to Nothing.
        If disposing Then
            pForm = Nothing
            pPrint = Nothing
            pDgv = Nothing
            pTitle = Nothing
            pPrivacy = Nothing
            pMakeWork = Nothing
        End If
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加されたコードは、破棄可能なパターンを正しく実装するために必要です。
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">呼び出し元フォーム</param>
    ''' <param name="pPrint">プレビュー可能か</param>
    ''' <param name="pDgv">DataGridView</param>
    ''' <param name="pTitle">タイトル</param>
    ''' <param name="pPrivacy">個人情報を含むか</param>
    ''' <param name="pMakeWork">ワーク作成要否</param>
    ''' <remarks></remarks>
    Public Sub New(pForm As TELREMEX.frmBase _
                   , pPrint As Boolean _
                   , pDgv As DataGridView _
                   , pTitle As String _
                   , pPrivacy As Boolean _
                   , pMakeWork As Boolean)

        ' Only stores the arguments; no database or report work happens until exeReport is called.
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork

    End Sub

    ''' <summary>
    ''' レポートメイン処理
    ''' </summary>
    ''' <returns>印刷結果</returns>
    ''' <remarks></remarks>
    Public Overridable Function exeReport() As Boolean
        '### <MTH_CLASS_DECLARATION_END> ######################################
        '### <MTH_TRCLOG_START> ################################################
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                        , Me.GetType.Assembly.GetName.Name _
                        , Me.GetType.Name _
                        , "exeReport" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "印刷・プレビュー処理") ' ログ出力
        '### <MTH_TRCLOG_END> ################################################

        Dim accessSetting As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS = Nothing
        ' Settings row for this form and report class; if none is found, exeReport returns False
        ' before touching the database.
        Dim datAccessSetting As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim com As BRIVIVEL.clsCom = Nothing
        ' Resolved from the settings row's FILE_NM by clsCom.setReportPath.
        Dim CrystalreportPath As String = Nothing

        'レポートの設定を取得します
        Try
            ' The key is the caller's form name plus Me.GetType.Name, the runtime class.
            ' MRP180R010 and MRP180R020 therefore each need their own settings row, even though
            ' they share this code.
            accessSetting = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS()

            datAccessSetting = accessSetting.getAccessSettingOneRec(pForm.Name, Me.GetType.Name)
            If datAccessSetting Is Nothing Then
                Return False
            End If

            com = New BRIVIVEL.clsCom

            ' The path, REPORT_NM and pPrint go to the report helper, which then handles header,
            ' work and print steps.
            CrystalreportPath = com.setReportPath(datAccessSetting.FILE_NM)

            ' Both Using blocks dispose their objects on every exit, including the early Return
            ' False from setWorkData and AcPrint.
            Using WorkReportFunc As New BRIVIVEL.clsReportFunc(pForm, CrystalreportPath, datAccessSetting.REPORT_NM, pPrint)

                ' The header and work steps all share this one connection, and it is disposed
                ' before AcPrint runs, so the work data is complete before printing starts.
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    '※レポート単位のワーク・ヘッダー処理は可変するため可変部分をオーバーライド処理にて行う。
                    WorkReportFunc.exeHeaderDel(db, Me.GetType.Name, True)                                                      ' ヘッダー情報削除
                    ' Work rows of this host are deleted through the @HOST_NM parameter, using the
                    ' SQL from getDelSql; overrides can change which table is cleared.
                    WorkReportFunc.exeWorkDel(db, Me.getDelSql, "@HOST_NM", True)                                               ' ワーク削除
                    ' The header is written after the delete above, so each run leaves one fresh
                    ' header for this class.
                    WorkReportFunc.exeHeaderIns(db, Me.getHeaderData, True)                                                     ' ヘッダー情報作成
                    ' A False result skips printing and makes exeReport return False.
                    If Not Me.setWorkData(db) Then Return False
                End Using

                ' NUMBERPRINTED from the settings row is passed to the print call; a False result
                ' there is returned to the caller.
                If Not WorkReportFunc.AcPrint(datAccessSetting.NUMBERPRINTED) Then
                    Return False
                End If

            End Using

            Return True
        Catch ex As Exception
            ' Rethrows without wrapping, so the caller sees the original exception and stack; the
            ' Finally block still clears the locals.
            Throw
        Finally
            datAccessSetting = Nothing
            accessSetting = Nothing
            com = Nothing
        End Try

    End Function

    ''' <summary>
    ''' ワーク削除SQL取得
    ''' </summary>
    ''' <returns>ワーク削除SQL</returns>
    ''' <remarks></remarks>
    Protected Overridable Function getDelSql() As String
        '### <MTH_CLASS_DECLARATION_END> ######################################
        '### <MTH_TRCLOG_START> ################################################
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                        , Me.GetType.Assembly.GetName.Name _
                        , Me.GetType.Name _
                        , "getDelSql" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "ワーク削除SQL取得 START") ' ログ出力
        '### <MTH_TRCLOG_END> ################################################

        Try
            ' Tied to pMakeWork so that the delete and the inserts in setWorkData clear and fill
            ' the same table, MTW_SEARCH_INSPECT_ITEM, only when work is to be rebuilt.
            If pMakeWork Then
                Return "DELETE FROM MTW_SEARCH_INSPECT_ITEM WHERE HOST_NM=@HOST_NM"
            End If

            Return Nothing

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function

    ''' <summary>
    ''' ヘッダ情報の取得
    ''' </summary>
    ''' <returns>ヘッダ情報を格納したクラス</returns>
    ''' <remarks></remarks>
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader
        '### <MTH_CLASS_DECLARATION_END> ######################################
        '### <MTH_TRCLOG_START> ################################################
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                        , Me.GetType.Assembly.GetName.Name _
                        , Me.GetType.Name _
                        , "getHeaderData" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "ヘッダ情報編集") ' ログ出力
        '### <MTH_TRCLOG_END> ################################################

        Try
            ' Header values are read per call: the title and privacy flag come from the
            ' constructor and the rest from environment settings.
            Dim strHeaderData As New BRIVIVEL.datHeader

            With strHeaderData
                ' Me.GetType.Name gives a different print ID for each subclass, matching the key
                ' exeHeaderDel uses in exeReport.
                .PRT_ID = Me.GetType.Name    ' レポートクラスに応じた値に変えてください
                .TITLE_NM = pTitle    '任意設定のタイトル
                ' CInt(True) is -1 in Visual Basic, so Math.Abs turns True into "1" and False into
                ' "0".
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString      ' 個人情報を印刷するか
                ' The same environment value ENV_00050 also drives the @ENV_AGE choice in the
                ' UPDATE of setSql, so the header and the work rows follow one age setting.
                .STR2 = TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050)        ' 年齢表記
                .STR3 = TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00030)   ' 和暦
                .STR4 = TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00175)  ' 薬品名表記(後発品採用薬)
            End With

            Return strHeaderData

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function

    ''' <summary>
    ''' ワーク情報の作成
    ''' </summary>
    ''' <param name="db">clsDB型のSQL発行クラスオブジェクト</param>
    ''' <returns>印刷用ワーク情報</returns>
    ''' <remarks></remarks>
    Protected Overridable Function setWorkData(ByVal db As clsDB) As Boolean
        '### <MTH_CLASS_DECLARATION_END> ######################################
        '### <MTH_TRCLOG_START> ################################################
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                        , Me.GetType.Assembly.GetName.Name _
                        , Me.GetType.Name _
                        , "setWorkData" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "ワークデータ作成") ' ログ出力
        '### <MTH_TRCLOG_END> ################################################
        Dim dRow As DataRow = Nothing

        Try

            ' Without pMakeWork, no work rows are written and True is returned, so exeReport
            ' prints whatever work rows already exist for this host.
            If Not pMakeWork Then Return True

            Dim dgvRow As DataGridViewRow
            Dim iRow As Integer

            '■監査項目ワーク情報作成処理
            '監査項目
            setSql(db, ENUM_SQLTYPE.INS)

            ' The INSERT command is prepared once above; inside the loop only the per-row values
            ' change before each execution. @HOST_NM, @LASTUPDUSER_CD and @LASTUPD_DT are set
            ' once, so every row shares one timestamp.
            For Each dgvRow In pDgv.Rows
                ' CType of a DataBoundItem that is not a DataRowView fails here, so the grid must
                ' be bound to a DataTable or DataView.
                dRow = CType(dgvRow.DataBoundItem, DataRowView).Row

                ' Only rows whose SELECTED column equals "1" become work rows.
                If dRow.Item("SELECTED") = "1" Then
                    ' DSPORDER counts selected rows only. For example, if grid rows 1, 3 and 4 are
                    ' ticked, they get 1, 2 and 3.
                    iRow += 1
                    db.setVal("@DSPORDER", iRow)

                    db.setVal("@PATIENT_NO", dRow("PATIENT_NO").ToString)                       ' 患者番号
                    db.setVal("@HSP_HISTORY_NO", dRow("HSP_HISTORY_NO").ToString)               ' 入院履歴番号
                    db.setVal("@CH_NO", dRow("CH_NO").ToString)                                 ' CH_NO
                    db.execNonQuery()
                End If
            Next

            ' The UPDATE matches work rows only through an INNER JOIN to LORRIRIA_INSPECT. It returns 0
            ' when no row was selected or no selected stay has an inspect record. Patient and stay
            ' columns come from LEFT JOINs and stay NULL when those rows are missing.
            setSql(db, ENUM_SQLTYPE.UPD)
            ' 更新対象がなければ失敗
            If db.execNonQuery() = 0 Then
                ' False here reaches exeReport, which then returns False and does not print.
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        Finally
            dRow = Nothing
        End Try

    End Function

    ''' <summary>
    ''' SQL文/パラメータ設定
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <param name="type">SQL文種別</param>
    ''' <remarks></remarks>
    Protected Overridable Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)
        '### <MTH_CLASS_DECLARATION_END> ######################################
        '### <MTH_TRCLOG_START> ################################################
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                        , Me.GetType.Assembly.GetName.Name _
                        , Me.GetType.Name _
                        , "setSql" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "SQL文/パラメータ設定")
        '### <MTH_TRCLOG_END> ################################################

        Try
            ' Each call replaces the command text and declares parameters; setVal for the per-row
            ' values is left to the caller.
            With db
                Select Case type
                    Case ENUM_SQLTYPE.INS
                        'ワーク登録SQL
                        .setSQL("INSERT INTO MTW_SEARCH_INSPECT_ITEM (" _
                            & " HOST_NM" _
                            & ",DSPORDER" _
                            & ",PATIENT_NO" _
                            & ",HSP_HISTORY_NO" _
                            & ",CH_NO" _
                            & ",LASTUPDUSER_CD" _
                            & ",LASTUPD_DT" _
                            & ") VALUES (" _
                            & " @HOST_NM" _
                            & ",@DSPORDER" _
                            & ",@PATIENT_NO" _
                            & ",@HSP_HISTORY_NO" _
                            & ",@CH_NO" _
                            & ",@LASTUPDUSER_CD" _
                            & ",@LASTUPD_DT" _
                            & ")", False)

                        ' Only the parameter types are declared here; setWorkData gives their
                        ' values for each grid row.
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", SqlDbType.Char)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", SqlDbType.Char)

                    ' UPDATE ... FROM updates the rows of alias w, the work table, with values
                    ' joined from the inspect, patient basic-info and stay tables.
                    Case ENUM_SQLTYPE.UPD
                        'ワーク更新SQL
                        .setSQL("UPDATE MTW_SEARCH_INSPECT_ITEM SET " _
                            & "PATIENT_NM				=  b.PATIENT_NM," _
                            & "GENDER_CD				=  b.GENDER_CD," _
                            & "BIRTH_DT				=  b.BIRTH_DT," _
                            & "PATIENT_AGE				= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," _
                            & "PATIENT_MONTH_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," _
                            & "PATIENT_DAY_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," _
                            & "BYOREKI_NO				=  c.BYOREKI_NO," _
                            & "DEPT_CD					=  c.DEPT_CD," _
                            & "WARD_CD					=  c.WARD_CD," _
                            & "DOCTOR_CD				=  c.DOCTOR_CD," _
                            & "START_CNL_CD			=  c.START_CNL_CD," _
                            & "START_DT				=  c.START_DT," _
                            & "END_CNL_CD				=  c.END_CNL_CD," _
                            & "END_OUTCOME_CD			=  c.END_OUTCOME_CD," _
                            & "END_DT					=  c.END_DT," _
                            & "HSP_DAYS				=  c.HSP_DAYS," _
                            & "PATIENT_KNM				=  b.PATIENT_KNM," _
                            & "START_AGE				=  c.START_AGE," _
                            & "START_MONTH_AGE			=  c.START_MONTH_AGE," _
                            & "START_DAY_AGE			=  c.START_DAY_AGE," _
                            & "END_AGE					=  c.END_AGE," _
                            & "END_MONTH_AGE			=  c.END_MONTH_AGE," _
                            & "END_DAY_AGE				=  c.END_DAY_AGE," _
                            & "INSPECT1_DT				=  i.INSPECT1_DT," _
                            & "INSPECT2_DT				=  i.INSPECT2_DT," _
                            & "INSPECT3_DT				=  i.INSPECT3_DT," _
                            & "AUDITOR_CD				=  i.AUDITOR_CD," _
                            & "FINISHING_FLG			=  i.FINISHING_FLG," _
                            & "INSPECT_FINISHING_DT	=  i.INSPECT_FINISHING_DT," _
                            & "HSP_FLG					=  c.HSP_FLG," _
                            & "OUT_HSP_FLG				=  c.OUT_HSP_FLG," _
                            & "MAIN_DPM_FLG			=  c.MAIN_DPM_FLG," _
                            & "LASTUPDUSER_CD			= @LASTUPDUSER_CD," _
                            & "LASTUPD_DT				= @LASTUPD_DT " _
                            & "FROM MTW_SEARCH_INSPECT_ITEM AS w " _
                            & "      INNER JOIN LORRIRIA_INSPECT AS i " _
                            & "                ON w.PATIENT_NO     = i.PATIENT_NO" _
                            & "                AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
                            & "                AND w.CH_NO          = i.CH_NO" _
                            & "      LEFT JOIN QUAVOTEC_BASICINFO AS B " _
                            & "                ON w.PATIENT_NO     = B.PATIENT_NO" _
                            & "      LEFT JOIN LORRIRIA_CH AS c " _
                            & "                ON w.PATIENT_NO     = c.PATIENT_NO" _
                            & "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                            & "                AND w.CH_NO          = c.CH_NO " _
                            & "WHERE w.HOST_NM=@HOST_NM", False)

                        ' A value of '1' makes the three PATIENT_*AGE columns take the START_*
                        ' ages; any other value takes the END_* ages. For example, '1' gives
                        ' PATIENT_AGE = c.START_AGE, and '0' gives c.END_AGE.
                        .setParam("@ENV_AGE", SqlDbType.Char)
                        .setVal("@ENV_AGE", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00050))

                    Case Else
                        Exit Sub
                End Select

                ' Shared by both statements. @LASTUPD_DT takes Now at the time setSql runs, not at
                ' the time of each execution.
                .setParam("@HOST_NM", SqlDbType.Char)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", SqlDbType.Char)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", SqlDbType.DateTime)
                .setVal("@LASTUPD_DT", Now)
            End With

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

End Class

''' <summary>
''' 監査記録(全て)
''' </summary>
''' <remarks></remarks>
Public Class MRP180R010
    Inherits MRP180R000

    ''' <summary>
    ''' Adds no members, so MRP180R010 differs from the base only by its type name. That name
    ''' changes the settings lookup, the header PRT_ID and the header delete key in exeReport.
    ''' </summary>
    Public Sub New(pForm As TELREMEX.frmBase _
                   , pPrint As Boolean _
                   , pDgv As DataGridView _
                   , pTitle As String _
                   , pPrivacy As Boolean _
                   , pMakeWork As Boolean)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
    End Sub
End Class

''' <summary>
''' 監査情報一覧表(すべて)
''' </summary>
''' <remarks></remarks>
Public Class MRP180R020
    Inherits MRP180R000

    ''' <summary>
    ''' Shadows the base constant only for this class's own methods; inherited methods still log the
    ''' base text.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "監査情報一覧表(すべて)"      ' ログ出力
#Region "メンバー変数"
    ''' <summary>
    ''' Controls only the second work table, MTW_SEARCH_INSPECT; the inherited pMakeWork still
    ''' controls MTW_SEARCH_INSPECT_ITEM.
    ''' </summary>
    Private pMakeWork2 As Boolean = False
#End Region
#Region " IDisposable Support "
    ''' <summary>
    ''' Calls the base cleanup first, then resets this class's own flag.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            MyBase.Dispose(disposing)
            pMakeWork2 = Nothing
        End If
    End Sub

#End Region


    ''' <summary>
    ''' SQL文種別
    ''' </summary>
    Protected Enum ENUM_SQLTYPE2 As Byte
        ''' <summary>
        ''' INS_1 is 0 and DEL is 3; any other value makes setSql2 return without setting SQL.
        ''' </summary>
        INS_1
        DEL = 3
    End Enum

    ''' <summary>
    ''' The extra flag is stored after the base constructor has stored the shared arguments.
    ''' </summary>
    Public Sub New(pForm As TELREMEX.frmBase _
                   , pPrint As Boolean _
                   , pDgv As DataGridView _
                   , pTitle As String _
                   , pPrivacy As Boolean _
                   , pMakeWork As Boolean _
                   , pMakeWork2 As Boolean)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
        Me.pMakeWork2 = pMakeWork2
    End Sub

    ''' <summary>
    ''' SQL文/パラメータ設定
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <param name="type">SQL文種別</param>
    ''' <remarks></remarks>
    Private Sub setSql2(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE2, Optional ByVal pstrInsBind As String = Nothing)
        '### <MTH_CLASS_DECLARATION_END> ######################################
        '### <MTH_TRCLOG_START> ################################################
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                        , Me.GetType.Assembly.GetName.Name _
                        , Me.GetType.Name _
                        , "setSql2" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "SQL文/パラメータ設定 START")
        '### <MTH_TRCLOG_END> ################################################

        Try
            ' Like setSql, it replaces the command text and declares the common parameters;
            ' @INSPECT_CD gets its value from the caller.
            With db
                Select Case type
                    ' String.Format puts pstrInsBind at {0}, after @INSPECT_CD. The column list
                    ' names four more columns (INSPECT_1 to INSPECT_3 and DOCTOR_CD), so the
                    ' fragment must hold exactly four comma-led expressions.
                    Case ENUM_SQLTYPE2.INS_1
                        '単票記録追加項目ワーク登録
                        '（取得項目(ワーク名)に単票記録項目数分列を追加する必要があるためバインド変数のみ固定）
                        .setSQL(String.Format("INSERT INTO MTW_SEARCH_INSPECT (" _
                                  & " HOST_NM" _
                                   & ",PATIENT_NO" _
                                   & ",HSP_HISTORY_NO" _
                                   & ",CH_NO" _
                                   & ",INSPECT_CD" _
                                   & ",INSPECT_1" _
                                   & ",INSPECT_2" _
                                   & ",INSPECT_3" _
                                   & ",DOCTOR_CD" _
                                   & ",LASTUPDUSER_CD" _
                                   & ",LASTUPD_DT" _
                                   & ") SELECT" _
                                   & " @HOST_NM" _
                                   & ",w.PATIENT_NO" _
                                   & ",w.HSP_HISTORY_NO" _
                                   & ",w.CH_NO" _
                                   & ",@INSPECT_CD" _
                                   & "{0}" _
                                   & ",@LASTUPDUSER_CD" _
                                   & ",@LASTUPD_DT" _
                          & " FROM MTW_SEARCH_INSPECT_ITEM AS w" _
                    & "		INNER JOIN LORRIRIA_INSPECT i ON w.PATIENT_NO      = i.PATIENT_NO" _
                    & "			                    AND w.HSP_HISTORY_NO  = i.HSP_HISTORY_NO" _
                    & "                             AND w.CH_NO           = i.CH_NO" _
                   & " WHERE w.HOST_NM=@HOST_NM", pstrInsBind), False)

                        ' Only the type is declared here; setWorkData sets the value for each
                        ' sheet code.
                        .setParam("@INSPECT_CD", SqlDbType.Char)

                    ' pstrInsBind is ignored for the delete, which clears only this host's rows.
                    Case ENUM_SQLTYPE2.DEL
                        'ワーク削除SQL
                        .setSQL("DELETE FROM MTW_SEARCH_INSPECT WHERE HOST_NM=@HOST_NM", False)

                    Case Else
                        Exit Sub
                End Select

                ' These values are set on every call, so each INSERT in the loop of setWorkData
                ' gets a fresh Now.
                .setParam("@HOST_NM", SqlDbType.Char)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", SqlDbType.Char)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", SqlDbType.DateTime)
                .setVal("@LASTUPD_DT", Now)
            End With

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Runs the base work first. Its False result, such as an UPDATE that matched no row, stops
    ''' here before the second table is touched.
    ''' </summary>
    Protected Overrides Function setWorkData(ByVal db As clsDB) As Boolean

        If Not MyBase.setWorkData(db) Then Return False

        '### <MTH_CLASS_DECLARATION_END> ######################################
        '### <MTH_TRCLOG_START> ################################################
        clsSysMst.logEx(clsSysMst.logLevel.DBG _
                        , Me.GetType.Assembly.GetName.Name _
                        , Me.GetType.Name _
                        , "setWorkData" _
                        , "診療情報管理" _
                        , CST_LOG_CLASS _
                        , "ワークデータ作成 START") ' ログ出力
        '### <MTH_TRCLOG_END> ################################################

        Dim iRow As Integer = 1
        Dim sqlstring As String

        Try
            ' If pMakeWork2 is True while pMakeWork is False, the INSERT below reads whatever
            ' MTW_SEARCH_INSPECT_ITEM rows this host already has.
            If Not pMakeWork2 Then Return True

            ''ワーク削除SQL　単票の内容をクリア
            setSql2(db, ENUM_SQLTYPE2.DEL)
            ' Clears this host's previous sheet rows before the inserts, so codes are not
            ' duplicated across runs.
            db.execNonQuery()

            ''単票記録項目用ワーク情報作成処理
            '単票マスタからデータを抽出する
            Using dt As New Data.DataTable
                ' The SQL comparison ITEM_NM <> '' also leaves out rows with a NULL ITEM_NM. An
                ' empty result means no inserts, and True is still returned.
                db.setSQLDa(" SELECT  INSPECT_CD ,ITEM_NM ,DOCTOR_NM FROM MTM_INSPECT WHERE ITEM_NM <> ''", False)
                ' The whole code list is read into dt before the loop, so the commands issued in
                ' the loop do not disturb it.
                db.execQueryDa(dt)

                For Each dr As DataRow In dt.Rows
                    ' The sheet code becomes part of the column names. For code 5 this gives
                    ' ",i.INSPECT5_1, i.INSPECT5_2, i.INSPECT5_3, i.DOCTOR5_CD". Every code in
                    ' MTM_INSPECT must therefore have matching columns in LORRIRIA_INSPECT, or the
                    ' INSERT fails.
                    sqlstring = String.Format(",i.INSPECT{0}_1, i.INSPECT{0}_2, i.INSPECT{0}_3, i.DOCTOR{0}_CD", dr("INSPECT_CD").ToString)

                    ' The command text is rebuilt for each code because the selected column names
                    ' contain the code.
                    setSql2(db, ENUM_SQLTYPE2.INS_1, sqlstring)
                    db.setVal("@INSPECT_CD", dr("INSPECT_CD").ToString) '単票記録マスタから読み込んだ単票コードを単票コードに設定
                    ' Each code inserts one row per work item that has an LORRIRIA_INSPECT record. For
                    ' example, 3 selected stays and 4 codes give up to 12 rows.
                    db.execNonQuery()
                Next
            End Using

            ' True is returned however many rows were inserted, including none.
            Return True

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function

End Class
