' Builds the work data for a care-record report from the grid rows a user has selected, then hands
' it to the report helper for output. exeReport fixes the order: it finds the print setting for
' the calling form and this class, clears old header and work rows, writes a header from
' getHeaderData, fills MTW_SEARCH_CARE through setWorkData, and only then calls AcPrint.
' setWorkData uses setSql twice. It first prepares an INSERT that runs once per selected row, then
' one UPDATE that copies patient, course and care columns into those rows. The constructor's flags
' control whether work rows are built and how the header records privacy.
Imports TELREMEX
Imports BRIVIVEL

Public Class MRP080R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "定数宣言"
    ''' <summary>
    ''' Passed as the class label to each logEx call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "治療処置情報一覧（Report）"
#End Region

#Region "変数宣言(privte)"
    ''' <summary>
    ''' Its Name, together with this class's type name, selects the print-setting row, and it is
    ''' also handed to clsReportFunc.
    ''' </summary>
    Private pForm As frmBase = Nothing
    ''' <summary>
    ''' Handed unchanged to clsReportFunc.
    ''' </summary>
    Private pPrint As Boolean = False
    ''' <summary>
    ''' Scanned by setWorkData; rows whose SELECTED value is "1" become work rows.
    ''' </summary>
    Private pDgv As DataGridView = Nothing
    ''' <summary>
    ''' Written to the header as TITLE_NM.
    ''' </summary>
    Private pTitle As String = Nothing
    ''' <summary>
    ''' Becomes header STR1: "1" when True, "0" when False.
    ''' </summary>
    Private pPrivacy As Boolean = False
    ''' <summary>
    ''' When False, getDelSql returns Nothing and setWorkData returns True without inserting or
    ''' updating any work row.
    ''' </summary>
    Private pMakeWork As Boolean = False
#End Region

#Region "変数宣言(protected)"
    ''' <summary>
    ''' Chooses the statement setSql prepares; DEL falls to Case Else and prepares nothing.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS
        UPD
        DEL
    End Enum
#End Region

#Region "Dispose"
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            Me.pForm = Nothing
            ' Assigning Nothing to a Boolean field stores False.
            Me.pPrint = Nothing
            Me.pDgv = Nothing
            Me.pTitle = Nothing
            Me.pPrivacy = Nothing
            Me.pMakeWork = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "New"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">呼び出し元フォーム</param>
    ''' <param name="pPrint">印刷区分</param>
    ''' <param name="pDgv">Dgv</param>
    ''' <param name="pTitle">タイトル</param>
    ''' <param name="pPrivacy">個人情報秘匿区分</param>
    ''' <param name="pMakeWork">ワーク作成区分</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pMakeWork As Boolean)
        'フォーム情報
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
    End Sub
#End Region

#Region "帳票出力制御（開始）"
    ''' <summary>
    ''' 帳票出力制御（開始）
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Function exeReport() As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")

        'パラメータ設定（印刷区分）
        Dim printSettingAccess As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim rec As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim CommonCls As clsCom = Nothing
        Dim reppath As String = Nothing

        Try
            printSettingAccess = New clsXTM_PRINTSETTING_ACCESS

            ' Keyed by the form's Name and this class's type name, so a subclass gets its own
            ' setting row; no row ends the run with False before any database work.
            rec = printSettingAccess.getAccessSettingOneRec(pForm.Name, Me.GetType().Name())
            If rec Is Nothing Then
                '印刷対象のデータがありません
                Return False
            End If

            CommonCls = New clsCom
            reppath = CommonCls.setReportPath(rec.FILE_NM)

            Using ReportClass As New clsReportFunc(pForm, reppath, rec.REPORT_NM, pPrint)
                ' This Using ends before AcPrint runs, so the header and work rows are all written
                ' before printing starts.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    'ワークデータ削除
                    ReportClass.exeHeaderDel(db, Me.GetType().Name(), True)
                    ' Old header rows for this type name and, when pMakeWork is set, old work rows
                    ' for this host are deleted before the new header and work rows go in, so a
                    ' previous run on the same host does not mix into this one.
                    ReportClass.exeWorkDel(db, getDelSql(), "@HOST_NM", True)

                    'ヘッダー固定項目セット
                    'ヘッダ情報登録
                    ReportClass.exeHeaderIns(db, getHeaderData(), True)
                    'ワークデータを作成
                    If Not setWorkData(db) Then
                        ' A False from setWorkData, for example an UPDATE that touched no rows,
                        ' skips printing and is returned as is.
                        Return False
                    End If
                End Using

                'プリンタ設定呼び出し、印刷処理
                If Not (ReportClass.AcPrint(rec.NUMBERPRINTED)) Then
                    ' AcPrint receives NUMBERPRINTED from the print setting; a False from it is
                    ' returned unchanged.
                    Return False
                End If
            End Using

            Return True
        Catch ex As Exception
            ' Rethrows with the original stack; the Finally block still clears the locals as the
            ' exception leaves.
            Throw
        Finally
            printSettingAccess = Nothing
            rec = Nothing
            CommonCls = Nothing
        End Try

    End Function
#End Region

#Region "ワークデータ削除用SQL取得"
    ''' <summary>
    ''' ワークデータ削除用SQL取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function getDelSql() As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")
        Try
            ' The DELETE covers one HOST_NM value; exeReport passes "@HOST_NM" as the parameter
            ' name alongside it.
            If pMakeWork Then
                Return "DELETE FROM MTW_SEARCH_CARE WHERE HOST_NM=@HOST_NM"
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "ヘッダー固定項目編集"
    ''' <summary>
    ''' ヘッダー固定項目編集
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function getHeaderData() As datHeader
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")

        Try
            Dim head As New datHeader

            With head
                .PRT_ID = Me.GetType.Name()             'プログラムID
                .TITLE_NM = pTitle                      'タイトル
                ' CInt(True) is -1 in Visual Basic, so Math.Abs turns True into "1" and False into
                ' "0".
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString() '個人情報秘匿区分
                .STR2 = clsSysMst.ctlEnvData.getEnv(CType(1, datEnv.Enum_ENV))
            End With

            Return head
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "ワークデータを登録"
    ''' <summary>
    ''' ワークデータを設定
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function setWorkData(ByVal db As clsDB) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")

        Dim dr As DataRow = Nothing

        Try
            '対象データが無ければ処理を行わない
            If Not pMakeWork Then
                ' Reporting success here lets exeReport go on to AcPrint with no work rows built
                ' in this run.
                Return True
            End If

            '登録
            setSql(db, ENUM_SQLTYPE.INS)
            ' Counts selected rows only, in grid order: with rows A selected, B not and C
            ' selected, A gets DSPORDER 1 and C gets 2.
            Dim i As Integer
            For Each dro As DataGridViewRow In pDgv.Rows
                ' Each grid row must be bound to a DataRowView whose row has SELECTED, PATIENT_NO,
                ' HSP_HISTORY_NO, CH_NO and SERIAL_NO columns.
                dr = CType(dro.DataBoundItem, DataRowView).Row
                '選択されているレコードのワークを作成する
                If dr("SELECTED") = CType(1, String) Then
                    With db
                        i += 1
                        .setVal("@DSPORDER", i)
                        .setVal("@PATIENT_NO", dr("PATIENT_NO").ToString())            ' 患者番号
                        .setVal("@HSP_HISTORY_NO", dr("HSP_HISTORY_NO").ToString())    ' 入退院歴番号
                        .setVal("@CH_NO", dr("CH_NO").ToString())                      ' 科歴番号
                        ' The grid's SERIAL_NO is stored in CARE_SERIAL_NO, which the UPDATE
                        ' joins to LORRIRIA_CARE.CARE_SERIAL_NO.
                        .setVal("@SERIAL_NO", dr("SERIAL_NO").ToString())              ' 連番
                        ' The same prepared INSERT runs once per selected row; only the five
                        ' per-row values change between runs.
                        .execNonQuery()
                    End With
                End If
            Next

            ' Runs once, after every insert, so it fills all of this host's work rows in one
            ' statement.
            setSql(db, ENUM_SQLTYPE.UPD)
            ' No affected rows, as when nothing was selected and so nothing was inserted, counts
            ' as failure.
            If db.execNonQuery() = 0 Then
                '更新対象データなしエラー
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        Finally
            If dr IsNot Nothing Then
                dr = Nothing
            End If
        End Try
    End Function
#End Region

#Region "SQL文パラメータ設定"
    ''' <summary>
    ''' SQL文パラメータ設定
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")

        Try
            With db
                Select Case type
                    Case ENUM_SQLTYPE.INS
                        ' @SERIAL_NO fills CARE_SERIAL_NO; the five row parameters get their
                        ' values only in setWorkData's loop.
                        .setSQL("INSERT INTO MTW_SEARCH_CARE ( " & _
                                "HOST_NM," & _
                                "DSPORDER," & _
                                "PATIENT_NO," & _
                                "HSP_HISTORY_NO," & _
                                "CH_NO," & _
                                "CARE_SERIAL_NO," & _
                                "LASTUPDUSER_CD," & _
                                "LASTUPD_DT" & _
                                ") VALUES ( " & _
                                "@HOST_NM," & _
                                "@DSPORDER," & _
                                "@PATIENT_NO," & _
                                "@HSP_HISTORY_NO," & _
                                "@CH_NO," & _
                                "@SERIAL_NO," & _
                                "@LASTUPDUSER_CD," & _
                                "@LASTUPD_DT" & _
                                ")", False)
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    Case ENUM_SQLTYPE.UPD
                        ' Because of FROM and LEFT JOINs, a work row lacking a matching patient,
                        ' course or care record is still updated, and the columns from the missing
                        ' table become NULL.
                        .setSQL("UPDATE MTW_SEARCH_CARE SET " & _
                                "PATIENT_NM          =  b.PATIENT_NM," & _
                                "CARE_DIV            =  i.CARE_DIV," & _
                                "CARE_NM             =  i.CARE_NM," & _
                                "CARE_DT             =  i.CARE_DT," & _
                                "GENDER_CD           =  b.GENDER_CD," & _
                                "BIRTH_DT            =  b.BIRTH_DT," & _
                                "PATIENT_AGE" & vbTab & vbTab & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," & _
                                "PATIENT_MONTH_AGE" & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," & _
                                "PATIENT_DAY_AGE" & vbTab & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," & _
                                "BYOREKI_NO          =  c.BYOREKI_NO," & _
                                "DEPT_CD             =  c.DEPT_CD," & _
                                "WARD_CD             =  c.WARD_CD," & _
                                "DOCTOR_CD           =  c.DOCTOR_CD," & _
                                "START_CNL_CD        =  c.START_CNL_CD," & _
                                "START_DT            =  c.START_DT," & _
                                "END_CNL_CD          =  c.END_CNL_CD," & _
                                "END_OUTCOME_CD      =  c.END_OUTCOME_CD," & _
                                "END_DT              =  c.END_DT," & _
                                "HSP_DAYS            =  c.HSP_DAYS," & _
                                "ICD9CM_CD" & vbTab & vbTab & vbTab & "=  i.ICD9CM_CD," & _
                                "PATIENT_KNM" & vbTab & vbTab & vbTab & "=  b.PATIENT_KNM," & _
                                "START_AGE" & vbTab & vbTab & vbTab & "=  c.START_AGE," & _
                                "START_MONTH_AGE" & vbTab & vbTab & "=  c.START_MONTH_AGE," & _
                                "START_DAY_AGE" & vbTab & vbTab & "=  c.START_DAY_AGE," & _
                                "END_AGE" & vbTab & vbTab & vbTab & vbTab & "=  c.END_AGE," & _
                                "END_MONTH_AGE" & vbTab & vbTab & "=  c.END_MONTH_AGE," & _
                                "END_DAY_AGE" & vbTab & vbTab & vbTab & "=  c.END_DAY_AGE," & _
                                "LASTUPDUSER_CD" & vbTab & vbTab & "= @LASTUPDUSER_CD," & _
                                "LASTUPD_DT" & vbTab & vbTab & vbTab & "= @LASTUPD_DT " & _
                                "FROM MTW_SEARCH_CARE AS w       " & _
                                "LEFT JOIN QUAVOTEC_BASICINFO AS B                 " & _
                                "ON w.PATIENT_NO     = B.PATIENT_NO      " & _
                                "LEFT JOIN LORRIRIA_CH AS c                 " & _
                                "ON w.PATIENT_NO     = c.PATIENT_NO                " & _
                                "AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO                " & _
                                "AND w.CH_NO          = c.CH_NO      " & _
                                "LEFT JOIN LORRIRIA_CARE AS i                 " & _
                                "ON w.PATIENT_NO     = i.PATIENT_NO                " & _
                                "AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO                " & _
                                "AND w.CH_NO          = i.CH_NO                " & _
                                "AND w.CARE_SERIAL_NO = i.CARE_SERIAL_NO " & _
                                "WHERE w.HOST_NM=@HOST_NM", False)
                        ' @ENV_AGE picks the age set for PATIENT_AGE, PATIENT_MONTH_AGE and
                        ' PATIENT_DAY_AGE: '1' takes c.START_AGE and its month and day columns,
                        ' and any other value, NULL included, takes the END columns.
                        .setParam("@ENV_AGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@ENV_AGE", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050))
                    Case Else
                        ' Returning here also skips the common parameters below, so DEL leaves db
                        ' untouched.
                        Return
                End Select

                ' Reached only for INS and UPD. The fixed host constant limits the insert and the
                ' update to this host's work rows, matching the delete.
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' Date.Now is read once per setSql call, so all rows inserted in a run share one
                ' LASTUPD_DT, and the UPDATE stamps its own, later reading.
                .setVal("@LASTUPD_DT", Date.Now())
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region


End Class
