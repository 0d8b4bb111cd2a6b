' Shows the hospital admissions held in one saved search result for the current user as a grid,
' and passes that grid to follow-up forms. The constructor stores the search number and the grid
' reference. The overrides supply the list's content: setListHeader renames columns from master
' tables, getDataCnt counts the admissions, getGridData loads them, and NonExecClm names columns
' that external output skips. setListHeader and getGridData both read the MedicalRecord lend-item
' setting. setListHeader uses it to label the lend-status column, and getGridData uses its UNIT_CD
' to choose how lend records are joined. Each of the three buttons first calls chkGridCnt with
' CHK_ON, then builds its target form from dgvList and hands it to nextForm.
Imports TELREMEX
Imports XCM.clsColCtl
Imports BRIVIVEL.clsCom
Imports XCM.clsCtl
Imports BRIVIVEL

''' <summary>
''' Members marked Overrides plug this screen's query, column labels and output exclusions into the
''' inherited list form. The rest of the behaviour comes from that base, including the click handler
''' for the DPC button.
''' </summary>
Public Class MSR040F010

    '**************************************************************
    '* ローカル関数
    '**************************************************************

#Region "ローカル関数"

#Region "コンストラクタ "

    ''' <summary>
    ''' コンストラクタです。
    ''' </summary>
    ''' <param name="pSearchNo">対象の検索条件のSEARCH_NO</param>
    ''' <remarks>オーナーフォームを設定しません。</remarks>
    Public Sub New(ByVal pSearchNo As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Call InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.pSearchNo = pSearchNo '前画面で利用された検索番号

        ' Every button handler builds its next form from dgvList. This line points dgvList at the
        ' designer grid right after InitializeComponent, before any handler can run.
        Me.dgvList = Me.dgv001MSR040F010

    End Sub

    ''' <summary>
    ''' コンストラクタです。
    ''' </summary>
    ''' <param name="pSearchNo">対象の検索条件のSEARCH_NO</param>
    ''' <param name="pOwnerType">このフォームを呼び出した画面のID(ENUM_OWNERTYPEで定義したもの)</param>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pOwnerType As ENUM_OWNERTYPE)

        ' MyClass.New runs this class's one-argument constructor. InitializeComponent, pSearchNo
        ' and dgvList are therefore all set before the owner type is stored.
        MyClass.New(pSearchNo)

        ' Only this overload assigns pOwnerType. A form built with the one-argument constructor
        ' leaves the field at whatever value it already holds.
        Me.pOwnerType = pOwnerType '呼び出し元指示

    End Sub

#End Region

#End Region

    '**************************************************************
    '* イベントハンドラー 
    '**************************************************************

#Region "イベントハンドラー"

#Region "フォームロード"

    ''' <summary>
    ''' このフォームを開くときに実行します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR040F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' The license lookup below opens a product object, so it is skipped at design time.
        ' Returning here also leaves the cursor unchanged.
        If Me.DesignMode = True Then Exit Sub

        '部品の利用可不可制御
        Me.Cursor = Cursors.WaitCursor

        Call log(clsSysMst.logLevel.NRM, "MSR040F010_Load", "フォームロード START")

        Try

            ' The Using block disposes the product object even when chkDPCLicense throws.
            Using tObjTMS As New clsXTM_PRODUCT

                ' This test can only hide the DPC button, never show it. AndAlso skips the license
                ' check entirely when the button is already hidden.
                If btn008MSR000F020.Visible = True AndAlso tObjTMS.chkDPCLicense() = False Then
                    btn008MSR000F020.Visible = False
                End If

            End Using

        Catch ex As Exception

            ' A load failure is passed to ErrorProc and then to CancelProc. The click handlers
            ' below call only ErrorProc.
            Call MyClass.ErrorProc(ex, True)

            '前画面再表示  
            Call MyClass.CancelProc()

        Finally

            ' Finally restores the cursor whether the license check succeeded or failed.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#Region "ボタンクリックイベント"

#Region "clickBtn006"

    ''' <summary>
    ''' 検索条件をクリアするボタン（出力ボタン）のクリックイベントのデリゲートです。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click

        Call log(clsSysMst.logLevel.NRM, "btn006MSR000F020_Click", "出力ボタンクリック START")

        '部品の利用可不可制御
        Me.Cursor = Cursors.WaitCursor

        ' The variable is declared outside Try so that Finally can clear it.
        Dim tDsp As MSR040F020 = Nothing

        Try

            ' chkGridCnt with CHK_ON gates the action, and a False result ends the handler. Exit
            ' Sub sits inside Try, so Finally still resets the cursor on that path.
            If Me.chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                Exit Sub
            End If

            ' The output form is built from dgvList, the grid set in the constructor.
            tDsp = New MSR040F020(Me.dgvList)

            Call nextForm(tDsp)

        Catch ex As Exception

            'エラー内容表示
            Call MyClass.ErrorProc(ex, True)

        Finally

            ' Only the local reference is dropped here. This handler never disposes the form that
            ' was passed to nextForm.
            tDsp = Nothing

            '部品の利用可不可制御
            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region
#Region "clickBtn007"

    ''' <summary>
    ''' 一覧選択内容をクリアBTN（更新BTN）のクリックイベントのデリゲートです。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn007MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007MSR000F020.Click

        Call log(clsSysMst.logLevel.NRM, "btn006MSR000F020_Click", "更新ボタンクリック START")

        '部品の利用可不可制御
        Me.Cursor = Cursors.WaitCursor

        ' The variable is declared outside Try so Finally can clear it, as in the output handler.
        Dim tDsp As MSR040F030 = Nothing

        Try

            ' This is the same gate as the output button, so the update form is only created once
            ' chkGridCnt returns True.
            If Me.chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                Exit Sub
            End If

            ' MSR040F030 receives the same grid reference as the other two target forms.
            tDsp = New MSR040F030(Me.dgvList)

            Call nextForm(tDsp)

        Catch ex As Exception

            Call MyClass.ErrorProc(ex, True)

        Finally

            ' Only the local variable is cleared; the form given to nextForm is left alone.
            tDsp = Nothing

            '部品の利用可不可制御
            Me.Cursor = Cursors.Default

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' DPCボタンのクリックイベントのデリゲートです。
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベントハンドラ</param>
    ''' <remarks></remarks>
    Protected Overrides Sub btn008MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' This method has no Handles clause. It overrides a base member and runs when that
        ' inherited wiring calls it. The Load handler's license check decides whether the button
        ' is visible at all.
        Call log(clsSysMst.logLevel.NRM, "btn008MSR000F020_Click", "ＤＰＣボタンクリック START")

        '部品の利用可不可制御
        Me.Cursor = Cursors.WaitCursor

        Dim tDsp As MSR040F050 = Nothing

        Try

            ' The same chkGridCnt gate as the other two buttons applies before the DPC form is
            ' built.
            If Me.chkGridCnt(ENUM_CHKSELECT.CHK_ON) = False Then
                Exit Sub
            End If

            ' MSR040F050 is built from dgvList like the output and update forms.
            tDsp = New MSR040F050(Me.dgvList)

            Call nextForm(tDsp)

        Catch ex As Exception

            'エラー内容表示
            Call MyClass.ErrorProc(ex, True)

        Finally

            tDsp = Nothing

            '部品の利用可不可制御
            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#End Region


    '**************************************************************
    '* オーバーライド関数
    '**************************************************************

#Region "オーバライド関数"

#Region "一覧のヘッダ項目を変更する"
    ''' <summary>
    ''' 一覧のヘッダ項目を変更することで表示項目名を変更します。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overloads Overrides Sub setListHeader()

        ' The header text comes from three sources in order: the base overload, the free-item
        ' master and the lend-item setting.
        Call log(clsSysMst.logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START")

        Dim tObjTML As clsMTM_LENDITEM
        Dim tDtb As DataTable = Nothing

        Try

            ' This object is only used for the lend-item lookup that relabels column c48001.
            tObjTML = New clsMTM_LENDITEM

            ' The base overload gets column c17001, the ENV_00001 value, Nothing and False. It
            ' runs before the lines below, so if both touch the same column, the later assignments
            ' win.
            Call setListHeader(c17001MSR040F010.Name, clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001), Nothing, False)

            ' Keys are hospital item codes and values are grid column names, which is the mapping
            ' setMst2ListHeader receives.
            Dim tHsh As New Hashtable 'ハッシュテーブル宣言

            Try

                ' The same six codes, '001' to '006', appear as literals in getGridData's F1 to F6
                ' joins. Change both lists together.
                Call tHsh.Add("001", c41001MSR040F010.Name)
                Call tHsh.Add("002", c42001MSR040F010.Name)
                Call tHsh.Add("003", c43001MSR040F010.Name)
                Call tHsh.Add("004", c44001MSR040F010.Name)
                Call tHsh.Add("005", c45001MSR040F010.Name)
                Call tHsh.Add("006", c46001MSR040F010.Name)

                ' The WHERE clause drops master rows whose ITEM_NM is empty, so setMst2ListHeader
                ' never receives them.
                Call setMst2ListHeader(tHsh, "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_HSP_ITM WHERE ITEM_NM <> ''")

            Catch ex As Exception
                ' The inner Catch only rethrows. It exists so that the Finally below can empty the
                ' table on the error path too.
                Throw
            Finally
                ' The table is cleared whether setMst2ListHeader succeeds or throws.
                Call tHsh.Clear()
                tHsh = Nothing
            End Try

            ' This reads the MedicalRecord lend-item setting, the same row getGridData uses to
            ' pick its lend join.
            tDtb = tObjTML.getLendItemOneRecDa(clsConst.Enum_Lenditem.MedicalRecord)

            ' With a null table or no rows, c48001 keeps its current header and tooltip. If
            ' LENDITEM_RNM is 'X', both become 'X管理状況'.
            If tDtb IsNot Nothing AndAlso tDtb.Rows.Count > 0 Then
                ' The header and tooltip use identical text.
                c48001MSR040F010.HeaderText = tDtb.Rows(0).Item("LENDITEM_RNM").ToString & "管理状況"
                c48001MSR040F010.ToolTipText = tDtb.Rows(0).Item("LENDITEM_RNM").ToString & "管理状況"
            End If

        Catch ex As Exception
            Throw
        Finally
            tObjTML = Nothing
            ' tDtb is still Nothing if an earlier step threw, hence the check before Dispose.
            If tDtb IsNot Nothing Then tDtb.Dispose()
            tDtb = Nothing
        End Try

    End Sub

#End Region

#Region "外部データ出力する一覧項目を取得する"

    ''' <summary>
    ''' 外部データ出力をする際に出力しない項目を取得します。
    ''' </summary>
    ''' <returns>外部データ出力しない項目配列</returns>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()

        ' This holds the returned array: the base names followed by the two columns added here.
        Dim tStrRtn() As String
        Dim tStrExtEnm() As String
        Dim tStrClm As String
        Dim tMax As Integer

        Try

            ' The base list is read first only to size the result array.
            tStrExtEnm = MyBase.NonExecClm()

            ' ReDim takes an upper bound, so Length + 1 gives Length + 2 slots: one per base name
            ' plus the two names added below. For example, 3 base names fill indices 0 to 2, and
            ' indices 3 and 4 take c47001 and c48001.
            ReDim tStrRtn(tStrExtEnm.Length + 1)

            tMax = 0
            ' The loop reads the base list a second time to copy it. When it ends, tMax equals the
            ' number of names copied, which is the first free index.
            For Each tStrClm In MyBase.NonExecClm
                tStrRtn(tMax) = tStrClm
                tMax = tMax + 1
            Next

            ' c47001 and c48001 are appended to the base exclusions, so external output skips them
            ' too. c48001 is the lend-status column relabelled in setListHeader.
            tStrRtn(tMax) = c47001MSR040F010.Name
            tStrRtn(tMax + 1) = c48001MSR040F010.Name

            ' Assigning to the function name sets the return value, and the function then ends
            ' normally.
            NonExecClm = tStrRtn

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "一覧のデータ件数を検索します。"
    ''' <summary>
    ''' 一覧のデータ件数を検索します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overloads Overrides Function getDataCnt() As Integer

        ' The count depends on @USER_CD and @SEARCH_NO only, so it stays the same whichever lend
        ' join getGridData chooses.
        Call log(clsSysMst.logLevel.DBG, "getDataCnt", "一覧データ件数取得 START")

        Try

            ' Both Using blocks dispose the table and the database object on every path, including
            ' the early Return.
            Using tDtbCnt As New DataTable

                Using tObjDBA As New clsDB(clsSysMst.ctlConfigData, False)

                    ' This count must use the same deduplicated search set and the same inner join
                    ' to LORRIRIA_HSP as getGridData. Example: a search holding one admission under two
                    ' result rows counts 1. The grid query adds LEFT JOINs; if one of them matches
                    ' more than one row, the grid holds more rows than this count.
                    Call tObjDBA.setSQLDa("SELECT COUNT(*) AS CNT FROM (" & _
                                "SELECT PATIENT_NO,HSP_HISTORY_NO " & _
                                " FROM MTT_SEARCH_RESULT " & _
                                "WHERE USER_CD   = @USER_CD   " & _
                                "AND SEARCH_NO = @SEARCH_NO " & _
                                "GROUP BY  PATIENT_NO,HSP_HISTORY_NO " & _
                                ") AS s INNER JOIN LORRIRIA_HSP AS h" & _
                                "    ON s.PATIENT_NO     = h.PATIENT_NO" & _
                                "   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO", False)

                    ' The search parameters are bound with False here and with True in
                    ' getGridData. The count query only references @USER_CD and @SEARCH_NO.
                    Call setSearchDbParam(tObjDBA, False)

                    Call tObjDBA.execQueryDa(tDtbCnt)

                    ' COUNT(*) with no GROUP BY returns one row, so the 0 below is reached only if
                    ' the result table stays empty.
                    If tDtbCnt IsNot Nothing AndAlso tDtbCnt.Rows.Count > 0 Then
                        ' CInt converts the database count to the Integer this override returns.
                        Return CInt(tDtbCnt.Rows(0).Item("CNT"))
                    End If

                End Using

            End Using

            ' The method returns 0 when no count row came back.
            Return 0

        Catch ex As Exception
            ' The error is rethrown unchanged so the caller reports it.
            Throw
        End Try

    End Function
#End Region

#Region "一覧データを取得する"
    ''' <summary>
    ''' 一覧データを取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overloads Overrides Function getGridData() As DataTable

        Call log(clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")

        Dim tObjTML As clsMTM_LENDITEM
        Dim tDtb As DataTable = Nothing
        ' tShort holds the day offset bound to @NISUU_PLUS.
        Dim tShort As Integer

        Try

            ' This object is used only for the lend-item setting lookup below.
            tObjTML = New clsMTM_LENDITEM

            Using tDtbRtn As New DataTable

                Using tObjDBA As New clsDB(clsSysMst.ctlConfigData, False)

                    ' The setting is fetched once, before Select Case, so every Case reads UNIT_CD
                    ' from the same row.
                    tDtb = tObjTML.getLendItemOneRecDa(clsConst.Enum_Lenditem.MedicalRecord)

                    ' The three statements below are identical except for the text put in place of
                    ' #JOUKEN#. Any column or join added to one must go into all three, or the
                    ' grid's DataPropertyName bindings will differ by site. The branch follows the
                    ' UNIT_CD of the lend-item setting. CENTER joins lend records with CH_NO 0.
                    ' HSP first joins the LORRIRIA_CH row flagged with @FLG_CD_ON as MAIN_DPM_FLG, then
                    ' joins the lend record for that CH_NO. Any other value, or no setting row at
                    ' all, joins the record with HSP_HISTORY_NO 0 and CH_NO 0.
                    Select Case True
                        ' Select Case True runs the first Case whose expression is True. Each Case
                        ' repeats the null and row-count tests, so AndAlso keeps Rows(0) from
                        ' being read on an empty table. UNIT_CD is compared as text with CStr of
                        ' the enum value.
                        Case tDtb IsNot Nothing AndAlso tDtb.Rows.Count > 0 AndAlso tDtb.Rows(0).Item("UNIT_CD").ToString = CStr(clsConst.Enum_LendUnit.Each_Hosp)
                            ' @SELECTED fills the selection column with the same value on every
                            ' row. SORT_SEQ uses the final ORDER BY, so rows are numbered 1 to n
                            ' in grid order. CONVERT style 111 returns dates as yyyy/mm/dd text.
                            ' NEW_AREA_RNM looks at all of the patient's LORRIRIA_CH rows, not
                            ' just this admission's. For example, with CH rows (1,1), (2,1) and
                            ' (2,2), both admission rows show the area of (2,2). In HSP_DAYS a
                            ' stored non-zero value or any discharge date wins, so a discharged
                            ' admission with HSP_DAYS 0 shows 0. Check codes that match neither ON
                            ' nor OFF give NULL.
                            Call tObjDBA.setSQLDa(("SELECT @SELECTED AS SELECTED," & _
                                "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO) AS SORT_SEQ," & _
                                "s.PATIENT_NO,s.HSP_HISTORY_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM," & _
                                "CONVERT(VARCHAR,b.BIRTH_DT,111)       AS BIRTH_DT," & _
                                "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                "(SELECT AREA_RNM   FROM MTM_AREA" & _
                                "  WHERE AREA_CD = (" & _
                                "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" & _
                                "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM," & _
                                "MTM_DEATH_LCT.DEATH_LCT_RNM,CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT,d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
                                "h.BYOREKI_NO,MTM_DEPT.DEPT_RNM,h.DEPT_CD AS DEPT_CD,MTM_DEPT.DSPORDER AS DEPT_DSPORDER,MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                                "H_STAFF.STAFF_CD AS C_STAFF_CD,H_STAFF.STAFF_NM AS C_STAFF_NM,H_STAFF.DSPORDER AS C_STAFF_DSPORDER,CONVERT(VARCHAR,h.HSP_DT,    111) AS HSP_DT,h.HSP_AGE,MTM_HSP_CNL.HSP_CNL_RNM,MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
                                "CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," & _
                                "CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM," & _
                                "MTM_HSP_AIM.HSP_AIM_RNM,CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT,h.OUT_HSP_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                "CASE WHEN h.HSP_DAYS <> 0 OR NOT h.OUT_HSP_DT IS NULL THEN h.HSP_DAYS" & _
                                "      WHEN h.HSP_DT = @SYSDATE THEN @NISUU_INIT" & _
                                "      ELSE DATEDIFF(day,h.HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS," & _
                                "MTM_HSP_FORM.HSP_FORM_RNM,h.TOTAL_MED_COST,h.DPC_NO,h.REMARKS," & _
                                "CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM," & _
                                "CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM," & _
                                "CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," & _
                                "CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," & _
                                "F1.CNT_RNM AS HSP_FREEITEM1_NM," & _
                                "F2.CNT_RNM AS HSP_FREEITEM2_NM," & _
                                "F3.CNT_RNM AS HSP_FREEITEM3_NM," & _
                                "F4.CNT_RNM AS HSP_FREEITEM4_NM," & _
                                "F5.CNT_RNM AS HSP_FREEITEM5_NM," & _
                                "F6.CNT_RNM AS HSP_FREEITEM6_NM," & _
                                "h.INTRODUCED_CD,h.INTRODUCED_NM,h.INTRODUCED_DOCTOR_NM,h.INTRODUCED_REMARKS,h.REFERENCE_CD,h.REFERENCE_NM,h.REFERENCE_DOCTOR_NM,h.REFERENCE_REMARKS," & _
                                "l.RECORD_MNGSTATUS_CD" & _
                                " FROM (" & _
                                "SELECT PATIENT_NO,HSP_HISTORY_NO " & _
                                " FROM MTT_SEARCH_RESULT " & _
                                "WHERE USER_CD   = @USER_CD   " & _
                                "AND SEARCH_NO = @SEARCH_NO " & _
                                "GROUP BY  PATIENT_NO,HSP_HISTORY_NO " & _
                                ") AS s INNER JOIN LORRIRIA_HSP AS h" & _
                                "             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                "                                    AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                "  LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                "  LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                "  LEFT JOIN MTM_WARD                 ON h.WARD_CD             = MTM_WARD.WARD_CD" & _
                                "  LEFT JOIN XTM_STAFF AS H_STAFF     ON h.DOCTOR_CD           = H_STAFF.STAFF_CD" & _
                                "  LEFT JOIN MTM_HSP_CNL              ON h.HSP_CNL_CD          = MTM_HSP_CNL.HSP_CNL_CD" & _
                                "  LEFT JOIN MTM_PLAN_EMERGENCY       ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                                "  LEFT JOIN MTM_HSP_AIM              ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" & _
                                "  LEFT JOIN MTM_OUT_HSP_CNL          ON h.OUT_HSP_CNL_CD      = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                "  LEFT JOIN MTM_OUT_HSP_OUTCOME      ON h.OUT_HSP_OUTCOME_CD  = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                "  LEFT JOIN MTM_HSP_FORM" & vbTab & vbTab & vbTab & "    ON h.HSP_FORM_CD" & vbTab & vbTab & " = MTM_HSP_FORM.HSP_FORM_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F1" & vbTab & "ON '001' = F1.ITEM_CD AND H.HSP_FREEITEM1 = F1.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F2" & vbTab & "ON '002' = F2.ITEM_CD AND H.HSP_FREEITEM2 = F2.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F3" & vbTab & "ON '003' = F3.ITEM_CD AND H.HSP_FREEITEM3 = F3.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F4" & vbTab & "ON '004' = F4.ITEM_CD AND H.HSP_FREEITEM4 = F4.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F5" & vbTab & "ON '005' = F5.ITEM_CD AND H.HSP_FREEITEM5 = F5.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F6" & vbTab & "ON '006' = F6.ITEM_CD AND H.HSP_FREEITEM6 = F6.CNT_CD" & _
                                "#JOUKEN#" & _
                                " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO").Replace("#JOUKEN#", "  LEFT JOIN LORRIRIA_LENDITM AS l " & _
                                " ON s.PATIENT_NO          = l.PATIENT_NO" & _
                                " AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
                                " AND 0                     = l.CH_NO"), False)
                        ' HSP branch: only the LORRIRIA_CH row carrying the main-department flag
                        ' selects which lend record is shown.
                        Case tDtb IsNot Nothing AndAlso tDtb.Rows.Count > 0 AndAlso tDtb.Rows(0).Item("UNIT_CD").ToString = CStr(clsConst.Enum_LendUnit.Each_Dept)
                            ' If an admission has no LORRIRIA_CH row flagged with @FLG_CD_ON, then
                            ' c.CH_NO is NULL. The lend join then matches nothing and
                            ' RECORD_MNGSTATUS_CD is NULL for that admission.
                            Call tObjDBA.setSQLDa(("SELECT @SELECTED AS SELECTED," & _
                                "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO) AS SORT_SEQ," & _
                                "s.PATIENT_NO,s.HSP_HISTORY_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM," & _
                                "CONVERT(VARCHAR,b.BIRTH_DT,111)       AS BIRTH_DT," & _
                                "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                "(SELECT AREA_RNM   FROM MTM_AREA" & _
                                "  WHERE AREA_CD = (" & _
                                "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" & _
                                "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM," & _
                                "MTM_DEATH_LCT.DEATH_LCT_RNM,CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT,d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
                                "h.BYOREKI_NO,MTM_DEPT.DEPT_RNM,h.DEPT_CD AS DEPT_CD,MTM_DEPT.DSPORDER AS DEPT_DSPORDER,MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                                "H_STAFF.STAFF_CD AS C_STAFF_CD,H_STAFF.STAFF_NM AS C_STAFF_NM,H_STAFF.DSPORDER AS C_STAFF_DSPORDER,CONVERT(VARCHAR,h.HSP_DT,    111) AS HSP_DT,h.HSP_AGE,MTM_HSP_CNL.HSP_CNL_RNM,MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
                                "CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," & _
                                "CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM," & _
                                "MTM_HSP_AIM.HSP_AIM_RNM,CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT,h.OUT_HSP_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                "CASE WHEN h.HSP_DAYS <> 0 OR NOT h.OUT_HSP_DT IS NULL THEN h.HSP_DAYS" & _
                                "      WHEN h.HSP_DT = @SYSDATE THEN @NISUU_INIT" & _
                                "      ELSE DATEDIFF(day,h.HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS," & _
                                "MTM_HSP_FORM.HSP_FORM_RNM,h.TOTAL_MED_COST,h.DPC_NO,h.REMARKS," & _
                                "CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM," & _
                                "CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM," & _
                                "CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," & _
                                "CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," & _
                                "F1.CNT_RNM AS HSP_FREEITEM1_NM," & _
                                "F2.CNT_RNM AS HSP_FREEITEM2_NM," & _
                                "F3.CNT_RNM AS HSP_FREEITEM3_NM," & _
                                "F4.CNT_RNM AS HSP_FREEITEM4_NM," & _
                                "F5.CNT_RNM AS HSP_FREEITEM5_NM," & _
                                "F6.CNT_RNM AS HSP_FREEITEM6_NM," & _
                                "h.INTRODUCED_CD,h.INTRODUCED_NM,h.INTRODUCED_DOCTOR_NM,h.INTRODUCED_REMARKS,h.REFERENCE_CD,h.REFERENCE_NM,h.REFERENCE_DOCTOR_NM,h.REFERENCE_REMARKS," & _
                                "l.RECORD_MNGSTATUS_CD" & _
                                " FROM (" & _
                                "SELECT PATIENT_NO,HSP_HISTORY_NO " & _
                                " FROM MTT_SEARCH_RESULT " & _
                                "WHERE USER_CD   = @USER_CD   " & _
                                "AND SEARCH_NO = @SEARCH_NO " & _
                                "GROUP BY  PATIENT_NO,HSP_HISTORY_NO " & _
                                ") AS s INNER JOIN LORRIRIA_HSP AS h" & _
                                "             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                "                                    AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                "  LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                "  LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                "  LEFT JOIN MTM_WARD                 ON h.WARD_CD             = MTM_WARD.WARD_CD" & _
                                "  LEFT JOIN XTM_STAFF AS H_STAFF     ON h.DOCTOR_CD           = H_STAFF.STAFF_CD" & _
                                "  LEFT JOIN MTM_HSP_CNL              ON h.HSP_CNL_CD          = MTM_HSP_CNL.HSP_CNL_CD" & _
                                "  LEFT JOIN MTM_PLAN_EMERGENCY       ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                                "  LEFT JOIN MTM_HSP_AIM              ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" & _
                                "  LEFT JOIN MTM_OUT_HSP_CNL          ON h.OUT_HSP_CNL_CD      = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                "  LEFT JOIN MTM_OUT_HSP_OUTCOME      ON h.OUT_HSP_OUTCOME_CD  = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                "  LEFT JOIN MTM_HSP_FORM" & vbTab & vbTab & vbTab & "    ON h.HSP_FORM_CD" & vbTab & vbTab & " = MTM_HSP_FORM.HSP_FORM_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F1" & vbTab & "ON '001' = F1.ITEM_CD AND H.HSP_FREEITEM1 = F1.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F2" & vbTab & "ON '002' = F2.ITEM_CD AND H.HSP_FREEITEM2 = F2.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F3" & vbTab & "ON '003' = F3.ITEM_CD AND H.HSP_FREEITEM3 = F3.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F4" & vbTab & "ON '004' = F4.ITEM_CD AND H.HSP_FREEITEM4 = F4.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F5" & vbTab & "ON '005' = F5.ITEM_CD AND H.HSP_FREEITEM5 = F5.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F6" & vbTab & "ON '006' = F6.ITEM_CD AND H.HSP_FREEITEM6 = F6.CNT_CD" & _
                                "#JOUKEN#" & _
                                " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO").Replace("#JOUKEN#", "  LEFT JOIN LORRIRIA_CH      AS c" & _
                                "  ON s.PATIENT_NO          = c.PATIENT_NO" & _
                                " AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                                " AND @FLG_CD_ON = c.MAIN_DPM_FLG " & _
                                " LEFT JOIN LORRIRIA_LENDITM AS l" & _
                                "  ON s.PATIENT_NO          = l.PATIENT_NO" & _
                                " AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
                                " AND c.CH_NO               = l.CH_NO"), False)
                        ' This branch also runs when tDtb is Nothing or has no rows, because the
                        ' two Cases above both require a row.
                        Case Else
                            ' The lend join here uses PATIENT_NO alone with constant zeros, so
                            ' every admission of one patient shows the same status. For example, a
                            ' patient's admissions 1 and 2 both show the status of that patient's
                            ' record with HSP_HISTORY_NO 0 and CH_NO 0.
                            Call tObjDBA.setSQLDa(("SELECT @SELECTED AS SELECTED," & _
                                "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO) AS SORT_SEQ," & _
                                "s.PATIENT_NO,s.HSP_HISTORY_NO,b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM," & _
                                "CONVERT(VARCHAR,b.BIRTH_DT,111)       AS BIRTH_DT," & _
                                "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                "(SELECT AREA_RNM   FROM MTM_AREA" & _
                                "  WHERE AREA_CD = (" & _
                                "  SELECT TOP 1 AREA_CD FROM LORRIRIA_CH" & _
                                "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM," & _
                                "MTM_DEATH_LCT.DEATH_LCT_RNM,CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT,d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM,MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," & _
                                "h.BYOREKI_NO,MTM_DEPT.DEPT_RNM,h.DEPT_CD AS DEPT_CD,MTM_DEPT.DSPORDER AS DEPT_DSPORDER,MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                                "H_STAFF.STAFF_CD AS C_STAFF_CD,H_STAFF.STAFF_NM AS C_STAFF_NM,H_STAFF.DSPORDER AS C_STAFF_DSPORDER,CONVERT(VARCHAR,h.HSP_DT,    111) AS HSP_DT,h.HSP_AGE,MTM_HSP_CNL.HSP_CNL_RNM,MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
                                "CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," & _
                                "CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM," & _
                                "MTM_HSP_AIM.HSP_AIM_RNM,CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT,h.OUT_HSP_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                "CASE WHEN h.HSP_DAYS <> 0 OR NOT h.OUT_HSP_DT IS NULL THEN h.HSP_DAYS" & _
                                "      WHEN h.HSP_DT = @SYSDATE THEN @NISUU_INIT" & _
                                "      ELSE DATEDIFF(day,h.HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS," & _
                                "MTM_HSP_FORM.HSP_FORM_RNM,h.TOTAL_MED_COST,h.DPC_NO,h.REMARKS," & _
                                "CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM," & _
                                "CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM," & _
                                "CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," & _
                                "CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," & _
                                "F1.CNT_RNM AS HSP_FREEITEM1_NM," & _
                                "F2.CNT_RNM AS HSP_FREEITEM2_NM," & _
                                "F3.CNT_RNM AS HSP_FREEITEM3_NM," & _
                                "F4.CNT_RNM AS HSP_FREEITEM4_NM," & _
                                "F5.CNT_RNM AS HSP_FREEITEM5_NM," & _
                                "F6.CNT_RNM AS HSP_FREEITEM6_NM," & _
                                "h.INTRODUCED_CD,h.INTRODUCED_NM,h.INTRODUCED_DOCTOR_NM,h.INTRODUCED_REMARKS,h.REFERENCE_CD,h.REFERENCE_NM,h.REFERENCE_DOCTOR_NM,h.REFERENCE_REMARKS," & _
                                "l.RECORD_MNGSTATUS_CD" & _
                                " FROM (" & _
                                "SELECT PATIENT_NO,HSP_HISTORY_NO " & _
                                " FROM MTT_SEARCH_RESULT " & _
                                "WHERE USER_CD   = @USER_CD   " & _
                                "AND SEARCH_NO = @SEARCH_NO " & _
                                "GROUP BY  PATIENT_NO,HSP_HISTORY_NO " & _
                                ") AS s INNER JOIN LORRIRIA_HSP AS h" & _
                                "             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                "                                    AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                "  LEFT JOIN QUAVOTEC_BASICINFO AS b       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                "  LEFT JOIN LORRIRIA_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                "  LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                "  LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                "  LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                "  LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                "  LEFT JOIN MTM_WARD                 ON h.WARD_CD             = MTM_WARD.WARD_CD" & _
                                "  LEFT JOIN XTM_STAFF AS H_STAFF     ON h.DOCTOR_CD           = H_STAFF.STAFF_CD" & _
                                "  LEFT JOIN MTM_HSP_CNL              ON h.HSP_CNL_CD          = MTM_HSP_CNL.HSP_CNL_CD" & _
                                "  LEFT JOIN MTM_PLAN_EMERGENCY       ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                                "  LEFT JOIN MTM_HSP_AIM              ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" & _
                                "  LEFT JOIN MTM_OUT_HSP_CNL          ON h.OUT_HSP_CNL_CD      = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                "  LEFT JOIN MTM_OUT_HSP_OUTCOME      ON h.OUT_HSP_OUTCOME_CD  = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                "  LEFT JOIN MTM_HSP_FORM" & vbTab & vbTab & vbTab & "    ON h.HSP_FORM_CD" & vbTab & vbTab & " = MTM_HSP_FORM.HSP_FORM_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F1" & vbTab & "ON '001' = F1.ITEM_CD AND H.HSP_FREEITEM1 = F1.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F2" & vbTab & "ON '002' = F2.ITEM_CD AND H.HSP_FREEITEM2 = F2.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F3" & vbTab & "ON '003' = F3.ITEM_CD AND H.HSP_FREEITEM3 = F3.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F4" & vbTab & "ON '004' = F4.ITEM_CD AND H.HSP_FREEITEM4 = F4.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F5" & vbTab & "ON '005' = F5.ITEM_CD AND H.HSP_FREEITEM5 = F5.CNT_CD" & _
                                "  LEFT JOIN MTM_HSP_ITM_CNT AS F6" & vbTab & "ON '006' = F6.ITEM_CD AND H.HSP_FREEITEM6 = F6.CNT_CD" & _
                                "#JOUKEN#" & _
                                " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO").Replace("#JOUKEN#", "  LEFT JOIN LORRIRIA_LENDITM AS l " & _
                                " ON s.PATIENT_NO          = l.PATIENT_NO" & _
                                " AND 0                     = l.HSP_HISTORY_NO" & _
                                " AND 0                     = l.CH_NO"), False)
                    End Select

                    ' The search parameters are bound with True, unlike getDataCnt. This query
                    ' also uses @SELECTED, @CHK_* and @FLG_*, and no line in this method binds
                    ' them.
                    Call setSearchDbParam(tObjDBA, True)
                    ' @SYSDATE is declared as a date-time parameter, but the value set below
                    ' carries only today's date with no time of day.
                    Call tObjDBA.setParamDa("@SYSDATE", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                    Call tObjDBA.setParamDa("@NISUU_INIT", TELREMEX.clsDB.Enum_dbType.dbInt)
                    Call tObjDBA.setParamDa("@NISUU_PLUS", TELREMEX.clsDB.Enum_dbType.dbInt)
                    ' The value is formatted as yyyy/MM/dd, so the comparison with h.HSP_DT and
                    ' DATEDIFF(day,...) both work on today's calendar date.
                    Call tObjDBA.setValDa("@SYSDATE", Now.ToString("yyyy/MM/dd"))
                    ' @NISUU_INIT is the HSP_DAYS shown for an open admission whose HSP_DT equals
                    ' @SYSDATE. It takes the ENV_00006 value.
                    Call tObjDBA.setValDa("@NISUU_INIT", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00006), False)

                    ' CInt throws on a non-numeric setting, and that exception reaches the Catch
                    ' and is rethrown. A setting of 2 becomes 1, and every other value passes
                    ' through unchanged. Example: HSP_DT ten days before today, no discharge date,
                    ' stored HSP_DAYS 0. HSP_DAYS is then 10 + 1 = 11 for a setting of 1 or 2, and
                    ' 10 for a setting of 0.
                    tShort = CInt(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00004))
                    If tShort = 2 Then
                        tShort = tShort - 1
                    End If
                    ' The adjusted offset is added to DATEDIFF for open admissions that started
                    ' before today.
                    Call tObjDBA.setValDa("@NISUU_PLUS", tShort, False)

                    ' Rows come back in the ORDER BY order, the same order as SORT_SEQ.
                    Call tObjDBA.execQueryDa(tDtbRtn)

                    ' Returning from inside the Using blocks still disposes tObjDBA on the way
                    ' out.
                    Return tDtbRtn

                End Using

            End Using

        Catch ex As Exception
            ' Errors are rethrown unchanged. The Finally below still releases the lend-item
            ' setting table.
            Throw
        Finally
            tObjTML = Nothing
            ' tDtb is still Nothing if the lend-item lookup threw, hence the check before Dispose.
            If tDtb IsNot Nothing Then tDtb.Dispose()
            tDtb = Nothing
        End Try

    End Function
#End Region

#End Region

End Class
