' Runs a bulk update of lending-item columns for the rows of a search-result grid that the caller
' hands in, for one lending-item kind chosen by pLendItem. On load it fills a name label and two
' combos from the database for that kind, and the checkbox and radio handlers keep the
' receipt-date controls enabled consistently. RunProc validates the input, asks for confirmation,
' writes the selected grid rows into a work table, then calls UpdProc. UpdProc runs one UPDATE,
' joined to that work table and filtered by host name, inside a transaction. On closing, the combo
' data tables are disposed and the constructor's fields are cleared.
Imports TELREMEX
Imports XCM.clsDDL
Imports BRIVIVEL.clsComboCom.Enum_ComboType
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst

Public Class MSR160F030

#Region "変数定義"

    '検索結果一覧
    Private pDgvList As DataGridView
    '管理物CD
    Private pLendItem As String
    '管理物名
    Private pLendUnit As String

#End Region

#Region "画面制御"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pDgv"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pDgv As DataGridView, pLendItem As String, pLendUnit As String)

        ' InitializeComponent must run before the fields are set so the designer controls exist.
        ' The grid reference is kept, not copied, and is read later in RunProc.
        MyBase.New()
        Call InitializeComponent()

        pDgvList = pDgv
        Me.pLendItem = pLendItem
        Me.pLendUnit = pLendUnit

    End Sub

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR160F030_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        log(logLevel.NRM, "MSR160F030_Load", "フォームロード START")

        Try

            'コンボ処理クラス
            Dim comboCom As New BRIVIVEL.clsComboCom

            Try

                '管理状況コンボから選択された管理物のコンボを作成する
                Dim cbo01Type As BRIVIVEL.clsComboCom.Enum_ComboType
                Dim cbo02Type As BRIVIVEL.clsComboCom.Enum_ComboType

                ' pLendItem is a String compared against enum members, so implicit conversion
                ' decides the match. Each kind picks its own status list and its own
                ' storage-location list.
                Select Case pLendItem

                    Case clsConst.Enum_Lenditem.MedicalRecord
                        cbo01Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_1
                        cbo02Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_1

                    Case clsConst.Enum_Lenditem.Summary
                        cbo01Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_2
                        cbo02Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_2

                    Case clsConst.Enum_Lenditem.LendItem3
                        cbo01Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_3
                        cbo02Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_3

                    Case clsConst.Enum_Lenditem.LendItem4
                        cbo01Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_4
                        cbo02Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_4

                    Case clsConst.Enum_Lenditem.LendItem5
                        cbo01Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_5
                        cbo02Type = BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_5

                End Select

                ' One connection serves both the name lookup and the two combo loads, and it is
                ' disposed when the Using block ends.
                Using db As New clsDB(ctlConfigData, False)

                    '管理物名称
                    Me.lbl001MSR160F030.Text = getLendItemNm(db, pLendItem)

                    '管理状況コンボの作成
                    With cmb003MSR160F030
                        ' The data source must be a DataTable, because FormClosing casts it back
                        ' with CType to dispose it.
                        .DataSource = comboCom.getCombo(db, cbo01Type)
                        .setDropDownWidth()
                    End With

                    '保管場所コンボの作成
                    With cmb012MSR160F030
                        .DataSource = comboCom.getCombo(db, cbo02Type)
                        .setDropDownWidth()
                    End With

                End Using

            Catch ex As Exception
                ' Rethrown so the outer handler reports the error and cancels the form. The inner
                ' Finally still releases the combo helper first.
                Throw

            Finally
                comboCom = Nothing

            End Try

        Catch ex As Exception
            ' Any failure while loading, including a failed query, reports the error and then
            ' cancels the screen.
            Call ErrorProc(ex, True)
            Call CancelProc()

        End Try

    End Sub

    ''' <summary>
    ''' フォームクローズ後処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR160F030_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(logLevel.NRM, "MSR160F030_FormClosing", "フォームクローズ START")

        Try
            ' The Finally below runs even when the Catch exits early, so the fields and combo
            ' tables are released on every close path.
            FormClosingProc(False)

        Catch ex As Exception
            Call ErrorProc(ex, True)
            Exit Sub

        Finally
            pDgvList = Nothing
            pLendItem = Nothing
            pLendUnit = Nothing

            With cmb003MSR160F030
                If Not .DataSource Is Nothing Then
                    ' This disposes the table the combo is bound to, then unbinds it so the
                    ' control no longer refers to the disposed table.
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End If
            End With

            With cmb012MSR160F030
                If Not .DataSource Is Nothing Then
                    CType(.DataSource, DataTable).Dispose()
                    .DataSource = Nothing
                End If
            End With
        End Try

    End Sub

    ''' <summary>
    ''' チェックボックス選択処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk005MSR160F030_CheckedChanged(sender As Object, e As EventArgs) Handles chk005MSR160F030.CheckedChanged

        'イベント処理を抜ける場合
        If Not Me.IsHandleCreated Then
            ' Skips CheckedChanged events raised while the designer sets initial values, before
            ' the window handle exists.
            Exit Sub
        End If

        log(logLevel.DBG, "chk005MSR160F030_CheckedChanged", "チェックボックス選択 START")

        Try

            ' The sender is cast to the library checkbox type, so this handler works only when
            ' wired to that control.
            Dim blnChecked As Boolean = DirectCast(sender, TELREMEX.BT_CheckBox).Checked

            '関連コントロールの制御
            Me.rdo007MSR160F030.Enabled = blnChecked
            ' The date input is enabled only when the receipt-date checkbox is checked and the
            ' explicit-date radio is also checked.
            Me.dte008MSR160F030.Enabled = Me.rdo007MSR160F030.Checked AndAlso blnChecked

            '管理物毎の表示及び制御
            Select Case pLendUnit
                ' The unit value decides which date sources are offered. For 0, both rdo010 and
                ' rdo009 follow the checkbox. For 1, only rdo010 does. Any other value leaves both
                ' as they were.
                Case 1, 0

                    Me.rdo010MSR160F030.Enabled = blnChecked

                    Select Case pLendUnit
                        Case 0

                            Me.rdo009MSR160F030.Enabled = blnChecked

                    End Select

            End Select

            Const conCne001 As Boolean = True

            '関連コントロールの連動など
            Select Case True
                ' Select Case True takes the first true case. When the box is unchecked nothing is
                ' selected. Otherwise focus goes to whichever of rdo009 or rdo010 is already
                ' checked, falling back to rdo007.
                Case conCne001 = Not blnChecked

                Case conCne001 = Me.rdo009MSR160F030.Checked
                    Me.rdo009MSR160F030.Select()

                Case conCne001 = Me.rdo010MSR160F030.Checked
                    Me.rdo010MSR160F030.Select()

                Case Else
                    Me.rdo007MSR160F030.Select()

            End Select

        Catch ex As Exception
            Call ErrorProc(ex, True)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' ラジオボタン選択処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo007MSR160F030_CheckedChanged(sender As Object, e As EventArgs) Handles rdo007MSR160F030.CheckedChanged

        'イベント処理を抜ける場合
        If Not Me.IsHandleCreated Then
            Exit Sub
        End If

        log(logLevel.DBG, "rdo007MSR160F030_CheckedChanged", "ラジオボタン選択 START")

        Try
            ' This repeats the rule from the checkbox handler, so the date input is enabled only
            ' while the radio is both checked and enabled.
            Me.dte008MSR160F030.Enabled = Me.rdo007MSR160F030.Checked AndAlso Me.rdo007MSR160F030.Enabled

        Catch ex As Exception
            Call ErrorProc(ex, True)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' 貸出物名
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getLendItemNm(db As clsDB, LendItemCd As TELREMEX.clsConst.Enum_Lenditem) As String

        ' Looks up the display name for a lending-item code, returning Nothing when no master row
        ' matches. Otherwise it returns the first column of the first row, converted to String by
        ' the return type.
        Try

            Using dt As New DataTable

                With db

                    'SQL文の設定
                    .setSQLDa("SELECT LENDITEM_NM FROM MTM_LENDITEM WHERE LENDITEM_CD = @LENDITEM_CD", False)

                    '変数の設定
                    .setParamDa("@LENDITEM_CD", clsDB.Enum_dbType.dbNVarChar)

                    '変数値の設定
                    .setValDa("@LENDITEM_CD", CInt(LendItemCd))

                    'SQL文の実行
                    .execQueryDa(dt)

                    '該当データなしの場合
                    If dt.Rows.Count = 0 Then
                        ' An empty result returns Nothing, so the caller's label ends up blank.
                        Return Nothing
                    End If

                    'データを返す
                    Return dt.Rows(0)(0)

                End With

            End Using

        Catch ex As Exception
            Throw

        End Try

    End Function

#End Region

#Region "メイン処理"

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>True:OK False:Err</returns>
    Private Function ChkData() As Boolean

        ' Errors are accumulated through addErrList, not thrown. All three checks run before the
        ' single display step, so the user sees every problem at once.
        Call log(logLevel.DBG, "ChkData", "入力チェック START")

        Try
            '必須チェック
            '更新対象が未選択の場合
            If Not chk002MSR160F030.Checked AndAlso
               Not chk005MSR160F030.Checked AndAlso
               Not chk011MSR160F030.Checked Then

                ' At least one of the three update targets (status, receipt date, storage
                ' location) must be chosen.
                addErrList("E0014", chk002MSR160F030.Name, "更新対象", {"更新対象", Nothing})
            End If

            '管理状況が未入力の場合
            If chk002MSR160F030.Checked AndAlso
               String.IsNullOrEmpty(Me.cmb003MSR160F030.Text) Then

                ' A value is required only for targets that are checked. The receipt date is not
                ' checked here, and an empty date is handled in UpdProc.
                addErrList("E0001", cmb003MSR160F030.Name, chk002MSR160F030.Text, Nothing)
            End If

            '保管場所が未入力の場合
            If chk011MSR160F030.Checked AndAlso
               String.IsNullOrEmpty(Me.cmb012MSR160F030.Text) Then

                addErrList("E0001", cmb012MSR160F030.Name, chk011MSR160F030.Text, Nothing)
            End If

            'エラーメッセージの表示
            If getErrCount() > 0 Then
                Call nextErrForm()

                Return False
            End If

            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' データ更新
    ''' </summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <returns>(True:成功/False:失敗)</returns>
    Private Function UpdProc(db As clsDB) As Boolean

        ' Builds one UPDATE from fragments. strUpd(0) collects extra SET assignments and strUpd(1)
        ' collects extra joins. For example, with the status and storage boxes checked and
        ' pLendItem Summary, strUpd(0) becomes ",SUMMARY_MNGSTATUS_CD =
        ' @MNGSTATUS_CD,SUMMARY_KEEPLCT_CD = @KEEPLCT_CD" and strUpd(1) stays Nothing, which
        ' String.Format inserts as empty.
        Call log(logLevel.DBG, "UpdProc", "更新処理 START")

        Dim msgUpd As String = Nothing

        '更新2項目用のメンバー 1項目目はSET用、2項目目はFROM用
        Dim strUpd As String() = {Nothing, Nothing}

        Try

            '変更する更新対象値の設定
            If chk002MSR160F030.Checked Then

                ' msgUpd gathers the checked targets' captions, each prefixed with the separator.
                ' For example, two targets give "・A・B", which is trimmed to "A・B" later.
                msgUpd &= "・" & chk002MSR160F030.Text

                Select Case pLendItem

                    Case clsConst.Enum_Lenditem.MedicalRecord
                        ' Each fragment starts with a comma because the base SET list already
                        ' holds LASTUPD_DT and LASTUPDUSER_CD.
                        strUpd(0) &= ",RECORD_MNGSTATUS_CD = @MNGSTATUS_CD"

                    Case clsConst.Enum_Lenditem.Summary
                        strUpd(0) &= ",SUMMARY_MNGSTATUS_CD = @MNGSTATUS_CD"

                    Case clsConst.Enum_Lenditem.LendItem3
                        strUpd(0) &= ",OTHER1_MNGSTATUS_CD = @MNGSTATUS_CD"

                    Case clsConst.Enum_Lenditem.LendItem4
                        strUpd(0) &= ",OTHER2_MNGSTATUS_CD = @MNGSTATUS_CD"

                    Case clsConst.Enum_Lenditem.LendItem5
                        strUpd(0) &= ",OTHER3_MNGSTATUS_CD = @MNGSTATUS_CD"

                End Select
            End If

            If chk005MSR160F030.Checked Then

                msgUpd &= "・" & Me.chk005MSR160F030.Text

                Dim strReceiptForm As String = Nothing

                Try

                    Select Case pLendItem

                        Case clsConst.Enum_Lenditem.MedicalRecord
                            ' {0} is filled below with the source of the receipt date: a bound
                            ' parameter or a column from a joined table.
                            strReceiptForm = ",RECORD_RECEIPT_DT = {0}"

                        Case clsConst.Enum_Lenditem.Summary
                            strReceiptForm = ",SUMMARY_RECEIPT_DT = {0}"

                        Case clsConst.Enum_Lenditem.LendItem3
                            strReceiptForm = ",OTHER1_RECEIPT_DT = {0}"

                        Case clsConst.Enum_Lenditem.LendItem4
                            strReceiptForm = ",OTHER2_RECEIPT_DT = {0}"

                        Case clsConst.Enum_Lenditem.LendItem5
                            strReceiptForm = ",OTHER3_RECEIPT_DT = {0}"

                    End Select

                    Const conCne001 As Boolean = True

                    '受領日起点の取得
                    Select Case True

                        Case conCne001 = Me.rdo007MSR160F030.Checked
                            ' The explicit-date case is the only one that binds @RECEIPT_DT,
                            ' matching the parameter setup that follows the SQL.
                            strUpd(0) &= String.Format(strReceiptForm, "@RECEIPT_DT")

                        Case conCne001 = Me.rdo009MSR160F030.Checked
                            strUpd(0) &= String.Format(strReceiptForm, " LORRIRIA_CH.END_DT")
                            ' The SET value names LORRIRIA_CH.END_DT, so this branch must also add the
                            ' LORRIRIA_CH join to strUpd(1); the two are appended together so the
                            ' column reference never appears without its table.
                            strUpd(1) &= " INNER JOIN LORRIRIA_CH    ON w.PATIENT_NO" & vbTab & vbTab & "= LORRIRIA_CH.PATIENT_NO   AND w.HSP_HISTORY_NO" & vbTab & "= LORRIRIA_CH.HSP_HISTORY_NO   AND w.CH_NO" & vbTab & vbTab & vbTab & "= LORRIRIA_CH.CH_NO"

                        Case conCne001 = Me.rdo010MSR160F030.Checked
                            strUpd(0) &= String.Format(strReceiptForm, " LORRIRIA_HSP.OUT_HSP_DT")
                            ' Same pairing for the discharge date: the LORRIRIA_HSP join lives in
                            ' strUpd(1) and is placed after the LORRIRIA_LENDITM join in the FROM
                            ' clause.
                            strUpd(1) &= " INNER JOIN LORRIRIA_HSP    ON w.PATIENT_NO" & vbTab & vbTab & "= LORRIRIA_HSP.PATIENT_NO   AND w.HSP_HISTORY_NO" & vbTab & "= LORRIRIA_HSP.HSP_HISTORY_NO"

                    End Select

                Finally
                    strReceiptForm = Nothing

                End Try

            End If

            If chk011MSR160F030.Checked Then

                ' Storage-location columns follow the same per-kind naming as the status columns.
                ' The value is bound once as @KEEPLCT_CD.
                msgUpd &= "・" & Me.chk011MSR160F030.Text

                Select Case pLendItem

                    Case clsConst.Enum_Lenditem.MedicalRecord
                        strUpd(0) &= ",RECORD_KEEPLCT_CD = @KEEPLCT_CD"

                    Case clsConst.Enum_Lenditem.Summary
                        strUpd(0) &= ",SUMMARY_KEEPLCT_CD = @KEEPLCT_CD"

                    Case clsConst.Enum_Lenditem.LendItem3
                        strUpd(0) &= ",OTHER1_KEEPLCT_CD = @KEEPLCT_CD"

                    Case clsConst.Enum_Lenditem.LendItem4
                        strUpd(0) &= ",OTHER2_KEEPLCT_CD = @KEEPLCT_CD"

                    Case clsConst.Enum_Lenditem.LendItem5
                        strUpd(0) &= ",OTHER3_KEEPLCT_CD = @KEEPLCT_CD"

                End Select

            End If

            '更新対象の項目を表示
            showMsgBar("I0022", TELREMEX.frmBase.Enum_MsgIcon.None, {msgUpd.Substring("・".Length), Nothing})
            ' Strips the leading separator, whose length is 1. msgUpd is then reused as the action
            ' text in the SQL error message.
            msgUpd = msgUpd.Substring("・".Length) & "を処理中、更新"

            With db

                '接続処理の生成
                .ctlTran(clsDB.Enum_TranMode.Begin, False)

                'SQL文の設定
                .setSQL(String.Format("UPDATE LORRIRIA_LENDITM SET LASTUPD_DT" & vbTab & vbTab & "=@LASTUPD_DT,LASTUPDUSER_CD" & vbTab & "=@LASTUPDUSER_CD{0} FROM MTW_SEARCH_WORK AS w INNER JOIN LORRIRIA_LENDITM    ON w.PATIENT_NO" & vbTab & vbTab & "= LORRIRIA_LENDITM.PATIENT_NO   AND w.HSP_HISTORY_NO" & vbTab & "= LORRIRIA_LENDITM.HSP_HISTORY_NO   AND w.CH_NO" & vbTab & vbTab & vbTab & "= LORRIRIA_LENDITM.CH_NO{1} WHERE w.HOST_NM" & vbTab & vbTab & vbTab & "= @HOST_NM", strUpd(0), strUpd(1)), False)

                '変数及び変数値の設定
                If chk002MSR160F030.Checked Then
                    .setParam("@MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)                               '管理状況
                    .setVal("@MNGSTATUS_CD", cmb003MSR160F030.Text)                                   '管理状況
                End If

                If chk005MSR160F030.Checked AndAlso rdo007MSR160F030.Checked Then
                    .setParam("@RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)                               '受領日

                    '未入力の場合
                    If String.IsNullOrEmpty(Me.dte008MSR160F030.Text) Then
                        ' An empty date input binds an empty string to the DateTime parameter. How
                        ' that converts is left to the DB class.
                        .setVal("@RECEIPT_DT", String.Empty)                                          '受領日
                    Else
                        .setVal("@RECEIPT_DT", Me.dte008MSR160F030.DateValue)                         '受領日
                    End If

                End If

                If Me.chk011MSR160F030.Checked Then
                    .setParam("@KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)                                 '保管場所
                    .setVal("@KEEPLCT_CD", cmb012MSR160F030.Text)                                     '保管場所
                End If

                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                ' This must match the host key that setWorkData used when it filled
                ' MTW_SEARCH_WORK in RunProc.
                .setVal("@HOST_NM", CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", getLoginId())
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Date.Now)

                'SQL文の実行
                .execNonQuery(False)

                ' The transaction is committed only after the single statement succeeds.
                .ctlTran(clsDB.Enum_TranMode.Commit, False)

            End With

            Return True

        Catch ex As SqlClient.SqlException
            ' A SQL failure rolls back, reports the error, and returns False so RunProc skips the
            ' completion message. Other exceptions propagate to RunProc.
            If db.statTran Then
                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If

            Call ErrorProc(ex, False)
            Call showMsg("E0013", {msgUpd, ex.Message})

            Return False

        Catch ex As Exception
            Throw

        Finally
            clearMsgBar()

            ' The Finally rolls back whenever db.statTran still reports an open transaction, such
            ' as when a non-SQL exception left the update uncommitted.
            If db.statTran Then
                db.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If

            msgUpd = Nothing
            strUpd = Nothing

        End Try

    End Function

    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub RunProc()

        ' The order is required: validate, confirm, mark the rows as in progress, build the work
        ' table, then update. UpdProc depends on work rows for this host already existing.
        Call log(logLevel.DBG, CST_RUNPROC_NAME, "実行処理 START")

        '検索結果リスト用のArrayList
        Dim al As ArrayList = Nothing

        Try

            '入力チェック
            If Not ChkData() Then
                Exit Sub
            End If

            '確定メッセージの表示
            If confMsg("Q0005", {"更新", Nothing}) <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            Using db As New clsDB(ctlConfigData, False)

                '一覧行の取得(更新開始)
                al = chkStartStatus(clsMSRCOMMON.getUpdPatient(pDgvList).ToArray, String.Empty, "処理中")

                'ワークテーブルの生成
                If clsMSRCOMMON.setWorkData(db, pDgvList, al, clsMSRCOMMON.ENUM_SEARCH_WORK_KEY.AUTO) Then

                    'データ更新
                    If UpdProc(db) AndAlso getErrCount() = 0 Then

                        '完了メッセージの表示
                        Call showMsg("I0006", {"更新", Nothing})
                    End If

                End If

                '全てエラーがある場合
                If getErrCount() > 0 Then
                    ' Errors queued by any earlier step are shown here, including when setWorkData
                    ' returned False and no update ran.
                    Call nextErrForm(CST_RUNPROC_NAME)
                End If

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

End Class
