' Prints an admission list report by staging rows for this host in the MTW_SEARCH_HSP work table.
' exeReport finds the print settings row for the calling form and the runtime class. On one
' database connection it then runs the header delete, the work-table delete from getDelSql, the
' header insert from getHeaderData, and setWorkData. setWorkData inserts key rows, either one per
' selected grid row or copied from one patient's LORRIRIA_HSP rows. It then runs one UPDATE that
' fills in patient, admission and loan columns. setSql builds each statement on the shared clsDB,
' and AcPrint runs only after that connection is closed.
Imports System.Windows.Forms
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Each instance holds one print request. The constructors set its fields, and the Overridable
''' steps read them, so a derived class works on the same values.
''' </summary>
Public Class MRP040R000
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "定数定義"
    ''' <summary>
    ''' Being Private, this label appears only in this class's log calls; a derived class that
    ''' declares its own does not change what these methods log.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "入退院一覧（Report）" '' ログ用クラス名
#End Region

#Region "クラス変数定義"
    ''' <summary>
    ''' Its Name, together with the runtime type name, selects the print settings row, and it is
    ''' also handed to clsReportFunc.
    ''' </summary>
    Private pForm As frmBase = Nothing
    Private pPrint As Boolean = False     ''印刷（必須）
    ''' <summary>
    ''' When set, only the rows whose bound DataRow has SELECTED = "1" go into the work table; when
    ''' Nothing and pMakeWork is True, the per-patient INSERT is used instead.
    ''' </summary>
    Protected pDgv As DataGridView = Nothing '画面表示コントロール（必須）
    Private pTitle As String = Nothing      ''タイトル（必須）
    ''' <summary>
    ''' Written to header STR1 as "1" for True and "0" for False.
    ''' </summary>
    Private pPrivacy As Boolean = False     ''個人情報表示フラグ（必須）
    ''' <summary>
    ''' False skips both the work-table delete and the work-table fill, so the report prints from
    ''' whatever header data was written.
    ''' </summary>
    Protected pMakeWork As Boolean = False  ''ワークテーブル作成有無（必須）
    ''' <summary>
    ''' Read only by the INS_KEY statement, which copies this patient's LORRIRIA_HSP rows.
    ''' </summary>
    Protected pPatientNo As String = Nothing '' 患者番号
    ''' <summary>
    ''' 0 means every admission of the patient; any other value limits INS_KEY to that one history
    ''' number.
    ''' </summary>
    Protected pHspNo As Integer = 0          '' 入院履歴番号

    ''' <summary>
    ''' setSql switches on these values. Their order in the declaration does not match their
    ''' numbers, so compare by name, never by position.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS_LIST = 0
        INS_KEY = 3
        UPD = 1
        DEL = 2
    End Enum

    ''' <summary>
    ''' Only clears the fields when disposing is True; nothing else is released here.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            '''''''''''''''''''''''
            '' 共有メンバの解放  ''
            '''''''''''''''''''''''
            pForm = Nothing
            pPrint = False
            pDgv = Nothing
            pTitle = Nothing
            pPrivacy = False
            pMakeWork = False

            '''''''''''''''''''''''
            '' 固有メンバの解放  ''
            '''''''''''''''''''''''


        End If
    End Sub
#End Region

#Region "Disposeパターン実装2(VBのバージョン)"
    ''' <summary>
    ''' Clears the fields through Dispose(True) and then removes the object from the finalization
    ''' queue.
    ''' </summary>
    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ　ファイル①
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <param name="pPrint"></param>
    ''' <param name="pDgv">帳票テーブル</param>
    ''' <param name="pTitle"></param>
    ''' <param name="pPrivacy"></param>
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean)
        ''''''''''''''''''''
        '' 初期処理を行う
        ''''''''''''''''''''
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
        ' This constructor never fills the patient fields, so the grid is the expected source of
        ' work rows.
        pPatientNo = Nothing
        pHspNo = 0

    End Sub

    ''' <summary>
    ''' コンストラクタ　患者単位　ファイル②（同意書・文書印刷）　及び　カルテ（患者単位）
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <param name="pPrint"></param>
    ''' <param name="pTitle"></param>
    ''' <param name="pPrivacy"></param>
    ''' <param name="pPatientNo"></param>
    ''' <param name="pHspNo"></param>
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean,
                   ByVal pTitle As String, ByVal pPrivacy As Boolean,
                   ByVal pPatientNo As String, Optional ByVal pHspNo As Integer = 0)
        ''''''''''''''''''''
        '' 初期処理を行う
        ''''''''''''''''''''
        Me.pForm = pForm
        Me.pPrint = pPrint
        ' A Nothing grid with pMakeWork True sends setWorkData down the INS_KEY path, which
        ' fills the work table from LORRIRIA_HSP for one patient.
        pDgv = Nothing
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        ' The per-patient constructor always builds the work table, whatever the caller wants.
        pMakeWork = True
        Me.pPatientNo = pPatientNo
        ' With the Optional default of 0, every admission of the patient is copied.
        Me.pHspNo = pHspNo

    End Sub

#End Region

#Region "帳票出力"
    ''' <summary>
    ''' 帳票出力
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function exeReport() As Boolean
        ' Returns False when no settings row exists, no work row is written or AcPrint fails.
        ' Any exception is passed on to the caller.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "exeReport", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "印刷・プレビュー処理")
        Dim bk As clsXTM_PRINTSETTING_ACCESS
        Dim cls As clsCom
        Dim prDat As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim rptFile As String = Nothing

        Try
            bk = New clsXTM_PRINTSETTING_ACCESS
            '' 帳票制御マスタより、対象データを取得する
            prDat = bk.getAccessSettingOneRec(pForm.Name, Me.GetType.Name)
            ' No settings row for this form and class: nothing is deleted, written or printed.
            If prDat Is Nothing Then
                Return False
            End If

            'パス変換
            cls = New clsCom
            ' FILE_NM from the settings row is turned into the report file path that clsReportFunc
            ' opens.
            rptFile = cls.setReportPath(prDat.FILE_NM)


            '' 帳票制御共通クラス宣言
            Using cReportFnc As clsReportFunc = New clsReportFunc(pForm, rptFile, prDat.REPORT_NM, pPrint)

                ' The connection lives only for the header and work-table steps, and it is
                ' disposed before AcPrint is called.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    '' 前処理
                    cReportFnc.exeHeaderDel(db, Me.GetType.Name, True)

                    '' ワークテーブル削除
                    Dim sSql() As String : sSql = getDelSql()
                    ' When pMakeWork is False, getDelSql returns an empty array and this loop does
                    ' nothing; each statement is run with @HOST_NM bound.
                    For i As Integer = 0 To sSql.Length - 1
                        cReportFnc.exeWorkDel(db, sSql(i), "@HOST_NM", True)
                    Next

                    'ヘッダワーク作成
                    cReportFnc.exeHeaderIns(db, getHeaderData(), True)

                    '' ワークデータ作成
                    If Not setWorkData(db) Then Return False

                End Using

                ' Reached only when setWorkData returned True, because a False from it returns
                ' before printing. NUMBERPRINTED from the settings row is passed on as the copy
                ' count.
                If Not cReportFnc.AcPrint(prDat.NUMBERPRINTED) Then Return False

            End Using
            Return True

        Catch e As Exception
            ' Rethrown unchanged so the caller sees the original exception; the Finally block
            ' still clears the locals.
            Throw
        Finally
            bk = Nothing
            prDat = Nothing
            cls = Nothing
        End Try
    End Function

    ''' <summary>
    ''' ワーク削除SQL取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function getDelSql() As String()
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getDelSql", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "ワーク削除SQL取得 START")
        Try

            ' The delete is limited to this host's rows, so work rows written for other hosts stay
            ' in place.
            If pMakeWork Then
                Dim sSql(0) As String
                sSql(0) = "DELETE FROM MTW_SEARCH_HSP WHERE HOST_NM=@HOST_NM"
                Return sSql
            Else
                ' An empty array, not Nothing, so the caller's loop over Length runs zero times.
                Return New String() {}
            End If
        Catch e As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ヘッダ情報編集
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function getHeaderData() As datHeader
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getHeaderData", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "ヘッダ情報編集")

        Try
            Dim hDat As datHeader = New datHeader
            With hDat
                ' The runtime type name, so each derived class is stamped with its own id.
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = pTitle
                ' In VB, CInt(True) is -1, so Abs turns True into "1" and False into "0".
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString               ''個人情報出力有無(1：出力なし)
                .STR2 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00129)
                '   (2013/12/25) @ADD.s
                '   帳票上に表示する名称を、環境設定値から取得に変更
                .STR3 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00062)
                '   (2013/12/25) @ADD.s
                .STR4 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050)
            End With
            Return hDat
        Catch e As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ワークデータ作成
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function setWorkData(ByVal db As clsDB) As Boolean
        ' Fills the work table either from the selected grid rows or from LORRIRIA_HSP for one
        ' patient. It then copies in the patient, admission and loan details. Returns False
        ' when no work row for this host was updated.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setWorkData", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "ワークデータ作成")
        Dim dr As DataRow
        Try

            'SQL文設定
            If Not pMakeWork Then
                ' No work table is wanted, so the method reports success and printing goes ahead.
                Return True
            End If

            With db
                If pDgv IsNot Nothing Then
                    ' The INSERT and its parameter types are set once; each selected row below
                    ' only sets values and runs it.
                    setSql(db, ENUM_SQLTYPE.INS_LIST)
                    ' Counts selected rows only, in grid order. For example, if rows 1 and 3 of
                    ' three are selected, they get DSPORDER 1 and 2.
                    Dim index As Integer = 0
                    For Each row As DataGridViewRow In pDgv.Rows
                        ' Every grid row must be bound to a DataRowView; any other bound item
                        ' makes DirectCast throw.
                        dr = DirectCast(row.DataBoundItem, DataRowView).Row
                        If dr("SELECTED") = "1" Then
                            With db
                                index += 1
                                .setVal("@DSPORDER", index)                                  '' No
                                .setVal("@PATIENT_NO", dr("PATIENT_NO").ToString)          ''患者番号
                                .setVal("@HSP_HISTORY_NO", dr("HSP_HISTORY_NO").ToString)   ''入院履歴NO
                                .setVal("@HSP_DAYS", dr("HSP_DAYS").ToString)               ''入院日数
                                .execNonQuery()
                            End With
                        End If
                    Next
                Else
                    ' One INSERT ... SELECT copies the matching LORRIRIA_HSP rows. No row is
                    ' written when the patient has no admissions.
                    setSql(db, ENUM_SQLTYPE.INS_KEY)
                    .execNonQuery()
                End If

                '' レコードが存在しない場合、Falseを返す
                setSql(db, ENUM_SQLTYPE.UPD)
                ' The UPDATE touches every work row of this host because all its joins are LEFT
                ' JOINs, so 0 means no row was inserted. That happens with no selected grid rows
                ' or a patient with no matching admission.
                If db.execNonQuery() = 0 Then
                    Return False
                End If

            End With
            Return True
        Catch e As Exception
            Throw
        Finally
            dr = Nothing
        End Try
    End Function

    ''' <summary>
    ''' SQL文/パラメータ設定
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setSql", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "SQL文/パラメータ設定")
        Try
            With db
                ' Each case sets its statement and its own parameters. The host and last-update
                ' parameters after the Select are shared by all three, while Case Else returns
                ' before binding them.
                Select Case type
                    Case ENUM_SQLTYPE.INS_LIST
                        ' Values for the four row parameters are set by setWorkData per grid row,
                        ' not here.
                        .setSQL("INSERT INTO MTW_SEARCH_HSP " & _
                                "( " & _
                                "HOST_NM" & _
                                ",DSPORDER" & _
                                ",PATIENT_NO" & _
                                ",HSP_HISTORY_NO" & _
                                ",HSP_DAYS" & _
                                ",LASTUPDUSER_CD" & _
                                ",LASTUPD_DT" & _
                                ")" & _
                                " VALUES " & _
                                "( " & _
                                "@HOST_NM" & _
                                ",@DSPORDER" & _
                                ",@PATIENT_NO" & _
                                ",@HSP_HISTORY_NO" & _
                                ",@HSP_DAYS" & _
                                ",@LASTUPDUSER_CD" & _
                                ",@LASTUPD_DT" & _
                                ")", False)
                        .setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)                        '' No
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)                ''患者番号
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)                 ''入院履歴番号（最大）
                        .setParam("@HSP_DAYS", clsDB.Enum_dbType.dbInt)                       ''入院日数

                    Case ENUM_SQLTYPE.INS_KEY
                        ' pHspNo 0 copies all of the patient's admissions; otherwise the extra
                        ' condition on HSP_HISTORY_NO keeps one.
                        If pHspNo = 0 Then

                            ' DSPORDER numbers rows by patient and then by history number
                            ' descending, so histories 1, 2 and 3 get DSPORDER 3, 2 and 1.
                            ' HSP_DAYS keeps the stored value when it is nonzero or a discharge
                            ' date exists. Otherwise an admission dated today gets @NISUU_INIT,
                            ' and any other gets the day difference plus @NISUU_PLUS. For example,
                            ' admitted 10 days ago with @NISUU_PLUS 1 gives 11.
                            .setSQL("INSERT INTO MTW_SEARCH_HSP " & _
                                    "( " & _
                                    "HOST_NM" & _
                                    ",DSPORDER" & _
                                    ",PATIENT_NO" & _
                                    ",HSP_HISTORY_NO" & _
                                    ",HSP_DAYS" & _
                                    ",LASTUPDUSER_CD" & _
                                    ",LASTUPD_DT" & _
                                    ")" & _
                                    "SELECT " & _
                                    "@HOST_NM" & _
                                    ",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC) AS DSPORDER" & _
                                    ",PATIENT_NO" & _
                                    ",HSP_HISTORY_NO" & _
                                    ",CASE WHEN HSP_DAYS <> 0 OR NOT OUT_HSP_DT IS NULL THEN HSP_DAYS " & _
                                    "     WHEN HSP_DT = @SYSDATE THEN @NISUU_INIT " & _
                                    "     ELSE DATEDIFF(day,HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & _
                                    ",@LASTUPDUSER_CD" & _
                                    ",@LASTUPD_DT " & _
                                    " FROM LORRIRIA_HSP" & _
                                    " WHERE" & _
                                    " PATIENT_NO = @PATIENT_NO", False)
                        Else
                            .setSQL("INSERT INTO MTW_SEARCH_HSP " & _
                                    "( " & _
                                    "HOST_NM" & _
                                    ",DSPORDER" & _
                                    ",PATIENT_NO" & _
                                    ",HSP_HISTORY_NO" & _
                                    ",HSP_DAYS" & _
                                    ",LASTUPDUSER_CD" & _
                                    ",LASTUPD_DT" & _
                                    ")" & _
                                    "SELECT " & _
                                    "@HOST_NM" & _
                                    ",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC) AS DSPORDER" & _
                                    ",PATIENT_NO" & _
                                    ",HSP_HISTORY_NO" & _
                                    ",CASE WHEN HSP_DAYS <> 0 OR NOT OUT_HSP_DT IS NULL THEN HSP_DAYS " & _
                                    "     WHEN HSP_DT = @SYSDATE THEN @NISUU_INIT " & _
                                    "     ELSE DATEDIFF(day,HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & _
                                    ",@LASTUPDUSER_CD" & _
                                    ",@LASTUPD_DT " & _
                                    " FROM LORRIRIA_HSP" & _
                                    " WHERE" & _
                                    " PATIENT_NO = @PATIENT_NO " & _
                                    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                            .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)                 ''入院履歴番号（最大）
                            .setVal("@HSP_HISTORY_NO", pHspNo, False)                                   ''入院履歴No
                        End If
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)                ''患者番号
                        .setVal("@PATIENT_NO", pPatientNo, False)                               ''患者番号
                        .setParam("@SYSDATE", clsDB.Enum_dbType.dbDateTime)                       ''システム日付
                        .setParam("@NISUU_INIT", clsDB.Enum_dbType.dbInt)
                        .setParam("@NISUU_PLUS", clsDB.Enum_dbType.dbInt)
                        ' Today's date without a time part, so DATEDIFF and the HSP_DT comparison
                        ' work on whole days.
                        .setVal("@SYSDATE", Now.ToString("yyyy/MM/dd"))             ''システム日付
                        '2010/03/31 医事仕様更新通知No:0039対応
                        '入院日数算出の仕方の変更

                        .setVal("@NISUU_INIT", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00006), False)                                   ''入院日
                        ' CInt throws if the setting is not numeric. A value of 2 becomes 1, and
                        ' every other value is passed unchanged, so 0 adds nothing to the day
                        ' difference.
                        Dim kasan As Integer = CInt(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00004))
                        If kasan = 2 Then
                            kasan = kasan - 1
                        End If
                        .setVal("@NISUU_PLUS", kasan, False)                                   ''入院日

                    Case ENUM_SQLTYPE.UPD
                        ' The LEFT JOINs keep every work row of this host in the update. Columns
                        ' whose source row is missing become NULL. lb is the patient's loan row
                        ' with history 0 and chart 0. lh is this admission's loan row with chart
                        ' 0. lc is the loan row of the chart that cm finds by MAIN_DPM_FLG. The
                        ' PATIENT_AGE columns take admission ages when @ENV_AGE is '1', and
                        ' discharge ages otherwise.
                        .setSQL("UPDATE MTW_SEARCH_HSP" & _
                                " SET" & _
                                " PATIENT_NM           = b.PATIENT_NM" & _
                                ",GENDER_CD            = b.GENDER_CD" & _
                                ",BYOREKI_NO           = h.BYOREKI_NO" & _
                                ",DEPT_CD              = h.DEPT_CD" & _
                                ",WARD_CD              = h.WARD_CD" & _
                                ",HSP_DT               = h.HSP_DT" & _
                                ",OUT_HSP_DT           = h.OUT_HSP_DT" & _
                                ",DOCTOR_CD            = h.DOCTOR_CD" & _
                                ",HSP_CNL_CD           = h.HSP_CNL_CD" & _
                                ",OUT_HSP_CNL_CD       = h.OUT_HSP_CNL_CD" & _
                                ",OUT_HSP_OUTCOME_CD   = h.OUT_HSP_OUTCOME_CD" & _
                                ",PATIENT_AGE          = CASE @ENV_AGE WHEN '1' THEN h.HSP_AGE       ELSE h.OUT_HSP_AGE       END" & _
                                ",PATIENT_MONTH_AGE    = CASE @ENV_AGE WHEN '1' THEN h.HSP_MONTH_AGE ELSE h.OUT_HSP_MONTH_AGE END" & _
                                ",PATIENT_DAY_AGE      = CASE @ENV_AGE WHEN '1' THEN h.HSP_DAY_AGE   ELSE h.OUT_HSP_DAY_AGE   END" & _
                                ",BIRTH_DT             = b.BIRTH_DT" & _
                                ",PATIENT_KNM          = b.PATIENT_KNM" & _
                                ",HSP_AIM_CD           = h.HSP_AIM_CD" & _
                                ",HSP_FORM_CD          = h.HSP_FORM_CD" & _
                                ",CHANGE_DEPT_CHK      = h.CHANGE_DEPT_CHK" & _
                                ",HOLD_DEPT_CHK        = h.HOLD_DEPT_CHK" & _
                                ",RECORD_MNGSTATUS_CD  = CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN lc.RECORD_MNGSTATUS_CD " & _
                                "                                              WHEN @LENDUNIT_VALH THEN lh.RECORD_MNGSTATUS_CD " & _
                                "                                              WHEN @LENDUNIT_VALB THEN lb.RECORD_MNGSTATUS_CD " & _
                                "                                              ELSE NULL END" & _
                                ",READMISSION_FLG      = h.READMISSION_FLG" & _
                                ",LAST_OUT_HSP_DT      = h.LAST_OUT_HSP_DT" & _
                                ",LAST_SELF_OTHER_HSP_DIV   = h.LAST_SELF_OTHER_HSP_DIV" & _
                                ",HSP_AGE              = h.HSP_AGE" & _
                                ",HSP_MONTH_AGE        = h.HSP_MONTH_AGE" & _
                                ",HSP_DAY_AGE          = h.HSP_DAY_AGE" & _
                                ",OUT_HSP_AGE          = h.OUT_HSP_AGE" & _
                                ",OUT_HSP_MONTH_AGE    = h.OUT_HSP_MONTH_AGE" & _
                                ",OUT_HSP_DAY_AGE      = h.OUT_HSP_DAY_AGE" & _
                                ",TOTAL_MED_COST       = h.TOTAL_MED_COST" & _
                                ",SUMMARY_MNGSTATUS_CD = lc.SUMMARY_MNGSTATUS_CD" & _
                                ",LASTUPDUSER_CD      = @LASTUPDUSER_CD" & _
                                ",LASTUPD_DT          = @LASTUPD_DT " & _
                                " FROM MTW_SEARCH_HSP as w " & _
                                " LEFT JOIN QUAVOTEC_BASICINFO AS b " & _
                                " ON w.PATIENT_NO      = b.PATIENT_NO " & _
                                " LEFT JOIN LORRIRIA_HSP       AS h " & _
                                " ON w.PATIENT_NO      = h.PATIENT_NO " & _
                                "                              AND w.HSP_HISTORY_NO  = h.HSP_HISTORY_NO " & _
                                " LEFT JOIN LORRIRIA_CH        AS c " & _
                                " ON w.PATIENT_NO      = c.PATIENT_NO " & _
                                "                              AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO " & _
                                "                              AND 1                 = c.CH_NO " & _
                                " LEFT JOIN LORRIRIA_LENDITM   AS lb" & _
                                " ON w.PATIENT_NO      = lb.PATIENT_NO " & _
                                "                              AND 0                 = lb.HSP_HISTORY_NO " & _
                                "                              AND 0                 = lb.CH_NO " & _
                                " LEFT JOIN LORRIRIA_LENDITM   AS lh" & _
                                " ON w.PATIENT_NO      = lh.PATIENT_NO " & _
                                "                              AND w.HSP_HISTORY_NO  = lh.HSP_HISTORY_NO " & _
                                "                              AND 0                 = lh.CH_NO " & _
                                " LEFT JOIN LORRIRIA_CH        AS cm" & _
                                " ON w.PATIENT_NO      = cm.PATIENT_NO " & _
                                "                              AND w.HSP_HISTORY_NO  = cm.HSP_HISTORY_NO" & _
                                "								  AND @FLG_ON = cm.MAIN_DPM_FLG " & _
                                " LEFT JOIN LORRIRIA_LENDITM   AS lc" & _
                                " ON cm.PATIENT_NO     = lc.PATIENT_NO " & _
                                "                              AND cm.HSP_HISTORY_NO = lc.HSP_HISTORY_NO " & _
                                "                              AND cm.CH_NO          = lc.CH_NO" & _
                                " WHERE w.HOST_NM=@HOST_NM", False)
                        .setParam("@ENV_AGE", clsDB.Enum_dbType.dbNVarChar)                    ''年齢反映設定環境変数
                        .setVal("@ENV_AGE", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050), False)
                        .setParam("@LENDUNIT_M", clsDB.Enum_dbType.dbNVarChar)              ''貸出単位
                        ' The loan unit decides which LORRIRIA_LENDITM row supplies
                        ' RECORD_MNGSTATUS_CD. Any other unit leaves it NULL.
                        .setVal("@LENDUNIT_M", clsMRPCOMMON.getLendItemUnitCd(clsConst.Enum_Lenditem.MedicalRecord))
                        .setParam("@LENDUNIT_VALB", clsDB.Enum_dbType.dbNVarChar)              ''単位値
                        .setParam("@LENDUNIT_VALH", clsDB.Enum_dbType.dbNVarChar)              ''単位値
                        .setParam("@LENDUNIT_VALC", clsDB.Enum_dbType.dbNVarChar)              ''単位値
                        ' Unit code 0 selects lc, 1 selects lh and 2 selects lb in the
                        ' RECORD_MNGSTATUS_CD CASE.
                        .setVal("@LENDUNIT_VALB", 2, False)
                        .setVal("@LENDUNIT_VALH", 1, False)
                        .setVal("@LENDUNIT_VALC", 0, False)
                        .setParam("@FLG_ON", clsDB.Enum_dbType.dbInt)                     ''ONフラグ
                        ' The main-department chart is the LORRIRIA_CH row whose MAIN_DPM_FLG
                        ' equals -1.
                        .setVal("@FLG_ON", -1, False)

                    ' Unknown types leave the statement as it was, with no shared parameters
                    ' added.
                    Case Else
                        Exit Sub
                End Select
                ' Same host value as the work-table delete, so the insert, update and delete all
                ' work on one host's rows.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)                            ''ホスト名
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)                      ''最終更新ユーザーコード
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)                         ''最終更新日時
                ' The full current time, unlike @SYSDATE, which is a date only.
                .setVal("@LASTUPD_DT", DateTime.Now)

            End With
        Catch e As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
