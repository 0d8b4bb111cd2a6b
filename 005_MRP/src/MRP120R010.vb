' Builds and prints a delivery-information list report. exeReport looks up the print setting for
' the calling form and this class, and clears and rewrites the report header. When pMakeWork is
' set, it also rebuilds this host's rows in the MTW_SEARCH_CB work table, then hands printing or
' preview to clsReportFunc. getHeaderData supplies the header values and getDelSql the work-table
' delete. setWorkData fills the work table from the grid rows whose SELECTED column is "1",
' calling setSql first for a per-row INSERT and then for a single UPDATE that copies patient, stay
' and delivery columns into those rows. The constructor stores its arguments in fields that these
' methods read later.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' 分娩情報一覧
''' </summary>
''' <remarks></remarks>
Public Class MRP120R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    ''' <summary>
    ''' Passed as the class label to every logEx call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "分娩情報一覧（Report）"

    ''' <summary>
    ''' 設定SQLタイプ
    ''' </summary>
    ''' <remarks></remarks>
    Protected Enum ENUM_SQLTYPE As Byte
        ''' <summary>
        ''' Selects the INSERT of one work row per selected grid row in setSql.
        ''' </summary>
        INS = 0
        ''' <summary>
        ''' Selects the single join UPDATE that fills the inserted work rows from the source tables.
        ''' </summary>
        UPD = 1
        ''' <summary>
        ''' setSql has no case for this value, so it falls to Case Else and returns without setting
        ''' SQL or any parameter.
        ''' </summary>
        DEL = 2
    End Enum

    '=========================
    ' メンバ
    '=========================
    Private pForm As frmBase = Nothing
    ''' <summary>
    ''' Passed to clsReportFunc as its print flag.
    ''' </summary>
    Private pPrint As Boolean = False
    ''' <summary>
    ''' Source of work rows; it is read through each row's DataBoundItem, so the grid must be bound
    ''' to DataRowView items that have SELECTED, PATIENT_NO, HSP_HISTORY_NO and CH_NO columns.
    ''' </summary>
    Private pDgv As System.Windows.Forms.DataGridView = Nothing
    Private pTitle As String = Nothing
    ''' <summary>
    ''' Written to header STR1 as "1" or "0" by getHeaderData.
    ''' </summary>
    Private pPrivacy As Boolean = False
    ''' <summary>
    ''' When False, getDelSql returns Nothing and setWorkData writes nothing, so only the header is
    ''' rebuilt before printing.
    ''' </summary>
    Private pMakeWork As Boolean = False

    '■Disposeの実装
    '***************************************************
    'Dispose
    '　IDisposableなクラスの解体
    '***************************************************
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        ' This branch holds no statements, so the fields below are cleared the same way whatever
        ' disposing is.
        If disposing Then
            'Formクラスの変数
            '　各変数にNothingを代入し、ガーベージコレクタに回収してもらう

            '自身が保持するオブジェクトは解体
        End If
        'Formクラスの変数
        '　親出ない場合、ここで解体
        pForm = Nothing
        ' Assigning Nothing to a Boolean stores False, so pPrint, pPrivacy and pMakeWork fall back
        ' to False.
        pPrint = Nothing
        pDgv = Nothing
        pTitle = Nothing
        pPrivacy = Nothing
        pMakeWork = Nothing

    End Sub

    '***************************************************
    'Dispose
    '　オブジェクトの解体
    '　このソースは変更しないでください
    '***************************************************
    Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Runs the field-clearing overload with disposing set to True.
        Dispose(True)
        MyBase.Finalize()

        ' Stops the runtime from running finalization for this instance later.
        GC.SuppressFinalize(Me)

    End Sub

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
    Public Sub New(ByVal pForm As frmBase,
                   ByVal pPrint As Boolean,
                   ByVal pDgv As System.Windows.Forms.DataGridView,
                   ByVal pTitle As String,
                   ByVal pPrivacy As Boolean,
                   ByVal pMakeWork As Boolean)
        ' The arguments are stored unchanged and nothing is checked here, so a Nothing pForm or
        ' pDgv only fails later, in exeReport or setWorkData, when it is dereferenced.
        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
    End Sub

    ''' <summary>
    ''' 帳票出力
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function exeReport() As Boolean
        ' The step order is: print setting lookup, header and work delete, header insert, work
        ' build, then print. Each False return stops the chain before printing.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name,
                        Me.GetType.Name,
                        "exeReport",
                        "診療情報管理",
                        CST_LOG_CLASS,
                        "印刷・プレビュー処理")


        Dim ac As clsXTM_PRINTSETTING_ACCESS
        Dim com As clsCom
        Dim oneRec As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim sPath As String = Nothing

        Try

            ac = New clsXTM_PRINTSETTING_ACCESS
            ' The setting is keyed by the calling form's Name and this class's type name, so a
            ' subclass looks up its own row.
            oneRec = ac.getAccessSettingOneRec(pForm.Name,
                                         Me.GetType.Name)

            ' With no setting row, nothing is deleted or printed and the caller gets False rather
            ' than an exception.
            If oneRec Is Nothing Then Return False  '取得できなかったとき処理を抜ける

            com = New clsCom
            ' setReportPath turns the setting's FILE_NM into the report file path given to
            ' clsReportFunc.
            sPath = com.setReportPath(oneRec.FILE_NM)

            '帳票クラス生成＆印刷処理
            Using clsPrt As New clsReportFunc(pForm,
                                              sPath,
                                              oneRec.REPORT_NM,
                                              pPrint)

                '帳票ワーク作成
                Using db As New clsDB(clsSysMst.ctlConfigData)

                    'ヘッダー、ワークデータ削除
                    clsPrt.exeHeaderDel(db, Me.GetType.Name, True)
                    ' The delete text comes from getDelSql and is bound by the "@HOST_NM"
                    ' parameter name, so only this host's work rows are targeted.
                    clsPrt.exeWorkDel(db,
                                      getDelSql,
                                      "@HOST_NM")

                    'ヘッダー情報をセット
                    clsPrt.exeHeaderIns(db, getHeaderData(), True)

                    'ワークデータ作成
                    If Not setWorkData(db) Then Return False

                End Using

                '印刷・プレビュー処理
                If Not clsPrt.AcPrint(oneRec.NUMBERPRINTED) Then Return False   '印刷されなかったときエラー処理をする

            End Using

            ' Reached only when the setting was found, the work build succeeded and AcPrint
            ' reported success. AcPrint runs after the clsDB Using block has closed.
            Return True

        Catch ex As Exception
            ' Rethrows the exception unchanged; the Finally block still clears the local
            ' references.
            Throw
        Finally

            ac = Nothing
            oneRec = Nothing
            com = Nothing

        End Try

    End Function

    ''' <summary>
    ''' ワーク削除SQL作成
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Function getDelSql() As String
        ' The delete is tied to pMakeWork, the same flag that decides whether setWorkData inserts
        ' rows.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name,
                        Me.GetType.Name,
                        "getDelSql",
                        "診療情報管理",
                        CST_LOG_CLASS,
                        "ワーク削除SQL取得 START")
        Try

            '帳票ワークを作成する場合
            If pMakeWork Then

                ' Removes only rows whose HOST_NM matches the bound value, so work rows of other
                ' hosts remain.
                Return "DELETE " _
                     & "FROM MTW_SEARCH_CB " _
                     & "WHERE HOST_NM=@HOST_NM"
            Else
                ' Returned when no work table is built; what exeWorkDel does with Nothing depends
                ' on clsReportFunc.
                Return Nothing
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ヘッダ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function getHeaderData() As datHeader
        ' Builds the header record that exeReport inserts through exeHeaderIns. It opens its own
        ' clsDB connection rather than the one exeReport holds.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name,
                        Me.GetType.Name,
                        "getHeaderData",
                        "診療情報管理",
                        CST_LOG_CLASS,
                        "ヘッダ情報編集")

        Try

            'ヘッダ部(台帳共通) 名称取得
            Dim datHead = New datHeader
            With datHead
                ' PRT_ID is the runtime type name, the same key exeHeaderDel is given in
                ' exeReport.
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = pTitle
                ' In VB, CInt(True) is -1 and CInt(False) is 0, so Math.Abs yields "1" for True
                ' and "0" for False.
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString
                ' STR2 is whatever environment setting ENV_00001 holds; STR3 is never set here.
                .STR2 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)

                Using db As New clsDB(clsSysMst.ctlConfigData)

                    '区分項目名取得
                    Using dt As New DataTable

                        ' Rows whose ITEM_NM is an empty string are excluded before the code
                        ' mapping below.
                        db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM " _
                                  & "FROM MTM_CB_DIV_ITM " _
                                  & "WHERE ITEM_NM <> ''"
                                  )
                        db.execQueryDa(dt)

                        For Each dr As DataRow In dt.Rows

                            ' Codes 1, 2, 7 and 8 map to STR4 to STR7; any other code is ignored.
                            ' A code with no row leaves its field unset, and if a code appears
                            ' twice, the last row read wins.
                            Select Case dr("ITEM_CD").ToString
                                Case "1"
                                    .STR4 = dr("ITEM_RNM").ToString
                                Case "2"
                                    .STR5 = dr("ITEM_RNM").ToString
                                Case "7"
                                    .STR6 = dr("ITEM_RNM").ToString
                                Case "8"
                                    .STR7 = dr("ITEM_RNM").ToString
                            End Select
                        Next

                    End Using

                End Using
            End With

            Return datHead
        Catch ex As Exception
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
        ' Returns True when the work table needs no rows. It returns False only when the final
        ' UPDATE touches no row, and it rethrows any database error.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name,
                        Me.GetType.Name,
                        "setWorkData",
                        "診療情報管理",
                        CST_LOG_CLASS,
                        "ワークデータ作成")

        Dim r As DataRow

        Try


            ' When pMakeWork is False, the method succeeds without touching db at all.
            If Not pMakeWork Then

                Return True

            Else

                ' Starts at 0 and counts only selected rows, so with grid rows 1 and 3 selected,
                ' they get DSPORDER 1 and 2 in grid order.
                Dim rowNo As Integer
                With db
                    'ワーク作成SQL文設定
                    setSql(db, ENUM_SQLTYPE.INS)
                    For Each row As System.Windows.Forms.DataGridViewRow In pDgv.Rows

                        ' Fails if a row's DataBoundItem is not a DataRowView.
                        r = CType(row.DataBoundItem, DataRowView).Row

                        '選択された行(SELECTEDカラム)の場合
                        If r("SELECTED") = CStr(1) Then

                            With db
                                rowNo += 1

                                '帳票ワーク用パラメータセット
                                .setVal("@DSPORDER", rowNo)
                                .setVal("@PATIENT_NO", r("PATIENT_NO").ToString)
                                .setVal("@HSP_HISTORY_NO", r("HSP_HISTORY_NO").ToString)
                                .setVal("@CH_NO", r("CH_NO").ToString)
                                ' HOST_NM, LASTUPDUSER_CD and LASTUPD_DT keep the values setSql
                                ' gave them, so every inserted row shares one host, user and
                                ' timestamp.
                                .execNonQuery()

                            End With

                        End If
                    Next

                    ' This swaps the same db over to the UPDATE text, which fills the rows just
                    ' inserted for this host.
                    setSql(db, ENUM_SQLTYPE.UPD)

                    ' A count of zero means no work row exists for this host. For example, with no
                    ' grid row selected, nothing is inserted, the update touches 0 rows, and
                    ' exeReport returns False without printing.
                    If db.execNonQuery() = 0 Then
                        Return False
                    End If

                End With

                Return True
            End If

        Catch ex As Exception
            Throw
        Finally
            r = Nothing
        End Try
    End Function

    ''' <summary>
    ''' SQL文作成
    ''' </summary>
    ''' <param name="db">DB</param>
    ''' <param name="type"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub setSql(ByVal db As clsDB,
                                     ByRef type As ENUM_SQLTYPE)
        ' Sets the SQL text and parameters on db for the requested statement. It executes nothing
        ' itself; callers run execNonQuery afterwards.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType.Assembly.GetName.Name,
                        Me.GetType.Name,
                        "setSql",
                        "診療情報管理",
                        CST_LOG_CLASS,
                        "SQL文/パラメータ設定")
        Try
            With db
                Select Case type

                    '帳票ワークデータ登録
                    Case ENUM_SQLTYPE.INS
                        ' Only the four per-row parameters are declared in this case; the host,
                        ' user and timestamp parameters are added after the Select for both cases.
                        .setSQL(
                            "INSERT INTO MTW_SEARCH_CB " _
                           & "(" _
                           & " HOST_NM" _
                           & ",DSPORDER" _
                           & ",PATIENT_NO" _
                           & ",HSP_HISTORY_NO" _
                           & ",CH_NO" _
                           & ",LASTUPDUSER_CD" _
                           & ",LASTUPD_DT" _
                           & ")" _
                           & " VALUES" _
                           & " (" _
                           & " @HOST_NM" _
                           & ",@DSPORDER" _
                           & ",@PATIENT_NO" _
                           & ",@HSP_HISTORY_NO" _
                           & ",@CH_NO" _
                           & ",@LASTUPDUSER_CD" _
                           & ",@LASTUPD_DT" _
                           & ")")

                        ' HSP_HISTORY_NO is declared as an integer parameter, although setWorkData
                        ' passes it as text from the grid.
                        .setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbNVarChar)

                        'ワーク更新
                    Case ENUM_SQLTYPE.UPD
                        ' The LEFT JOINs keep every work row of this host, so a row with no match
                        ' in a source table gets NULLs in those columns but still counts toward
                        ' the affected-row total.
                        .setSQL(
                            "UPDATE MTW_SEARCH_CB SET" _
                          & " PATIENT_NM				= b.PATIENT_NM" _
                          & ",CB_DT					= i.CB_DT" _
                          & ",GESTATIONAL_WEEK_COUNT	= i.GESTATIONAL_WEEK_COUNT" _
                          & ",GESTATIONAL_DAY_COUNT	= i.GESTATIONAL_DAY_COUNT" _
                          & ",CB_AGE					= i.CB_AGE" _
                          & ",CHD_COUNT				= i.CHD_COUNT" _
                          & ",CB_DIV1					= i.CB_DIV1" _
                          & ",CB_DIV2					= i.CB_DIV2" _
                          & ",GENDER_CD				= b.GENDER_CD" _
                          & ",BIRTH_DT				= b.BIRTH_DT" _
                          & ",PATIENT_AGE				= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)" _
                          & ",PATIENT_MONTH_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)" _
                          & ",PATIENT_DAY_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)" _
                          & ",BYOREKI_NO				= c.BYOREKI_NO" _
                          & ",DEPT_CD					= c.DEPT_CD" _
                          & ",WARD_CD					= c.WARD_CD" _
                          & ",DOCTOR_CD				= c.DOCTOR_CD" _
                          & ",START_CNL_CD			= c.START_CNL_CD" _
                          & ",START_DT				= c.START_DT" _
                          & ",END_CNL_CD				= c.END_CNL_CD" _
                          & ",END_OUTCOME_CD			= c.END_OUTCOME_CD" _
                          & ",END_DT					= c.END_DT" _
                          & ",HSP_DAYS				= c.HSP_DAYS" _
                          & ",PREMATURE_BIRTH			= i.PREMATURE_BIRTH" _
                          & ",MISCARRIAGE				= i.MISCARRIAGE" _
                          & ",PATIENT_KNM				= b.PATIENT_KNM" _
                          & ",CB_DIV3					= i.CB_DIV3" _
                          & ",CB_DIV4					= i.CB_DIV4" _
                          & ",CAESAREAN_OPE_CD		= i.CAESAREAN_OPE_CD" _
                          & ",START_AGE				= c.START_AGE" _
                          & ",START_MONTH_AGE			= c.START_MONTH_AGE" _
                          & ",START_DAY_AGE			= c.START_DAY_AGE" _
                          & ",END_AGE					= c.END_AGE" _
                          & ",END_MONTH_AGE			= c.END_MONTH_AGE" _
                          & ",END_DAY_AGE				= c.END_DAY_AGE" _
                          & ",LASTUPDUSER_CD			= @LASTUPDUSER_CD" _
                          & ",LASTUPD_DT				= @LASTUPD_DT" _
                          & " FROM MTW_SEARCH_CB AS w" _
                          & "       LEFT JOIN QUAVOTEC_BASICINFO AS B" _
                          & "                 ON w.PATIENT_NO     = B.PATIENT_NO" _
                          & "      LEFT JOIN LORRIRIA_CH AS c" _
                          & "                 ON w.PATIENT_NO     = c.PATIENT_NO" _
                          & "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
                          & "                AND w.CH_NO          = c.CH_NO" _
                          & "      LEFT JOIN LORRIRIA_CB AS i" _
                          & "                 ON w.PATIENT_NO     = i.PATIENT_NO" _
                          & "                AND w.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
                          & "                AND w.CH_NO          = i.CH_NO" _
                          & " WHERE w.HOST_NM=@HOST_NM")
                        ' ENV_00050 picks the age basis: "1" copies the START_* ages into
                        ' PATIENT_AGE and related columns, and any other value copies the END_*
                        ' ages.
                        .setParam("@ENV_AGE", clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@ENV_AGE", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050))
                    ' Any other type leaves db unchanged and skips the shared parameters below.
                    Case Else
                        Exit Sub

                End Select
                ' The host value is the same constant for every call, which keeps the delete,
                ' insert and update on the same set of rows.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The time is read each time setSql runs, so the UPDATE stamps a time at or after
                ' the one stored by the INSERT.
                .setVal("@LASTUPD_DT", System.DateTime.Now)
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
