''' <summary>
''' Prints a report of the grid rows the user has marked, after loading them into a work table.
''' exeReport looks up a print settings row by form name and runtime type name, then resolves the
''' report file. On one database connection it clears the old header and work rows, writes a new
''' header and calls setWorkData. setWorkData inserts a numbered row for each selected grid row,
''' then fills the remaining columns with one UPDATE. Only after that connection is released does it
''' call AcPrint. All inputs are fixed by the constructor, and pMakeWork decides whether any work
''' rows are written.
''' </summary>
Public Class MRP060R000
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements System.IDisposable

    ''' <summary>
    ''' Class label passed to every logEx call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "病名情報一覧（Report）"

    Private pForm As TELREMEX.frmBase = Nothing
    Private pPrint As Boolean = False
    ''' <summary>
    ''' Each row must be bound to a DataRowView whose row has SELECTED, PATIENT_NO, HSP_HISTORY_NO,
    ''' CH_NO and SERIAL_NO columns.
    ''' </summary>
    Private pDgv As DataGridView = Nothing
    Private pTitle As String = Nothing
    ''' <summary>
    ''' Written to the header as "0" or "1" by getHeaderData.
    ''' </summary>
    Private pPrivacy As Boolean = False
    ''' <summary>
    ''' When False, getDelSql returns Nothing and setWorkData writes nothing, so the report uses
    ''' only the header.
    ''' </summary>
    Private pMakeWork As Boolean = False

    ''' <summary>
    ''' Only drops references to the constructor inputs. No database or report object is held
    ''' between calls, so there is nothing else to release.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

            '明示的に破棄されるときに呼ばれる
            pForm = Nothing
            pPrint = Nothing
            pDgv = Nothing
            pTitle = Nothing
            pPrivacy = Nothing
            pMakeWork = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    Public Sub New(ByVal pForm As TELREMEX.frmBase,
                   ByVal pPrint As Boolean,
                   ByVal pDgv As DataGridView,
                   ByVal pTitle As String,
                   ByVal pPrivacy As Boolean,
                   ByVal pMakeWork As Boolean)
        MyBase.New()
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
    End Sub

    ''' <summary>
    ''' Returns False when no print settings row exists, when setWorkData reports no updated rows,
    ''' or when AcPrint fails. Any exception is rethrown unchanged.
    ''' </summary>
    Public Overridable Function exeReport() As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")
        Dim xtp_printsetting_access As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
        Dim com As BRIVIVEL.clsCom
        Dim xtp_printsetting_access_datOneRec_Field_dat As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim strReportPath As String = Nothing
        Try
            xtp_printsetting_access = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
            ' The key uses the runtime type name, so each subclass reads its own settings row
            ' without overriding anything.
            xtp_printsetting_access_datOneRec_Field_dat = xtp_printsetting_access.getAccessSettingOneRec(pForm.Name, Me.GetType().Name)
            If xtp_printsetting_access_datOneRec_Field_dat Is Nothing Then Return False

            com = New BRIVIVEL.clsCom
            strReportPath = com.setReportPath(xtp_printsetting_access_datOneRec_Field_dat.FILE_NM)
            Using frX As New BRIVIVEL.clsReportFunc(pForm, strReportPath, xtp_printsetting_access_datOneRec_Field_dat.REPORT_NM, Me.pPrint)
                ' Header and work rows are written and the connection is disposed before AcPrint
                ' runs.
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    ' The old header and work rows are deleted before the new ones are inserted,
                    ' so this host's earlier run does not leak into the report.
                    frX.exeHeaderDel(db, Me.GetType().Name, True)
                    frX.exeWorkDel(db, getDelSql(), "@HOST_NM", True)
                    frX.exeHeaderIns(db, getHeaderData(), True)
                    ' Returning here still disposes both db and frX through the Using blocks.
                    If setWorkData(db) = False Then Return False
                End Using
                ' The print count comes from the same settings row that supplied the report file
                ' and name.
                If frX.AcPrint(xtp_printsetting_access_datOneRec_Field_dat.NUMBERPRINTED) = False Then Return False
            End Using
            Return True
        Catch ex As Exception
            Throw
        Finally
            xtp_printsetting_access = Nothing
            xtp_printsetting_access_datOneRec_Field_dat = Nothing
            com = Nothing
        End Try
    End Function


    ''' <summary>
    ''' The DELETE is limited to rows tagged with this host's name, so other machines' work rows are
    ''' kept.
    ''' </summary>
    Protected Overridable Function getDelSql() As String
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")
        Try
            If pMakeWork Then
                Return "DELETE FROM MTW_SEARCH_DISEASE WHERE HOST_NM=@HOST_NM"
            End If
            Return Nothing
        Catch e As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' PRT_ID uses the same runtime type name that exeReport passes to exeHeaderDel.
    ''' </summary>
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")

        Dim header As BRIVIVEL.datHeader
        Try
            header = New BRIVIVEL.datHeader
            With header
                .PRT_ID = Me.GetType().Name
                .TITLE_NM = pTitle
                ' In VB, CInt(True) is -1, so Abs turns True into "1" and False into "0".
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString
                .STR2 = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00030)
            End With
            Return header
        Catch e As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns True at once when pMakeWork is False. Otherwise it returns False only when the final
    ''' UPDATE touches no rows, for example when no grid row was selected, so no work rows exist for
    ''' this host.
    ''' </summary>
    Protected Overridable Function setWorkData(ByVal db As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")
        Dim hspquryrow As DataRow
        Try
            If Not pMakeWork Then Return True

            With db
                ' The INSERT and its shared parameters are prepared once. Each loop pass only sets
                ' the per-row values and runs it again.
                setSql(db, ENUM_SQLTYPE.INS)

                'ヘッダ情報とワーク情報を出力する
                Dim dgvrow As DataGridViewRow
                ' Starts at 0 and counts only selected rows, so the order has no gaps. If grid
                ' rows 1 and 3 are selected, they get DSPORDER 1 and 2 in grid order.
                Dim intOrder As Integer
                For Each dgvrow In pDgv.Rows
                    ' A row not bound to a DataRowView makes this cast throw, and the exception
                    ' reaches the caller.
                    hspquryrow = CType(dgvrow.DataBoundItem, DataRowView).Row

                    ' Only rows whose SELECTED value equals the string "1" go into the work table.
                    If hspquryrow("SELECTED") = CStr(1) Then

                        'ワーク追加
                        With db
                            intOrder += 1
                            .setVal("@DSPORDER", intOrder)
                            .setVal("@PATIENT_NO", hspquryrow("PATIENT_NO").ToString)
                            .setVal("@HSP_HISTORY_NO", hspquryrow("HSP_HISTORY_NO").ToString)
                            .setVal("@CH_NO", hspquryrow("CH_NO").ToString)
                            ' The grid's SERIAL_NO is stored in the work table's DISEASE_SERIAL_NO
                            ' column, which the UPDATE uses to join the disease row.
                            .setVal("@SERIAL_NO", hspquryrow("SERIAL_NO").ToString)

                            .execNonQuery()
                        End With

                    End If
                Next

                ' Reprepares db with the UPDATE, which fills the display columns of every work row
                ' for this host in one statement.
                setSql(db, ENUM_SQLTYPE.UPD)
                If db.execNonQuery = 0 Then Return False
            End With

            Return True
        Catch e As Exception
            Throw
        Finally
            hspquryrow = Nothing
        End Try
    End Function

    ''' <summary>
    ''' DEL makes setSql return without setting a statement or any parameter.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS
        UPD
        DEL
    End Enum

    ''' <summary>
    ''' For INS and UPD it sets the statement, declares its own parameters, then declares and sets
    ''' the three shared ones. The caller supplies the INSERT's per-row values.
    ''' </summary>
    Protected Overridable Sub setSql(ByVal db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE)
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")
        Try
            With db
                Select Case type
                    Case ENUM_SQLTYPE.INS
                        .setSQL("INSERT INTO MTW_SEARCH_DISEASE " _
                            & "( HOST_NM,DSPORDER,PATIENT_NO,HSP_HISTORY_NO,CH_NO,DISEASE_SERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT) " _
                            & "VALUES " _
                            & "( @HOST_NM,@DSPORDER,@PATIENT_NO,@HSP_HISTORY_NO,@CH_NO,@SERIAL_NO,@LASTUPDUSER_CD,@LASTUPD_DT)", False)
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    Case ENUM_SQLTYPE.UPD
                        ' The LEFT JOINs keep every work row even when no matching patient, stay
                        ' or disease row exists. In that case the columns taken from the missing
                        ' table become NULL.
                        .setSQL("UPDATE MTW_SEARCH_DISEASE " _
                            & "SET PATIENT_NM					= b.PATIENT_NM," _
                            & "DISEASE_DIV					= i.DISEASE_DIV," _
                            & "DISEASE						= i.DISEASE," _
                            & "DISEASE_OUTCOME_CD			= i.DISEASE_OUTCOME_CD," _
                            & "GENDER_CD					= b.GENDER_CD," _
                            & "BIRTH_DT					= b.BIRTH_DT," _
                            & "PATIENT_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," _
                            & "PATIENT_MONTH_AGE	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," _
                            & "PATIENT_DAY_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," _
                            & "BYOREKI_NO					= c.BYOREKI_NO," _
                            & "DEPT_CD						= c.DEPT_CD," _
                            & "WARD_CD						= c.WARD_CD," _
                            & "DOCTOR_CD					= c.DOCTOR_CD," _
                            & "START_CNL_CD				= c.START_CNL_CD," _
                            & "START_DT					= c.START_DT," _
                            & "END_CNL_CD					= c.END_CNL_CD," _
                            & "END_OUTCOME_CD				= c.END_OUTCOME_CD," _
                            & "END_DT						= c.END_DT," _
                            & "HSP_DAYS					= c.HSP_DAYS," _
                            & "HSP_CHANCE_DISEASE_FLG		= i.HSP_CHANCE_DISEASE_FLG," _
                            & "DISEASE_MED_RES_FLG1		= i.DISEASE_MED_RES_FLG1," _
                            & "DISEASE_MED_RES_FLG2		= i.DISEASE_MED_RES_FLG2," _
                            & "DEATH_DISEASE_FLG			= i.DEATH_DISEASE_FLG," _
                            & "DIAGNOSIS_DT				= i.DIAGNOSIS_DT," _
                            & "ONSET_DT					= i.ONSET_DT," _
                            & "DISEASE_END_DT				= i.END_DT," _
                            & "ICD10_CD					= i.ICD10_CD," _
                            & "PLURAL_GRP_CD				= i.PLURAL_GRP_CD," _
                            & "REMARKS1					= i.REMARKS1," _
                            & "REMARKS2					= i.REMARKS2," _
                            & "CAUSE_GRP_CD				= i.CAUSE_GRP_CD," _
                            & "DEATH_CAUSE_FLG				= i.DEATH_CAUSE_FLG," _
                            & "SPECIMEN_NO					= i.SPECIMEN_NO," _
                            & "ICDO_FORM_CD				= i.ICDO_FORM_CD," _
                            & "ICDO_FORM_6DIGS_CD			= i.ICDO_FORM_6DIGS_CD," _
                            & "PATIENT_KNM					= b.PATIENT_KNM," _
                            & "START_AGE					= c.START_AGE," _
                            & "START_MONTH_AGE				= c.START_MONTH_AGE," _
                            & "START_DAY_AGE				= c.START_DAY_AGE," _
                            & "END_AGE						= c.END_AGE," _
                            & "END_MONTH_AGE				= c.END_MONTH_AGE," _
                            & "END_DAY_AGE					= c.END_DAY_AGE," _
                            & "DIRECT_DEATH_DISEASE_FLG	= i.DIRECT_DEATH_DISEASE_FLG," _
                            & "LASTUPDUSER_CD				= @LASTUPDUSER_CD," _
                            & "LASTUPD_DT					= @LASTUPD_DT " _
                            & "FROM MTW_SEARCH_DISEASE AS w " _
                            & "      LEFT JOIN QUAVOTEC_BASICINFO AS B " _
                            & "                ON w.PATIENT_NO         = B.PATIENT_NO " _
                            & "     LEFT JOIN LORRIRIA_CH AS c " _
                            & "                ON w.PATIENT_NO         = c.PATIENT_NO " _
                            & "               AND w.HSP_HISTORY_NO     = c.HSP_HISTORY_NO " _
                            & "               AND w.CH_NO = c.CH_NO " _
                            & "     LEFT JOIN LORRIRIA_DISEASE AS i " _
                            & "                ON w.PATIENT_NO         = i.PATIENT_NO " _
                            & "               AND w.HSP_HISTORY_NO     = i.HSP_HISTORY_NO " _
                            & "               AND w.CH_NO = i.CH_NO " _
                            & "               AND w.DISEASE_SERIAL_NO  = i.DISEASE_SERIAL_NO " _
                            & "WHERE w.HOST_NM=@HOST_NM", False)

                        ' When this setting is "1", the three age columns take the start ages; any
                        ' other value takes the end ages.
                        .setParam("@ENV_AGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@ENV_AGE", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00050))
                    Case Else  'ENUM_SQLTYPE.DEL
                        Exit Sub
                End Select

                ' The same host value scopes the DELETE, INSERT and UPDATE, so each touches only
                ' this host's rows.
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' Set once per setSql call. All inserted rows share one timestamp, and the UPDATE
                ' writes a later one.
                .setVal("@LASTUPD_DT", Date.Now)
            End With

        Catch e As Exception
            Throw
        End Try

    End Sub

End Class
