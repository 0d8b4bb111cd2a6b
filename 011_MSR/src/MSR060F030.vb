Imports TELREMEX
Partial Public Class MSR060F030

#Region "宣言"

    ''' <summary>
    ''' 傷病名画面
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CST_SHOW_BRIVIVEL110F010_ID As String = "BRIVIVEL110F010"

    ''' <summary>
    ''' がん登録件数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CST_CNR_REG_COUNT As Integer = 0

    ''' <summary>
    ''' 管理区分
    ''' </summary>
    ''' <remarks></remarks>
    Private MngDiv As String = "F"

    ''' <summary>
    ''' データグリッドビュー
    ''' </summary>
    ''' <remarks></remarks>
    Protected pDgvList As DataGridView

    ''' <summary>
    ''' 値受け渡し画面
    ''' </summary>
    ''' <remarks></remarks>
    Private pValueFrm As frmBase = Nothing

    ''' <summary>
    ''' スキーマテーブル
    ''' </summary>
    ''' <remarks></remarks>
    Protected Schdt As DataTable

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Public Sub New(ByVal pDgv As DataGridView)

        ' -----------------------------------------------------
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        ' -----------------------------------------------------
        InitializeComponent()

        ' ------------------------------
        ' Initialize 処理を追加する場合、
        ' ------------------------------

        Me.pDgvList = pDgv

    End Sub

#End Region

#Region "フォーム処理"

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub MSR060F030_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' Load sets the default radio choices, fills the two combos and gives focus to the disease
        ' checkbox; any exception is handed to ErrorProc instead of leaving the event.
        log(clsSysMst.logLevel.NRM, "MSR060F030_Load", "フォームロード START")

        ' Setting Checked on rdo003 and then rdo002 raises rdo_CheckedChanged, so txtClear already
        ' runs while the form loads; rdo012 has no handler in this class, so setting it only fixes
        ' the default to no overwrite.
        Try
            ' --------------------------------------
            ' デフォルト設定
            ' --------------------------------------

            ' ＩＣＤ１０ラジオ押下
            rdo003MSR060F030.Checked = True

            ' 管理番号ラジオ押下
            rdo002MSR060F030.Checked = True

            ' 上書きしない
            rdo012MSR060F030.Checked = True

            ' setCombo rethrows database failures, so a failed combo load lands in the Catch below
            ' and the focus call after it is skipped.
            setCombo()

            ' フォーカスセット 
            chk001MSR060F030.Select()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' フォームオープン
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub MSR060F030_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Shown

        ' Repeats the focus call from Load once the form is on screen, so the disease checkbox is
        ' the starting control.
        log(clsSysMst.logLevel.NRM, "MSR060F030_Shown", "フォームを開くとき START")

        Try

            ' フォーカスセット 
            chk001MSR060F030.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロ－ズ
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub MSR060F030_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles MyBase.FormClosing

        ' FormClosingProc belongs to the base form and receives False unchanged; an exception from
        ' it is reported through ErrorProc rather than thrown out of the closing event.
        log(clsSysMst.logLevel.NRM, "MSR060F030_FormClosing", "フォームクローズ START")

        Try

            ' フォームクローズ処理
            FormClosingProc(False)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 病名チェック変更時
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub chk001MSR060F030_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chk001MSR060F030.CheckedChanged

        ' The two group boxes holding the disease inputs follow this checkbox; disabling them does
        ' not clear their contents, so values typed earlier are still there when the box is ticked
        ' again.
        log(clsSysMst.logLevel.NRM, "chk001MSR060F030_CheckedChanged", "病名チェック変更時 START")

        Try
            ' DirectCast throws if this handler is ever attached to a control that is not a
            ' BT_CheckBox, and the Catch then reports it.
            Dim chk = DirectCast(sender, BT_CheckBox)

            grp004MSR060F030.Enabled = chk.Checked
            grp046MSR060F030.Enabled = chk.Checked

            If chk.Checked Then

                ' Select Case True runs the first Case whose expression is True, so focus goes to
                ' the management number mask or the ICD10 box according to the lookup-mode radio;
                ' with neither checked, focus stays where it is.
                Select Case True
                    Case rdo002MSR060F030.Checked
                        ' 管理番号
                        msk006MSR060F030.Select()

                    Case rdo003MSR060F030.Checked
                        ' ICD10コード
                        txt008MSR060F030.Select()

                    Case Else

                End Select

            Else

            End If

            chk = Nothing

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' ラジオボタン変更時（管理番号・ＩＣＤ１０）
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub rdo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rdo003MSR060F030.CheckedChanged, rdo002MSR060F030.CheckedChanged

        ' Both rdo002 and rdo003 are wired here, and switching between them raises CheckedChanged
        ' on each, so txtClear normally runs twice per switch; clearing twice gives the same
        ' result as once.
        log(clsSysMst.logLevel.NRM, "rdo_CheckedChanged", "ラジオボタン変更時（管理番号・ＩＣＤ１０） START")

        Try
            ' ラジオボタン押下時にデータをクリア
            txtClear()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 管理番号Leave
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub txt006MSR060F030_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles msk006MSR060F030.Leave

        ' Looks up the typed number in MTM_DISEASE under the current MngDiv and, when found,
        ' copies the ICD10 code, disease name, classification codes and hospital disease code from
        ' the first row, then fills the names through getMstData and moves focus to the name.
        log(clsSysMst.logLevel.NRM, "txt006MSR060F030_Leave", "管理番号Leave時  START")

        Try
            ' The wait cursor covers the database read; the Finally puts it back even on Exit Sub
            ' or an exception.
            Me.Cursor = Cursors.WaitCursor

            ' An empty number leaves every field as it is; Exit Sub inside the Try still runs the
            ' Finally, so the cursor is restored.
            If String.IsNullOrEmpty(msk006MSR060F030.Text) Then

                Exit Sub

            End If

            Using dt As New DataTable

                ' A separate clsDB is opened only for this read and is closed by Using before the
                ' result is examined.
                Using db As New clsDB(clsSysMst.ctlConfigData, False)

                    With db

                        .setSQLDa(" SELECT       ICD10_CD      ,DISEASE_NM" _
                                  & "      ,L_GRP_CD      ,M_GRP_CD      ,S_GRP_CD" _
                                  & "      ,GRP300_CD      ,A_GRP_CD      ,B_GRP_CD" _
                                  & "      ,C_GRP_CD      ,DEATH_GRP_CD      ,HSP_DISEASE_CD" _
                                  & "  FROM MTM_DISEASE WHERE MNG_DIV  = @DISEASE_MNG_DIV" _
                                  & "   AND MNG_NO   = @DISEASE_MNG_NO", False)

                        .setParamDa("@DISEASE_MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@DISEASE_MNG_NO", clsDB.Enum_dbType.dbInt)

                        ' The key is the pair (MngDiv, number), not the number alone: MngDiv
                        ' starts as "F" and becomes the division of the last record chosen in the
                        ' search screen, so the same number can resolve to a different record
                        ' after a search.
                        .setValDa("@DISEASE_MNG_DIV", MngDiv)
                        .setValDa("@DISEASE_MNG_NO", msk006MSR060F030.Text)

                        .execQueryDa(dt)
                    End With

                End Using

                ' Only the first row is used; any further rows for the same key are ignored.
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    ' ICD10コード
                    txt008MSR060F030.Text = dt.Rows(0)("ICD10_CD").ToString

                    ' 病名
                    txt010MSR060F030.Text = dt.Rows(0)("DISEASE_NM").ToString

                    ' 大分類
                    lbl016MSR060F030.Text = dt.Rows(0)("L_GRP_CD").ToString

                    ' 中分類
                    lbl019MSR060F030.Text = dt.Rows(0)("M_GRP_CD").ToString

                    ' 小分類
                    lbl022MSR060F030.Text = dt.Rows(0)("S_GRP_CD").ToString

                    ' ３００分類
                    lbl025MSR060F030.Text = dt.Rows(0)("GRP300_CD").ToString

                    ' ａ分類
                    lbl028MSR060F030.Text = dt.Rows(0)("A_GRP_CD").ToString

                    ' ｂ分類
                    lbl031MSR060F030.Text = dt.Rows(0)("B_GRP_CD").ToString

                    ' ｃ分類
                    lbl034MSR060F030.Text = dt.Rows(0)("C_GRP_CD").ToString

                    ' 死因分類
                    lbl037MSR060F030.Text = dt.Rows(0)("DEATH_GRP_CD").ToString

                    ' 院内病名コード
                    txt040MSR060F030.Text = dt.Rows(0)("HSP_DISEASE_CD").ToString
                Else

                    ' txtClear also blanks msk006 itself, so a number with no match disappears
                    ' from the field together with every code and name label.
                    txtClear()

                End If

                '-----------------------------------------------
                '取得した情報を下段テキストに反映
                '-----------------------------------------------
                getMstData()

                ' フォーカスセット 
                txt010MSR060F030.Select()

            End Using


        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' ICD10Leave時
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub txt008MSR060F030_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt008MSR060F030.Leave

        ' Leaving the ICD10 box runs setMstData, which rebuilds every classification code from the
        ' typed code and then refreshes the names.
        log(clsSysMst.logLevel.NRM, "txt008MSR060F030_Leave", "ICD10Leave時  START")

        Try
            Me.Cursor = Cursors.WaitCursor

            Call setMstData()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' ICD10ボタン押下時
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub btn007MSR060F030_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btn007MSR060F030.Click

        ' The ICD10 button runs the same setMstData as leaving the box, so the codes can be
        ' refreshed without moving focus.
        log(clsSysMst.logLevel.NRM, "btn007MSR060F030_Click", "ICD10ボタン押下時 START")

        Try
            Me.Cursor = Cursors.WaitCursor

            Call setMstData()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 管理番号ボタン押下時 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub btn005MSR060F030_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btn005MSR060F030.Click

        ' The management number button opens the disease search screen; the chosen record comes
        ' back later through rcvData, not as a result of this call.
        log(clsSysMst.logLevel.NRM, "btn005MSR060F030_Click", "管理番号ボタン押下時  START")

        Try
            Me.Cursor = Cursors.WaitCursor

            ' 傷病名検索画面へ遷移
            Call showDisease()

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "画面処理"


    ''' <summary>
    ''' 画面データクリア処理(選択したラジオボタンで違う項目のクリアを行う)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub txtClear()

        ' クリア
        ' ログ
        log(clsSysMst.logLevel.DBG, "txtClear", "画面データクリア処理  START")

        ' Resets every input and label this screen fills. That is the number, the ICD10 code, the
        ' disease name, each classification code label with its name label beside it (016/017,
        ' 019/020 and so on up to 037/038), and the hospital disease code. The combos, checkboxes
        ' and date are not touched.
        msk006MSR060F030.Text = Nothing
        txt008MSR060F030.Text = Nothing
        txt010MSR060F030.Text = Nothing

        lbl016MSR060F030.Text = Nothing
        lbl017MSR060F030.Text = Nothing
        lbl019MSR060F030.Text = Nothing
        lbl020MSR060F030.Text = Nothing
        lbl022MSR060F030.Text = Nothing
        lbl023MSR060F030.Text = Nothing
        lbl025MSR060F030.Text = Nothing
        lbl026MSR060F030.Text = Nothing
        lbl028MSR060F030.Text = Nothing
        lbl029MSR060F030.Text = Nothing
        lbl031MSR060F030.Text = Nothing
        lbl032MSR060F030.Text = Nothing
        lbl034MSR060F030.Text = Nothing
        lbl035MSR060F030.Text = Nothing
        lbl037MSR060F030.Text = Nothing
        lbl038MSR060F030.Text = Nothing


        txt040MSR060F030.Text = Nothing


    End Sub

    ''' <summary>
    ''' コンボ設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub setCombo()

        ' ログ
        log(clsSysMst.logLevel.DBG, "setCombo", "コンボ設定  START")

        ' One clsComboCom supplies the DataSource of both combos over one shared connection; Throw
        ' in the Catch passes failures to the Load handler after the Finally drops the reference.
        Dim clsCmb As BRIVIVEL.clsComboCom = Nothing

        Try
            clsCmb = New BRIVIVEL.clsComboCom()

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' がん登録状況
                With cmb042MSR060F030
                    ' The Text of this combo, not a selected value, is what updCNRData later
                    ' writes as @CNR_REG_STATUS_CD.
                    .DataSource = clsCmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_CnrRegStatus)

                    'ドロップダウンリストの幅を指定
                    .setDropDownWidth()
                End With
                ' 転帰
                With cmb048MSR060F030
                    ' Likewise updDISEASE_OUTCOME_CD writes the Text of this combo as the outcome
                    ' code.
                    .DataSource = clsCmb.getCombo(db, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DiseaseOutcome)

                    'ドロップダウンリストの幅を指定
                    .setDropDownWidth()
                End With

            End Using

        Catch ex As Exception
            Throw
        Finally
            clsCmb = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 病名検索画面遷移(新規モード)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Sub showDisease()

        ' ログ
        log(clsSysMst.logLevel.DBG, "showDisease", "病名検索画面遷移  START")

        ' The search screen is built in OverWrite mode with Me.Name as its first argument;
        ' nextForm hands it to the base form, and the chosen record returns through rcvData.
        Dim frm As BRIVIVEL.BRIVIVEL110F010 = Nothing

        Try
            frm = New BRIVIVEL.BRIVIVEL110F010(Me.Name,
                                     clsConst.Enum_OverWrite.OverWrite,
                                     Nothing,
                                     Nothing
                                     )
            Call nextForm(frm)

        Catch ex As Exception
            Throw
        Finally
            frm = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Private Function ChkData() As Boolean

        ' ログ
        log(clsSysMst.logLevel.DBG, "ChkData", "入力チェック START")

        ' Errors are gathered with addErrList instead of returned at once, so one pass reports
        ' every problem and the count decides the result. Example: no checkbox ticked adds E0014
        ' for 更新対象; only the disease box ticked, in ICD10 mode, with an empty code adds E0001 for
        ' the code field.
        Try

            ' 処理指定の状態チェック

            If chk001MSR060F030.Checked = False AndAlso
               chk041MSR060F030.Checked = False AndAlso
               chk044MSR060F030.Checked = False AndAlso
               chk047MSR060F030.Checked = False Then

                ' エラーリスト追加
                addErrList("E0014", "MSR060F030", "更新対象", {"更新対象", Nothing})

            End If

            If chk001MSR060F030.Checked Then

                ' 病名チェック

                Select Case True

                    ' In management number mode both the number and the ICD10 code must be
                    ' present, because a number whose lookup failed leaves the code blank; a
                    ' single E0001 entry on the number field covers either gap.
                    Case rdo002MSR060F030.Checked
                        ' 管理番号
                        If String.IsNullOrEmpty(msk006MSR060F030.Text) OrElse
                           String.IsNullOrEmpty(txt008MSR060F030.Text) Then

                            ' エラーリスト追加
                            addErrList("E0001", msk006MSR060F030.Name, btn005MSR060F030.Text, Nothing)

                        End If

                    Case rdo003MSR060F030.Checked
                        ' ICD10コード
                        If String.IsNullOrEmpty(txt008MSR060F030.Text) Then

                            ' エラーリスト追加
                            addErrList("E0001", txt008MSR060F030.Name, btn007MSR060F030.Text, Nothing)

                        End If

                    Case Else

                End Select

                ' Overwrite mode (rdo013) also writes the disease name, so an empty name is
                ' rejected there; without overwrite the name is not required.
                If rdo013MSR060F030.Checked Then

                    ' 上書きする
                    If String.IsNullOrEmpty(txt010MSR060F030.Text) Then

                        ' エラーリスト追加
                        addErrList("E0001", txt010MSR060F030.Name, lbl009MSR060F030.Text, Nothing)

                    End If

                End If

            End If

            ' nextErrForm shows the collected errors and False is returned, so RunProc stops
            ' before the confirmation dialog.
            If getErrCount() > 0 Then
                nextErrForm()
            Else
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' テーブルデータ更新（病名）
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function updByomeiData(ByVal db As clsDB) As Boolean

        ' Writes the chosen codes onto every LORRIRIA_DISEASE row matched through MTW_SEARCH_WORK
        ' for this host. Four SQL texts differ only in their extra columns: overwrite (rdo013)
        ' adds DISEASE, and management number mode (rdo002) adds DISEASE_MNG_DIV and
        ' DISEASE_MNG_NO. Example: overwrite on in ICD10 mode picks the second text, so the name
        ' changes but the stored management key stays.
        log(clsSysMst.logLevel.DBG, "updByomeiData", "テーブルデータ更新（病名） START")

        Try
            With db

                ' The join matches MTW_SEARCH_WORK.SERIAL_NO to DISEASE_SERIAL_NO, so only the
                ' individual disease rows listed in the work table change, not every disease of a
                ' case.
                If rdo013MSR060F030.Checked AndAlso
                    rdo002MSR060F030.Checked Then

                    ' 上書きする
                    .setSQL(" UPDATE i SET  " _
                            & "i.ICD10_CD                            = @ICD10_CD " _
                            & ",i.L_GRP_CD                            = @L_GRP_CD " _
                            & ",i.M_GRP_CD                            = @M_GRP_CD " _
                            & ",i.S_GRP_CD                            = @S_GRP_CD " _
                            & ",i.GRP300_CD                           = @GRP300_CD " _
                            & ",i.A_GRP_CD                            = @A_GRP_CD " _
                            & ",i.B_GRP_CD                            = @B_GRP_CD " _
                            & ",i.C_GRP_CD                            = @C_GRP_CD " _
                            & ",i.DEATH_GRP_CD                        = @DEATH_GRP_CD " _
                            & ",i.HSP_DISEASE_CD                      = @HSP_DISEASE_CD " _
                            & ",i.DISEASE                             = @DISEASE " _
                            & ",i.DISEASE_MNG_DIV                     = @DISEASE_MNG_DIV " _
                            & ",i.DISEASE_MNG_NO                      = @DISEASE_MNG_NO " _
                            & ",i.LASTUPD_DT                          =@LASTUPD_DT " _
                            & ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD" _
                            & " FROM MTW_SEARCH_WORK " _
                            & " INNER JOIN LORRIRIA_DISEASE AS i " _
                            & "  ON MTW_SEARCH_WORK.PATIENT_NO        = i.PATIENT_NO " _
                            & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " _
                            & " AND MTW_SEARCH_WORK.CH_NO             = i.CH_NO " _
                            & " AND MTW_SEARCH_WORK.SERIAL_NO         = i.DISEASE_SERIAL_NO" _
                            & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM", False)

                ElseIf rdo013MSR060F030.Checked Then

                    ' 上書きする
                    .setSQL(" UPDATE i SET  " _
                            & "i.ICD10_CD                            = @ICD10_CD " _
                            & ",i.L_GRP_CD                            = @L_GRP_CD " _
                            & ",i.M_GRP_CD                            = @M_GRP_CD " _
                            & ",i.S_GRP_CD                            = @S_GRP_CD " _
                            & ",i.GRP300_CD                           = @GRP300_CD " _
                            & ",i.A_GRP_CD                            = @A_GRP_CD " _
                            & ",i.B_GRP_CD                            = @B_GRP_CD " _
                            & ",i.C_GRP_CD                            = @C_GRP_CD " _
                            & ",i.DEATH_GRP_CD                        = @DEATH_GRP_CD " _
                            & ",i.HSP_DISEASE_CD                      = @HSP_DISEASE_CD " _
                            & ",i.DISEASE                             = @DISEASE " _
                            & ",i.LASTUPD_DT                          =@LASTUPD_DT " _
                            & ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD" _
                            & " FROM MTW_SEARCH_WORK " _
                            & " INNER JOIN LORRIRIA_DISEASE AS i " _
                            & "  ON MTW_SEARCH_WORK.PATIENT_NO        = i.PATIENT_NO " _
                            & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " _
                            & " AND MTW_SEARCH_WORK.CH_NO             = i.CH_NO " _
                            & " AND MTW_SEARCH_WORK.SERIAL_NO         = i.DISEASE_SERIAL_NO" _
                            & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM", False)

                ElseIf rdo002MSR060F030.Checked Then

                    ' 上書きしない
                    .setSQL(" UPDATE i SET  " _
                            & "i.ICD10_CD                            = @ICD10_CD " _
                            & ",i.L_GRP_CD                            = @L_GRP_CD " _
                            & ",i.M_GRP_CD                            = @M_GRP_CD " _
                            & ",i.S_GRP_CD                            = @S_GRP_CD " _
                            & ",i.GRP300_CD                           = @GRP300_CD " _
                            & ",i.A_GRP_CD                            = @A_GRP_CD " _
                            & ",i.B_GRP_CD                            = @B_GRP_CD " _
                            & ",i.C_GRP_CD                            = @C_GRP_CD " _
                            & ",i.DEATH_GRP_CD                        = @DEATH_GRP_CD " _
                            & ",i.HSP_DISEASE_CD                      = @HSP_DISEASE_CD " _
                            & ",i.DISEASE_MNG_DIV                     = @DISEASE_MNG_DIV " _
                            & ",i.DISEASE_MNG_NO                      = @DISEASE_MNG_NO " _
                            & ",i.LASTUPD_DT                          =@LASTUPD_DT " _
                            & ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD" _
                            & " FROM MTW_SEARCH_WORK " _
                            & " INNER JOIN LORRIRIA_DISEASE AS i " _
                            & "  ON MTW_SEARCH_WORK.PATIENT_NO        = i.PATIENT_NO " _
                            & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " _
                            & " AND MTW_SEARCH_WORK.CH_NO             = i.CH_NO " _
                            & " AND MTW_SEARCH_WORK.SERIAL_NO         = i.DISEASE_SERIAL_NO" _
                            & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM", False)

                Else

                    ' 上書きしない
                    .setSQL(" UPDATE i SET  " _
                            & "i.ICD10_CD                            = @ICD10_CD " _
                            & ",i.L_GRP_CD                            = @L_GRP_CD " _
                            & ",i.M_GRP_CD                            = @M_GRP_CD " _
                            & ",i.S_GRP_CD                            = @S_GRP_CD " _
                            & ",i.GRP300_CD                           = @GRP300_CD " _
                            & ",i.A_GRP_CD                            = @A_GRP_CD " _
                            & ",i.B_GRP_CD                            = @B_GRP_CD " _
                            & ",i.C_GRP_CD                            = @C_GRP_CD " _
                            & ",i.DEATH_GRP_CD                        = @DEATH_GRP_CD " _
                            & ",i.HSP_DISEASE_CD                      = @HSP_DISEASE_CD " _
                            & ",i.LASTUPD_DT                          =@LASTUPD_DT " _
                            & ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD" _
                            & " FROM MTW_SEARCH_WORK " _
                            & " INNER JOIN LORRIRIA_DISEASE AS i " _
                            & "  ON MTW_SEARCH_WORK.PATIENT_NO        = i.PATIENT_NO " _
                            & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " _
                            & " AND MTW_SEARCH_WORK.CH_NO             = i.CH_NO " _
                            & " AND MTW_SEARCH_WORK.SERIAL_NO         = i.DISEASE_SERIAL_NO" _
                            & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM", False)

                End If

                ' 共通パラメータセット
                Call setParamater(db)

                ' All thirteen parameters are bound for every variant, including @DISEASE and the
                ' management pair when the chosen SQL does not reference them.
                .setParam("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@S_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@GRP300_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@A_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@B_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@C_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DEATH_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@HSP_DISEASE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DISEASE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DISEASE_MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DISEASE_MNG_NO", clsDB.Enum_dbType.dbNVarChar)

                ' Values come straight from the screen: the codes from the code labels and text
                ' boxes, never from the name labels that getMstData fills.
                .setVal("@ICD10_CD", txt008MSR060F030.Text)
                .setVal("@L_GRP_CD", lbl016MSR060F030.Text)
                .setVal("@M_GRP_CD", lbl019MSR060F030.Text)
                .setVal("@S_GRP_CD", lbl022MSR060F030.Text)
                .setVal("@GRP300_CD", lbl025MSR060F030.Text)
                .setVal("@A_GRP_CD", lbl028MSR060F030.Text)
                .setVal("@B_GRP_CD", lbl031MSR060F030.Text)
                .setVal("@C_GRP_CD", lbl034MSR060F030.Text)
                .setVal("@DEATH_GRP_CD", lbl037MSR060F030.Text)
                .setVal("@HSP_DISEASE_CD", txt040MSR060F030.Text)
                .setVal("@DISEASE", txt010MSR060F030.Text)
                ' MngDiv is the division taken from the last search-screen record, or "F" if none
                ' was chosen.
                .setVal("@DISEASE_MNG_DIV", MngDiv)
                .setVal("@DISEASE_MNG_NO", msk006MSR060F030.Text)

                ' The statement runs inside the transaction UpdProc began; commit or rollback is
                ' left to UpdProc.
                .execNonQuery(False)

            End With

            ' Failures surface as exceptions, so whenever this line is reached the result is True.
            Return True

        Catch ex As Exception
            Throw
        End Try


    End Function

    ''' <summary>
    ''' テーブルデータ更新（がん登録状況）
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function updCNRData(ByVal db As clsDB) As Boolean

        ' Sets the registration status on the selected disease rows, then recomputes the two
        ' counters of each affected case on LORRIRIA_CH from all disease rows of that case.
        ' Example: a case whose three disease rows map to Plan, Plan and Finish ends with
        ' CNR_REG_EXPECTED_COUNT 2 and CNR_REG_COUNT 1.
        log(clsSysMst.logLevel.DBG, "updCNRData", "テーブルデータ更新（がん登録状況） START")

        Try
            With db

                ' がん登録状況コード更新（病名マスタのみ）
                .setSQL(" UPDATE i SET " _
                        & " i.CNR_REG_STATUS_CD                   = @CNR_REG_STATUS_CD " _
                        & ",i.LASTUPD_DT                          =@LASTUPD_DT " _
                        & ",i.LASTUPDUSER_CD                      =@LASTUPDUSER_CD " _
                        & " FROM MTW_SEARCH_WORK " _
                        & " INNER JOIN LORRIRIA_DISEASE AS i   " _
                        & " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " _
                        & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " _
                        & " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " _
                        & " AND MTW_SEARCH_WORK.SERIAL_NO        = i.DISEASE_SERIAL_NO" _
                        & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM", False)

                ' 共通パラメータセット
                Call setParamater(db)

                ' The status code must be written to LORRIRIA_DISEASE before the two count statements
                ' below, because their subqueries read the CNR_REG_STATUS_CD written here. All of
                ' them run in the same transaction.
                .setParam("@CNR_REG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)

                ' The combo Text is written exactly as shown, with no lookup or conversion here.
                .setVal("@CNR_REG_STATUS_CD", cmb042MSR060F030.Text)

                .execNonQuery(False)

                ' がん登録数、がん登録予定件数初期化（診断名情報ＣＨのみ）
                .setSQL(" UPDATE c SET  " _
                        & "       c.CNR_REG_EXPECTED_COUNT        = @CNR_REG_EXPECTED_COUNT" _
                        & "      , c.CNR_REG_COUNT                 = @CNR_REG_COUNT" _
                        & "      , c.LASTUPD_DT                    =@LASTUPD_DT" _
                        & "      , c.LASTUPDUSER_CD                =@LASTUPDUSER_CD " _
                        & " FROM MTW_SEARCH_WORK " _
                        & " INNER JOIN LORRIRIA_CH AS c   " _
                        & " ON MTW_SEARCH_WORK.PATIENT_NO       = c.PATIENT_NO  " _
                        & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = c.HSP_HISTORY_NO  " _
                        & " AND MTW_SEARCH_WORK.CH_NO            = c.CH_NO" _
                        & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM", False)

                ' 共通パラメータセット
                Call setParamater(db)

                ' Both counters on LORRIRIA_CH are first reset to CST_CNR_REG_COUNT (0). The next two
                ' statements then overwrite them with counts.
                .setParam("@CNR_REG_EXPECTED_COUNT", clsDB.Enum_dbType.dbInt)
                .setParam("@CNR_REG_COUNT", clsDB.Enum_dbType.dbInt)

                .setVal("@CNR_REG_EXPECTED_COUNT", CST_CNR_REG_COUNT)
                .setVal("@CNR_REG_COUNT", CST_CNR_REG_COUNT)

                ' The reset covers only cases reached through the work rows of this host, the same
                ' cases the two count statements below recompute.
                .execNonQuery(False)

                ' がん登録件数
                .setSQL(" UPDATE c SET  " _
                        & "        c.CNR_REG_EXPECTED_COUNT       = (SELECT Count(MTM_CNR_REG_STATUS.FIXED_CD) AS CNT " _
                        & " FROM LORRIRIA_DISEASE AS i      " _
                        & " INNER JOIN MTM_CNR_REG_STATUS   " _
                        & " ON i.CNR_REG_STATUS_CD              = MTM_CNR_REG_STATUS.REG_STATUS_CD" _
                        & " WHERE MTM_CNR_REG_STATUS.FIXED_CD      = @FIX_CD  " _
                        & " AND i.PATIENT_NO                     = MTW_SEARCH_WORK.PATIENT_NO  " _
                        & " AND i.HSP_HISTORY_NO                 = MTW_SEARCH_WORK.HSP_HISTORY_NO  " _
                        & " AND i.CH_NO                          = MTW_SEARCH_WORK.CH_NO   " _
                        & " )       " _
                        & " , c.LASTUPD_DT                   =@LASTUPD_DT      " _
                        & " , c.LASTUPDUSER_CD               =@LASTUPDUSER_CD  " _
                        & " FROM MTW_SEARCH_WORK " _
                        & " INNER JOIN LORRIRIA_CH AS c    " _
                        & " ON MTW_SEARCH_WORK.PATIENT_NO      = c.PATIENT_NO   " _
                        & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = c.HSP_HISTORY_NO   " _
                        & " AND MTW_SEARCH_WORK.CH_NO           = c.CH_NO " _
                        & " WHERE MTW_SEARCH_WORK.HOST_NM         = @HOST_NM", False)

                ' 共通パラメータセット
                Call setParamater(db)

                ' CNR_REG_EXPECTED_COUNT counts the disease rows whose status maps to FIXED_CD =
                ' NonFixed in MTM_CNR_REG_STATUS. The subquery counts every disease row of the
                ' case (PATIENT_NO, HSP_HISTORY_NO, CH_NO). A status code with no row in MTM_CNR_REG_STATUS is
                ' counted in neither total.
                .setParam("@FIX_CD", clsDB.Enum_dbType.dbInt)

                ' CInt converts the enum to match the dbInt type of @FIX_CD; Plan is the value
                ' whose matching disease rows are counted into CNR_REG_EXPECTED_COUNT.
                .setVal("@FIX_CD", CInt(clsConst.Enum_ClrRegStatus_Fix1.Plan))

                ' The correlated subquery is evaluated for each joined LORRIRIA_CH row, so every
                ' case receives its own count.
                .execNonQuery(False)

                ' 確定した件数
                .setSQL(" UPDATE c SET  " _
                        & "       c.CNR_REG_COUNT                 = (SELECT Count(MTM_CNR_REG_STATUS.FIXED_CD) AS CNT " _
                        & " FROM LORRIRIA_DISEASE AS i      " _
                        & " INNER JOIN MTM_CNR_REG_STATUS   " _
                        & " ON i.CNR_REG_STATUS_CD              = MTM_CNR_REG_STATUS.REG_STATUS_CD" _
                        & " WHERE MTM_CNR_REG_STATUS.FIXED_CD      = @FIX_CD  " _
                        & " AND i.PATIENT_NO                     = MTW_SEARCH_WORK.PATIENT_NO  " _
                        & " AND i.HSP_HISTORY_NO                 = MTW_SEARCH_WORK.HSP_HISTORY_NO  " _
                        & " AND i.CH_NO                          = MTW_SEARCH_WORK.CH_NO   " _
                        & " )      " _
                        & " , c.LASTUPD_DT                    =@LASTUPD_DT      " _
                        & " , c.LASTUPDUSER_CD                =@LASTUPDUSER_CD  " _
                        & " FROM MTW_SEARCH_WORK " _
                        & " INNER JOIN LORRIRIA_CH AS c    " _
                        & " ON MTW_SEARCH_WORK.PATIENT_NO      = c.PATIENT_NO   " _
                        & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO  = c.HSP_HISTORY_NO   " _
                        & " AND MTW_SEARCH_WORK.CH_NO           = c.CH_NO " _
                        & " WHERE MTW_SEARCH_WORK.HOST_NM         = @HOST_NM", False)

                ' 共通パラメータセット
                Call setParamater(db)

                ' @FIX_CD is declared again because this method binds setParamater and its own
                ' parameters anew after every setSQL.
                .setParam("@FIX_CD", clsDB.Enum_dbType.dbInt)

                ' Finish feeds CNR_REG_COUNT, the confirmed count, through the same subquery shape
                ' as the Plan count.
                .setVal("@FIX_CD", CInt(clsConst.Enum_ClrRegStatus_Fix1.Finish))

                .execNonQuery(False)

            End With

            ' All four statements share the transaction of the caller, so a SqlException in any of
            ' them lets UpdProc roll back the status change together with the counts.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' テーブルデータ更新（がん登録抽出日）
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function updCNR_REG_DTData(ByVal db As clsDB) As Boolean

        ' Writes one extract date to every selected disease row; the Text of dte045, not a Date
        ' value, is handed over with the dbDateTime type.
        log(clsSysMst.logLevel.DBG, "updCNR_REG_DTData", "テーブルデータ更新（がん登録抽出日） START")

        Try
            With db
                .setSQL(" UPDATE i SET       " _
                        & " i.CNR_REG_EXTRACT_DT            = @CNR_REG_EXTRACT_DT      " _
                        & " ,i.LASTUPD_DT                    =@LASTUPD_DT      " _
                        & " ,i.LASTUPDUSER_CD                =@LASTUPDUSER_CD " _
                        & " FROM MTW_SEARCH_WORK      " _
                        & " INNER JOIN LORRIRIA_DISEASE AS i   " _
                        & " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " _
                        & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " _
                        & " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " _
                        & " AND MTW_SEARCH_WORK.SERIAL_NO        = i.DISEASE_SERIAL_NO" _
                        & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM", False)

                ' 共通パラメータセット
                Call setParamater(db)

                .setParam("@CNR_REG_EXTRACT_DT", clsDB.Enum_dbType.dbDateTime)

                .setVal("@CNR_REG_EXTRACT_DT", dte045MSR060F030.Text)

                .execNonQuery(False)

            End With

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' テーブルデータ更新（病名転帰コード）
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function updDISEASE_OUTCOME_CD(ByVal db As clsDB) As Boolean

        ' Same join as the other disease updates, setting only DISEASE_OUTCOME_CD from the outcome
        ' combo's Text plus the two audit columns.
        log(clsSysMst.logLevel.DBG, "updDISEASE_OUTCOME_CD", "テーブルデータ更新（病名転帰コード） START")

        Try
            With db
                .setSQL(" UPDATE i SET       " _
                        & " i.DISEASE_OUTCOME_CD            = @DISEASE_OUTCOME_CD      " _
                        & " ,i.LASTUPD_DT                    =@LASTUPD_DT      " _
                        & " ,i.LASTUPDUSER_CD                =@LASTUPDUSER_CD " _
                        & " FROM MTW_SEARCH_WORK      " _
                        & " INNER JOIN LORRIRIA_DISEASE AS i   " _
                        & " ON MTW_SEARCH_WORK.PATIENT_NO       = i.PATIENT_NO  " _
                        & " AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " _
                        & " AND MTW_SEARCH_WORK.CH_NO            = i.CH_NO  " _
                        & " AND MTW_SEARCH_WORK.SERIAL_NO        = i.DISEASE_SERIAL_NO" _
                        & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM", False)

                ' 共通パラメータセット
                Call setParamater(db)

                .setParam("@DISEASE_OUTCOME_CD", clsDB.Enum_dbType.dbNVarChar)

                .setVal("@DISEASE_OUTCOME_CD", cmb048MSR060F030.Text)

                .execNonQuery(False)

            End With

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 共通パラメータセット
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Private Sub setParamater(ByVal db As clsDB)

        ' Binds the three values every update here shares. @HOST_NM limits the join to
        ' MTW_SEARCH_WORK rows stored under clsConst.CST_HOST_NM, and @LASTUPD_DT with
        ' @LASTUPDUSER_CD stamp the audit columns. Each caller runs it right after its setSQL.
        log(clsSysMst.logLevel.DBG, "setParamater", "共通パラメータセット START")

        Try

            With db

                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)

                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                ' getLoginId supplies the user written to LASTUPDUSER_CD on every row touched.
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())

                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' Date.Now is read on each call, so statements within one run can carry slightly
                ' different timestamps.
                .setVal("@LASTUPD_DT", Date.Now)

            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region


#Region " 処理 "

    ''' <summary>更新処理</summary>
    ''' <param name="db">DBオブジェクト</param>
    ''' <returns>True：成功 False：中止</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Function UpdProc(ByVal db As clsDB) As Boolean

        ' Runs the checked items in the fixed order disease, registration status, extract date,
        ' outcome. Each item has its own Begin and Commit, so items already committed stay written
        ' if a later one fails. The loop index picks the update function, so the order of the chk
        ' array and the Case numbers must match.
        log(clsSysMst.logLevel.DBG, "UpdProc", "データ更新処理 START")

        Dim chk As BT_CheckBox() = {chk001MSR060F030, chk041MSR060F030, chk044MSR060F030, chk047MSR060F030}
        Dim Msg As String = Nothing

        Try

            ' データ更新
            Try

                ' 指定項目の分、更新処理を行う
                For n As Integer = 0 To chk.Length - 1

                    If chk(n).Checked Then

                        ' Msg records which item is in progress, for the E0013 message if the
                        ' database throws.
                        Msg = chk(n).Text & "を処理中、更新"

                        ' 処理中項目メッセージ出力
                        showMsgBar("I0022", frmBase.Enum_MsgIcon.None, {chk(n).Text, Nothing})

                        ' Each checked item opens a transaction on the shared db passed in by
                        ' RunProc.
                        db.ctlTran(clsDB.Enum_TranMode.Begin, False)

                        Select Case n

                            Case 0
                                ' 病名
                                UpdProc = updByomeiData(db)

                            Case 1
                                ' がん登録状況
                                UpdProc = updCNRData(db)

                            Case 2
                                ' がん登録抽出日
                                UpdProc = updCNR_REG_DTData(db)

                            Case 3
                                ' 病名転帰コード
                                UpdProc = updDISEASE_OUTCOME_CD(db)


                            Case Else
                                UpdProc = False

                        End Select


                        ' A False result rolls back only the current item, and the loop carries on
                        ' with the next checked one.
                        If UpdProc = False Then

                            db.ctlTran(clsDB.Enum_TranMode.RollBack, False)

                        Else

                            db.ctlTran(clsDB.Enum_TranMode.Commit, False)

                        End If

                    End If

                Next

                ' Whatever was assigned to UpdProc inside the loop, reaching this line returns
                ' True.
                Return True

            Catch dbEx As SqlClient.SqlException

                ' A SqlException stops the remaining items: the open transaction is rolled back,
                ' ErrorProc logs the error, and E0013 shows Msg with the database text before
                ' False is returned. Example: the outcome step fails after the disease step
                ' committed, so the disease changes stay and the outcome is not written.
                If db.statTran() Then

                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)

                End If

                ErrorProc(dbEx, False)

                showMsg("E0013", {Msg, dbEx.Message})

                '中断

                Return False

            Catch ex As Exception
                ' Other exceptions propagate to RunProc; the Finally below runs first.
                Throw
            Finally
                ' 処理中メッセージクリア
                clearMsgBar()

                ' Any transaction still open here, for example after a non-SQL exception between
                ' Begin and Commit, is rolled back; the message bar is cleared on every exit path.
                If db.statTran() Then

                    db.ctlTran(clsDB.Enum_TranMode.RollBack, False)

                End If


            End Try

        Catch ex As Exception
            Throw
        Finally

            chk = Nothing
            Msg = Nothing

        End Try


    End Function

    ''' <summary>
    ''' マスタデータセット(ICD10コードより)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setMstData()

        ' Derives all classification codes from the ICD10 box. The first three characters find the
        ' small group, and through it the large and middle groups, then the 300, c and death
        ' groups. With four or more characters typed, 4-character tables override c and death. The
        ' c group then gives a and b. Example: "C160" queries with "C16" and "C160".
        log(clsSysMst.logLevel.DBG, "setMstData", "マスタデータセット(ICD10コードより) START")

        ' 宣言
        Dim pICD10_CD As String = Nothing
        ' PadRight before Substring keeps short input from throwing: "C1" becomes "C1 " and "C1
        ' ", and an empty box becomes all spaces.
        Dim pICDS_CD As String = Nothing
        Dim dt As DataTable = Nothing
        Dim wC As String = Nothing

        Try

            ' 大分類
            lbl016MSR060F030.Text = Nothing

            ' 中分類
            lbl019MSR060F030.Text = Nothing

            ' 小分類
            lbl022MSR060F030.Text = Nothing

            ' ３００分類
            lbl025MSR060F030.Text = Nothing

            ' ａ分類
            lbl028MSR060F030.Text = Nothing

            ' ｂ分類
            lbl031MSR060F030.Text = Nothing

            ' ｃ分類
            lbl034MSR060F030.Text = Nothing

            ' 死因分類
            lbl037MSR060F030.Text = Nothing

            ' 最大3桁
            pICD10_CD = txt008MSR060F030.Text.PadRight(3).Substring(0, 3)

            ' 4桁
            pICDS_CD = txt008MSR060F030.Text.PadRight(4).Substring(0, 4)

            '小分類マスタよりデータ取得（ICD10_CD）
            dt = getData(" SELECT       L_GRP_CD      ,M_GRP_CD " _
                                     & " FROM MTM_DISEASE_S_GRP WHERE S_GRP_CD  = @ICD10_CD",
                                     "@ICD10_CD", clsDB.Enum_dbType.dbNVarChar, pICD10_CD)

            ' The small-group lookup gates the rest of the 3-character path: a miss sets pICD10_CD
            ' to Nothing, so the 300-group query is skipped and those labels stay blank.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                ' 取得できた場合、大分類・中分類コードをセットし、小分類はコードはコード値をセット

                ' 大分類
                lbl016MSR060F030.Text = dt.Rows(0)("L_GRP_CD").ToString

                ' 中分類
                lbl019MSR060F030.Text = dt.Rows(0)("M_GRP_CD").ToString

                ' 小分類
                lbl022MSR060F030.Text = pICD10_CD

            Else

                ' 取得できなかった場合、pICD10_CD = Nothing にする
                pICD10_CD = Nothing

            End If

            If pICD10_CD IsNot Nothing Then

                ' 小分類に値がある場合

                '３００分類マスタからのデータ取得
                dt = getData(" SELECT       GRP300_CD      ,C_GRP_CD      ,DEATH_GRP_CD " _
                           & " FROM MTM_DISEASE_CNV_C_GRP WHERE ICD10_CD = @ICD10_CD",
                           "@ICD10_CD", clsDB.Enum_dbType.dbNVarChar, pICD10_CD)

                ' wC keeps the c group from the 3-character table; it reaches the label only
                ' later, after the a/b lookup succeeds.
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    ' ３００分類
                    lbl025MSR060F030.Text = dt.Rows(0)("GRP300_CD").ToString

                    ' ｃ分類
                    wC = dt.Rows(0)("C_GRP_CD").ToString

                    ' 死因分類
                    lbl037MSR060F030.Text = dt.Rows(0)("DEATH_GRP_CD").ToString

                End If

            End If

            ' The length test uses the raw text, so the padded 4-character key is queried only
            ' when at least four characters were typed; "C16" pads to "C16 " but never reaches
            ' this lookup.
            If txt008MSR060F030.Text.Length >= 4 Then

                ' ｃ分類マスタからのデータ取得（4桁）
                dt = getData(" SELECT       C_GRP_CD " _
                           & " FROM MTM_DISEASE_CNV_C_GRP4 WHERE ICD10_CD = @ICD10_CD",
                           "@ICD10_CD", clsDB.Enum_dbType.dbNVarChar, pICDS_CD)

                ' Unlike the 300-group step, this lookup runs whether or not the small group was
                ' found, and a match replaces the c value taken from the 3-character table.
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    ' ｃ分類
                    wC = dt.Rows(0)("C_GRP_CD").ToString

                End If

                ' 死因分類マスタからのデータ取得（4桁）
                dt = getData(" SELECT       DEATH_GRP_CD " _
                           & " FROM MTM_DEATH_GRP_4CNV WHERE ICD10_CD = @ICD10_CD",
                           "@ICD10_CD", clsDB.Enum_dbType.dbNVarChar, pICDS_CD)

                ' A match here overrides the death group set from the 3-character table; no match
                ' keeps it.
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    ' 死因分類
                    lbl037MSR060F030.Text = dt.Rows(0)("DEATH_GRP_CD").ToString()

                End If

            End If

            ' The c code is shown only together with a and b: if MTM_DISEASE_CNVT_ABC_DIV has no
            ' row for wC, all three labels stay blank. A DBNull C_GRP_CD gives an empty string
            ' from ToString, not Nothing, so the query still runs.
            If wC IsNot Nothing Then

                'ａｂｃ分類マスタからのデータ取得
                dt = getData(" SELECT       A_GRP_CD      ,B_GRP_CD " _
                           & " FROM MTM_DISEASE_CNVT_ABC_DIV WHERE C_GRP_CD   = @C_GRP_CD",
                           "@C_GRP_CD", clsDB.Enum_dbType.dbNVarChar, wC)

                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    ' ａ分類
                    lbl028MSR060F030.Text = dt.Rows(0)("A_GRP_CD").ToString

                    ' ｂ分類
                    lbl031MSR060F030.Text = dt.Rows(0)("B_GRP_CD").ToString

                    ' ｃ分類
                    lbl034MSR060F030.Text = wC

                End If

            End If

            '-----------------------------------------------
            '取得した情報を下段テキストに反映
            '-----------------------------------------------
            Call getMstData()

        Catch ex As Exception
            Throw
        Finally
            ' DBオブジェクト開放
            If Not dt Is Nothing Then
                dt.Dispose()
                dt = Nothing
            End If

            ' The cursor is reset here as well as in the Finally of each of the two handlers that
            ' call this method.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <param name="pSql"></param>
    ''' <param name="pParam"></param>
    ''' <param name="pType"></param>
    ''' <param name="pSetData"></param>
    ''' <remarks></remarks>
    Private Function getData(ByVal pSql As String, ByVal pParam As String, ByVal pType As clsDB.Enum_dbType, ByVal pSetData As String) As DataTable

        '------------------------------------------------
        ' ログ
        '------------------------------------------------
        log(clsSysMst.logLevel.DBG, "getData", "データ取得 START")

        ' Each call opens its own clsDB and runs one SQL text with exactly one parameter;
        ' setMstData and getMstData call it once per lookup.
        Dim dt As New DataTable

        Try


            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                With db

                    .setSQLDa(pSql, False)

                    .setParamDa(pParam, pType)

                    .setValDa(pParam, pSetData)

                    .execQueryDa(dt)

                End With

            End Using

            Return dt


        Catch ex As Exception
            Throw
        Finally

            If dt IsNot Nothing Then

                dt.Dispose()
                dt = Nothing

            End If

        End Try

    End Function

    ''' <summary>
    ''' マスタデータ項目取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getMstData()

        '-----------------------------------------------
        'マスタデータ項目取得
        '-----------------------------------------------

        log(clsSysMst.logLevel.DBG, "getMstData", "マスタデータ項目取得 START")


        ' pSqlMst, pSqlMstParam, pIcd10 and pGrp are parallel arrays of eight: entry n runs query
        ' n with parameter n on code label n and writes the name into name label n. Example: n = 6
        ' queries MTM_DISEASE_300GRP with @GRP300_CD, reads lbl025 and fills lbl026. Reordering
        ' one array without the others pairs codes with the wrong master.
        Dim dt As New DataTable
        Dim pSqlMst() As String = { _
         " SELECT       L_GRP_NM " _
         & " FROM MTM_DISEASE_L_GRP WHERE L_GRP_CD   = @L_GRP_CD",
         " SELECT       M_GRP_NM " _
         & " FROM MTM_DISEASE_M_GRP WHERE M_GRP_CD   = @M_GRP_CD",
         " SELECT       S_GRP_NM " _
         & " FROM MTM_DISEASE_S_GRP WHERE S_GRP_CD   = @S_GRP_CD",
         " SELECT       A_GRP_NM " _
         & " FROM MTM_DISEASE_A_GRP WHERE A_GRP_CD   = @A_GRP_CD",
         " SELECT       B_GRP_NM " _
         & " FROM MTM_DISEASE_B_GRP WHERE B_GRP_CD   = @B_GRP_CD",
         " SELECT       C_GRP_NM " _
         & " FROM MTM_DISEASE_C_GRP WHERE C_GRP_CD   = @C_GRP_CD",
         " SELECT       GRP300_NM " _
         & " FROM MTM_DISEASE_300GRP WHERE GRP300_CD  = @GRP300_CD",
         " SELECT       DEATH_GRP_NM " _
         & " FROM MTM_DEATH_GRP WHERE DEATH_GRP_CD = @DEATH_GRP_CD"}

        Dim pSqlMstParam() As String = {"@L_GRP_CD", "@M_GRP_CD", "@S_GRP_CD", "@A_GRP_CD", "@B_GRP_CD", "@C_GRP_CD", "@GRP300_CD", "@DEATH_GRP_CD"}

        Dim pIcd10() As Label = {lbl016MSR060F030, lbl019MSR060F030, lbl022MSR060F030, lbl028MSR060F030, lbl031MSR060F030, lbl034MSR060F030, lbl025MSR060F030, lbl037MSR060F030}
        Dim pGrp() As Label = {lbl017MSR060F030, lbl020MSR060F030, lbl023MSR060F030, lbl029MSR060F030, lbl032MSR060F030, lbl035MSR060F030, lbl026MSR060F030, lbl038MSR060F030}

        Try

            For n As Integer = 0 To pSqlMst.Length - 1

                ' A blank code clears its name label without a query, and a code with no master
                ' row clears it too, so a name never outlives a changed code.
                If Not String.IsNullOrEmpty(pIcd10(n).Text) Then
                    dt = getData(pSqlMst(n), pSqlMstParam(n), clsDB.Enum_dbType.dbNVarChar, pIcd10(n).Text)
                    If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                        ' Only the first column of the first row is read, which is the single name
                        ' column that query n selects.
                        pGrp(n).Text = dt.Rows(0)(0).ToString()

                    Else

                        pGrp(n).Text = Nothing

                    End If
                Else

                    pGrp(n).Text = Nothing

                End If

            Next

        Catch ex As Exception
            Throw
        Finally
            dt.Dispose()
            dt = Nothing
        End Try

    End Sub


#End Region

#Region "[実行] ボタンクリック"

    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Protected Overrides Sub RunProc()

        ' ログ
        log(clsSysMst.logLevel.DBG, CST_RUNPROC_NAME, "実行処理 START")

        ' 宣言
        Dim arr As ArrayList = Nothing

        ' The steps run in order: validation, confirmation, the exclusive-status call for the
        ' patients from pDgvList, work-row setup for those rows, and the updates only if
        ' setWorkData returns True. Example: answering No to Q0005 returns before any database
        ' object is created or any patient is marked.
        Try

            ' 入力チェック
            If ChkData() = False Then
                ' エラーの場合中止
                Exit Sub
            End If

            ' 確認ダイアログメッセージ
            If confMsg("Q0005", {"更新", Nothing}) <> MsgBoxResult.Yes Then

                Exit Sub

            End If

            ' One clsDB serves setWorkData and every transaction in UpdProc.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' 排他管理テーブルへの処理開始処理
                arr = chkStartStatus(clsMSRCOMMON.getUpdPatient(pDgvList).ToArray, String.Empty, "処理中")

                ' ワークテーブルへセット
                If clsMSRCOMMON.setWorkData(db,
                                            pDgvList,
                                            arr,
                                            clsMSRCOMMON.ENUM_SEARCH_WORK_KEY.AUTO) Then

                    ' 更新処理
                    If UpdProc(db) AndAlso getErrCount() = 0 Then

                        ' 更新成功
                        showMsg("I0006", {"更新", Nothing})

                    End If

                End If

                ' When the error list is not empty here, the I0006 message above was skipped and
                ' nextErrForm receives CST_RUNPROC_NAME; rcvData shows I0006 when a
                ' CST_XCM020F010_CD reply carries that same name.
                If getErrCount() > 0 Then

                    Call nextErrForm(CST_RUNPROC_NAME)

                End If

            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "子画面遷移後処理"

    ''' <summary>
    ''' 子画面からの戻り値を受け取る
    ''' </summary>
    ''' <param name="ret"> 実行結果</param>
    ''' <param name="de"> lstパラメータ (キー,データ)</param>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' </history>
    Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        ' Dispatches replies from child screens by key: Me.Name for the disease search,
        ' CST_XCM020F010_CD for the other handled case; any other key does nothing.
        log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理 START")

        Try
            ' 検索語画面へ戻り
            If de.Key IsNot Nothing Then

                Select Case de.Key.ToString()

                    ' The key equals Me.Name because showDisease passes Me.Name as the first
                    ' argument to BRIVIVEL110F010.
                    Case Me.Name

                        '検索語画面値設定
                        If ret = frmBase.Enum_FormReturn.OK AndAlso
                           TypeOf de.Value Is ArrayList AndAlso
                           DirectCast(de.Value, ArrayList).Count >= 2 AndAlso
                           TypeOf de.Value(1) Is BRIVIVEL.datMTM_DISEASE_OneRec Then

                            ' A record is taken only with an OK result and an ArrayList of at
                            ' least two items whose item 1 is a datMTM_DISEASE_OneRec; otherwise
                            ' focus returns to the number field and nothing changes. Codes are
                            ' copied straight from the record without running setMstData, and
                            ' MngDiv becomes the record's division for later lookups and updates.
                            With DirectCast(de.Value(1), BRIVIVEL.datMTM_DISEASE_OneRec)

                                ' 管理区分
                                MngDiv = .MNG_DIV

                                ' 管理番号
                                msk006MSR060F030.Text = .MNG_NO

                                ' ICD10コード
                                txt008MSR060F030.Text = .ICD10_CD

                                ' 病名
                                If de.Value(0) = clsConst.Enum_OverWrite.OverWrite Then

                                    ' The disease name is copied only when item 0 of the reply is
                                    ' Enum_OverWrite.OverWrite. Otherwise the name already typed is
                                    ' kept.
                                    txt010MSR060F030.Text = .DISEASE_NM
                                End If

                                ' 大分類
                                lbl016MSR060F030.Text = .L_GRP_CD

                                ' 中分類
                                lbl019MSR060F030.Text = .M_GRP_CD

                                ' 小分類
                                lbl022MSR060F030.Text = .S_GRP_CD

                                ' ３００分類
                                lbl025MSR060F030.Text = .GRP300_CD

                                ' ａ分類
                                lbl028MSR060F030.Text = .A_GRP_CD

                                ' ｂ分類
                                lbl031MSR060F030.Text = .B_GRP_CD

                                ' ｃ分類
                                lbl034MSR060F030.Text = .C_GRP_CD

                                ' 死因分類
                                lbl037MSR060F030.Text = .DEATH_GRP_CD

                                ' 院内病名コード
                                txt040MSR060F030.Text = .HSP_DISEASE_CD

                            End With

                            '-----------------------------------------------
                            '取得した情報を下段テキストに反映
                            '-----------------------------------------------
                            getMstData()

                            ' フォーカスセット 
                            txt010MSR060F030.Select()

                        Else

                            '管理番号押下時
                            msk006MSR060F030.Select()

                        End If

                    ' The value of this reply is compared as text with CST_RUNPROC_NAME; any other
                    ' value, or Nothing, does nothing.
                    Case CST_XCM020F010_CD

                        If de.Value IsNot Nothing AndAlso
                           de.Value.ToString() = CST_RUNPROC_NAME Then

                            ' 実行時、更新時処理

                            '更新成功
                            showMsg("I0006", {"更新", Nothing})

                        Else


                        End If

                End Select

            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region
#Region "F1キー押下時"
    ''' <summary>
    ''' F1キー押下時
    ''' </summary>
    ''' <returns>True：F1キー処理実行 False:F1キー処理を実行しない</returns>
    ''' <remarks></remarks>
    Public Overrides Function F1KeyProc() As Boolean
        ' F1 on the management number field opens the disease search just like btn005; on any
        ' other control the base F1 handling runs and its result is returned.
        Try
            Me.Cursor = Cursors.WaitCursor

            '選択されているコントロールの確認
            Select Case Me.ActiveControl.Name
                Case msk006MSR060F030.Name
                    '管理番号押下時
                    showDisease()

                Case Else
                    ' Return inside the Try still runs the Finally, so the cursor is restored on
                    ' both paths.
                    Return MyBase.F1KeyProc()

            End Select

            Return True
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function


#End Region

End Class
