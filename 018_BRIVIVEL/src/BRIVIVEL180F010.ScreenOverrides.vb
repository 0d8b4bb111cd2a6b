' Handles this screen's part of the base form's life cycle: loading combo lists, clearing inputs,
' taking results back from child screens, stamping the death-info update date and turning the
' inputs into save records. setInitScreen binds every combo through cliComboCom.getCombo over one
' clsDB connection. setClearScreen empties the base-form and local inputs, then hands the death
' section to setClearScreenDeath. rcvData branches on the DictionaryEntry key a child screen
' returns and writes its result into controls. setMemoryData builds a fresh
' datBRIVIVEL000F030_Basicinfo, builds a datBRIVIVEL000F030_Death only under the death-place
' rules, and sets the deathNoUpdFlg and deathDellflg fields.
Imports BRIVIVEL.clsCom
Imports TELREMEX.frmBase

Partial Public Class BRIVIVEL180F010
    Inherits BRIVIVEL.BRIVIVEL000F030

#Region " 定数定義 "
    '子画面用FormID
#End Region

#Region "Disposeで破棄するコントロール"
#End Region

#Region "画面遷移用変数"
    '状況経緯の入力画面用クラス
    '住所検索画面用クラス
    '疾患検索画面用クラス
#End Region

#Region " Windows フォーム デザイナで必要です。"

#End Region

#Region "画面初期化処理"
    ''' <summary>
    ''' 画面初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setInitScreen()
        ' Logs at DBG level, using reflection to get the running method's name so the log entry
        ' matches the override.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "ロード時の画面初期化処理 START")
        ' dtView holds the Enum_X_Chk list, which is fetched once here and then reused by several
        ' combos.
        Dim dtView As DataTable = Nothing
        Dim dt2 As DataTable = Nothing

        Try
            'ベースの初期化を実行
            MyBase.setInitScreen()

            'コンボボックス項目設定
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                ' All getCombo calls share the connection opened by the Using, which is disposed
                ' when the block ends, even if a call throws. cmb008, cmb030, cmb034, cmb040 and
                ' cmb090 each get dtView.Copy(), a separate DataTable. Binding one table to
                ' several combos on the same form would share a CurrencyManager, so choosing in
                ' one combo would move the others.
                With cliComboCom
                    '有無
                    dtView = .getCombo(db, clsComboCom.Enum_ComboType.Enum_X_Chk)

                    '血液型
                    cmb002BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_BloodType)
                    ' setDropDownWidth is called right after each DataSource assignment, so it
                    ' runs against the list that was just bound.
                    cmb002BRIVIVEL180F010.setDropDownWidth()
                    '血液型Rh型
                    cmb005BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Rh)
                    cmb005BRIVIVEL180F010.setDropDownWidth()
                    '輸血
                    cmb008BRIVIVEL180F010.DataSource = dtView.Copy()
                    cmb008BRIVIVEL180F010.setDropDownWidth()
                    '喫煙経験
                    cmb015BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_SmokinChk)
                    cmb015BRIVIVEL180F010.setDropDownWidth()
                    '飲酒
                    cmb030BRIVIVEL180F010.DataSource = dtView.Copy()
                    cmb030BRIVIVEL180F010.setDropDownWidth()
                    '妊娠経験
                    cmb034BRIVIVEL180F010.DataSource = dtView.Copy()
                    cmb034BRIVIVEL180F010.setDropDownWidth()
                    'CB
                    cmb040BRIVIVEL180F010.DataSource = dtView.Copy()
                    cmb040BRIVIVEL180F010.setDropDownWidth()
                    '国籍
                    cmb055BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Nnationality)
                    cmb055BRIVIVEL180F010.setDropDownWidth()
                    '現住所
                    cmb058BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Prefecture)
                    cmb058BRIVIVEL180F010.setDropDownWidth()
                    '連絡者
                    cmb066BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Relation)
                    cmb066BRIVIVEL180F010.setDropDownWidth()
                    '死亡場所
                    cmb080BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_DeathLctXFix1)
                    cmb080BRIVIVEL180F010.setDropDownWidth()
                    '死亡区分
                    cmb087BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_DeathDiv)
                    cmb087BRIVIVEL180F010.setDropDownWidth()
                    '剖検
                    cmb090BRIVIVEL180F010.DataSource = dtView.Copy()
                    cmb090BRIVIVEL180F010.setDropDownWidth()
                    '手術後死亡
                    cmb100BRIVIVEL180F010.DataSource = .getCombo(db, clsComboCom.Enum_ComboType.Enum_M_PostperativeDeceaseDiv)
                    cmb100BRIVIVEL180F010.setDropDownWidth()
                End With
            End Using

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace.
            Throw
        Finally
            If dtView IsNot Nothing Then dtView = Nothing
            If dt2 IsNot Nothing Then dt2 = Nothing
        End Try

    End Sub
#End Region

#Region "戻り処理"
    ''' <summary>
    ''' 戻り処理
    ''' </summary>
    ''' <param name="ret">戻り値</param>
    ''' <param name="de">戻り値（シンプル）</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        ' The key tells which child screen or search is returning. Form-ID constants and literals
        ' identify screens, while control Names identify the search that a given control opened.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "戻り処理 START")

        Try
            Select Case de.Key
                Case CST_BRIVIVEL170F010
                    '呼元判定
                    '状況経緯一覧画面
                    '現在の所戻り処理は未使用
                Case CST_BRIVIVEL010F010
                    '子画面で状況経緯が表示された際に使用元を閉じる
                    If Not frmBRIVIVEL010F010 Is Nothing Then
                        ' The child form is disposed and the field is set to Nothing, so a later
                        ' Nothing check finds no stale instance.
                        frmBRIVIVEL010F010.Dispose()
                    End If
                    frmBRIVIVEL010F010 = Nothing

                    '呼元判定
                    '状況経緯入力画面
                    If ret = Enum_FormReturn.OK Then
                        ' On OK the value must be a datQUAVOTEC_BASICINFO_OneRec; any other type
                        ' makes CType throw.
                        Dim rc2 As TELREMEX.datQUAVOTEC_BASICINFO_OneRec = CType(de.Value, TELREMEX.datQUAVOTEC_BASICINFO_OneRec)
                        '患者番号
                        msk011BRIVIVEL180F010.Text = rc2.PATIENT_NO
                        '患者氏名
                        lbl012BRIVIVEL180F010.Text = rc2.PATIENT_NM
                        rc2 = Nothing
                    End If
                    '現在の選択値設定
                    msk011BRIVIVEL180F010.Focus()
                    ' Focus and selection move to the patient-number box whether the child
                    ' returned OK or not.
                    msk011BRIVIVEL180F010.SelectAll()

                ' Matching on the control's Name means the address search must return
                ' "msk070BRIVIVEL180F010" as its key.
                Case msk070BRIVIVEL180F010.Name
                    '住所検索画面
                    '子画面で状況経緯が表示された際に使用元を閉じる
                    If Not frmBRIVIVEL090F010 Is Nothing Then
                        frmBRIVIVEL090F010.Dispose()
                    End If
                    frmBRIVIVEL090F010 = Nothing

                    '呼元判定
                    If ret = Enum_FormReturn.OK Then
                        ' Anything other than a non-null ArrayList is ignored, and the focus move
                        ' below still runs.
                        If de.Value IsNot Nothing AndAlso TypeOf de.Value Is ArrayList Then
                            Dim ar1 As ArrayList = CType(de.Value, ArrayList)
                            ' Expected layout: item 0 is a flag string and item 1 is a
                            ' datMTM_ADDRESS_OneRec. A list of any other length changes nothing.
                            If ar1.Count = 2 Then
                                '郵便番号
                                msk070BRIVIVEL180F010.Text = CType(ar1.Item(1), datMTM_ADDRESS_OneRec).ZIP_CD
                                ' The postal code is always written, but the address text is
                                ' overwritten only when the flag is "1". For example, flag "0"
                                ' updates only msk070 and keeps txt074.
                                If ar1.Item(0) = "1" Then
                                    '住所
                                    txt074BRIVIVEL180F010.Text = CType(ar1.Item(1), datMTM_ADDRESS_OneRec).PREFECTURE_NM & _
                                                                   CType(ar1.Item(1), datMTM_ADDRESS_OneRec).MUNICIPALITY_NM & _
                                                                   CType(ar1.Item(1), datMTM_ADDRESS_OneRec).DISTRICT_NM
                                End If

                            End If
                            ar1 = Nothing
                        End If
                    End If
                    '現在の選択値設定
                    msk070BRIVIVEL180F010.Focus()
                    msk070BRIVIVEL180F010.SelectAll()
                ' Both disease combos share this branch, and de.Key picks the control to update,
                ' so one search screen serves either field.
                Case cmb105BRIVIVEL180F010.Name, cmb108BRIVIVEL180F010.Name
                    '疾患検索画面
                    '子画面で状況経緯が表示された際に使用元を閉じる
                    If Not frmBRIVIVEL110F010 Is Nothing Then
                        frmBRIVIVEL110F010.Dispose()
                    End If
                    frmBRIVIVEL110F010 = Nothing

                    ' SuspendLayout is paired with ResumeLayout in the Finally, so layout resumes
                    ' even if the reset or value copy throws.
                    Me.SuspendLayout()

                    Try
                        'その他コントロールのリセット処理
                        If Not String.IsNullOrEmpty(de.Key) Then
                            Dim objLbl As String = Nothing
                            Dim objLbl2 As String = Nothing

                            ' Controls.Find with True searches nested containers as well, and only
                            ' the first match is used.
                            Dim ctls() As System.Windows.Forms.Control = Me.Controls.Find(de.Key, True)

                            If ctls.Length > 0 Then
                                '疾患コードが変更されたときに対応するメッセージを再表示する
                                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                                    ' setResetIcd10 gets its own short-lived connection that is
                                    ' disposed as soon as the call returns.
                                    setResetIcd10(CType(ctls(0), TELREMEX.BT_MultiComboBox), db)
                                End Using
                                With CType(ctls(0), TELREMEX.BT_MultiComboBox)
                                    .Focus()
                                    .SelectAll()
                                End With
                            End If

                        End If

                        '呼元判定
                        If ret = Enum_FormReturn.OK Then
                            If de.Value IsNot Nothing AndAlso TypeOf de.Value Is ArrayList Then
                                Dim ar1 As ArrayList = CType(de.Value, ArrayList)
                                ' Same two-item layout as the address branch, with item 1 a
                                ' datMTM_DISEASE_OneRec.
                                If ar1.Count = 2 Then
                                    '疾患コード
                                    Dim ctls() As System.Windows.Forms.Control = Me.Controls.Find(CStr(de.Key), True)
                                    If ctls.Length > 0 Then
                                        ' The ICD10_CD is set through cliCom.setComboValue and not
                                        ' through Text, so the combo's own value-setting logic
                                        ' applies.
                                        cliCom.setComboValue(CType(ctls(0), TELREMEX.BT_MultiComboBox), CType(ar1.Item(1), datMTM_DISEASE_OneRec).ICD10_CD)
                                        ctls(0).Focus()
                                        '疾患
                                        If Not String.IsNullOrEmpty(DirectCast(ctls(0), TELREMEX.BT_MultiComboBox).LinkControl) Then
                                            ' LinkControl names a companion control, looked up by
                                            ' that name. It receives DISEASE_NM only when the flag
                                            ' in item 0 is "1"; otherwise just the code changes.
                                            Dim txtctls() As System.Windows.Forms.Control = Me.Controls.Find(DirectCast(ctls(0), TELREMEX.BT_MultiComboBox).LinkControl, True)
                                            If txtctls.Length > 0 AndAlso ar1.Item(0) = "1" Then
                                                txtctls(0).Text = CType(ar1.Item(1), datMTM_DISEASE_OneRec).DISEASE_NM
                                            End If
                                        End If
                                    End If
                                End If
                                ar1 = Nothing
                            End If
                        End If

                    Catch ex As Exception
                        Throw
                    Finally
                        Me.ResumeLayout()
                    End Try
                ' This key is matched as a literal string, not a constant.
                Case "BRIVIVEL260F010"

                    '呼元判定
                    '登録更新画面
                    If ret = Enum_FormReturn.OK Then
                        '保存に成功していた場合
                        '引き継いだ最終診療日の内容で最終受診日、最終離脱日、診療科を更新する
                        If Me.arXTM_SUBJECT_CONSULTATION_Mng.Rows.Count > 0 Then
                            ' Runs only when arXTM_SUBJECT_CONSULTATION_Mng has rows. The sort
                            ' puts the latest FINALHSPVST_DT first and breaks ties by ascending
                            ' DEPT_CD, so rows with equal dates and codes "B" and "A" yield the
                            ' "A" row as dv.Item(0). Columns are then read by ordinals 1, 3 and 5,
                            ' so the table's column order must stay fixed.
                            Dim dv As New DataView(Me.arXTM_SUBJECT_CONSULTATION_Mng)
                            'セッションを最終診療日でソート
                            dv.Sort = "FINALHSPVST_DT DESC , DEPT_CD ASC"
                            '診療科
                            Me.cmb043BRIVIVEL000F030.Text = CStr(dv.Item(0).Item(1))
                            '最終診療日
                            If IsDBNull(dv.Item(0).Item(3)) = True Then
                                ' CDate would throw on DBNull, so a missing value becomes
                                ' Date.MinValue instead of keeping the date already shown.
                                Me.dte030BRIVIVEL000F030.DateValue = Date.MinValue
                            Else
                                Me.dte030BRIVIVEL000F030.DateValue = CDate(dv.Item(0).Item(3))
                            End If
                            '最終離脱日
                            If IsDBNull(dv.Item(0).Item(5)) = True Then
                                Me.dte032BRIVIVEL000F030.DateValue = Date.MinValue
                            Else
                                Me.dte032BRIVIVEL000F030.DateValue = CDate(dv.Item(0).Item(5))
                            End If
                        End If
                    End If

                ' Keys not listed here are ignored.
                Case Else

            End Select
        Catch ex As Exception
            Throw
        Finally

        End Try
    End Sub
#End Region

#Region "画面情報初期化"
    ''' <summary>
    ''' 画面情報初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setClearScreen()
        ' Clears the shared base-form fields (suffix 000F030) as well as this form's own fields.
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "画面情報初期化 START")
        Try
            Me.txt047BRIVIVEL000F030.Text = Nothing
            Me.txt011BRIVIVEL000F030.Text = Nothing
            Me.txt013BRIVIVEL000F030.Text = Nothing
            Me.txt015BRIVIVEL000F030.Text = Nothing
            Me.txt017BRIVIVEL000F030.Text = Nothing
            Me.txt019BRIVIVEL000F030.Text = Nothing
            Me.txt021BRIVIVEL000F030.Text = Nothing
            ' Combos are cleared through cliCom.setComboValue with Nothing, not by setting Text,
            ' so the combo's value logic is applied.
            cliCom.setComboValue(Me.cmb023BRIVIVEL000F030, Nothing)
            Me.dte026BRIVIVEL000F030.DateValue = Nothing
            Me.txt028BRIVIVEL000F030.Text = Nothing
            Me.dte030BRIVIVEL000F030.DateValue = Nothing
            Me.dte032BRIVIVEL000F030.DateValue = Nothing
            Me.dte034BRIVIVEL000F030.DateValue = Nothing
            Me.lbl036BRIVIVEL000F030.Text = Nothing
            Me.lbl038BRIVIVEL000F030.Text = Nothing
            Me.lbl040BRIVIVEL000F030.Text = Nothing
            cliCom.setComboValue(Me.cmb043BRIVIVEL000F030, Nothing)
            cliCom.setComboValue(Me.cmb002BRIVIVEL180F010, Nothing)
            cliCom.setComboValue(Me.cmb005BRIVIVEL180F010, Nothing)
            cliCom.setComboValue(Me.cmb008BRIVIVEL180F010, Nothing)
            Me.msk011BRIVIVEL180F010.Text = Nothing
            Me.lbl012BRIVIVEL180F010.Text = Nothing
            cliCom.setComboValue(Me.cmb015BRIVIVEL180F010, Nothing)
            Me.num018BRIVIVEL180F010.Text = Nothing
            Me.num021BRIVIVEL180F010.Text = Nothing
            Me.num024BRIVIVEL180F010.Text = Nothing
            Me.num027BRIVIVEL180F010.Text = Nothing
            cliCom.setComboValue(Me.cmb030BRIVIVEL180F010, Nothing)
            cliCom.setComboValue(Me.cmb034BRIVIVEL180F010, Nothing)
            Me.num037BRIVIVEL180F010.Text = Nothing
            cliCom.setComboValue(Me.cmb040BRIVIVEL180F010, Nothing)
            Me.num043BRIVIVEL180F010.Text = Nothing
            Me.num046BRIVIVEL180F010.Text = Nothing
            Me.num049BRIVIVEL180F010.Text = Nothing
            cliCom.setComboValue(Me.cmb055BRIVIVEL180F010, Nothing)
            cliCom.setComboValue(Me.cmb058BRIVIVEL180F010, Nothing)
            Me.txt060BRIVIVEL180F010.Text = Nothing
            Me.txt064BRIVIVEL180F010.Text = Nothing
            cliCom.setComboValue(Me.cmb066BRIVIVEL180F010, Nothing)
            Me.msk070BRIVIVEL180F010.Text = Nothing
            Me.txt072BRIVIVEL180F010.Text = Nothing
            Me.txt074BRIVIVEL180F010.Text = Nothing

            ' The death section is cleared last, by its own routine.
            setClearScreenDeath()

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "死亡情報最終更新日表示部分の制御"
    ''' <summary>
    ''' 死亡情報の最終更新日の表示を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setDeathLastUpd()
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "死亡情報最終更新日更新 START")
        Try
            ' Shows today's local date. In a custom format string "/" is replaced by the current
            ' culture's date separator.
            Me.lbl113BRIVIVEL180F010.Text = Now.ToString("yyyy/MM/dd")
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "メモリに登録内容を展開"
    ''' <summary>
    ''' 画面の内容を保存メモリに保持
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setMemoryData(ByRef datBasic As datBRIVIVEL000F030_Basicinfo, _
                                          ByRef datDeath As datBRIVIVEL000F030_Death)
        log(TELREMEX.clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, " 画面の内容を保存メモリに保持 START")

        ' de here holds a death-place master record, unrelated to the DictionaryEntry named de in
        ' rcvData.
        Dim de As datMTM_DEATH_LCT_OneRec = Nothing
        Try
            ' Both parameters are ByRef. The caller's basic record is always replaced by a new
            ' instance, so no values from a previous call carry over.
            datBasic = Nothing
            datBasic = New datBRIVIVEL000F030_Basicinfo

            ' The caller gets Nothing for the death record unless the death-place block below
            ' creates one.
            datDeath = Nothing

            ' Values are copied as control Text, so combo fields store the combo's text, not a
            ' bound object.
            With datBasic
                '基本情報
                '患者番号
                .PATIENT_NO = Me.txt047BRIVIVEL000F030.Text
                '患者氏名1
                .PATIENT_NM = Me.txt011BRIVIVEL000F030.Text
                '患者氏名2
                .PREVIOUS1_NM = Me.txt013BRIVIVEL000F030.Text
                '患者氏名3
                .PREVIOUS2_NM = Me.txt015BRIVIVEL000F030.Text
                '患者氏名カナ1
                .PATIENT_KNM = Me.txt017BRIVIVEL000F030.Text
                '患者氏名カナ2
                .PREVIOUS1_KNM = Me.txt019BRIVIVEL000F030.Text
                '患者氏名カナ3
                .PREVIOUS2_KNM = Me.txt021BRIVIVEL000F030.Text
                '性別
                .GENDER_CD = Me.cmb023BRIVIVEL000F030.Text
                '生年月日
                .BIRTH_DT = Me.dte026BRIVIVEL000F030.DateValue
                '備考
                .REMARKS = Me.txt028BRIVIVEL000F030.Text
                '初回受診日
                .FIRSTHSPVST_DT = Me.dte030BRIVIVEL000F030.DateValue
                '最終受診日
                .LASTHSPVST_DT = Me.dte032BRIVIVEL000F030.DateValue
                '最終離脱日
                .LASTLEFTHSP_DT = Me.dte034BRIVIVEL000F030.DateValue
                '血液型
                .BLOODTYPE_CD = Me.cmb002BRIVIVEL180F010.Text
                '血液型Rh型
                .RH_CD = Me.cmb005BRIVIVEL180F010.Text
                '輸血
                .BLOOD_TRAN_CHK = Me.cmb008BRIVIVEL180F010.Text
                '続柄
                .RELATION_PATIENT_NO = Me.msk011BRIVIVEL180F010.Text
                '喫煙経験
                .SMOKING_CHK = Me.cmb015BRIVIVEL180F010.Text
                '喫煙経験開始
                If Me.num018BRIVIVEL180F010.CanInput = True Then
                    ' Each smoking detail is copied only when its control's CanInput is True.
                    ' Otherwise the property keeps the default of the new record.
                    .SMOKING_START_AGE = Me.num018BRIVIVEL180F010.Text
                End If
                '喫煙経験終了
                If Me.num021BRIVIVEL180F010.CanInput = True Then
                    .SMOKING_END_AGE = Me.num021BRIVIVEL180F010.Text
                End If
                '喫煙経験本数
                If Me.num024BRIVIVEL180F010.CanInput = True Then
                    .SMOKING_COUNT = Me.num024BRIVIVEL180F010.Text
                End If
                '年齢
                If Me.num027BRIVIVEL180F010.CanInput = True Then
                    .SMOKING_AGE = Me.num027BRIVIVEL180F010.Text
                End If
                '飲酒経験
                .DRINKING_CHK = Me.cmb030BRIVIVEL180F010.Text
                '妊娠経験
                If pnl032BRIVIVEL180F010.Visible = True Then
                    ' pnl032's visibility gates every pregnancy-related field. While it is hidden,
                    ' none are copied, whatever their CanInput. Count and CB fields also need
                    ' CanInput.
                    .PREGNANCY_CHK = Me.cmb034BRIVIVEL180F010.Text
                End If
                '妊娠経験回数
                If pnl032BRIVIVEL180F010.Visible = True AndAlso Me.num037BRIVIVEL180F010.CanInput = True Then
                    .PREGNANCY_COUNT = Me.num037BRIVIVEL180F010.Text
                End If
                'CB
                If pnl032BRIVIVEL180F010.Visible = True AndAlso Me.cmb040BRIVIVEL180F010.CanInput = True Then
                    .CB_CHK = Me.cmb040BRIVIVEL180F010.Text
                End If
                'CB回数
                If pnl032BRIVIVEL180F010.Visible = True AndAlso Me.num043BRIVIVEL180F010.CanInput = True Then
                    .CB_COUNT = Me.num043BRIVIVEL180F010.Text
                End If
                '初潮
                If pnl032BRIVIVEL180F010.Visible = True Then
                    .MENARCHE_AGE = Me.num046BRIVIVEL180F010.Text
                End If
                '閉経
                If pnl032BRIVIVEL180F010.Visible = True Then
                    .MENOPAUSE_AGE = Me.num049BRIVIVEL180F010.Text
                End If
                '診療科
                .LASTDEPT_CD = Me.cmb043BRIVIVEL000F030.Text
                '国籍
                .NATIONALITY_CD = Me.cmb055BRIVIVEL180F010.Text
                '現住所
                .DOMICILE_ADDRESS_CD = Me.cmb058BRIVIVEL180F010.Text
                '住所
                .DOMICILE_ADDRESS = Me.txt060BRIVIVEL180F010.Text
                '連絡者氏名
                .CONTACT_PATIENT_NM = Me.txt064BRIVIVEL180F010.Text
                '連絡者続柄
                .CONTACT_RELATION = Me.cmb066BRIVIVEL180F010.Text
                '郵便番号
                If Me.msk070BRIVIVEL180F010.IsNullOrEmpty = False Then
                    ' The postal code is copied only when the mask is not empty, with hyphens
                    ' removed. For example, "123-4567" is stored as "1234567".
                    .CONTACT_ZIP_CD = Me.msk070BRIVIVEL180F010.Text.Replace("-", "")
                End If
                '電話番号
                .CONTACT_TELNUMBER = Me.txt072BRIVIVEL180F010.Text
                '住所
                .CONTACT_ADDRESS = Me.txt074BRIVIVEL180F010.Text
            End With


            '更新
            '死亡退避
            '死亡場所がフリー項目では無い場合、データを参照して確認
            If Me.cmb080BRIVIVEL180F010.CanInput = True OrElse Not String.IsNullOrEmpty(Me.cmb080BRIVIVEL180F010.Text) Then
                '死亡場所
                If Not String.IsNullOrEmpty(Me.cmb080BRIVIVEL180F010.Text) Then
                    ' The outer test also passes on CanInput alone, but this inner test still
                    ' needs text. A death record can therefore be built only when cmb080 holds a
                    ' value. The master lookup uses that text as its key.
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData)
                        de = Me.cliMTM_DEATH_LCT.getMTM_DEATH_LCT_OneRec(db, Me.cmb080BRIVIVEL180F010.Text)

                        ' A record is built when no master row is found or its FIXED_CD is not
                        ' "1". With FIXED_CD "1", datDeath stays Nothing.
                        If de Is Nothing OrElse de.FIXED_CD <> "1" Then
                            ' The three age labels go through CInt, which throws on empty or
                            ' non-numeric text. That exception reaches the caller through the
                            ' Catch's Throw.
                            datDeath = New datBRIVIVEL000F030_Death

                            With datDeath
                                '死亡場所
                                .DEATH_LCT_CD = Me.cmb080BRIVIVEL180F010.Text
                                '死亡場所フリー項目
                                .DEATH_LCT = Me.txt082BRIVIVEL180F010.Text
                                '死亡日時_日付
                                .DEATH_DT = Me.dte084BRIVIVEL180F010.DateValue
                                If Me.msk085BRIVIVEL180F010.IsNullOrEmpty = False Then
                                    ' The death time is set only when the mask holds input;
                                    ' otherwise it keeps the new record's default.
                                    .DEATH_TIME = Me.msk085BRIVIVEL180F010.Text
                                End If
                                '死亡区分
                                .DEATH_DIV = Me.cmb087BRIVIVEL180F010.Text
                                '剖検
                                .AUTOPSY_CHK = Me.cmb090BRIVIVEL180F010.Text
                                '死亡年齢
                                .DEATH_AGE = CInt(Me.lbl093BRIVIVEL180F010.Text)
                                '死亡月齢
                                .DEATH_MONTH_AGE = CInt(Me.lbl095BRIVIVEL180F010.Text)
                                '死亡日齢
                                .DEATH_DAY_AGE = CInt(Me.lbl097BRIVIVEL180F010.Text)
                                '手術後死亡
                                .AFTER_OPE_DEATH_DIV = Me.cmb100BRIVIVEL180F010.Text
                                '剖検番号
                                .AUTOPSY_NO = Me.txt103BRIVIVEL180F010.Text
                                '補足
                                .DEATH_REMARKS = Me.txt111BRIVIVEL180F010.Text
                                '直接死因１(コード)
                                .DEATH_DISEASE1_CD = Me.cmb105BRIVIVEL180F010.Text
                                '直接死因１
                                .DEATH_DISEASE1 = Me.txt106BRIVIVEL180F010.Text
                                '直接死因２(コード)
                                .DEATH_DISEASE2_CD = Me.cmb108BRIVIVEL180F010.Text
                                '直接死因２
                                .DEATH_DISEASE2 = Me.txt109BRIVIVEL180F010.Text
                            End With
                        End If
                    End Using
                End If
            End If
            ' Both flags are reset on every call, separately from whether datDeath was built.
            ' deathNoUpdFlg becomes True only when cmb080 cannot take input.
            Me.deathNoUpdFlg = False
            '更新禁止判定→データを比較せず、元データを引き継ぐ
            If Me.cmb080BRIVIVEL180F010.CanInput = False Then
                Me.deathNoUpdFlg = True
            End If

            '死亡データ削除フラグセット
            Me.deathDellflg = False
            '削除判定→死亡場所が値を持っていない
            If String.IsNullOrEmpty(Me.cmb080BRIVIVEL180F010.Text) = True Then
                ' deathDellflg depends only on cmb080 having no text, so both flags can be True
                ' together.
                Me.deathDellflg = True
            End If


        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

End Class
