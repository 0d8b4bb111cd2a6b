' Moves, clears or sets one questionnaire item flag in LORRIRIA_ASST1 for the charts picked in the
' search-result grid passed to the constructor. RunProc validates the checked radio mode and its
' item combos with ChkData, asks for confirmation, and has clsMSRCOMMON.setWorkData copy the
' selected grid rows into MTW_SEARCH_WORK. UpdProc then runs updData inside a transaction. updData
' builds the SQL for the checked mode by splicing combo text into ASST_ITM column names, and
' setParamater binds the shared host, user, timestamp and flag values before each statement.
' rboChanged leaves only the checked mode's combos enabled, and the grid reference is dropped when
' the form closes.
Imports System.Data.SqlClient
Imports TELREMEX
''' <summary>
''' 検索結果更新
''' </summary>
''' <remarks></remarks>
Partial Public Class MSR100F030
    Inherits MSR000F010

#Region "定数定義"

    ''' <summary>アンケート1 項目数 定数定義</summary>
    ''' <remarks></remarks>
    Private Const CST_ASST1_FLD_CNT As Integer = 132

    ''' <summary>アンケート1 件数 定数定義</summary>
    ''' <remarks></remarks>
    Private Const CST_ASST1_CNT As Integer = 0

#End Region

#Region "変数定義"
    ''' <summary>
    ''' Search-result grid belonging to the calling screen; RunProc reads the selected patients from
    ''' it. FormClosing sets it to Nothing, so nothing may use it after the form starts closing.
    ''' </summary>
    Protected pDgvList As DataGridView
#End Region

#Region "コンストラクタ"

    ''' --------------------------------------------------
    ''' <summary>
    '''     コンストラクタ
    ''' </summary>
    ''' <param name="pDgv">検索結果一覧</param>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Public Sub New(ByVal pDgv As DataGridView)

        InitializeComponent()

        pDgvList = pDgv

    End Sub

#End Region

#Region "イベント"

    ''' --------------------------------------------------
    ''' <summary>
    '''     フォームロード(MSR100F030_Load)
    ''' </summary>
    ''' <param name="sender">呼び元コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks>フォームロード時に実行</remarks>
    ''' <history>
    ''' </history>
    ''' --------------------------------------------------
    Private Sub MSR100F030_Load(ByVal sender As Object _
                              , ByVal e As System.EventArgs) _
               Handles Me.Load

        log(clsSysMst.logLevel.DBG, "MSR100F030_Load", "フォームロード START")

        ' Order matters here. The combos are filled before the first radio button is checked.
        ' rboChanged is also called directly because CheckedChanged fires only when the value
        ' actually changes, so a button that was already checked would not raise the event that
        ' sets the combos' enabled state.
        Try

            'コンボボックス設定
            setCombo()

            '新着分初期チェック
            rdo003MSR100F030.Checked = True

            'コントロール制御
            rboChanged()

        Catch ex As Exception

            'エラー発生時の処理
            ErrorProc(ex, True)
            ' A failed load is reported and then passed to CancelProc; the Shown and
            ' CheckedChanged handlers only report their errors.
            CancelProc()

        End Try

    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    '''     フォームShownイベント(MSR100F030_Shown)
    ''' </summary>
    ''' <param name="sender">呼び元コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks>フォームを開くとき実行</remarks>
    ''' <history>
    ''' </history>
    ''' --------------------------------------------------
    Private Sub MSR100F030_Shown(ByVal sender As Object _
                               , ByVal e As System.EventArgs) _
                Handles Me.Shown

        log(clsSysMst.logLevel.NRM, "MSR100F030_Shown", "フォームを開くとき START")

        Try

            ' Focus goes to the default mode's button, which Load has just checked.
            rdo003MSR100F030.Select()

        Catch ex As Exception

            'エラー発生時の処理
            ErrorProc(ex, True)

        End Try

    End Sub
    ''' --------------------------------------------------
    ''' <summary>
    ''' フォームクローズイベント(MSR100F030)
    ''' </summary>
    ''' <param name="sender">呼び元コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks>フォームクローズ時に実行</remarks>
    ''' <history>
    ''' </history>
    ''' --------------------------------------------------
    Private Sub MSR100F030_FormClosing(ByVal sender As Object _
                                             , ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                    Handles Me.FormClosing

        log(clsSysMst.logLevel.DBG, "MSR100F030_FormClosing", "フォームクローズ START")

        ' FormClosingProc runs first; the Finally releases the caller's grid reference even when
        ' it throws.
        Try

            'フォームクローズ処理
            FormClosingProc(False)
        Catch ex As Exception
            'エラー発生時の処理
            ErrorProc(ex, True)

        Finally
            pDgvList = Nothing
        End Try


    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    '''     ラジオボタンChangedイベント(rdoMSR100F030_CheckedChanged)
    ''' </summary>
    ''' <param name="sender">呼び元コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    ''' --------------------------------------------------
    Private Sub rdoMSR100F030_CheckedChanged(ByVal sender As Object _
                                           , ByVal e As System.EventArgs) _
                Handles rdo003MSR100F030.CheckedChanged _
                      , rdo012MSR100F030.CheckedChanged _
                      , rdo016MSR100F030.CheckedChanged

        log(clsSysMst.logLevel.DBG, "rdoMSR100F030_CheckedChanged", "ラジオボタン変更時 START")

        Try

            ' All three buttons share this handler. It fires for the button losing the check and
            ' for the one gaining it, and rboChanged reads all three states, so either call leaves
            ' the combos consistent.
            rboChanged()

        Catch ex As Exception

            'エラー発生時の処理
            ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#Region "メソッド"

    ''--------------------------------------------------
    ''' <summary>
    ''' コンボボックス設定
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history></history>
    ''--------------------------------------------------
    Private Sub setCombo()

        log(clsSysMst.logLevel.DBG, "setCombo", "コンボ設定 START")

        Dim clsCombo As BRIVIVEL.clsComboCom = Nothing


        Try
            clsCombo = New BRIVIVEL.clsComboCom

            ' This connection only fetches the item list for the combos and is closed by the Using
            ' before any update can run.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)


                'SQLの実行
                Using table As DataTable = clsCombo.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Asst1Itm)
                    'コンボボックス設定
                    With cmb004MSR100F030
                        ' Each combo gets its own copy of the table. Combos bound to one DataTable
                        ' share a CurrencyManager through the form's BindingContext, so picking an
                        ' item in one would move the others. The copies also outlive the table
                        ' that the Using disposes.
                        .DataSource = table.Copy()

                        .setDropDownWidth()
                    End With

                    With cmb009MSR100F030
                        .DataSource = table.Copy()

                        .setDropDownWidth()
                    End With

                    With cmb013MSR100F030
                        .DataSource = table.Copy()

                        .setDropDownWidth()
                    End With

                    With cmb017MSR100F030
                        .DataSource = table.Copy()

                        .setDropDownWidth()
                    End With

                End Using

            End Using

        Catch ex As Exception

            ' Rethrown to the Load handler, which reports it and cancels the form.
            Throw

        Finally
            clsCombo = Nothing

        End Try


    End Sub
    ''--------------------------------------------------
    ''' <summary>
    ''' データチェック
    ''' </summary>
    ''' <returns>True:OK </returns>
    ''' <remarks></remarks>
    ''' <history></history>
    ''--------------------------------------------------
    Private Function ChkData() As Boolean

        log(clsSysMst.logLevel.DBG, "ChkData", "入力チェック START")

        Try
            With Me


                '-------------
                '未入力チェック
                '-------------
                Select Case True
                    ' Select Case True runs only the first branch whose button is checked. If none
                    ' is checked, Case Else adds no error and the check passes.
                    Case rdo003MSR100F030.Checked
                        '未入力
                        If String.IsNullOrEmpty(.cmb004MSR100F030.Text) Then
                            .addErrList("E0001", .cmb004MSR100F030.Name, .lbl002MSR100F030.Text, Nothing)
                        End If
                        '未入力
                        If String.IsNullOrEmpty(.cmb009MSR100F030.Text) Then
                            .addErrList("E0001", .cmb009MSR100F030.Name, .lbl008MSR100F030.Text, Nothing)
                        End If
                        '同一項目を選択していないかチェック
                        If .getErrCount = 0 AndAlso .cmb004MSR100F030.Text = .cmb009MSR100F030.Text Then
                            ' The same-item test runs only when both combos are filled. Picking
                            ' one item for both would make updData's move statement set and clear
                            ' the same column in one SET clause.
                            .addErrList("E0022", .cmb004MSR100F030.Name, .lbl002MSR100F030.Text, {"有効", Nothing})
                        End If

                    Case rdo012MSR100F030.Checked
                        '未入力
                        If String.IsNullOrEmpty(.cmb013MSR100F030.Text) Then
                            .addErrList("E0001", .cmb013MSR100F030.Name, .lbl011MSR100F030.Text, Nothing)
                        End If

                    Case rdo016MSR100F030.Checked
                        '未入力
                        If String.IsNullOrEmpty(.cmb017MSR100F030.Text) Then
                            .addErrList("E0001", .cmb017MSR100F030.Name, .lbl015MSR100F030.Text, Nothing)
                        End If


                    Case Else

                End Select
            End With


            'エラーがある場合自画面でエラー表示
            If Me.getErrCount > 0 Then
                'エラーメッセージを表示
                Me.nextErrForm()
                ' nextErrForm shows the errors collected by addErrList on this form. RunProc then
                ' stops before asking for confirmation.
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''--------------------------------------------------
    ''' <summary>
    ''' 項目番号形式チェック
    ''' </summary>
    ''' <param name="value">項目番号</param>
    ''' <returns>True:数字のみ</returns>
    ''' <remarks></remarks>
    ''--------------------------------------------------
    Private Function isItemNo(ByVal value As String) As Boolean

        ' Accepts only one to three ASCII digits, such as "7" or "042", and rejects "", "1000" and
        ' "12a". \A and \z anchor the whole string, so no other text reaches the column name it is
        ' spliced into. The IsNullOrEmpty test comes first because Regex.IsMatch throws on
        ' Nothing.
        Return Not String.IsNullOrEmpty(value) AndAlso _
               System.Text.RegularExpressions.Regex.IsMatch(value, "\A[0-9]{1,3}\z")

    End Function
    ''--------------------------------------------------
    ''' <summary>
    ''' データ更新処理
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history></history>
    ''--------------------------------------------------
    Private Function updData(ByVal db As TELREMEX.clsDB) As Boolean

        log(clsSysMst.logLevel.DBG, "updData", "テーブルデータ更新 START")

        ' Collects the 132 criteria clauses for the delete statement. It starts as Nothing, which
        ' VB string concatenation treats as an empty string.
        Dim wCriteria As String = Nothing

        Try
            With db
                Select Case True
                    ' Move mode. Placeholder {0} is cmb009 and {1} is cmb004. For example, with
                    ' cmb004 "005" and cmb009 "010", ASST_ITM010 is set to -1 and ASST_ITM005 to 0
                    ' on the selected rows where ASST_ITM005 is -1. Rows where it is 0 or NULL
                    ' stay unchanged.
                    Case rdo003MSR100F030.Checked

                        '項目番号の形式チェック
                        If Not isItemNo(cmb009MSR100F030.Text) OrElse Not isItemNo(cmb004MSR100F030.Text) Then
                            ' A bad item number makes UpdProc roll back its transaction and return
                            ' False. No message is shown for this case.
                            Return False
                        End If

                        ' Every statement joins through MTW_SEARCH_WORK filtered on @HOST_NM, so
                        ' the work rows that setWorkData just wrote limit the update to the grid
                        ' selection.
                        .setSQL( _
                                String.Format( _
                                    " UPDATE i SET " & _
                                    " i.LASTUPD_DT                  = @LASTUPD_DT " & _
                                    ",i.LASTUPDUSER_CD              = @LASTUPDUSER_CD " & _
                                    ",i.ASST_ITM{0}                 = @CHK_ON " & _
                                    ",i.ASST_ITM{1}                 = @CHK_OFF " & _
                                " FROM MTW_SEARCH_WORK AS w " & _
                                    "     INNER JOIN LORRIRIA_ASST1 AS i " & _
                                    "        ON w.PATIENT_NO        = i.PATIENT_NO " & _
                                    "       AND w.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " & _
                                    "       AND w.CH_NO             = i.CH_NO " & _
                                "WHERE w.HOST_NM                = @HOST_NM " & _
                                "  AND i.ASST_ITM{1}            = @CHK_ON" _
                                , cmb009MSR100F030.Text, cmb004MSR100F030.Text) _
                        , False)

                        '共通パラメータセット
                        setParamater(db)


                        '更新処理
                        .execNonQuery(False)

                    ' Clear mode. The three statements in the array run in order, and itemCount
                    ' numbers them 1 to 3 so that the second one, the delete, can have its
                    ' criteria filled in.
                    Case rdo012MSR100F030.Checked

                        '項目番号の形式チェック
                        If Not isItemNo(cmb013MSR100F030.Text) Then
                            ' Same exit as the move mode: updData returns False and the
                            ' transaction is rolled back.
                            Return False
                        End If

                        '実行するSQLの連番を入れるための変数
                        Dim itemCount As Integer = 1

                        '更新処理、削除処理、マスタ更新処理を合わせてforで回す
                        For Each sql As String In New String() { _
                        String.Format( _
                            " UPDATE i SET " & _
                            " i.LASTUPD_DT                  = @LASTUPD_DT " & _
                            ",i.LASTUPDUSER_CD              = @LASTUPDUSER_CD " & _
                            ",i.ASST_ITM{0}                 = @CHK_OFF " & _
                        " FROM MTW_SEARCH_WORK AS w " & _
                            "      INNER JOIN LORRIRIA_ASST1 AS i " & _
                            "         ON w.PATIENT_NO       = i.PATIENT_NO " & _
                            "        AND w.HSP_HISTORY_NO   = i.HSP_HISTORY_NO " & _
                            "        AND w.CH_NO            = i.CH_NO " & _
                        "WHERE w.HOST_NM                = @HOST_NM " & _
                          "  AND i.ASST_ITM{0}            = @CHK_ON" _
                        , cmb013MSR100F030.Text) _
                        , _
                            " DELETE i " & _
                            "  FROM LORRIRIA_ASST1 AS i " & _
                            "       INNER JOIN MTW_SEARCH_WORK AS w " & _
                            "          ON i.PATIENT_NO      =  w.PATIENT_NO" & vbTab & vbTab & " " & _
                            "    AND i.HSP_HISTORY_NO  =  w.HSP_HISTORY_NO" & vbTab & vbTab & " " & _
                            "    AND i.CH_NO           =  w.CH_NO " & _
                            " WHERE w.HOST_NM               = @HOST_NM " & _
                                " {0}" _
                        , _
                            " UPDATE c SET " & _
                            " c.ASST_ITM1_COUNT             =@ITEM_CNT " & _
                            ",c.LASTUPD_DT                  = @LASTUPD_DT " & _
                            ",c.LASTUPDUSER_CD              = @LASTUPDUSER_CD " & _
                            " FROM MTW_SEARCH_WORK AS w " & _
                            "     LEFT JOIN LORRIRIA_ASST1 AS i " & _
                            "        ON w.PATIENT_NO        = i.PATIENT_NO " & _
                            "       AND w.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " & _
                            "       AND w.CH_NO             = i.CH_NO " & _
                            "    INNER JOIN LORRIRIA_CH AS c " & _
                            "        ON w.PATIENT_NO        = c.PATIENT_NO " & _
                            "       AND w.HSP_HISTORY_NO    = c.HSP_HISTORY_NO " & _
                            "       AND w.CH_NO             = c.CH_NO " & _
                            "WHERE w.HOST_NM                = @HOST_NM " & _
                            "  AND i.PATIENT_NO             Is Null" _
                    }

                            '削除SQLなら該当するアンケート項目を全て削除対象とする
                            '2013/2/4
                            If itemCount = 2 Then
                                ' Only the delete text still holds a {0} placeholder at this
                                ' point. The update was formatted when the array was built, and
                                ' the count update has no placeholder, so only pass 2 goes through
                                ' String.Format with wCriteria.
                                Dim item As Integer = 1
                                Do While item <= CST_ASST1_FLD_CNT
                                    ' Adds one clause per column: item 1 gives "AND i.ASST_ITM001
                                    ' = @CHK_OFF" and item 132 gives ASST_ITM132. A row is deleted
                                    ' only when every item equals 0. A NULL item does not equal 0,
                                    ' so a row holding one is kept.
                                    wCriteria = wCriteria & _
                                            String.Format( _
                                                "    AND i.ASST_ITM{0}           = @CHK_OFF" _
                                            , item.ToString("000"))
                                    item = item + 1
                                Loop
                                'パラメータの置き換え
                                sql = String.Format(sql, wCriteria)
                            End If


                            ' The three statements must run in this order. Step 1 clears the item,
                            ' step 2 deletes rows that the clear left completely empty, and step 3
                            ' resets ASST_ITM1_COUNT only for work rows whose LORRIRIA_ASST1 row is now
                            ' gone. Step 3 finds those through the LEFT JOIN with i.PATIENT_NO Is
                            ' Null, so running it before the delete would miss them.
                            .setSQL(sql, False)

                            '共通パラメータセット
                            setParamater(db)

                            '更新処理
                            .execNonQuery(False)

                            ' Advanced after the statement has run, so the passes see 1, 2 and 3.
                            itemCount += 1
                        Next

                    ' Set mode. Item cmb017 is turned on for the selected rows where it is
                    ' currently 0. Rows where it is already -1 or NULL are left alone.
                    Case rdo016MSR100F030.Checked

                        '項目番号の形式チェック
                        If Not isItemNo(cmb017MSR100F030.Text) Then
                            Return False
                        End If

                        .setSQL( _
                                String.Format( _
                                    " UPDATE i SET " & _
                                    " i.LASTUPD_DT                  = @LASTUPD_DT " & _
                                    ",i.LASTUPDUSER_CD              = @LASTUPDUSER_CD " & _
                                    ",i.ASST_ITM{0}                 = @CHK_ON " & _
                                " FROM MTW_SEARCH_WORK AS w " & _
                                    "     INNER JOIN LORRIRIA_ASST1 AS i " & _
                                    "        ON w.PATIENT_NO        = i.PATIENT_NO " & _
                                    "       AND w.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " & _
                                    "       AND w.CH_NO             = i.CH_NO " & _
                                "WHERE w.HOST_NM                = @HOST_NM " & _
                                "  AND i.ASST_ITM{0}            = @CHK_OFF" _
                                , cmb017MSR100F030.Text) _
                        , False)

                        '共通パラメータセット
                        setParamater(db)


                        '更新処理
                        .execNonQuery(False)
                    ' If no button is checked, no SQL runs and updData still returns True, so
                    ' UpdProc commits an empty transaction.
                    Case Else

                End Select
            End With

            ' True means only that the statements ran. Affected rows are not counted, so a
            ' selection that matched no rows also counts as success.
            Return True

        Catch ex As Exception
            ' A SqlException from execNonQuery reaches UpdProc's handler, which rolls back the
            ' transaction.
            Throw
        End Try

    End Function
    ''' --------------------------------------------------
    ''' <summary>
    '''     共通パラメータセット
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Private Sub setParamater(ByVal db As TELREMEX.clsDB)


        ' updData calls this once per statement. Each call binds all six values, including any the
        ' statement does not use, and reads DateTime.Now again, so the three clear-mode statements
        ' can carry slightly different LASTUPD_DT values.
        log(clsSysMst.logLevel.DBG, "setParamater", "共通パラメータセット START")

        Try
            With db

                'ホスト名
                .setParam("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Every statement filters MTW_SEARCH_WORK on this constant host name.
                .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)

                '最終更新者コード
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())

                '最終更新日時
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", System.DateTime.Now())

                'チェック
                .setParam("@CHK_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                ' Item flags are written and compared only with -1 for on and 0 for off. The move,
                ' clear and set statements all depend on this pair.
                .setVal("@CHK_ON", -1)
                .setParam("@CHK_OFF", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setVal("@CHK_OFF", 0, False)

                'アンケート件数
                .setParam("@ITEM_CNT", TELREMEX.clsDB.Enum_dbType.dbInt)
                ' Charts left with no LORRIRIA_ASST1 row after the delete have their ASST1 count set to
                ' this 0.
                .setVal("@ITEM_CNT", 0, False)

            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''--------------------------------------------------------------------
    ''' <summary>
    ''' データ更新処理
    ''' </summary>
    ''' <returns>
    ''' True:成功
    ''' False:DBエラー
    ''' </returns>
    ''' <remarks>データ更新処理を行います</remarks>
    ''--------------------------------------------------------------------
    Private Function UpdProc(ByVal db As TELREMEX.clsDB) As Boolean

        log(clsSysMst.logLevel.DBG, "UpdProc", "データ更新処理 START")

        ' Names the phase shown in the E0013 message when a database error occurs.
        Dim wStep As String = Nothing

        Try

            '--------------------------------------------------------------------
            '更新処理
            '--------------------------------------------------------------------
            wStep = "更新処理中、更新"

            ' Progress text in the message bar; the Finally clears it on every exit.
            showMsgBar("I0022", frmBase.Enum_MsgIcon.None, "更新処理", Nothing)

            '開始（トランザクション）
            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

            'データを更新
            If Me.updData(db) Then
                'コミット処理
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

            Else

                'ロールバック処理
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)

                ' Reached when updData rejects an item number; RunProc then shows no completion
                ' message.
                Return False

            End If

            Return True

        Catch ex As SqlException
            '打ち切りエラーの場合、ロールバック処理
            If db.statTran() Then
                ' statTran makes sure a rollback is sent only while a transaction is still open.
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

            '例外情報のログ出力
            ErrorProc(ex, False)

            ' Database errors are logged, shown to the user with the phase and the server message,
            ' and turned into a False return instead of propagating.
            showMsg("E0013", wStep, ex.Message)

            Return False

        Catch ex As Exception
            ' Other exceptions propagate to RunProc. The Finally still rolls back any transaction
            ' left open.
            Throw

        Finally
            '更新中メッセージのクリア
            clearMsgBar()
            'ロールバック処理漏れを防ぐ為
            If db.statTran() Then
                ' Covers any exit where neither Commit nor RollBack ran, such as a non-SQL
                ' exception thrown inside updData.
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
            End If

        End Try


    End Function

    ''' --------------------------------------------------
    ''' <summary>
    '''     コントロール制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub rboChanged()

        log(clsSysMst.logLevel.DBG, "rboChanged", "コントロール制御 START")

        Try

            ' ChkData and updData read only the combos of the checked mode, and those are the ones
            ' left enabled here. The move mode needs two combos; the clear and set modes need one
            ' each.
            cmb004MSR100F030.Enabled = rdo003MSR100F030.Checked
            cmb009MSR100F030.Enabled = rdo003MSR100F030.Checked

            cmb013MSR100F030.Enabled = rdo012MSR100F030.Checked

            cmb017MSR100F030.Enabled = rdo016MSR100F030.Checked


        Catch ex As Exception

            Throw

        End Try

    End Sub
    ''--------------------------------------------------------------------
    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <remarks>実行処理を行います</remarks>
    ''--------------------------------------------------------------------
    Protected Overrides Sub RunProc()

        log(clsSysMst.logLevel.DBG, CST_RUNPROC_NAME, "実行処理 START")

        ' Holds the list that chkStartStatus returns for the selected patients; setWorkData takes
        ' it along with the grid.
        Dim retListID As ArrayList = Nothing

        Try

            '--------------------------------------------------------------------
            'データチェック
            '  エラーありの場合、終了
            '--------------------------------------------------------------------
            If Not Me.ChkData() Then

                ' ChkData has already shown the validation errors.
                Exit Sub

            End If


            '実行の確認
            If Me.confMsg("Q0005", "更新", Nothing) <> MsgBoxResult.Yes Then

                ' Any answer other than Yes stops before a connection is opened.
                Exit Sub


            End If

            ' One connection serves both the work-table load and the transactional update, so the
            ' work rows written by setWorkData are visible to updData.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '選択済みの患者No、履歴No、checklistNo、Chkをワークに登録する
                retListID = chkStartStatus(clsMSRCOMMON.getUpdPatient(pDgvList).ToArray, String.Empty, "処理中")

                ' If setWorkData fails, no update runs; any errors it collected are still shown
                ' below.
                If clsMSRCOMMON.setWorkData(db, pDgvList, retListID, clsMSRCOMMON.ENUM_SEARCH_WORK_KEY.AUTO) Then

                    'データ更新処理
                    '  成功の場合、完了メッセージ表示
                    If Me.UpdProc(db) AndAlso Me.getErrCount = 0 Then

                        ' The completion message appears only when UpdProc succeeded and no errors
                        ' were collected.
                        Me.showMsg("I0006", "更新", Nothing)

                    End If

                End If

                'エラーがある場合自画面とその親でエラー表示
                If Me.getErrCount > 0 Then

                    'エラーメッセージを表示
                    Me.nextErrForm(CST_RUNPROC_NAME)

                End If

            End Using

        Catch ex As Exception

            ' Rethrown to the base form that invoked RunProc.
            Throw

        End Try

    End Sub
#End Region

End Class
