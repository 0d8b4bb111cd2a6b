' Builds and prints the childbirth-child list report. exeReport looks up the print settings row
' for the calling form and this report class. On one database connection it then clears and
' rewrites the report header and the per-host work table, and finally hands printing to the report
' helper. getHeaderData fills the header with the title, the privacy flag and labels read from two
' item master tables. setWorkData inserts one MTW_SEARCH_CB_CHD row per selected grid row, then
' fills the rest of each row with a single joined UPDATE, with setSql preparing each statement on
' the passed clsDB before it is executed. Work rows are keyed by CST_HOST_NM, and the overridable
' methods let subclasses add work tables while reusing this flow.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst
Imports TELREMEX.clsDB

''' <summary>
''' 分娩児情報一覧Report
''' </summary>
Public Class MRP130R000
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region " IDisposable Support "

    ''' <summary>
    ''' Drops the references to the form, grid and settings when disposing is True; with False
    ''' nothing is released. Subclasses override this and call the base version.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            Me.pForm = Nothing
            Me.pPrint = Nothing
            Me.pDgv = Nothing
            Me.pTitle = Nothing
            Me.pPrivacy = Nothing
            Me.pMakeWork = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Runs the releasing overload with True, then tells the garbage collector not to finalize this
    ''' instance.
    ''' </summary>
    Overloads Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)

        MyBase.Finalize()
        GC.SuppressFinalize(Me)

    End Sub

#End Region

#Region "メンバー変数"

    ''' <summary>
    ''' Log label passed to every logEx call in this class's methods; being Private, it is still the
    ''' label these base methods use when they run on a subclass instance that declares its own.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "分娩児情報一覧（Report）"

#End Region

#Region "プロパティ"

    Private pForm As frmBase = Nothing   '印刷処理が呼び出されたフォーム情報
    ''' <summary>
    ''' Boolean fields initialized with Nothing start as False, the type's default.
    ''' </summary>
    Private pPrint As Boolean = Nothing      '印刷フラグ
    ''' <summary>
    ''' Each grid row must be bound to a DataRowView item exposing SELECTED, PATIENT_NO,
    ''' HSP_HISTORY_NO, CH_NO and SERIAL_NO, as setWorkData reads those columns.
    ''' </summary>
    Private pDgv As DataGridView = Nothing         '印刷対象のデータグリッドビュー
    Private pTitle As String = Nothing       '印刷タイトル名
    ''' <summary>
    ''' True is written to the header as "1" and False as "0" (see getHeaderData).
    ''' </summary>
    Private pPrivacy As Boolean = Nothing    '個人情報非表示フラグ
    ''' <summary>
    ''' When False, getDelSql returns no delete and setWorkData reports success without writing to
    ''' MTW_SEARCH_CB_CHD.
    ''' </summary>
    Private pMakeWork As Boolean = Nothing  'ワークデータ作成有無

    ''' <summary>
    ''' Selects which statement setSql prepares; only INS and UPD have a branch there, so DEL sets
    ''' no SQL and no bindings.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        '  作成するSQLの種別
        INS
        UPD
        DEL
    End Enum

#End Region

#Region "メソッド"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New( _
        ByVal pForm As frmBase, _
        ByVal pPrint As Boolean, _
        ByVal pDgv As DataGridView, _
        ByVal pTitle As String, _
        ByVal pPrivacy As Boolean, _
        ByVal pMakeWork As Boolean)

        ' No argument is checked here; pForm is first dereferenced in exeReport for its Name, and
        ' pDgv in setWorkData.
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork

    End Sub

    ''' <summary>
    ''' 帳票処理実行
    ''' </summary>
    Public Overridable Function exeReport() As Boolean

        ' Returns False when no print settings row exists, no work row is written or AcPrint
        ' fails. Any exception is rethrown to the caller.
        Const FUNCTION_NAME As String = "exeReport"

        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, FUNCTION_NAME, _
              "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")

        Dim clsXTM_PRINTSETTING_ACCESS As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
        Dim com As BRIVIVEL.clsCom
        Dim datXTM_PRINTSETTING_ACCESS_OneRec As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim filename As String = Nothing

        ' The settings row is looked up by the calling form's name and Me.GetType.Name, the
        ' runtime class, so a subclass such as MRP130R020 reads its own row; no row ends the
        ' report with False before any database work.
        Try
            '帳票出力情報設定アクセスクラス生成
            clsXTM_PRINTSETTING_ACCESS = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS()

            '帳票出力情報設定を取得する
            datXTM_PRINTSETTING_ACCESS_OneRec = clsXTM_PRINTSETTING_ACCESS.getAccessSettingOneRec(pForm.Name, Me.GetType.Name)

            '必要なデータが取得できなかった場合、処理終了
            If datXTM_PRINTSETTING_ACCESS_OneRec Is Nothing Then
                Return False
            End If

            ' FILE_NM from the settings row is turned into the full report file path by
            ' clsCom.setReportPath.
            com = New BRIVIVEL.clsCom()
            'RDファイルのフルパス取得
            filename = com.setReportPath(datXTM_PRINTSETTING_ACCESS_OneRec.FILE_NM)

            ' The report helper gets the form, file path, REPORT_NM and print flag, and is
            ' disposed on every exit from this block, including the early Return False paths.
            Using rf As New BRIVIVEL.clsReportFunc(pForm, filename, datXTM_PRINTSETTING_ACCESS_OneRec.REPORT_NM, pPrint)
                ' One connection carries all header and work table changes and is disposed before
                ' AcPrint is called.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    ' Order matters: the old header for this report is removed, the delete from
                    ' getDelSql is handed over with its @HOST_NM parameter name, and the new
                    ' header is inserted before setWorkData fills the work table.
                    rf.exeHeaderDel(db, Me.GetType.Name, True)
                    rf.exeWorkDel(db, getDelSql(), "@HOST_NM", True)   '削除IF 
                    rf.exeHeaderIns(db, getHeaderData(), True)

                    'ワークデータ登録処理実行
                    If Not setWorkData(db) Then Return False

                End Using

                ' Printing runs only after the work data step succeeded; NUMBERPRINTED from the
                ' settings row is passed through, and a False result from AcPrint becomes this
                ' method's result.
                If Not (rf.AcPrint(datXTM_PRINTSETTING_ACCESS_OneRec.NUMBERPRINTED)) Then
                    Return False
                End If

            End Using

            Return True

        Catch ex As Exception
            ' Exceptions are rethrown unchanged, keeping the stack trace; the Finally only clears
            ' local references.
            Throw
        Finally
            clsXTM_PRINTSETTING_ACCESS = Nothing
            datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
            com = Nothing
        End Try

    End Function

    ''' <summary>
    ''' ワークデータ削除SQL文取得
    ''' </summary>
    Protected Overridable Function getDelSql() As String

        Const FUNCTION_NAME As String = "getDelSql"

        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, FUNCTION_NAME, _
              "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")

        Try
            ' The delete is returned only when work data is rebuilt, and it removes only the rows
            ' whose HOST_NM matches the bound host.
            If Me.pMakeWork Then
                Return "DELETE FROM MTW_SEARCH_CB_CHD WHERE HOST_NM=@HOST_NM"
            End If

            ' Without pMakeWork, Nothing is returned and the existing work rows stay as they are;
            ' subclasses can override this to return their own statement.
            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ヘッダ情報取得
    ''' </summary>
    ''' <returns>ヘッダ情報</returns>
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader

        Const FUNCTION_NAME As String = "getHeaderData"

        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, FUNCTION_NAME, _
              "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")

        Try
            Dim hd As New BRIVIVEL.datHeader
            With hd
                ' PRT_ID takes the runtime class name, so a subclass instance writes its own ID
                ' into the header.
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = pTitle
                ' CInt(True) is -1 in Visual Basic, so Math.Abs yields "1" for True and "0" for
                ' False.
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString
                .STR2 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00062)

                ' This method opens its own connection rather than using exeReport's, and reads
                ' both label masters through one DataTable.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    Using dt As New DataTable

                        ' Only items with a non-empty ITEM_NM are read; each ITEM_CD maps to a
                        ' fixed header field, e.g. code 3 sets STR11. Unlisted codes are ignored,
                        ' a missing code leaves its field unset, and if a code appears twice the
                        ' later row wins.
                        db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM " & _
                                    "FROM MTM_CB_DIV_ITM " & _
                                    "WHERE ITEM_NM <> ''", False)
                        db.execQueryDa(dt)
                        For Each dr As DataRow In dt.Rows
                            Select Case dr("ITEM_CD").ToString()
                                Case "1"
                                    .STR4 = dr("ITEM_RNM").ToString
                                Case "2"
                                    .STR5 = dr("ITEM_RNM").ToString
                                Case "7"
                                    .STR6 = dr("ITEM_RNM").ToString
                                Case "8"
                                    .STR7 = dr("ITEM_RNM").ToString
                                Case "3"
                                    .STR11 = dr("ITEM_RNM").ToString
                                Case "4"
                                    .STR12 = dr("ITEM_RNM").ToString
                                Case "5"
                                    .STR13 = dr("ITEM_RNM").ToString
                                Case "6"
                                    .STR14 = dr("ITEM_RNM").ToString
                            End Select
                        Next
                        ' Clear drops the first query's rows so they are not mixed with the second
                        ' query's; both selects return the same three columns.
                        dt.Clear()
                        ' Check item codes fill the remaining fields: 11 to 13 go to STR8 to
                        ' STR10, and 21 to 25 go to STR15 to STR19.
                        db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM " & _
                                    "FROM MTM_CB_CHK_ITM " & _
                                    "WHERE ITEM_NM <> ''", False)
                        db.execQueryDa(dt)
                        For Each dr As DataRow In dt.Rows
                            Select Case dr("ITEM_CD").ToString()
                                Case "11"
                                    .STR8 = dr("ITEM_RNM").ToString
                                Case "12"
                                    .STR9 = dr("ITEM_RNM").ToString
                                Case "13"
                                    .STR10 = dr("ITEM_RNM").ToString
                                Case "21"
                                    .STR15 = dr("ITEM_RNM").ToString
                                Case "22"
                                    .STR16 = dr("ITEM_RNM").ToString
                                Case "23"
                                    .STR17 = dr("ITEM_RNM").ToString
                                Case "24"
                                    .STR18 = dr("ITEM_RNM").ToString
                                Case "25"
                                    .STR19 = dr("ITEM_RNM").ToString
                            End Select
                        Next
                    End Using
                End Using

            End With

            Return hd

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ワークデータ設定
    ''' </summary>
    ''' <returns>成否</returns>
    Protected Overridable Function setWorkData(ByVal db As clsDB) As Boolean

        Const FUNCTION_NAME As String = "setWorkData"

        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, FUNCTION_NAME, _
              "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")

        Dim drv As DataRow

        Try
            ' Without pMakeWork this succeeds at once, and no work row is inserted or updated.
            If Not (Me.pMakeWork) Then
                Return True
            End If

            '患者データの編集 ▼ '
            '------------------------------------------
            '   SQL設定
            '------------------------------------------
            With db
                ' The INSERT and its parameter types are prepared once and the loop only changes
                ' values and executes, so the host, user and timestamp bound in setSql are the
                ' same for every inserted row.
                setSql(db, ENUM_SQLTYPE.INS)  'MTW_SEARCH_CB_CHDを作成
                '------------------------------------------
                '   バインド設定
                '------------------------------------------
                Dim no As Integer
                ' Each grid row's DataBoundItem is cast to DataRowView; its underlying DataRow
                ' supplies the key columns.
                For Each dr As DataGridViewRow In pDgv.Rows

                    drv = DirectCast(dr.DataBoundItem, DataRowView).Row

                    ' Only rows whose SELECTED value equals "1" are written, and no counts just
                    ' those rows: with grid rows 1 to 4 and rows 2 and 4 selected, DSPORDER
                    ' becomes 1 and 2 in grid order.
                    If drv.Item("SELECTED") = CStr(1) Then
                        'バインド設定
                        With db
                            no += 1
                            .setVal("@DSPORDER", no) '表示順
                            .setVal("@PATIENT_NO", drv.Item("PATIENT_NO").ToString) '患者番号
                            .setVal("@HSP_HISTORY_NO", drv.Item("HSP_HISTORY_NO").ToString) '病歴番号
                            .setVal("@CH_NO", drv.Item("CH_NO").ToString) '入院番号
                            ' The grid's SERIAL_NO is stored in the CB_SERIAL_NO column, which the
                            ' UPDATE uses to join the child record.
                            .setVal("@SERIAL_NO", drv.Item("SERIAL_NO").ToString) '連番
                            '------------------------------------------
                            ' SQL実行
                            '------------------------------------------
                            .execNonQuery()
                        End With
                    End If
                Next


                ' The UPDATE fills every work row for this host from the joined tables; its
                ' affected-row count is the check that at least one row exists.
                setSql(db, ENUM_SQLTYPE.UPD) 'MTW_SEARCH_CB_CHDを更新
                '------------------------------------------
                '   SQL実行(対象データあり=>TRUE)
                '------------------------------------------
                If db.execNonQuery() = 0 Then
                    ' Zero rows, for example when no grid row was selected, makes exeReport stop
                    ' with False before printing.
                    Return False
                End If

            End With

            Return True
        Catch ex As Exception
            Throw
        Finally
            drv = Nothing
        End Try

    End Function

    ''' <summary>
    ''' SQL文/パラメータ設定
    ''' </summary>
    ''' <param name="type">      :SQL作成タイプ（追加/更新/削除）</param>
    Protected Overridable Sub setSql( _
        ByVal db As clsDB, _
        ByRef type As ENUM_SQLTYPE)

        Const FUNCTION_NAME As String = "setSql"

        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, FUNCTION_NAME, _
              "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")

        Try
            With db
                ' Sets SQL and parameters on the passed clsDB without executing; the caller runs
                ' execNonQuery afterward. Case Else, which covers DEL, returns before any binding.
                Select Case type
                    Case ENUM_SQLTYPE.INS
                        .setSQL("INSERT INTO MTW_SEARCH_CB_CHD " & _
                                "( HOST_NM" & _
                                ",DSPORDER" & _
                                ",PATIENT_NO" & _
                                ",HSP_HISTORY_NO" & _
                                ",CH_NO" & _
                                ",CB_SERIAL_NO" & _
                                ",LASTUPDUSER_CD" & _
                                ",LASTUPD_DT" & _
                                ") " & _
                                "VALUES ( @HOST_NM" & _
                                        ",@DSPORDER" & _
                                        ",@PATIENT_NO" & _
                                        ",@HSP_HISTORY_NO" & _
                                        ",@CH_NO" & _
                                        ",@SERIAL_NO" & _
                                        ",@LASTUPDUSER_CD" & _
                                        ",@LASTUPD_DT" & _
                                       ")", False)
                        'パラメータ
                        .setParam("@DSPORDER", SqlDbType.Int)
                        .setParam("@PATIENT_NO", SqlDbType.VarChar)
                        .setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                        .setParam("@CH_NO", SqlDbType.VarChar)
                        .setParam("@SERIAL_NO", SqlDbType.Int)
                    ' LEFT JOINs keep a work row that has no match in a source table, giving NULL
                    ' in that table's columns. The child table join also matches CB_SERIAL_NO, so
                    ' each work row gets its own child's values while admission and birth values
                    ' repeat for siblings.
                    Case ENUM_SQLTYPE.UPD
                        .setSQL("UPDATE MTW_SEARCH_CB_CHD SET " & _
                                   "PATIENT_NM				=  b.PATIENT_NM" & _
                                   ",CB_DT					=  cb.CB_DT" & _
                                    ",NEWBORN_WEIGHT			=  i.NEWBORN_WEIGHT" & _
                                    ",IMMATURE				=  i.IMMATURE" & _
                                    ",DEFORMITY				=  i.DEFORMITY" & _
                                    ",STILLBIRTH				=  i.STILLBIRTH" & _
                                    ",APGARSCORE_1MIN			=  i.APGARSCORE_1MIN" & _
                                    ",APGARSCORE_5MIN			=  i.APGARSCORE_5MIN" & _
                                    ",CB_PTN1					=  i.CB_PTN1" & _
                                    ",CB_PTN2					=  i.CB_PTN2" & _
                                    ",CB_PTN3					=  i.CB_PTN3" & _
                                    ",CB_PTN4					=  i.CB_PTN4" & _
                                   ",GENDER_CD				=  b.GENDER_CD" & _
                                   ",BIRTH_DT				=  b.BIRTH_DT" & _
                                    ",PATIENT_AGE				= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)" & _
                                    ",PATIENT_MONTH_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)" & _
                                    ",PATIENT_DAY_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)" & _
                                  ",BYOREKI_NO				=  c.BYOREKI_NO" & _
                                   ",DEPT_CD					=  c.DEPT_CD" & _
                                   ",WARD_CD					=  c.WARD_CD" & _
                                   ",DOCTOR_CD				=  c.DOCTOR_CD" & _
                                   ",START_CNL_CD			=  c.START_CNL_CD" & _
                                   ",START_DT				=  c.START_DT" & _
                                   ",END_CNL_CD				=  c.END_CNL_CD" & _
                                   ",END_OUTCOME_CD			=  c.END_OUTCOME_CD" & _
                                   ",END_DT					=  c.END_DT" & _
                                    ",HSP_DAYS				=  c.HSP_DAYS" & _
                                   ",PATIENT_KNM				=  b.PATIENT_KNM" & _
                                  ",CAESAREAN_OPE_CD		=  cb.CAESAREAN_OPE_CD" & _
                                    ",PREMATURE_BIRTH			=  cb.PREMATURE_BIRTH" & _
                                    ",MISCARRIAGE				=  cb.MISCARRIAGE" & _
                                    ",CB_AGE					=  cb.CB_AGE" & _
                                    ",CB_MONTH_AGE			=  cb.CB_MONTH_AGE" & _
                                    ",GESTATIONAL_WEEK_COUNT	=  cb.GESTATIONAL_WEEK_COUNT" & _
                                    ",GESTATIONAL_DAY_COUNT	=  cb.GESTATIONAL_DAY_COUNT" & _
                                    ",CHD_COUNT				=  cb.CHD_COUNT" & _
                                    ",NEWBORN_NO				=  i.NEWBORN_NO" & _
                                    ",CHD_CB_DT				=  i.CHD_CB_DT" & _
                                    ",CHD_CB_TIME				=  i.CHD_CB_TIME" & _
                                    ",CHD_GENDER_CD			=  i.GENDER_CD" & _
                                    ",CHD_BLOODTYPE_CD		=  i.CHD_BLOODTYPE_CD" & _
                                    ",CHD_RH_CD				=  i.CHD_RH_CD" & _
                                    ",CHD_PATIENT_NO			=  i.CHD_PATIENT_NO" & _
                                    ",BLEEDING_VOLUME			=  cb.BLEEDING_VOLUME" & _
                                  ",CB_DIV1					=  cb.CB_DIV1" & _
                                    ",CB_DIV2					=  cb.CB_DIV2" & _
                                    ",CB_DIV3					=  cb.CB_DIV3" & _
                                    ",CB_DIV4					=  cb.CB_DIV4" & _
                                    ",CB_CHK1					=  cb.CB_CHK1" & _
                                    ",CB_CHK2					=  cb.CB_CHK2" & _
                                    ",CB_CHK3					=  cb.CB_CHK3" & _
                                    ",CHD_CB_CHK1				=  i.CHD_CB_CHK1" & _
                                    ",CHD_CB_CHK2				=  i.CHD_CB_CHK2" & _
                                    ",CHD_CB_CHK3				=  i.CHD_CB_CHK3" & _
                                    ",CHD_CB_CHK4				=  i.CHD_CB_CHK4" & _
                                    ",CHD_CB_CHK5				=  i.CHD_CB_CHK5" & _
                                    ",CHD_REMARKS				=  i.CHD_REMARKS" & _
                                   ",START_AGE				=  c.START_AGE" & _
                                   ",START_MONTH_AGE			=  c.START_MONTH_AGE" & _
                                   ",START_DAY_AGE			=  c.START_DAY_AGE" & _
                                   ",END_AGE					=  c.END_AGE" & _
                                   ",END_MONTH_AGE			=  c.END_MONTH_AGE" & _
                                   ",END_DAY_AGE				=  c.END_DAY_AGE" & _
                                   ",LASTUPDUSER_CD			= @LASTUPDUSER_CD" & _
                                   ",LASTUPD_DT				= @LASTUPD_DT" & _
                                " FROM MTW_SEARCH_CB_CHD AS w" & _
                                "       LEFT JOIN QUAVOTEC_BASICINFO AS B" & _
                                "                 ON w.PATIENT_NO     = B.PATIENT_NO" & _
                                "      LEFT JOIN LORRIRIA_CH AS c" & _
                                "                 ON w.PATIENT_NO     = c.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                                "                AND w.CH_NO          = c.CH_NO" & _
                                "      LEFT JOIN LORRIRIA_CB AS cb" & _
                                "                 ON w.PATIENT_NO     = cb.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO = cb.HSP_HISTORY_NO" & _
                                "                AND w.CH_NO          = cb.CH_NO" & _
                                "      LEFT JOIN LORRIRIA_CB_CHILD AS i" & _
                                "                 ON w.PATIENT_NO     = i.PATIENT_NO" & _
                                "                AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
                                "                AND w.CH_NO          = i.CH_NO" & _
                                "                AND w.CB_SERIAL_NO   = i.CB_SERIAL_NO" & _
                                " WHERE w.HOST_NM=@HOST_NM", False)

                        ' ENV_00050 picks the age columns: '1' takes the START ages and any other
                        ' value the END ages, for PATIENT_AGE, PATIENT_MONTH_AGE and
                        ' PATIENT_DAY_AGE.
                        .setParam("@ENV_AGE", SqlDbType.VarChar)
                        .setVal("@ENV_AGE", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050))
                    Case Else
                        Exit Sub
                End Select
                'バインド設定
                .setParam("@HOST_NM", SqlDbType.VarChar)
                ' Both statements are limited to this host's rows by CST_HOST_NM, and the
                ' last-update user and time are bound once per setSql call.
                .setVal("@HOST_NM", CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId()) '更新者コード
                .setParam("@LASTUPD_DT", SqlDbType.DateTime)
                .setVal("@LASTUPD_DT", Date.Now) '更新日時
            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub


#End Region


End Class
