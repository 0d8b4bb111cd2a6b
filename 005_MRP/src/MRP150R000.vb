' Prints or previews a clinical path list report. It looks up the print setting for the calling
' form and this report class, rebuilds a report header and, when requested, per-host work rows in
' MTW_SEARCH_PATH from the selected grid rows, then hands the report to AcPrint. exeReport drives
' the sequence, while getDelSql, getHeaderData and setWorkData supply its pieces and setSql
' prepares the INSERT and UPDATE on the shared clsDB. Work rows are first inserted with keys only
' and then filled by one joined UPDATE, so the insert loop must run before the update. Subclasses
' differ only through the overridable members and their type name.
Imports System.Runtime.ConstrainedExecution
Imports TELREMEX

Public Class MRP150R000
    Inherits CriticalFinalizerObject
    Implements IDisposable

#Region "定数"
    ''' <summary>
    ''' Screen name passed to every debug log call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "クリニカルパス情報一覧（Report）"
#End Region

#Region "メンバー"
    Private pForm As TELREMEX.frmBase = Nothing
    ''' <summary>
    ''' Handed unchanged to clsReportFunc together with the form and the report path.
    ''' </summary>
    Private pPrint As Boolean = False
    ''' <summary>
    ''' Grid whose rows must be bound to DataRowView items with SELECTED, PATIENT_NO,
    ''' HSP_HISTORY_NO, CH_NO and SERIAL_NO columns; setWorkData reads it only when pMakeWork is
    ''' True.
    ''' </summary>
    Private pDgv As DataGridView = Nothing
    Private pTitle As String = Nothing
    ''' <summary>
    ''' Written to the header as STR1, "1" when True and "0" when False.
    ''' </summary>
    Private pPrivacy As Boolean = False
    ''' <summary>
    ''' When False, getDelSql returns Nothing and setWorkData writes no rows, so the work table is
    ''' not rebuilt and only the header is replaced.
    ''' </summary>
    Private pMakeWork As Boolean = False
    ''' <summary>
    ''' Only drops references and resets flags, since the fields hold only managed references.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pForm = Nothing
            pPrint = False
            pDgv = Nothing
            pTitle = Nothing
            pPrivacy = False
            pMakeWork = False
        End If
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <param name="pPrint"></param>
    ''' <param name="pDgv"></param>
    ''' <param name="pTitle"></param>
    ''' <param name="pPrivacy"></param>
    ''' <param name="pMakeWork"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean)
        ' Stores the arguments unchanged with no validation, so a null grid only fails later in
        ' setWorkData, and only when pMakeWork is True.
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
    End Sub
#End Region

#Region "印刷・プレビュー処理"
    ''' <summary>
    ''' Returns False when no print setting exists, when no work row is written, or when AcPrint
    ''' returns False.
    ''' </summary>
    Public Overridable Function exeReport() As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")

        Dim objXTM_PRINTSETTING_ACCESS As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
        Dim objCom As BRIVIVEL.clsCom
        Dim datXTM_PRINTSETTING_ACCESS_OneRec As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim strReportPath As String = Nothing

        Try
            objXTM_PRINTSETTING_ACCESS = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
            ' The lookup key is the calling form's name plus the runtime class name, so MRP150R010
            ' and MRP150R020 each find their own print setting while sharing this code.
            datXTM_PRINTSETTING_ACCESS_OneRec = objXTM_PRINTSETTING_ACCESS.getAccessSettingOneRec(pForm.Name, Me.GetType().Name)
            If datXTM_PRINTSETTING_ACCESS_OneRec Is Nothing Then
                'データ表示なし
                Return False
            End If

            'レポート出力フォルダ名を含めた印刷名を取得
            objCom = New BRIVIVEL.clsCom
            ' FILE_NM from the setting is turned into the full report path by clsCom.
            strReportPath = objCom.setReportPath(datXTM_PRINTSETTING_ACCESS_OneRec.FILE_NM)

            'Reportを設定
            Using objReport As New BRIVIVEL.clsReportFunc(pForm, strReportPath, datXTM_PRINTSETTING_ACCESS_OneRec.REPORT_NM, pPrint)

                ' Order matters: the old header and this host's work rows are deleted before new
                ' ones are written, and this connection is closed before AcPrint runs.
                Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                    'ヘッダー削除
                    objReport.exeHeaderDel(db, Me.GetType().Name, True)

                    'ワーク削除
                    objReport.exeWorkDel(db, getDelSql(), "@HOST_NM", True)

                    'ヘッダー作成
                    objReport.exeHeaderIns(db, getHeaderData(), True)

                    'ワーク作成
                    If setWorkData(db) = False Then Return False
                End Using

                ' Reached only after setWorkData returned True; NUMBERPRINTED from the print
                ' setting is passed to AcPrint.
                If objReport.AcPrint(datXTM_PRINTSETTING_ACCESS_OneRec.NUMBERPRINTED) = False Then
                    ' 帳票の印刷処理
                    Return False
                End If
            End Using

            Return True

        Catch ex As Exception
            Throw

        Finally
            objXTM_PRINTSETTING_ACCESS = Nothing
            datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
            objCom = Nothing
        End Try
    End Function
#End Region

#Region "ワーク削除SQL取得"
    Protected Overridable Function getDelSql() As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")

        Try
            ' The DELETE is limited to this host's rows through @HOST_NM, which exeReport passes
            ' to exeWorkDel alongside the SQL.
            If pMakeWork Then
                Return "" _
                    & "DELETE FROM MTW_SEARCH_PATH WHERE HOST_NM=@HOST_NM" _
                    & ""
            End If
            ' With no work table to build, exeWorkDel receives Nothing as the SQL.
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "ヘッダ情報編集"
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")

        Try
            Dim datHeader As New BRIVIVEL.datHeader
            With datHeader
                ' PRT_ID uses the runtime class name, the same key exeReport passes to
                ' exeHeaderDel, so each subclass replaces only its own header.
                .PRT_ID = Me.GetType().Name
                .TITLE_NM = pTitle
                ' CInt(True) is -1 in Visual Basic, so Math.Abs turns True into "1" and False into
                ' "0".
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString
                .STR2 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001) 'カルテ情報を印字するか否か
            End With
            Return datHeader
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "ワークデータ作成"
    Protected Overridable Function setWorkData(ByVal db As TELREMEX.clsDB) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")

        Dim dr As DataRow = Nothing

        Try
            ' No work rows are requested, so success is reported without touching the table.
            If pMakeWork = False Then Return True
            With db
                ' The INSERT text and parameters are prepared once; the loop changes only the
                ' per-row values, while HOST_NM, LASTUPDUSER_CD and LASTUPD_DT keep what setSql
                ' set, so all inserted rows share one timestamp.
                setSql(db, ENUM_SQLTYPE.INS)
                Dim DspOrder As Integer
                ' DspOrder counts only selected rows in grid order; for example, if the first and
                ' third grid rows are selected they get DSPORDER 1 and 2.
                For Each dgvr As DataGridViewRow In pDgv.Rows
                    ' DataBoundItem must be a DataRowView, otherwise the cast throws and the
                    ' exception reaches the caller.
                    dr = DirectCast(dgvr.DataBoundItem, DataRowView).Row
                    ' Rows whose SELECTED value is not 1 are skipped and take no display order
                    ' number.
                    If dr.Item("SELECTED") = CStr(1) Then
                        With db
                            DspOrder += 1
                            .setVal("@DSPORDER", DspOrder)
                            .setVal("@PATIENT_NO", dr.Item("PATIENT_NO").ToString)
                            .setVal("@HSP_HISTORY_NO", dr.Item("HSP_HISTORY_NO").ToString)
                            .setVal("@CH_NO", dr.Item("CH_NO").ToString)
                            .setVal("@SERIAL_NO", dr.Item("SERIAL_NO").ToString)
                            .execNonQuery()
                        End With
                    End If

                Next
                ' Re-prepares db with the UPDATE, which fills every work row of this host from the
                ' joined patient, case, path and staff tables.
                setSql(db, ENUM_SQLTYPE.UPD)

                ' Zero updated rows means no work row exists for this host, for example when no
                ' grid row was selected, and exeReport then returns False without printing.
                If db.execNonQuery = 0 Then
                    'データ表示なし
                    Return False
                End If
            End With

        Catch ex As Exception
            Throw
        Finally
            If dr IsNot Nothing Then dr = Nothing
        End Try
        Return True
    End Function
    ''' <summary>
    ''' INS and UPD are handled by setSql; DEL has no case there, so setSql returns without setting
    ''' SQL or parameters.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS
        UPD
        DEL
    End Enum
#End Region

#Region "SQL文/パラメータ設定"
    ''' <summary>
    ''' Sets the statement text and its own parameters on db, then the parameters common to both
    ''' statements: host name, login id and the current time.
    ''' </summary>
    Protected Overridable Sub setSql(ByVal db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")

        Try
            With db
                Select Case type
                    Case ENUM_SQLTYPE.INS
                        ' Only keys, display order and audit fields are inserted; the descriptive
                        ' columns are left for the UPDATE.
                        .setSQL("INSERT INTO MTW_SEARCH_PATH " _
                              & "( HOST_NM" _
                              & ",DSPORDER" _
                              & ",PATIENT_NO" _
                              & ",HSP_HISTORY_NO" _
                              & ",CH_NO" _
                              & ",PATH_SERIAL_NO" _
                              & ",LASTUPDUSER_CD" _
                              & ",LASTUPD_DT) " _
                              & "VALUES ( @HOST_NM" _
                              & ",@DSPORDER" _
                              & ",@PATIENT_NO" _
                              & ",@HSP_HISTORY_NO" _
                              & ",@CH_NO" _
                              & ",@SERIAL_NO" _
                              & ",@LASTUPDUSER_CD" _
                              & ",@LASTUPD_DT)", False)
                        .setParam("@DSPORDER", clsDB.Enum_dbType.dbNumeric)
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNumeric)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbNVarChar)
                        ' @SERIAL_NO is written to PATH_SERIAL_NO, the key the UPDATE joins
                        ' LORRIRIA_PATH on.
                        .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbNumeric)
                    Case ENUM_SQLTYPE.UPD
                        ' The LEFT JOINs keep every work row of the host, so a row with no
                        ' matching case or path record is still counted and gets NULL in the
                        ' joined columns.
                        .setSQL("UPDATE MTW_SEARCH_PATH SET " _
                                & "PATIENT_NM				=  b.PATIENT_NM" _
                                & ",PATH_CD					=  i.PATH_CD" _
                                & ",PATH_NM					=  p.PATH_NM" _
                                & ",INDICATION_START_DT		=  i.START_DT" _
                                & ",INDICATION_END_DT		=  i.END_DT" _
                                & ",MED_INDICATOR_CD		=  x.STAFF_CD" _
                                & ",VARIANCE_DAY			=  i.VARIANCE_DAY" _
                                & ",CHK_CD					=  i.CHK_CD" _
                                & ",TYPE_CD					=  i.TYPE_CD" _
                                & ",REASON1_CD				=  i.REASON1_CD" _
                                & ",REASON2_CD				=  i.REASON2_CD" _
                                & ",REASON3_CD				=  i.REASON3_CD" _
                                & ",REASON4_CD				=  i.REASON4_CD" _
                                & ",REMARKS					=  i.REMARKS" _
                                & ",GENDER_CD				=  b.GENDER_CD" _
                                & ",BIRTH_DT				=  b.BIRTH_DT" _
                                & ",PATIENT_AGE				= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)" _
                                & ",PATIENT_MONTH_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)" _
                                & ",PATIENT_DAY_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)" _
                                & ",BYOREKI_NO				=  c.BYOREKI_NO" _
                                & ",DEPT_CD					=  c.DEPT_CD" _
                                & ",WARD_CD					=  c.WARD_CD" _
                                & ",DOCTOR_CD				=  c.DOCTOR_CD" _
                                & ",START_CNL_CD			=  c.START_CNL_CD" _
                                & ",START_DT				=  c.START_DT" _
                                & ",END_CNL_CD				=  c.END_CNL_CD" _
                                & ",END_OUTCOME_CD			=  c.END_OUTCOME_CD" _
                                & ",END_DT					=  c.END_DT" _
                                & ",HSP_DAYS				=  c.HSP_DAYS" _
                                & ",PATIENT_KNM				=  b.PATIENT_KNM" _
                                & ",START_AGE				=  c.START_AGE" _
                                & ",START_MONTH_AGE			=  c.START_MONTH_AGE" _
                                & ",START_DAY_AGE			=  c.START_DAY_AGE" _
                                & ",END_AGE					=  c.END_AGE" _
                                & ",END_MONTH_AGE			=  c.END_MONTH_AGE" _
                                & ",END_DAY_AGE				=  c.END_DAY_AGE" _
                                & ",LASTUPDUSER_CD			= @LASTUPDUSER_CD" _
                                & ",LASTUPD_DT				= @LASTUPD_DT" _
                                & " FROM MTW_SEARCH_PATH AS w" _
                                & "       LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                                & "                 ON w.PATIENT_NO     = B.PATIENT_NO" _
                                & "      LEFT JOIN LORRIRIA_CH AS c" _
                                & "                 ON w.PATIENT_NO     = c.PATIENT_NO" _
                                & "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                                & "                AND w.CH_NO          = c.CH_NO" _
                                & "      LEFT JOIN LORRIRIA_PATH AS i" _
                                & "                 ON w.PATIENT_NO     = i.PATIENT_NO" _
                                & "                AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
                                & "                AND w.CH_NO          = i.CH_NO" _
                                & "                AND w.PATH_SERIAL_NO = i.PATH_SERIAL_NO" _
                                & "      LEFT JOIN MTM_PATH	AS p					ON i.PATH_CD		= p.PATH_CD" _
                                & "      LEFT JOIN XTM_STAFF AS x					ON i.DOCTOR_CD		= x.STAFF_CD" _
                                & " WHERE w.HOST_NM=@HOST_NM", False)
                        ' When the environment value ENV_00050 is '1' the patient age columns take
                        ' the start ages; any other value takes the end ages.
                        .setParam("@ENV_AGE", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@ENV_AGE", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050))
                    Case Else
                        ' Leaving here skips the common parameters below, so db is left without
                        ' SQL or parameters.
                        Exit Sub
                End Select
                ' Added after the statement's own parameters for both INSERT and UPDATE, so both
                ' statements are limited to the same host.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", DateTime.Now)
            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region


End Class
