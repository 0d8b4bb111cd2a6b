' Prints or previews the supplementary-item-1 list for the grid rows the user has checked, with
' one of three pages of item titles. exeReport drives the run. It loads the print setting for the
' calling form, clears earlier header and work data, and reads the page's slice of at most 44
' named items from MTM_ASST1_ITM into dtITM. It then writes the report header and the work rows
' and prints. dtITM is state shared by getHeaderData and the update branch of setSql, so it must
' be loaded before either runs. setWorkData fills MTW_SEARCH_ASST1 by inserting the checked rows
' and then updating them with patient, course and item values.
Imports System.Windows.Forms
Imports TELREMEX
Imports BRIVIVEL
''' <summary>
''' クラス名     :  MRP100R010
''' </summary>
Public Class MRP100R010
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "メンバー変数の定義"
    '引数保持用クラス変数宣言
    Private pForm As TELREMEX.frmBase = Nothing                       'フォームクラス
    ''' <summary>
    ''' Passed unchanged to clsReportFunc as its fourth argument; no other code in this class reads
    ''' it.
    ''' </summary>
    Private pPrint As Boolean = False                            '印刷OR加入フラグ
    ''' <summary>
    ''' Each grid row must be bound to a DataRowView whose row has SELECTED, PATIENT_NO,
    ''' HSP_HISTORY_NO and CH_NO columns, because setWorkData casts DataBoundItem and reads those
    ''' columns by name.
    ''' </summary>
    Private pDgv As DataGridView = Nothing                      'データグリッドビュー
    Private pTitle As String = Nothing                          '帳票タイトル
    ''' <summary>
    ''' Written to header field STR1 as "1" when True and "0" when False.
    ''' </summary>
    Private pPrivacy As Boolean = False                          '患者名優先フラグ
    ''' <summary>
    ''' When False, getDelSql supplies no delete statement and setWorkData neither inserts nor
    ''' updates work rows.
    ''' </summary>
    Private pMakeWork As Boolean = False                         'ワークテーブル追加フラグ
    ''' <summary>
    ''' 1-based page of items. exeReport uses it to index its three-entry row-range arrays, so only
    ''' 1, 2 and 3 are valid and any other value throws IndexOutOfRangeException.
    ''' </summary>
    Private pPageNo As Integer = 0                              'ページ
    ''' <summary>
    ''' Item rows (ITEM_CD, ITEM_RNM, CNT) for the current page. exeReport fills it, and
    ''' getHeaderData and the update branch of setSql read it; it stays Nothing until exeReport
    ''' loads it.
    ''' </summary>
    Private dtITM As DataTable
#End Region

#Region "定数"
    Private Const CST_LOG_CLASS As String = "補足項目１情報一覧（Report）"
    ''' <summary>
    ''' Number of item slots per page. It is the size of the header title array and the count of
    ''' work columns ASST_ITM001 to ASST_ITM044, and it matches the 44 rows in each page range of
    ''' exeReport.
    ''' </summary>
    Private Const CST_PAGE_ROW_CNT As Integer = 44
#End Region

#Region "変数の定義（この処理の中だけで使う）"
#End Region

#Region "列挙型の定義"
    ''' <summary>
    ''' Selects the statement that setSql prepares. setSql handles only INS and UPD; DEL makes it
    ''' return without setting any SQL or parameters.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE As Byte
        INS = 0
        UPD = 1
        DEL = 2
    End Enum
#End Region

#Region "デストラクタ"
    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Only the public Dispose passes True. Boolean and Integer fields assigned Nothing take
        ' their defaults, False and 0.
        If disposing Then
            pForm = Nothing
            pPrint = Nothing
            pDgv = Nothing
            pTitle = Nothing
            pPrivacy = Nothing
            pMakeWork = Nothing
            pPageNo = Nothing
        End If
    End Sub

    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        Finalize()

        ' このオブジェクトに対する、これ以降のファイナライザの呼び出しを抑制します。
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "コンストラクタ"
    Public Sub New(ByVal pForm As TELREMEX.frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pMakeWork As Boolean, _
                   ByVal pPageNo As Integer)

        Me.pForm = pForm
        Me.pPrint = pPrint
        Me.pDgv = pDgv
        Me.pTitle = pTitle
        Me.pPrivacy = pPrivacy
        Me.pMakeWork = pMakeWork
        Me.pPageNo = pPageNo

    End Sub
#End Region

#Region "exeReport"
    ''' <summary>
    ''' 帳票実行
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function exeReport() As Boolean

        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")

        Dim dao As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
        Dim datSetting As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim com As BRIVIVEL.clsCom
        Dim pPageLineS() As Integer
        Dim pPageLineE() As Integer
        Dim tableName As String = Nothing
        Try
            ' Row-number ranges for each page: page 1 covers items 1-44, page 2 covers 45-88 and
            ' page 3 covers 89-132, each holding CST_PAGE_ROW_CNT items.
            Dim pStartPageLine() As Integer = {1, 45, 89}
            Dim pEndPageLine() As Integer = {44, 88, 132}
            pPageLineS = pStartPageLine
            pPageLineE = pEndPageLine
            dao = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS()
            ' The setting is looked up by the calling form's name and this class name. With no
            ' matching record, nothing is cleared or printed and False is returned.
            datSetting = dao.getAccessSettingOneRec(pForm.Name, Me.GetType.Name)
            If datSetting Is Nothing Then
                Return False
            End If
            com = New BRIVIVEL.clsCom()
            tableName = com.setReportPath(datSetting.FILE_NM)

            Using rpt As New BRIVIVEL.clsReportFunc(pForm, tableName, datSetting.REPORT_NM, pPrint)
                Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData)
                    ' Both clears run before the header insert and setWorkData, so rows written in
                    ' this run are not removed. getDelSql is evaluated here and gives Nothing when
                    ' pMakeWork is False.
                    rpt.exeHeaderDel(db, Me.GetType.Name, True)   '帳票ヘッダーデータ削除
                    rpt.exeWorkDel(db, getDelSql, "@HOST_NM", True)  '帳票用ワーク削除
                    With db
                        dtITM = New DataTable
                        ' Items are numbered over all rows with a non-empty ITEM_NM, in DSPORDER
                        ' then ITEM_CD order; NULL names also fail the <> test. Numbering happens
                        ' before the page filter, so with 50 named items page 2 returns items
                        ' 45-50 and page 3 returns none.
                        .setSQLDa(" SELECT    Itm.ITEM_CD  ,Itm.ITEM_RNM  ,Itm.CNT FROM   (SELECT     ITEM_CD    ,DSPORDER    ,ITEM_RNM    ,ROW_NUMBER() OVER(ORDER BY DSPORDER,ITEM_CD) AS CNT    FROM MTM_ASST1_ITM   WHERE ITEM_NM<>'') AS Itm WHERE Itm.CNT BETWEEN @STARTROW AND @ENDROW ORDER BY DSPORDER,ITEM_CD ", False)
                        .setParamDa("@STARTROW", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setParamDa("@ENDROW", TELREMEX.clsDB.Enum_dbType.dbInt)
                        ' pPageNo - 1 turns the 1-based page into an array index; page 2 binds 45
                        ' and 88.
                        .setValDa("@STARTROW", pPageLineS(pPageNo - 1))
                        .setValDa("@ENDROW", pPageLineE(pPageNo - 1))
                        .execQueryDa(dtITM)
                    End With
                    ' getHeaderData reads dtITM, so this call must follow the item query. The
                    ' header is written even if setWorkData later returns False.
                    rpt.exeHeaderIns(db, getHeaderData, True)   '帳票ヘッダー出力
                    ' A False result leaves both Using blocks, which disposes db and rpt, and
                    ' returns False without printing.
                    If Not setWorkData(db) Then Return False '帳票用ワーク取得
                End Using
                ' NUMBERPRINTED from the print setting is passed to AcPrint, and a False from
                ' AcPrint becomes this method's result.
                If Not rpt.AcPrint(datSetting.NUMBERPRINTED) Then
                    Return False
                End If
            End Using
        Catch ex As Exception
            ' Exceptions are rethrown unchanged, and the Finally block still releases the setting
            ' objects.
            Throw
        Finally
            dao = Nothing
            datSetting = Nothing
            com = Nothing
        End Try
        ' Reached only when a print setting existed, work data was built or skipped, and AcPrint
        ' succeeded.
        Return True
    End Function
#End Region

#Region "ワークデータ作成"
    ''' <summary>
    ''' ワークデータ作成
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <remarks></remarks>
    Private Function setWorkData(ByVal db As clsDB) As Boolean

        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")
        Dim row As DataRow
        Try
            ' Without pMakeWork the work table is not touched and the call counts as success.
            If pMakeWork = False Then
                Return True
            End If


            With db
                ' The insert statement and its parameters are prepared once, then re-executed for
                ' each checked row with new values.
                setSql(db, ENUM_SQLTYPE.INS)
                Dim intOrder As Int32
                ' Rows are visited in grid row order, and DSPORDER counts only the checked ones:
                ' if rows 1 and 3 of three are checked, they get 1 and 2.
                For Each xrow As DataGridViewRow In pDgv.Rows
                    row = CType(xrow.DataBoundItem, DataRowView).Row
                    ' SELECTED is compared with the check-on constant converted to String, so only
                    ' rows holding that value are inserted.
                    If row("SELECTED") = CStr(clsConst.Enum_Chk.ChkOn) Then
                        intOrder += 1
                        .setVal("@DSPORDER", intOrder)
                        .setVal("@PATIENT_NO", row("PATIENT_NO").ToString)
                        .setVal("@HSP_HISTORY_NO", row("HSP_HISTORY_NO").ToString)
                        .setVal("@CH_NO", row("CH_NO").ToString)
                        .execNonQuery()
                    End If
                Next
                ' The update builds its item columns from the same dtITM whose titles went into
                ' the header, so work column ASST_ITM n matches header title n.
                setSql(db, ENUM_SQLTYPE.UPD)
                ' Zero rows changed means nothing was checked or no checked row had a matching
                ' LORRIRIA_ASST1 record.
                If db.execNonQuery = 0 Then
                    Return False
                End If
            End With
            Return True
        Catch ex As Exception
            Throw
        Finally
            row = Nothing
        End Try
    End Function
#End Region

#Region "ヘッダ情報の取得"
    ''' <summary>
    ''' ヘッダー情報の取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getHeaderData() As BRIVIVEL.datHeader

        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")
        Dim intRoop As Integer
        Dim hdr As BRIVIVEL.datHeader
        ' 44 slots, indexes 0 to 43. Slots the item loop does not reach stay Nothing and are
        ' passed to the header as Nothing.
        Dim strItem(CST_PAGE_ROW_CNT - 1) As String
        Try
            hdr = New BRIVIVEL.datHeader
            With hdr

                .PRT_ID = Me.GetType.Name
                .TITLE_NM = pTitle
                ' CInt(True) is -1 in Visual Basic, so Math.Abs turns True into 1 and False into 0
                ' before ToString.
                .STR1 = Math.Abs(CInt(pPrivacy)).ToString
                .STR2 = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00176)
                .STR3 = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00177)
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                    Using dta As New DataTable
                        intRoop = 0
                        For Each xrow As DataRow In dtITM.Rows
                            ' Stops after 44 items to stay inside strItem; the page query already
                            ' returns at most 44 rows.
                            If intRoop > 43 Then
                                Exit For
                            End If
                            ' Titles are the short names in dtITM order, so strItem(0) belongs to
                            ' the first item of the page, the same item setSql maps to
                            ' ASST_ITM001.
                            strItem(intRoop) = xrow("ITEM_RNM").ToString
                            intRoop += 1
                        Next

                        ' STR4 to STR47 take the 44 titles in order: STR4 is item 1 of the page
                        ' and STR47 is item 44.
                        .STR4 = strItem(0)
                        .STR5 = strItem(1)
                        .STR6 = strItem(2)
                        .STR7 = strItem(3)
                        .STR8 = strItem(4)
                        .STR9 = strItem(5)
                        .STR10 = strItem(6)
                        .STR11 = strItem(7)
                        .STR12 = strItem(8)
                        .STR13 = strItem(9)
                        .STR14 = strItem(10)
                        .STR15 = strItem(11)
                        .STR16 = strItem(12)
                        .STR17 = strItem(13)
                        .STR18 = strItem(14)
                        .STR19 = strItem(15)
                        .STR20 = strItem(16)
                        .STR21 = strItem(17)
                        .STR22 = strItem(18)
                        .STR23 = strItem(19)
                        .STR24 = strItem(20)
                        .STR25 = strItem(21)
                        .STR26 = strItem(22)
                        .STR27 = strItem(23)
                        .STR28 = strItem(24)
                        .STR29 = strItem(25)
                        .STR30 = strItem(26)
                        .STR31 = strItem(27)
                        .STR32 = strItem(28)
                        .STR33 = strItem(29)
                        .STR34 = strItem(30)
                        .STR35 = strItem(31)
                        .STR36 = strItem(32)
                        .STR37 = strItem(33)
                        .STR38 = strItem(34)
                        .STR39 = strItem(35)
                        .STR40 = strItem(36)
                        .STR41 = strItem(37)
                        .STR42 = strItem(38)
                        .STR43 = strItem(39)
                        .STR44 = strItem(40)
                        .STR45 = strItem(41)
                        .STR46 = strItem(42)
                        .STR47 = strItem(43)
                    End Using
                End Using

            End With
            Return hdr

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "SQL文/パラメータ設定"
    ''' <summary>
    ''' SQL文/パラメータ設定
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <param name="type">SQL文タイプ</param>
    ''' <remarks></remarks>
    Protected Overridable Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)

        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")
        Dim strSelectItemAs As String = Nothing
        Try
            With db
                Select Case (type)
                    Case ENUM_SQLTYPE.INS
                        ' HOST_NM, LASTUPDUSER_CD and LASTUPD_DT are bound after the Select Case,
                        ' where they are shared with the update statement.
                        Call .setSQL("INSERT INTO MTW_SEARCH_ASST1 " & _
                                     "( " & _
                                     "HOST_NM," & _
                                     "DSPORDER," & _
                                     "PATIENT_NO," & _
                                     "HSP_HISTORY_NO," & _
                                     "CH_NO," & _
                                     "LASTUPDUSER_CD," & _
                                     "LASTUPD_DT" & _
                                     ") VALUES ( " & _
                                     "@HOST_NM," & _
                                     "@DSPORDER," & _
                                     "@PATIENT_NO," & _
                                     "@HSP_HISTORY_NO," & _
                                     "@CH_NO," & _
                                     "@LASTUPDUSER_CD," & _
                                     "@LASTUPD_DT" & _
                                     ")", False)
                        ' Only the per-row parameters are declared here; setWorkData sets their
                        ' values before each insert.
                        Call .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                        Call .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        Call .setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        Call .setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    Case ENUM_SQLTYPE.UPD
                        Using dta As New DataTable
                            Dim row As DataRow
                            Dim roop As Int32 = 1
                            ' Slot numbers follow dtITM order, not ITEM_CD. For example, items
                            ' with ITEM_CD 012 and then 5 produce ",ASST_ITM001 = a.ASST_ITM012"
                            ' and ",ASST_ITM002 = a.ASST_ITM5".
                            For Each row In dtITM.Rows
                                ' roop - 1 > 43 stops after the 44th item, which keeps slot
                                ' numbers within ASST_ITM044.
                                If roop - 1 > 43 Then
                                    Exit For
                                End If
                                ' ITEM_CD is placed into the SQL text as is, so it must form an
                                ' existing column name in LORRIRIA_ASST1.
                                strSelectItemAs &= String.Format(",ASST_ITM{0}        =  a.ASST_ITM{1}", roop.ToString("000"), row("ITEM_CD").ToString)
                                roop = roop + 1
                            Next
                            ' Slots after the last item, up to ASST_ITM044, are set to Null so
                            ' values left by another item set do not remain.
                            For introop As Integer = roop To CST_PAGE_ROW_CNT
                                ' With 30 items roop ends at 31, so ASST_ITM031 to ASST_ITM044 are
                                ' set to Null; with an empty dtITM all 44 are.
                                strSelectItemAs &= String.Format(",ASST_ITM{0}        =  Null", introop.ToString("000"))
                            Next
                        End Using
                        ' {0} receives the item clauses, each starting with a comma, so they
                        ' follow the PATIENT_NM assignment directly. The INNER JOIN on LORRIRIA_ASST1
                        ' leaves work rows without a supplementary record unchanged. Missing
                        ' QUAVOTEC_BASICINFO or LORRIRIA_CH rows give NULLs.
                        Call .setSQL(String.Format("UPDATE MTW_SEARCH_ASST1 SET " & _
                                     "PATIENT_NM          =  b.PATIENT_NM{0}," & _
                                     "GENDER_CD           =  b.GENDER_CD," & _
                                     "BIRTH_DT            =  b.BIRTH_DT," & _
                                     "PATIENT_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," & _
                                     "PATIENT_MONTH_AGE	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," & _
                                     "PATIENT_DAY_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," & _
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
                                    "PATIENT_KNM         =  b.PATIENT_KNM," & _
                                    "START_AGE           =  c.START_AGE," & _
                                    "START_MONTH_AGE     =  c.START_MONTH_AGE," & _
                                    "START_DAY_AGE       =  c.START_DAY_AGE," & _
                                    "END_AGE             =  c.END_AGE," & _
                                    "END_MONTH_AGE       =  c.END_MONTH_AGE," & _
                                    "END_DAY_AGE         =  c.END_DAY_AGE," & _
                                     "LASTUPDUSER_CD	    = @LASTUPDUSER_CD," & _
                                     "LASTUPD_DT			= @LASTUPD_DT " & _
                                     "FROM MTW_SEARCH_ASST1 AS w " & _
                                     "     INNER JOIN LORRIRIA_ASST1 AS a " & _
                                     "                ON w.PATIENT_NO     = a.PATIENT_NO " & _
                                     "               AND w.HSP_HISTORY_NO = a.HSP_HISTORY_NO " & _
                                     "               AND w.CH_NO          = a.CH_NO " & _
                                     "     LEFT JOIN QUAVOTEC_BASICINFO AS b " & _
                                     "                ON w.PATIENT_NO     = b.PATIENT_NO " & _
                                     "     LEFT JOIN LORRIRIA_CH AS c " & _
                                     "                ON w.PATIENT_NO     = c.PATIENT_NO " & _
                                     "               AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO " & _
                                     "               AND w.CH_NO          = c.CH_NO " & _
                                     "WHERE " & _
                                     "w.HOST_NM=@HOST_NM", strSelectItemAs), False)
                        ' When @ENV_AGE is '1', PATIENT_AGE, PATIENT_MONTH_AGE and PATIENT_DAY_AGE
                        ' take the START_ ages; any other value, including an empty one, takes the
                        ' END_ ages.
                        Call .setParam("@ENV_AGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setVal("@ENV_AGE", TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00050))
                    Case Else
                        Exit Sub
                End Select

                'パラメータ設定
                Call .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' These parameters serve both statements; @HOST_NM limits the update's WHERE to
                ' work rows with this host name.
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)        'PCNAME
                Call .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                Call .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' The time is read once per setSql call, so every row inserted in one setWorkData
                ' run gets the same LASTUPD_DT.
                .setVal("@LASTUPD_DT", Date.Now)
            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "ワーク削除SQL取得"
    ''' <summary>
    ''' ワーク削除SQL取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getDelSql() As String

        clsSysMst.logEx(clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")
        Try
            ' The delete is returned only when this run rebuilds the work rows, and it is limited
            ' by @HOST_NM, the parameter name exeReport passes to exeWorkDel.
            If pMakeWork Then
                'ワークテーブル追加
                Return "DELETE FROM MTW_SEARCH_ASST1 WHERE HOST_NM=@HOST_NM"
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
