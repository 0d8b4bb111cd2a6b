' Prints or previews a lending-information list for the rows a user ticked in a grid, after
' building the work data the report reads. exeReport looks up the print setting for the calling
' form and this class and resolves the report file. On one clsDB connection it deletes and
' re-inserts the header, clears this host's work rows, and calls setWorkData, and only then calls
' AcPrint. setWorkData uses setSql twice: first to insert one MTW_SEARCH_LEND row per selected
' grid row, then to run an UPDATE chosen by the lending unit that copies loan, item, patient and
' stay or chart details into those rows. The constructor arguments decide whether work rows are
' built, which item code they carry and which UPDATE runs.
Imports System.Windows.Forms

Imports System.Data.SqlClient

Imports TELREMEX
Imports BRIVIVEL


''' <summary>
''' 貸出情報一覧（Report）クラス
''' </summary>
Public Class MRP170R000
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable


#Region "共通定数定義"
    ''' <summary>ログ出力クラス名</summary>
    Private Const CST_LOG_CLASS As String = "貸出情報一覧（Report）"
#End Region

#Region "メンバー宣言"
    ''' <summary>
    ''' The form's Name is one half of the print-setting lookup key. The form is also handed to
    ''' clsReportFunc.
    ''' </summary>
    Private pForm As frmBase = Nothing      ' 呼び出し元Form
    ''' <summary>
    ''' Passed straight to clsReportFunc. Nothing else in this class reads it.
    ''' </summary>
    Private pPrint As Boolean = False       ' 印刷ならTrue,プレビューならFalse

    ''' <summary>
    ''' Only read when pMakeWork is True. Each row must be bound to a DataRowView that has SELECTED,
    ''' PATIENT_NO, HSP_HISTORY_NO, CH_NO and SERIAL_NO columns.
    ''' </summary>
    Private pDgv As DataGridView = Nothing
    ''' <summary>
    ''' Copied into the header's TITLE_NM.
    ''' </summary>
    Private pTitle As String = Nothing      ' 帳票タイトル
    ''' <summary>
    ''' Sent to the header as STR1, "1" when True and "0" when False.
    ''' </summary>
    Private pPrivacy As Boolean = False     ' 個人保護表示(True:表示)

    ''' <summary>
    ''' When False, getDelSql returns Nothing and setWorkData returns True at once, so no work rows
    ''' are deleted, inserted or updated before printing.
    ''' </summary>
    Private pMakeWork As Boolean = False    ' ワークを作成するならTrue
    Private pLendItem As String = Nothing   ' 指定貸出項目
    ''' <summary>
    ''' Compared as text against "0", "1" and "2". It picks the UPDATE statement in setSql and
    ''' decides whether the header gets STR2.
    ''' </summary>
    Private pLendUnit As String = Nothing   ' 指定貸出単位
#End Region

#Region "Instance破棄処理"
    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Only drops references. None of the fields hold anything that needs releasing.
        If disposing Then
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

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        ' Stops the runtime from queuing this instance for finalization after an explicit Dispose.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "コンストラクタ処理"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">
    ''' 呼び出し元フォーム
    ''' </param>
    ''' <param name="pPrint">
    ''' 印刷ならTrue,プレビューならFalse
    ''' </param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean, _
                   ByVal pDgv As DataGridView, ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean, ByVal pLendItem As String, ByVal pLendUnit As String)
        ' The values are stored without checks. A Nothing form or grid only fails later, when
        ' exeReport or setWorkData dereferences it.
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
        Me.pLendItem = pLendItem
        Me.pLendUnit = pLendUnit
    End Sub
#End Region

    ''' <summary>
    ''' 印刷実行処理
    ''' </summary>
    ''' <returns>
    ''' True : 印刷成功
    ''' False: 印刷失敗
    ''' </returns>
    ''' <remarks></remarks>
    Public Overridable Function exeReport() As Boolean
        ' Each method begins with the same logEx call, so the log shows the order of calls:
        ' exeReport, then getDelSql, getHeaderData, setWorkData and setSql as exeReport reaches
        ' them.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")

        ' These are declared outside Try so that Finally can clear them on every exit path.
        Dim dao As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim ComDao As clsCom = Nothing
        Dim dr As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim FILEPATH As String = Nothing

        Try
            dao = New clsXTM_PRINTSETTING_ACCESS
            ' 帳票印刷情報取得
            dr = dao.getAccessSettingOneRec(pForm.Name, Me.GetType().Name)
            ' With no print-setting row for this form and class pair, the method returns False
            ' before any database work or printing.
            If dr Is Nothing Then Return False

            ' 帳票ファイル名取得（存在しない場合は例外）
            ComDao = New clsCom
            ' An exception raised here for a missing file passes through the Catch below unchanged
            ' to the caller.
            FILEPATH = ComDao.setReportPath(dr.FILE_NM)

            ' Inside, the steps run in a fixed order on one db: header delete, work delete using
            ' getDelSql's text with @HOST_NM as the parameter name, header insert from
            ' getHeaderData, then setWorkData. The work rows are complete before AcPrint runs. An
            ' early Return False from setWorkData still leaves both Using blocks, so db and report
            ' are disposed and nothing prints.
            Using report As New clsReportFunc(pForm, FILEPATH, dr.REPORT_NM, pPrint)
                ' 初期処理(DELETE/INSERT)
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    ' ヘッダー情報の削除
                    Call report.exeHeaderDel(db, Me.GetType.Name, True)

                    ' ワーク情報の削除
                    Call report.exeWorkDel(db, getDelSql, "@HOST_NM", True)
                    '
                    ' ヘッダー情報の登録
                    Call report.exeHeaderIns(db, getHeaderData, True)
                    '
                    ' ワーク情報作成
                    If Not setWorkData(db) Then Return False
                End Using


                '印刷処理実行
                If Not report.AcPrint(dr.NUMBERPRINTED) Then
                    ' NUMBERPRINTED from the print setting is passed as the print argument. A
                    ' False result from AcPrint becomes this method's False.
                    Return False
                End If

            End Using

            ' True is reached only after the setting was found, the work data was built and
            ' AcPrint succeeded. Those are the three False exits; every other failure is an
            ' exception.
            Return True

        Catch ex As Exception
            ' Rethrows with the original stack, so callers must handle exceptions as well as a
            ' False result.
            Throw

        Finally
            ' These only drop references. None of these objects is disposed here.
            If dao IsNot Nothing Then dao = Nothing
            If dr IsNot Nothing Then dr = Nothing
            If ComDao IsNot Nothing Then ComDao = Nothing
        End Try
    End Function

    ''' <summary>
    ''' ワーク削除SQL取得
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Function getDelSql() As String
        ' The returned text is the work-delete statement exeReport hands to exeWorkDel. It removes
        ' only rows tagged with this host name, leaving other hosts' rows in the shared table.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得" & " START")

        Try
            If pMakeWork Then
                Return "DELETE FROM MTW_SEARCH_LEND WHERE HOST_NM = @HOST_NM"
            Else
                ' With no work to build there is nothing to delete, so Nothing is passed on to
                ' exeWorkDel.
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ヘッダー情報取得
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Function getHeaderData() As datHeader
        ' Builds the header record exeReport inserts before printing. Its fields come only from
        ' the constructor arguments and environment settings, not from the database.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")

        Dim ret As datHeader
        Try
            ret = New datHeader
            With ret
                ' This is the same class name exeReport passes to exeHeaderDel, so the header
                ' delete and insert use one key.
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = pTitle
                ' In VB, CInt(True) is -1 and CInt(False) is 0. Taking the absolute value gives
                ' "1" for True and "0" for False.
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString
                ' pLendUnit "0" (chart unit) or "1" (partial) takes STR2 from environment setting
                ' ENV_00188. "2" (summary), and any other value, leaves STR2 as Nothing.
                Select Case pLendUnit
                    Case CStr(0), CStr(1)                   ' ＣＨ単位, 部分貸出
                        .STR2 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00188)
                    Case Else
                        .STR2 = Nothing
                End Select
                ' STR3 comes from environment setting ENV_00189 whatever the lending unit.
                .STR3 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00189)
            End With

            Return ret

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ワーク情報作成
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Protected Overridable Function setWorkData(ByVal db As clsDB) As Boolean
        ' Builds this host's work rows in two passes on the caller's db: an INSERT per selected
        ' grid row, then one UPDATE over all of them. The result tells exeReport whether anything
        ' printable exists.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")

        Dim dr As DataRow
        Try
            ' True here lets exeReport go on to print without touching the work table.
            If Not pMakeWork Then Return True

            With db
                ' The INSERT text and parameter types are prepared once. Item code, host, user and
                ' timestamp are bound here, so the loop only sets the per-row values, and every
                ' row in a run shares one LASTUPD_DT.
                setSql(db, ENUM_SQLTYPE.INS_LIST)

                ' DSPORDER starts at 0 and counts only selected rows, so the print order follows
                ' grid order without gaps. Example: with four grid rows where the 2nd and 4th are
                ' selected, they get DSPORDER 1 and 2.
                Dim DSPORDER As Integer
                ' Rows are visited in the grid's current order. A row whose DataBoundItem is not a
                ' DataRowView throws here, and the exception reaches exeReport's caller.
                For Each row As DataGridViewRow In pDgv.Rows
                    dr = DirectCast(row.DataBoundItem, DataRowView).Row()
                    ' Only rows whose SELECTED column equals "1" become work rows. Any other
                    ' value, including "0", skips the row.
                    If dr("SELECTED") = "1" Then
                        With db
                            DSPORDER += 1
                            .setVal("@DSPORDER", DSPORDER)
                            ' The patient, stay, chart and serial values set here, plus the item
                            ' code bound in setSql, are the keys the UPDATE later matches on.
                            .setVal("@PATIENT_NO", dr("PATIENT_NO").ToString)
                            .setVal("@HSP_HISTORY_NO", dr("HSP_HISTORY_NO").ToString)
                            .setVal("@CH_NO", dr("CH_NO").ToString)
                            ' The grid's SERIAL_NO lands in LENDSERIAL_NO through @SERIAL_NO. The
                            ' update joins LORRIRIA_LEND on that column.
                            .setVal("@SERIAL_NO", dr("SERIAL_NO").ToString)
                            ' One INSERT per selected row, on the same connection as the header
                            ' and delete steps.
                            .execNonQuery()
                        End With
                    End If
                Next

                ' This replaces the INSERT on the same db with the UPDATE for pLendUnit. setSql
                ' binds @HOST_NM, @LASTUPDUSER_CD and @LASTUPD_DT again, so the update's timestamp
                ' is a new Date.Now.
                setSql(db, ENUM_SQLTYPE.UPD)

                ' The update inner-joins LORRIRIA_LEND on all five keys, so it counts only this run's
                ' work rows that match a loan. It also returns 0 when no grid row was selected,
                ' since nothing was inserted. exeReport then prints nothing and returns False.
                If db.execNonQuery = 0 Then
                    ' The inserted rows are not removed here. They stay in MTW_SEARCH_LEND until a
                    ' later run's getDelSql delete clears this host's rows.
                    Return False
                End If
            End With

            ' Reached only when at least one work row matched a loan record, or right away when no
            ' work is made.
            Return True

        Catch ex As Exception
            Throw
        Finally
            ' Drops the reference to the last DataRow read.
            dr = Nothing
        End Try
    End Function

    ''' <summary>
    ''' SQL文/パラメータ設定
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)
        ' Loads the SQL text and parameters for the requested step onto db. INS_LIST and UPD both
        ' fall through to the shared host, user and timestamp parameters at the end. Any other
        ' value, DEL included, leaves through Case Else without changing db.
        Call clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")

        ' Holds the UPDATE text chosen by pLendUnit. It stays Nothing for an unknown unit.
        Dim Sql As String
        Try
            With db
                Select Case type
                    Case ENUM_SQLTYPE.INS_LIST

                        ' Only nine columns are written here. The loan, item, patient and stay or
                        ' chart columns stay empty until the UPD statement fills them.
                        .setSQL("INSERT INTO MTW_SEARCH_LEND ( " & _
                                "HOST_NM" & _
                                ",DSPORDER" & _
                                ",PATIENT_NO" & _
                                ",HSP_HISTORY_NO" & _
                                ",CH_NO" & _
                                ",LENDITEM_CD" & _
                                ",LENDSERIAL_NO" & _
                                ",LASTUPDUSER_CD" & _
                                ",LASTUPD_DT" & _
                                ") VALUES ( " & _
                                "@HOST_NM" & _
                                ",@DSPORDER" & _
                                ",@PATIENT_NO" & _
                                ",@HSP_HISTORY_NO" & _
                                ",@CH_NO" & _
                                ",@LENDITEM_CD" & _
                                ",@SERIAL_NO" & _
                                ",@LASTUPDUSER_CD" & _
                                ",@LASTUPD_DT" & _
                                ")", False)
                        ' Parameter types are declared once here. setWorkData supplies the per-row
                        ' values before each execNonQuery.
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        ' The item code is bound here and never reset in the row loop, so every
                        ' inserted row in this run gets pLendItem.
                        .setParam("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@LENDITEM_CD", pLendItem, False)

                    Case ENUM_SQLTYPE.UPD
                        ' Cleared so that an unmatched pLendUnit leaves Sql as Nothing.
                        Sql = Nothing
                        '貸出情報の更新
                        '患者業務番号
                        Select Case pLendUnit
                            ' "2" is the summary lending text. It is the only one of the three
                            ' without a stay or chart join.
                            Case CStr(2)                    ' 総括貸出
                                ' Summary lending matches LORRIRIA_LENDITM at patient level only, with
                                ' HSP_HISTORY_NO and CH_NO fixed to 0. No stay or chart columns
                                ' are set, so BYOREKI_NO, ages, department and dates are left
                                ' untouched by this statement.
                                Sql = "UPDATE MTW_SEARCH_LEND SET " & _
                                      "SLIP_CD				= k.SLIP_CD," & _
                                      "LENDAIM_CD			= k.LENDAIM_CD," & _
                                      "LCT_CD				= k.LCT_CD," & _
                                      "ISSUE_DT			= k.ISSUE_DT," & _
                                      "EXPECTBACK_DT		= k.EXPECTBACK_DT," & _
                                      "URGEDBACK_DT		= k.URGEDBACK_DT," & _
                                      "BACK_DT				= k.BACK_DT," & _
                                      "BORROWER_DIV		= k.BORROWER_DIV," & _
                                      "BORROWER_CD			= k.BORROWER_CD," & _
                                      "BORROWER_NM			= k.BORROWER_NM," & _
                                      "TAKER_DIV			= k.TAKER_DIV," & _
                                      "TAKER_CD			= k.TAKER_CD," & _
                                      "TAKER_NM			= k.TAKER_NM," & _
                                      "RECEIPT_DT			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_RECEIPT_DT" & _
                                      "						  ELSE NULL END," & _
                                      "RECEIPT_COUNT		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_COUNT" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_COUNT" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_COUNT" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_COUNT" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_COUNT" & _
                                      "						  ELSE NULL END," & _
                                      "MNGSTATUS_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_MNGSTATUS_CD" & _
                                      "						  ELSE NULL END," & _
                                      "MNGLCT_CD			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_KEEPLCT_CD" & _
                                      "						  ELSE NULL END," & _
                                      "ARG_STATUS_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_ARG_STATUS_CD" & _
                                      "						  ELSE NULL END," & _
                                      "RECIPIENT_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_RECIPIENT_CD" & _
                                      "						  ELSE NULL END," & _
                                      "MAKER_CD			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_MAKER_CD" & _
                                      "						  ELSE NULL END," & _
                                      "PATIENT_KNM			= b.PATIENT_KNM," & _
                                      "PATIENT_NM			= b.PATIENT_NM," & _
                                      "GENDER_CD			= b.GENDER_CD," & _
                                      "BIRTH_DT			= b.BIRTH_DT," & _
                                      "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
                                      "LASTUPD_DT          = @LASTUPD_DT  " & _
                                      "FROM MTW_SEARCH_LEND	 AS w INNER JOIN LORRIRIA_LEND		 AS k" & _
                                      "	 ON w.PATIENT_NO		= k.PATIENT_NO								" & _
                                      "	AND w.HSP_HISTORY_NO	= k.HSP_HISTORY_NO								" & _
                                      "	AND w.CH_NO				= k.CH_NO								" & _
                                      "	AND w.LENDITEM_CD		= k.LENDITEM_CD								" & _
                                      "	AND w.LENDSERIAL_NO		= k.LENDSERIAL_NO  " & _
                                      "LEFT JOIN QUAVOTEC_BASICINFO AS b	 ON w.PATIENT_NO		= b.PATIENT_NO  " & _
                                      "LEFT JOIN LORRIRIA_LENDITM	 AS l	 ON w.PATIENT_NO		= l.PATIENT_NO								" & _
                                      "	AND 0					= l.HSP_HISTORY_NO								" & _
                                      "	AND 0					= l.CH_NO " & _
                                      "WHERE w.HOST_NM=@HOST_NM"
                            ' "1" is the partial lending text. It adds the LORRIRIA_HSP join for
                            ' stay-level details.
                            Case CStr(1)                    ' 部分貸出
                                ' Partial lending takes stay details from LORRIRIA_HSP by patient and
                                ' stay number. It matches LORRIRIA_LENDITM at stay level with CH_NO
                                ' fixed to 0. The loan, item and patient assignments repeat in all
                                ' three statements, so a change to one must be made in each.
                                Sql = "UPDATE MTW_SEARCH_LEND SET " & _
                                      "SLIP_CD				= k.SLIP_CD," & _
                                      "LENDAIM_CD			= k.LENDAIM_CD," & _
                                      "LCT_CD				= k.LCT_CD," & _
                                      "ISSUE_DT			= k.ISSUE_DT," & _
                                      "EXPECTBACK_DT		= k.EXPECTBACK_DT," & _
                                      "URGEDBACK_DT		= k.URGEDBACK_DT," & _
                                      "BACK_DT				= k.BACK_DT," & _
                                      "BORROWER_DIV		= k.BORROWER_DIV," & _
                                      "BORROWER_CD			= k.BORROWER_CD," & _
                                      "BORROWER_NM			= k.BORROWER_NM," & _
                                      "TAKER_DIV			= k.TAKER_DIV," & _
                                      "TAKER_CD			= k.TAKER_CD," & _
                                      "TAKER_NM			= k.TAKER_NM," & _
                                      "RECEIPT_DT			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_RECEIPT_DT" & _
                                      "						  ELSE NULL END," & _
                                      "RECEIPT_COUNT		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_COUNT" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_COUNT" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_COUNT" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_COUNT" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_COUNT" & _
                                      "						  ELSE NULL END," & _
                                      "MNGSTATUS_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_MNGSTATUS_CD" & _
                                      "						  ELSE NULL END," & _
                                      "MNGLCT_CD			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_KEEPLCT_CD" & _
                                      "						  ELSE NULL END," & _
                                      "ARG_STATUS_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_ARG_STATUS_CD" & _
                                      "						  ELSE NULL END," & _
                                      "RECIPIENT_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_RECIPIENT_CD" & _
                                      "						  ELSE NULL END," & _
                                      "MAKER_CD			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_MAKER_CD" & _
                                      "						  ELSE NULL END," & _
                                      "PATIENT_KNM			= b.PATIENT_KNM," & _
                                      "PATIENT_NM			= b.PATIENT_NM," & _
                                      "GENDER_CD			= b.GENDER_CD," & _
                                      "BIRTH_DT			= b.BIRTH_DT," & _
                                      "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
                                      "LASTUPD_DT          = @LASTUPD_DT," & _
                                      "BYOREKI_NO			= h.BYOREKI_NO," & _
                                      "PATIENT_AGE			= CASE @ENV_AGE WHEN '1' THEN h.HSP_AGE       ELSE h.OUT_HSP_AGE       END," & _
                                      "PATIENT_MONTH_AGE	= CASE @ENV_AGE WHEN '1' THEN h.HSP_MONTH_AGE ELSE h.OUT_HSP_MONTH_AGE END," & _
                                      "PATIENT_DAY_AGE		= CASE @ENV_AGE WHEN '1' THEN h.HSP_DAY_AGE   ELSE h.OUT_HSP_DAY_AGE   END," & _
                                      "DEPT_CD				= h.DEPT_CD," & _
                                      "WARD_CD				= h.WARD_CD," & _
                                      "DOCTOR_CD			= h.DOCTOR_CD," & _
                                      "START_CNL_CD		= h.HSP_CNL_CD," & _
                                      "START_DT			= h.HSP_DT," & _
                                      "END_CNL_CD			= h.OUT_HSP_CNL_CD," & _
                                      "END_OUTCOME_CD		= h.OUT_HSP_OUTCOME_CD," & _
                                      "END_DT				= h.OUT_HSP_DT," & _
                                      "HSP_DAYS			= h.HSP_DAYS  " & _
                                      "FROM MTW_SEARCH_LEND	 AS w INNER JOIN LORRIRIA_LEND		 AS k" & _
                                      "	 ON w.PATIENT_NO		= k.PATIENT_NO								" & _
                                      "	AND w.HSP_HISTORY_NO	= k.HSP_HISTORY_NO								" & _
                                      "	AND w.CH_NO				= k.CH_NO								" & _
                                      "	AND w.LENDITEM_CD		= k.LENDITEM_CD								" & _
                                      "	AND w.LENDSERIAL_NO		= k.LENDSERIAL_NO  " & _
                                      "LEFT JOIN QUAVOTEC_BASICINFO AS b	 ON w.PATIENT_NO		= b.PATIENT_NO  " & _
                                      "LEFT JOIN LORRIRIA_HSP		 AS h	 ON w.PATIENT_NO		= h.PATIENT_NO								" & _
                                      "	AND w.HSP_HISTORY_NO	= h.HSP_HISTORY_NO  " & _
                                      "LEFT JOIN LORRIRIA_LENDITM	 AS l	 ON w.PATIENT_NO		= l.PATIENT_NO								" & _
                                      "	AND w.HSP_HISTORY_NO	= l.HSP_HISTORY_NO								" & _
                                      "	AND 0					= l.CH_NO " & _
                                      "WHERE w.HOST_NM=@HOST_NM"
                            ' "0" is the chart-unit lending text. It adds the LORRIRIA_CH join for
                            ' chart-level details.
                            Case CStr(0)                    ' ＣＨ単位
                                ' Chart-unit lending matches LORRIRIA_CH and LORRIRIA_LENDITM on patient,
                                ' stay and chart number. Both are left joins, so a work row with
                                ' no chart or item record still gets its loan and patient fields,
                                ' and the rest become NULL.
                                Sql = "UPDATE MTW_SEARCH_LEND SET " & _
                                      "SLIP_CD				= k.SLIP_CD," & _
                                      "LENDAIM_CD			= k.LENDAIM_CD," & _
                                      "LCT_CD				= k.LCT_CD," & _
                                      "ISSUE_DT			= k.ISSUE_DT," & _
                                      "EXPECTBACK_DT		= k.EXPECTBACK_DT," & _
                                      "URGEDBACK_DT		= k.URGEDBACK_DT," & _
                                      "BACK_DT				= k.BACK_DT," & _
                                      "BORROWER_DIV		= k.BORROWER_DIV," & _
                                      "BORROWER_CD			= k.BORROWER_CD," & _
                                      "BORROWER_NM			= k.BORROWER_NM," & _
                                      "TAKER_DIV			= k.TAKER_DIV," & _
                                      "TAKER_CD			= k.TAKER_CD," & _
                                      "TAKER_NM			= k.TAKER_NM," & _
                                      "RECEIPT_DT			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_RECEIPT_DT" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_RECEIPT_DT" & _
                                      "						  ELSE NULL END," & _
                                      "RECEIPT_COUNT		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_COUNT" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_COUNT" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_COUNT" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_COUNT" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_COUNT" & _
                                      "						  ELSE NULL END," & _
                                      "MNGSTATUS_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_MNGSTATUS_CD" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_MNGSTATUS_CD" & _
                                      "						  ELSE NULL END," & _
                                      "MNGLCT_CD			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_1 THEN l.OTHER1_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_2 THEN l.OTHER2_KEEPLCT_CD" & _
                                      "						  WHEN @LENDITEM_3 THEN l.OTHER3_KEEPLCT_CD" & _
                                      "						  ELSE NULL END," & _
                                      "ARG_STATUS_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_ARG_STATUS_CD" & _
                                      "						  ELSE NULL END," & _
                                      "RECIPIENT_CD		= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_M THEN l.RECORD_RECIPIENT_CD" & _
                                      "						  ELSE NULL END," & _
                                      "MAKER_CD			= CASE w.LENDITEM_CD" & _
                                      "						  WHEN @LENDITEM_S THEN l.SUMMARY_MAKER_CD" & _
                                      "						  ELSE NULL END," & _
                                      "PATIENT_KNM			= b.PATIENT_KNM," & _
                                      "PATIENT_NM			= b.PATIENT_NM," & _
                                      "GENDER_CD			= b.GENDER_CD," & _
                                      "BIRTH_DT			= b.BIRTH_DT," & _
                                      "LASTUPDUSER_CD      = @LASTUPDUSER_CD," & _
                                      "LASTUPD_DT          = @LASTUPD_DT," & _
                                      "BYOREKI_NO			= c.BYOREKI_NO," & _
                                      "PATIENT_AGE			= CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END," & _
                                      "PATIENT_MONTH_AGE	= CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END," & _
                                      "PATIENT_DAY_AGE		= CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END," & _
                                      "DEPT_CD				= c.DEPT_CD," & _
                                      "WARD_CD				= c.WARD_CD," & _
                                      "DOCTOR_CD			= c.DOCTOR_CD," & _
                                      "START_CNL_CD		= c.START_CNL_CD," & _
                                      "START_DT			= c.START_DT," & _
                                      "END_CNL_CD			= c.END_CNL_CD," & _
                                      "END_OUTCOME_CD		= c.END_OUTCOME_CD," & _
                                      "END_DT				= c.END_DT," & _
                                      "HSP_DAYS			= c.HSP_DAYS  " & _
                                      "FROM MTW_SEARCH_LEND	 AS w INNER JOIN LORRIRIA_LEND		 AS k" & _
                                      "	 ON w.PATIENT_NO		= k.PATIENT_NO								" & _
                                      "	AND w.HSP_HISTORY_NO	= k.HSP_HISTORY_NO								" & _
                                      "	AND w.CH_NO				= k.CH_NO								" & _
                                      "	AND w.LENDITEM_CD		= k.LENDITEM_CD								" & _
                                      "	AND w.LENDSERIAL_NO		= k.LENDSERIAL_NO  " & _
                                      "LEFT JOIN QUAVOTEC_BASICINFO AS b	 ON w.PATIENT_NO		= b.PATIENT_NO  " & _
                                      "LEFT JOIN LORRIRIA_CH		 AS c	 ON w.PATIENT_NO		= c.PATIENT_NO								" & _
                                      "	AND w.HSP_HISTORY_NO	= c.HSP_HISTORY_NO								" & _
                                      "	AND w.CH_NO				= c.CH_NO  " & _
                                      "LEFT JOIN LORRIRIA_LENDITM	 AS l	 ON w.PATIENT_NO		= l.PATIENT_NO								" & _
                                      "	AND w.HSP_HISTORY_NO	= l.HSP_HISTORY_NO								" & _
                                      "	AND w.CH_NO				= l.CH_NO " & _
                                      "WHERE w.HOST_NM=@HOST_NM"
                            ' Any other pLendUnit reaches setSQL below with Nothing as the command
                            ' text.
                            Case Else
                                Sql = Nothing
                        End Select

                        ' The text is set before the parameters, and the same parameter set is
                        ' declared whichever UPDATE was chosen. That includes @ENV_AGE, which the
                        ' summary statement does not use.
                        .setSQL(Sql, False)
                        .setParam("@ENV_AGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' Environment setting ENV_00050 selects the age columns. '1' takes the
                        ' HSP_ or START_ columns, and any other value takes the OUT_HSP_ or END_
                        ' columns.
                        .setVal("@ENV_AGE", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050), False)
                        ' These five item-code parameters appear in the CASE blocks of all three
                        ' statements.
                        .setParam("@LENDITEM_M", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LENDITEM_S", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LENDITEM_1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LENDITEM_2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LENDITEM_3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' The CASE blocks pick LORRIRIA_LENDITM columns by the work row's LENDITEM_CD.
                        ' 1 takes the RECORD_ columns, 2 the SUMMARY_ ones and 3 to 5 OTHER1_ to
                        ' OTHER3_. Any other code gives NULL. ARG_STATUS_CD and RECIPIENT_CD are
                        ' filled only for 1, and MAKER_CD only for 2.
                        .setVal("@LENDITEM_M", 1, False)
                        .setVal("@LENDITEM_S", 2, False)
                        .setVal("@LENDITEM_1", 3, False)
                        .setVal("@LENDITEM_2", 4, False)
                        .setVal("@LENDITEM_3", 5, False)

                    Case Else
                        ' Returns before the shared parameters, so no host, user or timestamp
                        ' values are bound for these types.
                        Exit Sub
                End Select

                ' Both the INSERT and the UPDATE get the same host name, so the UPDATE's WHERE
                ' clause sees exactly the rows this host inserted.
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The login id is written to LASTUPDUSER_CD by the INSERT and again by the UPDATE.
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' Date.Now is read on each setSql call, so the UPDATE writes a slightly later
                ' LASTUPD_DT over the INSERT's value.
                .setVal("@LASTUPD_DT", Date.Now)
            End With

        Catch ex As Exception
            ' Rethrows to setWorkData, which rethrows it on to exeReport and its caller.
            Throw
        End Try
    End Sub

#Region "列挙定数定義"
    ''' <summary>ＳＱＬ文定数</summary>
    Protected Enum ENUM_SQLTYPE As Byte
        ''' <summary>リスト用ＳＱＬ文</summary>
        INS_LIST = 0
        ''' <summary>更新ＳＱＬ文</summary>
        UPD = 1
        ''' <summary>削除ＳＱＬ文</summary>
        DEL = 2
    End Enum
#End Region

End Class
