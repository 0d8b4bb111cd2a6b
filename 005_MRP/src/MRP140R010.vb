''' <summary>
'''救命救急情報一覧（Report）
''' </summary>
''' <remarks></remarks>
Public Class MRP140R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    'ログ用クラス名称
    Const CST_LOG_CLASS As String = "救命救急情報一覧（Report）"

#Region "Disposeパターン"
    ''' <summary>
    ''' 解放処理
    ''' </summary>
    ''' <param name="disposing"></param>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The Boolean fields cannot hold a null reference, so setting them to Nothing stores
        ' False. Only the references to the form and the grid are actually dropped here.
        If (disposing) Then
            pForm = Nothing
            pPrint = Nothing
            pDgv = Nothing
            pTitle = Nothing
            pPrivacy = Nothing
            pMakeWork = Nothing
        End If
    End Sub

    ''' <summary>
    ''' 解放処理
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears the fields first. It then calls the base finalization directly and suppresses the
        ' finalizer, so the runtime does not queue this object for finalization again.
        Me.Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "共有変数"
    ''' <summary>
    ''' 画面クラスオブジェクト
    ''' </summary>
    Dim pForm As TELREMEX.frmBase = Nothing
    ''' <summary>
    ''' 印刷/プレビュー設定
    ''' </summary>
    Dim pPrint As Boolean = Nothing
    ''' <summary>
    ''' 一覧クラスオブジェクト
    ''' </summary>
    Dim pDgv As DataGridView = Nothing
    ''' <summary>
    ''' タイトル
    ''' </summary>
    Dim pTitle As String = Nothing
    ''' <summary>
    ''' キャッシュ設定
    ''' </summary>
    Dim pPrivacy As Boolean = Nothing
    ''' <summary>
    ''' ワーク作成有無
    ''' </summary>
    Dim pMakeWork As Boolean = Nothing
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親クラス識別子</param>
    ''' <param name="pPrint">印刷/プレビュー設定</param>
    ''' <param name="pDgv">一覧</param>
    ''' <param name="pTitle">タイトル</param>
    ''' <param name="pPrivacy">キャッシュ設定</param>
    ''' <param name="pMakeWork">ワーク作成有無</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean)

        ' Stores the arguments without checking them. pForm.Name and this type's name later select
        ' the print-setting record, pDgv supplies the selected rows, and pMakeWork decides whether
        ' any work rows are written.
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork

    End Sub
#End Region


#Region "Public Function exeReport() As Boolean"
    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    ''' <returns>処理結果</returns>
    ''' <remarks></remarks>
    Public Overridable Function exeReport() As Boolean
        ' Logs the start of printing at debug level, before any settings are read.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")

        Dim pTBL As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
        Dim pCom As BRIVIVEL.clsCom
        Dim pData As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim wkTemplate As String = Nothing

        Try
            pTBL = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
            ' Looks up the print settings by form name and this class's type name. If no record
            ' exists, the method returns False before the database is touched, so nothing is
            ' deleted or inserted.
            pData = pTBL.getAccessSettingOneRec(pForm.Name, Me.GetType.Name)
            If pData Is Nothing Then Return False

            pCom = New BRIVIVEL.clsCom
            ' Builds the template path from the record's FILE_NM. REPORT_NM and pPrint go with it
            ' to the report helper below.
            wkTemplate = pCom.setReportPath(pData.FILE_NM)

            ' The report helper spans both the data preparation and the printing. The inner Using
            ' disposes the database object before AcPrint is called, so all work rows are written
            ' by then. The order inside is fixed: delete this report's header, delete the work
            ' rows, insert the new header, insert the work rows. This way rows left from an
            ' earlier run on the same host never mix into this print.
            Using pFunc As New BRIVIVEL.clsReportFunc(pForm, wkTemplate, pData.REPORT_NM, pPrint)

                'DBオブジェクト設定
                Using pDb As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                    'ヘッダ情報削除
                    pFunc.exeHeaderDel(pDb, Me.GetType.Name, True)
                    'ワーク削除
                    pFunc.exeWorkDel(pDb, getDelSql(), "@HOST_NM", True)

                    'ヘッダ情報用Insert
                    pFunc.exeHeaderIns(pDb, getHeaderData(), True)
                    'ワーク登録
                    If setWorkData(pDb) = False Then Return False

                End Using

                ' Passes the NUMBERPRINTED value from the settings record. A False result is
                ' returned to the caller as failure.
                If pFunc.AcPrint(pData.NUMBERPRINTED) = False Then Return False

            End Using

            ' True is returned only when the settings were found, the work data was built and
            ' AcPrint succeeded.
            Return True
        Catch ex As Exception
            ' Rethrows the original exception unchanged. Before that, the Finally below runs, and
            ' both Using blocks dispose their objects.
            Throw
        Finally
            ' These locals are cleared on every exit path, including the early Return False lines
            ' and the rethrow.
            pTBL = Nothing
            pData = Nothing
            pCom = Nothing
        End Try
    End Function
#End Region

#Region "Protected Overridable Function getDelSql() As String"
    ''' <summary>
    ''' メニュー遷移用ワークのDELETE文を設定
    ''' </summary>
    Protected Overridable Function getDelSql() As String

        ' Logs at debug level before the DELETE statement is chosen.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, _
                          Me.GetType.Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")
        Try
            ' A DELETE is returned only when work rows are going to be built. It is limited to
            ' this host's rows, so other workstations' work data is left alone.
            If pMakeWork = True Then
                '救命救急ワーク
                Return "DELETE FROM MTW_SEARCH_EMERGENCY WHERE HOST_NM=@HOST_NM"
            Else
                ' Nothing is returned when pMakeWork is False. setWorkData also writes nothing in
                ' that case, so no delete is needed.
                Return Nothing
            End If

        Catch ex As Exception
            ' Rethrows unchanged, as in the other methods.
            Throw
        End Try

    End Function
#End Region

#Region "Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader"
    ''' <summary>
    ''' ヘッダ情報編集
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader

        ' Logs at debug level before the header record is filled in.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType.Assembly.GetName.Name, _
                            Me.GetType.Name, _
                            "getHeaderData", _
                            "診療情報管理", _
                            CST_LOG_CLASS, _
                            "ヘッダ情報編集")

        Try
            getHeaderData = New BRIVIVEL.datHeader
            With getHeaderData
                ' PRT_ID uses the same key, this type's name, that exeReport passes to
                ' exeHeaderDel. The header deleted and the header inserted are therefore the same
                ' one.
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = pTitle
                ' In VB, CInt(True) is -1 and CInt(False) is 0. Math.Abs turns these into "1" for
                ' True and "0" for False.
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString
                ' STR2 takes the ENV_00001 setting exactly as getEnv returns it.
                .STR2 = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001)
            End With
        Catch ex As Exception
            ' Rethrows unchanged. The partly filled datHeader is not returned.
            Throw
        End Try

    End Function
#End Region

#Region "Protected Overridable Function setWorkData(db As TELREMEX.clsDB) As Boolean"
    ''' <summary>
    ''' ワークデータ作成
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Function setWorkData(db As TELREMEX.clsDB) As Boolean

        ' Logs at debug level before any work row is inserted.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType.Assembly.GetName.Name, _
                            Me.GetType.Name, _
                            "setWorkData", _
                            "診療情報管理", _
                            CST_LOG_CLASS, _
                            "ワークデータ作成")

        Dim row As DataRow
        Try
            ' Without work tables there is nothing to build, and the method returns True.
            ' exeReport then goes straight on to printing.
            If pMakeWork = False Then Return True
            Dim pDb As TELREMEX.clsDB = db

            '-------------------------------------------------------------
            'ワーク作成SQL設定
            '-------------------------------------------------------------
            setSql(db, ENUM_SQLTYPE.INS)

            '並び順
            Dim dspCnt As Integer = 0
            '-------------------------------------------------------------
            'ワークテーブル設定
            'ワークを用いる帳票は、単票形式かつ参照のみを原則とする
            '-------------------------------------------------------------
            For Each r As DataGridViewRow In pDgv.Rows
                ' Every grid row must be bound to a DataRowView. A row with any other
                ' DataBoundItem makes this line throw, and that exception is rethrown.
                row = CType(r.DataBoundItem, DataRowView).Row
                ' Only rows whose SELECTED value equals "1" become work rows. The other rows are
                ' skipped and do not advance the counter.
                If row("SELECTED") = CStr(1) Then
                    With db
                        ' The counter rises only for selected rows, so DSPORDER keeps the grid
                        ' order without gaps. For example, if grid rows 1, 2 and 4 are selected,
                        ' they get 1, 2 and 3.
                        dspCnt += 1
                        ' The prepared INSERT is reused for every row, and only these five values
                        ' change. Host, user and timestamp were bound once by setSql.
                        .setVal("@DSPORDER", dspCnt)
                        .setVal("@PATIENT_NO", row("PATIENT_NO").ToString)
                        .setVal("@HSP_HISTORY_NO", row("HSP_HISTORY_NO").ToString)
                        .setVal("@CH_NO", row("CH_NO").ToString)
                        ' The grid's SERIAL_NO value goes into the EMERGENCY_SERIAL_NO column
                        ' through the @SERIAL_NO parameter.
                        .setVal("@SERIAL_NO", row("SERIAL_NO").ToString)
                        ' Inserts one work row per selected grid row.
                        .execNonQuery()
                    End With
                End If
            Next

            '-------------------------------------------------------------
            '各情報取得 Update Sql設定
            '-------------------------------------------------------------
            setSql(db, ENUM_SQLTYPE.UPD)

            ' One UPDATE fills every work row of this host from the patient, stay and emergency
            ' tables. If it affects no rows, for example because no grid row was selected and
            ' nothing was inserted, the method returns False and exeReport stops before printing.
            If db.execNonQuery() = 0 Then Return False

            pDb = Nothing
            ' True is reached only after the inserts and a non-empty update.
            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Clears the last row reference on every exit path.
            row = Nothing
        End Try

    End Function
#End Region

#Region "Protected Overridable Sub setSql(ByVal db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE)"
    ''' <summary>
    ''' SQLオブジェクトにSQL文/パラメータを設定
    ''' </summary>
    ''' <param name="db">SQLオブジェクト</param>
    ''' <param name="type">Sql文種類区分</param>
    ''' <remarks></remarks>
    Protected Overridable Sub setSql(ByVal db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE)

        ' Logs at debug level before the SQL and its parameters are set.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, _
                            Me.GetType.Assembly.GetName.Name, _
                            Me.GetType.Name, _
                            "setSql", _
                            "診療情報管理", _
                            CST_LOG_CLASS, _
                            "SQL文/パラメータ設定")
        Try
            With db
                ' type is passed ByRef but is only read here.
                Select Case type
                    ' INSERT branch: it prepares the statement that setWorkData runs once per
                    ' selected grid row.
                    Case ENUM_SQLTYPE.INS
                        '-------------------------------------------------------------
                        'INSERT文設定
                        '-------------------------------------------------------------
                        .setSQL("INSERT INTO MTW_SEARCH_EMERGENCY" _
                            & " (" _
                            & " HOST_NM" _
                            & ",DSPORDER" _
                            & ",PATIENT_NO" _
                            & ",HSP_HISTORY_NO" _
                            & ",CH_NO" _
                            & ",EMERGENCY_SERIAL_NO" _
                            & ",LASTUPDUSER_CD" _
                            & ",LASTUPD_DT" _
                            & ") VALUES (" _
                            & " @HOST_NM" _
                            & ",@DSPORDER" _
                            & ",@PATIENT_NO" _
                            & ",@HSP_HISTORY_NO" _
                            & ",@CH_NO" _
                            & ",@SERIAL_NO" _
                            & ",@LASTUPDUSER_CD" _
                            & ",@LASTUPD_DT" _
                            & ")", False)
                        ' The five parameters declared here are the per-row values that
                        ' setWorkData fills in. The host and update parameters are added after the
                        ' Select.
                        .setParam("@DSPORDER", SqlDbType.Int)
                        .setParam("@PATIENT_NO", SqlDbType.NVarChar)
                        .setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                        .setParam("@CH_NO", SqlDbType.NVarChar)
                        .setParam("@SERIAL_NO", SqlDbType.Int)

                    ' UPDATE branch. Every join is LEFT, so a work row with no matching patient,
                    ' stay or emergency record still stays in the work table, with those columns
                    ' set to NULL. Only rows of @HOST_NM are changed.
                    Case ENUM_SQLTYPE.UPD
                        '-------------------------------------------------------------
                        'UPDATE文設定
                        '-------------------------------------------------------------
                        .setSQL("UPDATE MTW_SEARCH_EMERGENCY" _
                            & " SET" _
                            & " PATIENT_NM          =  b.PATIENT_NM" _
                            & ",ENTERING_DT         =  i.ENTERING_DT" _
                            & ",ENTERING_TIME       =  i.ENTERING_TIME" _
                            & ",LEAVING_DT          =  i.LEAVING_DT" _
                            & ",LEAVING_TIME        =  i.LEAVING_TIME" _
                            & ",IN_ROOM_DAYS        =  i.IN_ROOM_DAYS" _
                            & ",IN_METHOD_CD        =  i.IN_METHOD_CD" _
                            & ",OUT_METHOD_CD       =  i.OUT_METHOD_CD" _
                            & ",MED_REQUIRED_TIME   =  i.MED_REQUIRED_TIME" _
                            & ",SEVERE_CD			=  i.SEVERE_CD" _
                            & ",GENDER_CD           =  b.GENDER_CD" _
                            & ",BIRTH_DT            =  b.BIRTH_DT" _
                            & ",PATIENT_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)" _
                            & ",PATIENT_MONTH_AGE	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)" _
                            & ",PATIENT_DAY_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)" _
                            & ",BYOREKI_NO          =  c.BYOREKI_NO" _
                            & ",DEPT_CD             =  c.DEPT_CD" _
                            & ",WARD_CD             =  c.WARD_CD" _
                            & ",DOCTOR_CD           =  c.DOCTOR_CD" _
                            & ",START_CNL_CD        =  c.START_CNL_CD" _
                            & ",START_DT            =  c.START_DT" _
                            & ",END_CNL_CD          =  c.END_CNL_CD" _
                            & ",END_OUTCOME_CD      =  c.END_OUTCOME_CD" _
                            & ",END_DT              =  c.END_DT" _
                            & ",HSP_DAYS            =  c.HSP_DAYS" _
                            & ",PATIENT_KNM			=  b.PATIENT_KNM" _
                            & ",START_AGE			=  c.START_AGE" _
                            & ",START_MONTH_AGE		=  c.START_MONTH_AGE" _
                            & ",START_DAY_AGE		=  c.START_DAY_AGE" _
                            & ",END_AGE				=  c.END_AGE" _
                            & ",END_MONTH_AGE		=  c.END_MONTH_AGE" _
                            & ",END_DAY_AGE			=  c.END_DAY_AGE" _
                            & ",LASTUPDUSER_CD		= @LASTUPDUSER_CD" _
                            & ",LASTUPD_DT			= @LASTUPD_DT" _
                            & " FROM MTW_SEARCH_EMERGENCY AS w" _
                            & "       LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                            & "                 ON w.PATIENT_NO			 = B.PATIENT_NO" _
                            & "      LEFT JOIN LORRIRIA_CH AS c" _
                            & "                 ON w.PATIENT_NO			 = c.PATIENT_NO" _
                            & "                AND w.HSP_HISTORY_NO		 = c.HSP_HISTORY_NO" _
                            & "                AND w.CH_NO				 = c.CH_NO" _
                            & "      LEFT JOIN LORRIRIA_EMERGENCY AS i" _
                            & "                 ON w.PATIENT_NO			 = i.PATIENT_NO" _
                            & "                AND w.HSP_HISTORY_NO		 = i.HSP_HISTORY_NO" _
                            & "                AND w.CH_NO				 = i.CH_NO" _
                            & "                AND w.EMERGENCY_SERIAL_NO = i.EMERGENCY_SERIAL_NO" _
                            & " WHERE w.HOST_NM=@HOST_NM", False)

                        ' With ENV_00050 equal to '1', the PATIENT_AGE columns take the stay's
                        ' start ages; any other value gives the end ages. For example, with
                        ' START_AGE 40 and END_AGE 41, '1' stores 40 and anything else stores 41.
                        .setParam("@ENV_AGE", SqlDbType.NVarChar)
                        .setVal("@ENV_AGE", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00050))

                    ' DEL or any other value leaves the method without setting a statement or the
                    ' common parameters.
                    Case Else
                        ' Because Exit Sub skips the common block below, nothing is prepared for
                        ' this case.
                        Exit Sub

                End Select

                '-----------------------------------------------------------------------------------
                '下記共通項目は登録区分に関係なくSQL文が毎回発生するため、ここで全設定。
                '-----------------------------------------------------------------------------------
                'ホスト名
                .setParam("@HOST_NM", SqlDbType.NVarChar)
                ' The same host value filters the DELETE, the inserts and the UPDATE, so each
                ' workstation works only on its own work rows.
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                '更新者
                .setParam("@LASTUPDUSER_CD", SqlDbType.NVarChar)
                ' The login ID becomes LASTUPDUSER_CD for both the inserted and the updated rows.
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)
                '更新日付
                .setParam("@LASTUPD_DT", SqlDbType.DateTime)
                ' Date.Now is read once per call. All inserted rows share one timestamp, and the
                ' UPDATE, prepared in a later call, stores a later one.
                .setVal("@LASTUPD_DT", Date.Now)

            End With
        Catch ex As Exception
            ' Rethrows unchanged, so a failure while setting the SQL or its parameters stops
            ' setWorkData as well.
            Throw
        End Try

    End Sub
#End Region

#Region "Enum定義"
    ''' <summary>
    ''' Sql文種類区分
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        ''' <summary>
        ''' INSERT
        ''' </summary>
        INS = 0
        ''' <summary>
        ''' UPDATE
        ''' </summary>
        UPD = 1
        ''' <summary>
        ''' DELETE
        ''' </summary>
        DEL = 2
    End Enum
#End Region


End Class
