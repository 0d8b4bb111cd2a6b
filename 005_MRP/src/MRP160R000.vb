''' <summary>
''' Prepares the header and work-table data for a report, then prints it through clsReportFunc. It
''' uses a print settings row keyed on the calling form's name and this object's runtime class name.
''' exeReport runs the whole job inside one database transaction: it clears and rewrites the report
''' header from getHeaderData. When pMakeWork is True, it also refills the host-scoped work table
''' MTW_SEARCH_LENDITM through getDelSql, setWorkData and setSql. setWorkData inserts key rows for
''' the selected grid rows, then runs one UPDATE whose joins depend on pLendUnit. Printing starts
''' only after the transaction commits, and the constructor's settings are only read until Dispose
''' clears them.
''' </summary>
Public Class MRP160R000
    Inherits Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "定数定義"
    ''' <summary>
    ''' Passed as the class label to every logEx call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS = "管理物一覧（Report）"
#End Region

#Region "メンバー変数"
    ''' <summary>
    ''' Calling form. Its Name is half of the print settings lookup key, and it is handed to
    ''' clsReportFunc, so it must be set when exeReport runs.
    ''' </summary>
    Private pForm As TELREMEX.frmBase = Nothing          '呼び出し元フォーム
    ''' <summary>
    ''' Passed through unchanged to clsReportFunc; this class reads it nowhere else.
    ''' </summary>
    Private pPrint As Boolean = False               '印刷区分
    ''' <summary>
    ''' Grid whose rows setWorkData scans; it is only read when pMakeWork is True.
    ''' </summary>
    Private pDgv As DataGridView = Nothing          '一覧
    ''' <summary>
    ''' Copied to header TITLE_NM as given, including Nothing.
    ''' </summary>
    Private pTitle As String = Nothing              'タイトル
    ''' <summary>
    ''' Becomes header STR1 as "1" when True and "0" when False.
    ''' </summary>
    Private pPrivacy As Boolean = False             'プライバシー保護
    ''' <summary>
    ''' Gates both the work-table delete in getDelSql and the insert and update in setWorkData, so
    ''' both steps agree on whether the work table is rebuilt.
    ''' </summary>
    Private pMakeWork As Boolean = False            'ワーク作成区分
    ''' <summary>
    ''' Compared in SQL with the values 1 to 5 to choose which family of LORRIRIA_LENDITM columns
    ''' fills the work rows.
    ''' </summary>
    Private pLendItem As String = Nothing           '一覧対象の貸出物CD
    ''' <summary>
    ''' Numeric text. "0", "1" and "2" each select a different UPDATE in setSql, and "0" or "1" also
    ''' fills header STR2. getHeaderData also matches it as plain text against UNIT_CD.
    ''' </summary>
    Private pLendUnit As String = Nothing           '一覧対象出納単位
#End Region

#Region "デストラクタ・Dispose"
    ''' <summary>
    ''' Clears every field; assigning Nothing to the Boolean fields sets them to False. Nothing is
    ''' cleared when disposing is False.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

            'メンバー変数の解放
            pForm = Nothing
            pPrint = Nothing
            pDgv = Nothing
            pTitle = Nothing
            pPrivacy = Nothing
            pMakeWork = Nothing
            pLendItem = Nothing
            pLendUnit = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Clears the fields through Dispose(True), then calls GC.SuppressFinalize so the runtime does
    ''' not queue this object for finalization.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Stores the arguments as given, without checks. pForm must be set before exeReport is called,
    ''' and pDgv must be bound to DataRowView items whenever pMakeWork is True.
    ''' </summary>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean, ByVal pLendItem As String, ByVal pLendUnit As String)
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
        Me.pLendItem = pLendItem
        Me.pLendUnit = pLendUnit
    End Sub

    ''' <summary>
    ''' Returns False when no print settings row exists, no detail row is filled, or printing reports failure. Database errors
    ''' are rethrown after the transaction is ended.
    ''' </summary>
    Public Overridable Function exeReport() As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")

        Dim acXTM_PRINTSETTING_ACCESS As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
        Dim datXTM_PRINTSETTING_ACCESS_OneRec As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim comObj As BRIVIVEL.clsCom
        Dim rdlFileName As String = Nothing

        Try

            '共通情報取得
            acXTM_PRINTSETTING_ACCESS = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS()
            ' The key is the form name plus the runtime class name, so each subclass resolves to
            ' its own settings row and report file while sharing this code.
            datXTM_PRINTSETTING_ACCESS_OneRec = acXTM_PRINTSETTING_ACCESS.getAccessSettingOneRec(pForm.Name, Me.GetType().Name)

            ' Without a settings row, the method returns before any database write, so header and
            ' work data stay as they were.
            If datXTM_PRINTSETTING_ACCESS_OneRec Is Nothing Then
                Return False
            End If

            '帳票名を取得
            comObj = New BRIVIVEL.clsCom
            ' Turns FILE_NM from the settings row into the report definition path given to
            ' clsReportFunc.
            rdlFileName = comObj.setReportPath(datXTM_PRINTSETTING_ACCESS_OneRec.FILE_NM)

            '帳票出力対応
            Using rptObj As New BRIVIVEL.clsReportFunc(pForm, rdlFileName, datXTM_PRINTSETTING_ACCESS_OneRec.REPORT_NM, pPrint)

                ' The connection lives only for data preparation and is disposed before AcPrint
                ' runs.
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    'トランザクション開始
                    db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                    ' Header delete, work delete, header insert and work fill share one
                    ' transaction. A failure at any step therefore leaves the earlier header and
                    ' work rows in place.
                    Try
                        'ヘッダー情報を削除
                        rptObj.exeHeaderDel(db, Me.GetType().Name, False)

                        '削除処理
                        rptObj.exeWorkDel(db, getDelSql, "@HOST_NM", False)

                        ' getHeaderData sets PRT_ID to the same runtime class name that
                        ' exeHeaderDel was just given.
                        rptObj.exeHeaderIns(db, getHeaderData(), False)

                        '明細部を作成
                        If Not setWorkData(db) Then
                            ' An empty work fill also rolls back the header delete and insert, so
                            ' the earlier data survives and False is returned.
                            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            Return False
                        End If

                        ' Committed inside the Using and before AcPrint, so the header and work
                        ' rows are already committed when printing starts.
                        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    Catch ex As Exception
                        ' RollBack is attempted only while statTran reports an open transaction;
                        ' the original exception is then rethrown unchanged.
                        If db.statTran() Then db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        Throw
                    End Try
                End Using

                ' Printing uses NUMBERPRINTED from the same settings row. A False from AcPrint
                ' becomes a False result even though the data has already been committed.
                If Not rptObj.AcPrint(datXTM_PRINTSETTING_ACCESS_OneRec.NUMBERPRINTED) Then
                    Return False
                End If

            End Using

            ' Reached only when the settings row existed, the data was committed and AcPrint
            ' succeeded.
            Return True

        Catch ex As Exception
            Throw
        Finally
            ' Runs on every exit, including the early Return False paths and rethrown exceptions.
            acXTM_PRINTSETTING_ACCESS = Nothing
            datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
            comObj = Nothing

        End Try
    End Function

    Protected Overridable Function getDelSql() As String
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")

        Try
            If pMakeWork Then
                Return "DELETE FROM MTW_SEARCH_LENDITM WHERE HOST_NM=@HOST_NM"
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds the header row: PRT_ID is the runtime class name, and STR1 to STR9 carry the privacy
    ''' flag, two environment values, the unit, and up to five item short names for the unit.
    ''' </summary>
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")

        Try

            ' The function's implicit return variable is filled in place and returned when the
            ' With block ends.
            getHeaderData = New BRIVIVEL.datHeader()

            ' For STR1, CInt(True) is -1 in Visual Basic, so Math.Abs gives "1" for True and "0"
            ' for False.
            With getHeaderData
                'プリントＩＤ
                .PRT_ID = Me.GetType().Name
                'タイトル名
                .TITLE_NM = pTitle

                'プライバシーマーク印字処理
                'プライバシーマーク印字状態
                .STR1 = System.Math.Abs(CInt(pPrivacy)).ToString()
                '所属名
                Select Case pLendUnit
                    ' The string pLendUnit is converted to a number for these cases. "0", "1" and
                    ' also "01" take the ENV_00180 value, while "2" or any other number leaves
                    ' STR2 as Nothing.
                    Case 0, 1
                        .STR2 = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00180)
                    Case Else
                        .STR2 = Nothing
                End Select
                '内線
                .STR3 = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00171)
                '出納単位（単位説明）
                .STR4 = pLendUnit
                '出納単位名

                Using dt As DataTable = clsMRPCOMMON.getLendItemAll()
                    Dim row As DataRow     '出納単位のレコード
                    ' Only rows whose UNIT_CD text equals pLendUnit exactly supply names. This
                    ' comparison is textual, unlike the numeric Select Case above, so "01" matches
                    ' no row here.
                    For Each row In dt.Rows

                        If row("UNIT_CD").ToString = pLendUnit Then
                            ' Codes "1" to "5" fill STR5 to STR9 in order, the same numbers setSql
                            ' binds to @LENDITEM_M through @LENDITEM_3. Other codes are ignored, a
                            ' later row with the same code overwrites an earlier one, and a slot
                            ' with no matching row is not assigned here.
                            Select Case row("LENDITEM_CD").ToString
                                Case "1"
                                    .STR5 = row("LENDITEM_RNM").ToString
                                Case "2"
                                    .STR6 = row("LENDITEM_RNM").ToString
                                Case "3"
                                    .STR7 = row("LENDITEM_RNM").ToString
                                Case "4"
                                    .STR8 = row("LENDITEM_RNM").ToString
                                Case "5"
                                    .STR9 = row("LENDITEM_RNM").ToString
                            End Select
                        End If
                    Next
                End Using
            End With

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Inserts one work row per selected grid row, then fills details for all of this host's rows
    ''' with one UPDATE. Returns True at once when pMakeWork is False. Returns False when the update
    ''' matched no row, for example when nothing was selected or no LORRIRIA_LENDITM row matched.
    ''' </summary>
    Protected Overridable Function setWorkData(ByVal db As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")

        Dim dRow As DataRow     'DataRowObject
        Try
            ' When pMakeWork is False, this method writes nothing and reports success, so
            ' exeReport still commits the header and prints.
            If pMakeWork = False Then
                Return True
            End If
            ' Sets the INSERT and its parameters once, along with @HOST_NM, @LASTUPDUSER_CD and
            ' @LASTUPD_DT; only the four per-row values change inside the loop.
            setSql(db, ENUM_SQLTYPE.INS_LIST)
            ' Starts at 0 and is incremented only for selected rows, so DSPORDER numbers them 1,
            ' 2, 3 in the grid's current row order. With rows 2 and 4 of five selected, they get 1
            ' and 2.
            Dim dspOrder As Integer
            For Each row As DataGridViewRow In pDgv.Rows
                ' Every grid row must be bound to a DataRowView; a row with any other bound item,
                ' or none, throws here.
                dRow = CType(row.DataBoundItem, DataRowView).Row
                '選択行のみ対象とする
                If dRow.Item("SELECTED") = "1" Then
                    With db
                        dspOrder = dspOrder + 1
                        .setVal("@DSPORDER", dspOrder)
                        .setVal("@PATIENT_NO", dRow.Item("PATIENT_NO").ToString)
                        .setVal("@HSP_HISTORY_NO", dRow.Item("HSP_HISTORY_NO").ToString)
                        .setVal("@CH_NO", dRow.Item("CH_NO").ToString)
                        ' Each selected row becomes one work row; the affected-row count of the
                        ' insert is not checked.
                        .execNonQuery(False)
                    End With
                End If
            Next

            ' Replaces the command with the UPDATE for pLendUnit, which fills every work row of
            ' this host in one statement.
            setSql(db, ENUM_SQLTYPE.UPD)
            ' Zero updated rows makes exeReport roll back everything in its transaction, including
            ' the rows just inserted.
            If db.execNonQuery(False) = 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        Finally
            ' Runs on every exit, including the early returns.
            dRow = Nothing
        End Try
    End Function

#Region "SQL設定"
    ''' <summary>
    ''' Chooses which statement setSql prepares. DEL reaches the Case Else there, which returns
    ''' without setting SQL or any parameter.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte     'SQL型
        INS_LIST
        UPD
        DEL
    End Enum

    ''' <summary>
    ''' SQL設定
    ''' </summary>
    ''' <param name="db">操作対象のDBオブジェクト(ENUM_SQLTYPE:INS_LIST,UPDの両方)</param>
    ''' <param name="type">操作タイプ(ENUM_SQLTYPE)</param>
    Protected Overridable Sub setSql(ByVal db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE)
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")
        Try
            With db
                Select Case type
                    ' The INSERT writes only the keys, display order and update stamp; the UPD
                    ' statement fills the detail columns afterwards. setWorkData supplies the four
                    ' declared per-row parameters inside its loop.
                    Case ENUM_SQLTYPE.INS_LIST
                        .setSQL("INSERT INTO MTW_SEARCH_LENDITM ( HOST_NM," & _
                                                                 "DSPORDER," & _
                                                                 "PATIENT_NO," & _
                                                                 "HSP_HISTORY_NO," & _
                                                                 "CH_NO," & _
                                                                 "LASTUPDUSER_CD," & _
                                                                 "LASTUPD_DT" & _
                                                                ") " & _
                                "VALUES ( @HOST_NM," & _
                                         "@DSPORDER," & _
                                         "@PATIENT_NO," & _
                                         "@HSP_HISTORY_NO," & _
                                         "@CH_NO," & _
                                         "@LASTUPDUSER_CD," & _
                                         "@LASTUPD_DT" & _
                                        ")", False)
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    Case ENUM_SQLTYPE.UPD
                        Dim appendSQL As String = Nothing

                        ' Each unit joins LORRIRIA_LENDITM at a different level. Unit 2 matches by
                        ' patient only, with HSP_HISTORY_NO and CH_NO fixed at 0. Unit 1 matches
                        ' by admission with CH_NO 0. Unit 0 matches on all three keys. With the
                        ' INNER JOIN, work rows without a match are not updated.
                        Select Case pLendUnit
                            Case 2

                                ' CASE @LENDITEM_CD compares pLendItem with the values 1 to 5
                                ' bound below: "1" takes the RECORD_ columns, "2" the SUMMARY_
                                ' ones, and "3" to "5" OTHER1_ to OTHER3_. Any other value sets
                                ' RECEIPT_DT, RECEIPT_COUNT, MNGSTATUS_CD and KEEPLCT_CD to NULL.
                                ' BYOREKI_NO, the ages and DEPT_CD through HSP_DAYS are set
                                ' neither here nor by the INSERT.
                                appendSQL = "UPDATE MTW_SEARCH_LENDITM " & _
                                                "SET PATIENT_KNM" & vbTab & vbTab & vbTab & "= b.PATIENT_KNM," & _
                                                    "PATIENT_NM" & vbTab & vbTab & vbTab & "= b.PATIENT_NM," & _
                                                    "GENDER_CD" & vbTab & vbTab & vbTab & "= b.GENDER_CD," & _
                                                    "BIRTH_DT" & vbTab & vbTab & vbTab & "= b.BIRTH_DT," & _
                                                    "LENDITEM_CD" & vbTab & vbTab & vbTab & "= @LENDITEM_CD," & _
                                                    "RECEIPT_DT" & vbTab & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_RECEIPT_DT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_RECEIPT_DT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_RECEIPT_DT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_RECEIPT_DT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_RECEIPT_DT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                    "RECEIPT_COUNT" & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_COUNT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_COUNT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_COUNT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_COUNT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_COUNT" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                    "MNGSTATUS_CD" & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_MNGSTATUS_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_MNGSTATUS_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_MNGSTATUS_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_MNGSTATUS_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_MNGSTATUS_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                    "KEEPLCT_CD" & vbTab & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_KEEPLCT_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_KEEPLCT_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_KEEPLCT_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_KEEPLCT_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_KEEPLCT_CD" & _
                                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                    "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
                                                    "LASTUPD_DT          = @LASTUPD_DT " & _
                                            " FROM MTW_SEARCH_LENDITM AS w " & _
                                                "INNER JOIN LORRIRIA_LENDITM" & vbTab & " AS l" & vbTab & " ON w.PATIENT_NO" & vbTab & vbTab & "= l.PATIENT_NO" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & "= l.HSP_HISTORY_NO" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & "= l.CH_NO " & _
                                                " LEFT JOIN QUAVOTEC_BASICINFO AS b" & vbTab & " ON w.PATIENT_NO" & vbTab & vbTab & "= b.PATIENT_NO " & _
                                            "WHERE w.HOST_NM=@HOST_NM"

                            ' Unit 1 adds admission details from LORRIRIA_HSP. @ENV_AGE "1" takes the
                            ' HSP_ ages; any other value takes the OUT_HSP_ ones. The LEFT JOINs
                            ' leave those columns NULL when no LORRIRIA_HSP or QUAVOTEC_BASICINFO row
                            ' exists.
                            Case 1

                                ' Uses the same item columns as unit 2 plus admission data.
                                ' Admission fields such as HSP_CNL_CD and HSP_DT go to the START_
                                ' columns, and the OUT_HSP_ fields go to the END_ columns.
                                appendSQL = "UPDATE MTW_SEARCH_LENDITM " & _
                                            "SET PATIENT_KNM" & vbTab & vbTab & vbTab & "= b.PATIENT_KNM," & _
                                                "PATIENT_NM" & vbTab & vbTab & vbTab & "= b.PATIENT_NM," & _
                                                "GENDER_CD" & vbTab & vbTab & vbTab & "= b.GENDER_CD," & _
                                                "BIRTH_DT" & vbTab & vbTab & vbTab & "= b.BIRTH_DT," & _
                                                "LENDITEM_CD" & vbTab & vbTab & vbTab & "= @LENDITEM_CD," & _
                                                "RECEIPT_DT" & vbTab & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                "RECEIPT_COUNT" & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                "MNGSTATUS_CD" & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                "KEEPLCT_CD" & vbTab & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
                                                "LASTUPD_DT          = @LASTUPD_DT," & _
                                                "BYOREKI_NO" & vbTab & vbTab & vbTab & "= h.BYOREKI_NO," & _
                                                "PATIENT_AGE" & vbTab & vbTab & vbTab & "= CASE @ENV_AGE WHEN '1' THEN h.HSP_AGE       ELSE h.OUT_HSP_AGE       END," & _
                                                "PATIENT_MONTH_AGE" & vbTab & "= CASE @ENV_AGE WHEN '1' THEN h.HSP_MONTH_AGE ELSE h.OUT_HSP_MONTH_AGE END," & _
                                                "PATIENT_DAY_AGE" & vbTab & vbTab & "= CASE @ENV_AGE WHEN '1' THEN h.HSP_DAY_AGE   ELSE h.OUT_HSP_DAY_AGE   END," & _
                                                "DEPT_CD" & vbTab & vbTab & vbTab & vbTab & "= h.DEPT_CD," & _
                                                "WARD_CD" & vbTab & vbTab & vbTab & vbTab & "= h.WARD_CD," & _
                                                "DOCTOR_CD" & vbTab & vbTab & vbTab & "= h.DOCTOR_CD," & _
                                                "START_CNL_CD" & vbTab & vbTab & "= h.HSP_CNL_CD," & _
                                                "START_DT" & vbTab & vbTab & vbTab & "= h.HSP_DT," & _
                                                "END_CNL_CD" & vbTab & vbTab & vbTab & "= h.OUT_HSP_CNL_CD," & _
                                                "END_OUTCOME_CD" & vbTab & vbTab & "= h.OUT_HSP_OUTCOME_CD," & _
                                                "END_DT" & vbTab & vbTab & vbTab & vbTab & "= h.OUT_HSP_DT," & _
                                                "HSP_DAYS" & vbTab & vbTab & vbTab & "= h.HSP_DAYS " & _
                                        " FROM MTW_SEARCH_LENDITM AS w " & _
                                            "INNER JOIN LORRIRIA_LENDITM" & vbTab & " AS l" & vbTab & " ON w.PATIENT_NO" & vbTab & vbTab & "= l.PATIENT_NO" & _
                                                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND w.HSP_HISTORY_NO" & vbTab & "= l.HSP_HISTORY_NO" & _
                                                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & "= l.CH_NO " & _
                                            " LEFT JOIN QUAVOTEC_BASICINFO AS b" & vbTab & " ON w.PATIENT_NO" & vbTab & vbTab & "= b.PATIENT_NO " & _
                                            " LEFT JOIN LORRIRIA_HSP" & vbTab & vbTab & " AS h" & vbTab & " ON w.PATIENT_NO" & vbTab & vbTab & "= h.PATIENT_NO" & _
                                                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND w.HSP_HISTORY_NO" & vbTab & "= h.HSP_HISTORY_NO " & _
                                        "WHERE w.HOST_NM=@HOST_NM"
                            ' Unit 0 takes the same detail columns from LORRIRIA_CH, matched on
                            ' patient, HSP_HISTORY_NO and CH_NO. @ENV_AGE "1" takes the START_
                            ' ages; otherwise the END_ ones are used.
                            Case 0

                                ' Uses the same SET list as unit 1, but each detail column comes
                                ' from the same-named LORRIRIA_CH column, and all three keys must
                                ' match in both the item and detail joins.
                                appendSQL = "UPDATE MTW_SEARCH_LENDITM SET " & _
                                                "PATIENT_KNM" & vbTab & vbTab & vbTab & "= b.PATIENT_KNM," & _
                                                "PATIENT_NM" & vbTab & vbTab & vbTab & "= b.PATIENT_NM," & _
                                                "GENDER_CD" & vbTab & vbTab & vbTab & "= b.GENDER_CD," & _
                                                "BIRTH_DT" & vbTab & vbTab & vbTab & "= b.BIRTH_DT," & _
                                                "LENDITEM_CD" & vbTab & vbTab & vbTab & "= @LENDITEM_CD," & _
                                                "RECEIPT_DT" & vbTab & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_RECEIPT_DT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                "RECEIPT_COUNT" & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_COUNT" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                "MNGSTATUS_CD" & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_MNGSTATUS_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                "KEEPLCT_CD" & vbTab & vbTab & vbTab & "= CASE @LENDITEM_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_M THEN l.RECORD_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_S THEN l.SUMMARY_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_1 THEN l.OTHER1_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_2 THEN l.OTHER2_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  WHEN @LENDITEM_3 THEN l.OTHER3_KEEPLCT_CD" & _
                                                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "  ELSE NULL END," & _
                                                "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
                                                "LASTUPD_DT          = @LASTUPD_DT," & _
                                                "BYOREKI_NO" & vbTab & vbTab & vbTab & "= c.BYOREKI_NO," & _
                                                "PATIENT_AGE" & vbTab & vbTab & vbTab & "= CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END," & _
                                                "PATIENT_MONTH_AGE" & vbTab & "= CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END," & _
                                                "PATIENT_DAY_AGE" & vbTab & vbTab & "= CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END," & _
                                                "DEPT_CD" & vbTab & vbTab & vbTab & vbTab & "= c.DEPT_CD," & _
                                                "WARD_CD" & vbTab & vbTab & vbTab & vbTab & "= c.WARD_CD," & _
                                                "DOCTOR_CD" & vbTab & vbTab & vbTab & "= c.DOCTOR_CD," & _
                                                "START_CNL_CD" & vbTab & vbTab & "= c.START_CNL_CD," & _
                                                "START_DT" & vbTab & vbTab & vbTab & "= c.START_DT," & _
                                                "END_CNL_CD" & vbTab & vbTab & vbTab & "= c.END_CNL_CD," & _
                                                "END_OUTCOME_CD" & vbTab & vbTab & "= c.END_OUTCOME_CD," & _
                                                "END_DT" & vbTab & vbTab & vbTab & vbTab & "= c.END_DT," & _
                                                "HSP_DAYS" & vbTab & vbTab & vbTab & "= c.HSP_DAYS " & _
                                        " FROM MTW_SEARCH_LENDITM AS w " & _
                                            "INNER JOIN LORRIRIA_LENDITM" & vbTab & " AS l" & vbTab & " ON w.PATIENT_NO" & vbTab & vbTab & "= l.PATIENT_NO" & _
                                                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND w.HSP_HISTORY_NO" & vbTab & "= l.HSP_HISTORY_NO" & _
                                                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "= l.CH_NO " & _
                                            " LEFT JOIN QUAVOTEC_BASICINFO AS b" & vbTab & " ON w.PATIENT_NO" & vbTab & vbTab & "= b.PATIENT_NO " & _
                                            " LEFT JOIN LORRIRIA_CH" & vbTab & vbTab & " AS c" & vbTab & " ON w.PATIENT_NO" & vbTab & vbTab & "= c.PATIENT_NO" & _
                                                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND w.HSP_HISTORY_NO" & vbTab & "= c.HSP_HISTORY_NO" & _
                                                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "AND w.CH_NO" & vbTab & vbTab & vbTab & vbTab & "= c.CH_NO " & _
                                        "WHERE w.HOST_NM=@HOST_NM"
                            ' pLendUnit is matched numerically in these cases, as in
                            ' getHeaderData. A value outside 0 to 2 leaves appendSQL as Nothing
                            ' when it reaches setSQL.
                            Case Else
                                appendSQL = Nothing
                        End Select

                        ' The parameters below are declared for every unit, although the unit 2
                        ' statement does not reference @ENV_AGE.
                        .setSQL(appendSQL, False)
                        .setParam("@ENV_AGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' ENV_00050 is read on each call, so the age choice follows the current
                        ' environment value rather than one fixed at construction.
                        .setVal("@ENV_AGE", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00050), False)

                        .setParam("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' pLendItem is bound as text and compared in SQL with the item numbers
                        ' bound next.
                        .setVal("@LENDITEM_CD", pLendItem, False)

                        .setParam("@LENDITEM_M", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LENDITEM_S", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LENDITEM_1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LENDITEM_2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LENDITEM_3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' The constants 1 to 5 bound here correspond to the codes "1" to "5" that
                        ' getHeaderData maps to STR5 to STR9.
                        .setVal("@LENDITEM_M", 1, False)

                        .setVal("@LENDITEM_S", 2, False)
                        .setVal("@LENDITEM_1", 3, False)
                        .setVal("@LENDITEM_2", 4, False)
                        .setVal("@LENDITEM_3", 5, False)
                    ' DEL and any other type return here, skipping the shared parameters below.
                    Case Else
                        Exit Sub
                End Select
                ' Shared by INS_LIST and UPD: @HOST_NM takes CST_HOST_NM to scope the work rows,
                ' and the user and time stamps follow.
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' Date.Now is taken once per setSql call, so all rows inserted in one run share
                ' one LASTUPD_DT, and the UPDATE stamps a time no earlier than that.
                .setVal("@LASTUPD_DT", Date.Now)
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
End Class
