' Screen logic for a record form with patient, address, pregnancy and death sections. Event
' handlers log on entry, call private helpers, and pass any exception to ErrorProc. The helpers
' rethrow instead of handling errors, so every failure reaches the handler that started the call.
' Several rules read the same controls: cmb034 gates both the pregnancy inputs and the birth-count
' input. The FIXED_CD value of the selected death location decides which death layout is shown.
' Whenever the death-location or ICD10 combos are rebound, their old DataTable is disposed and the
' displayed value is put back.
Imports TELREMEX
Imports BRIVIVEL.clsCom
Imports TELREMEX.clsConst
Imports XCM.clsComFnc
Imports XCM.clsMRLib
Imports BRIVIVEL.clsComboCom
Imports XCM.clsBRIVIVELLib
Imports XCM.clsReportFnc

Imports TELREMEX.clsDB
Imports TELREMEX.clsConfig
Imports TELREMEX.clsSysMst

Partial Public Class BRIVIVEL180F010
    Inherits BRIVIVEL000F030

#Region "イベント"

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     出産歴有無選択動作イベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub cmb040BRIVIVEL180F010_TextChanged(sender As System.Object, e As System.EventArgs) Handles cmb040BRIVIVEL180F010.TextChanged
        ' User-driven changes are logged at NRM level. When the combo can't take focus (it is
        ' hidden or disabled, as during programmatic loading), the same message goes to DBG.
        If Me.cmb040BRIVIVEL180F010.CanFocus = True Then
            log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "出産歴有無選択変更イベント START")
        Else
            log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "出産歴有無選択変更イベント START")
        End If

        Try
            ' In reference mode the enable state of the birth-count input is left alone, so
            ' viewing a record never unlocks fields.
            If (_exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref) Then
                '出産歴変更による画面制御
                setCbChangeStatus()
            End If

        Catch ex As Exception
            ' Helpers called from here rethrow, so this is the single place where errors are
            ' reported.
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     履歴コピーボタンクリックイベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub btn068BRIVIVEL180F010_Click(sender As System.Object, e As System.EventArgs) Handles btn068BRIVIVEL180F010.Click
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "履歴コピー処理 START")

        Try

            ' The connection lives only for the copy call and is disposed when the Using block
            ' ends, even if setChNewAddress throws.
            Using BRIVIVEL_DB As New clsDB(clsSysMst.ctlConfigData, False)

                ' 「住所コピー処理」
                If cliLORRIRIA_CH.setChNewAddress(BRIVIVEL_DB, txt047BRIVIVEL000F030.Text, msk070BRIVIVEL180F010, txt074BRIVIVEL180F010, txt072BRIVIVEL180F010) Then
                    ' コピー処理正常終了の場合、次の日付項目にフォーカス設定
                    dte030BRIVIVEL000F030.Focus()
                Else
                    ' コピー処理異常終了の場合、[郵便番号]にフォーカス設定
                    Me.msk070BRIVIVEL180F010.Focus()
                End If

            End Using

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     死亡情報修正ボタンクリックイベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub btn077BRIVIVEL180F010_Click(sender As System.Object, e As System.EventArgs) Handles btn077BRIVIVEL180F010.Click
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡情報修正ボタンクリック START")

        ' Holds the death-location text across the rebinding below, because clearing DataSource
        ' wipes what the combo shows.
        Dim da_temp As String = Nothing
        Dim dcode As datMTM_DEATH_LCT_OneRec = Nothing

        ' The wait cursor is reset in Finally, so it is restored on error too.
        Me.Cursor = Cursors.WaitCursor

        Try
            Using BRIVIVEL_DB As New clsDB(clsSysMst.ctlConfigData, False)

                ' Work happens only when the death-location combo is locked. If it is already
                ' editable, the click just moves focus to it.
                If Not cmb080BRIVIVEL180F010.CanInput Then
                    '死亡場所が入力不可の場合

                    '以下の処理を事前に実行しておく
                    setDeathStatus(Enum_DeathStatus.WhenFixing)

                    '死亡場所コードを一時保管
                    da_temp = cmb080BRIVIVEL180F010.Text

                    ' The previous DataTable is disposed before it is detached, so each click does
                    ' not leave an undisposed table behind.
                    If cmb080BRIVIVEL180F010.DataSource IsNot Nothing Then
                        CType(cmb080BRIVIVEL180F010.DataSource, DataTable).Dispose()
                    End If
                    cmb080BRIVIVEL180F010.DataSource = Nothing

                    ' DisplayMember is set while DataSource is Nothing, so the new list binds
                    ' straight to the code column.
                    cmb080BRIVIVEL180F010.DisplayMember = "DEATH_LCT_CD"

                    ' The list is reloaded from the database with the Enum_M_DeathLctXFix1OutOnly
                    ' combo type. The saved text is then reselected; if it is empty, the combo
                    ' stays empty.
                    cmb080BRIVIVEL180F010.DataSource = cliComboCom.getCombo(BRIVIVEL_DB, clsComboCom.Enum_ComboType.Enum_M_DeathLctXFix1OutOnly)
                    cliCom.setComboValue(cmb080BRIVIVEL180F010, da_temp)

                    'ドロップダウン幅設定
                    cmb080BRIVIVEL180F010.setDropDownWidth()

                    ' The two ICD10 combos are built here only if cmb105 has never been bound, so
                    ' lists already loaded are not rebuilt on every click.
                    If cmb105BRIVIVEL180F010.DataSource Is Nothing Then
                        If Not String.IsNullOrEmpty(cmb080BRIVIVEL180F010.Text) Then
                            ' The location record is looked up by the combo text. A missing record
                            ' is treated like a non-"1" FIXED_CD, so both ICD10 combos are built.
                            dcode = cliMTM_DEATH_LCT.getMTM_DEATH_LCT_OneRec(BRIVIVEL_DB, cmb080BRIVIVEL180F010.Text)
                            ' FIXED_CD "1" is the same value that setDeathInOutStatus uses to hide
                            ' the ICD10 controls, so those lists are not loaded for that case.
                            If dcode Is Nothing OrElse dcode.FIXED_CD <> CStr(1) Then
                                setResetIcd10(cmb105BRIVIVEL180F010, BRIVIVEL_DB)
                                setResetIcd10(cmb108BRIVIVEL180F010, BRIVIVEL_DB)
                            End If
                        Else
                            ' With no location chosen, the ICD10 lists are loaded except in
                            ' reference mode.
                            If _exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref Then
                                setResetIcd10(cmb105BRIVIVEL180F010, BRIVIVEL_DB)
                                setResetIcd10(cmb108BRIVIVEL180F010, BRIVIVEL_DB)
                            End If
                        End If

                    End If

                End If


                ' Focus is moved to the death-location combo whether or not it was rebound.
                cmb080BRIVIVEL180F010.Focus()
                cmb080BRIVIVEL180F010.Select()

            End Using

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
            dcode = Nothing
        End Try

    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     死亡情報削除ボタンクリックイベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub btn078BRIVIVEL180F010_Click(sender As System.Object, e As System.EventArgs) Handles btn078BRIVIVEL180F010.Click
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡情報削除ボタンクリック START")

        Try
            '画面クリア
            setClearScreenDeath()
            '死亡情報画面ステータス設定
            setDeathStatus(Enum_DeathStatus.ScreenMode)

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     死亡場所選択変更イベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub cmb080BRIVIVEL180F010_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb080BRIVIVEL180F010.SelectedIndexChanged
        If Me.cmb080BRIVIVEL180F010.CanFocus = True Then
            log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡場所選択変更イベント START")
        Else
            log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡場所選択変更イベント START")
        End If

        Try
            '院内・院外選択時の画面制御
            setDeathInOutStatus()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     死亡日入力終了イベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub dte084BRIVIVEL180F010_Validated(sender As System.Object, e As System.EventArgs) Handles dte084BRIVIVEL180F010.Validated
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡日入力確定イベント START")

        Try
            ' Recomputes the age values whenever either date is confirmed, so the labels track the
            ' latest pair of dates.
            setNenTukiNiti()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     生年月日入力終了イベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub dte026BRIVIVEL000F030_Validated(sender As System.Object, e As System.EventArgs) Handles dte026BRIVIVEL000F030.Validated
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "生年月日入力確定イベント START")

        Try
            ' Same recalculation as for the death date; the birth date is the other input of
            ' setNenTukiNiti.
            setNenTukiNiti()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     直接死亡病名１ボタンクリックイベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub btn104BRIVIVEL180F010_Click(sender As System.Object, e As System.EventArgs) Handles btn104BRIVIVEL180F010.Click
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡病名１ボタンクリック START")

        Try
            ' The combo is passed so the search form is built with that combo's name and current
            ' text.
            Icd10FormProc(Me.cmb105BRIVIVEL180F010)

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     直接死亡病名２ボタンクリックイベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub btn107BRIVIVEL180F010_Click(sender As System.Object, e As System.EventArgs) Handles btn107BRIVIVEL180F010.Click
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡病名２ボタンクリック START")

        Try
            ' Same as the first disease button, but aimed at the second ICD10 combo.
            Icd10FormProc(Me.cmb108BRIVIVEL180F010)

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

#End Region

#Region "メソッド"

#Region "SP"

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     死亡日入力の際年齢と月齢と日齢をセットする</summary>
    ''' <remarks>
    '''     生年月日と死亡日を条件として、年齢、月齢、日齢を計算。</remarks>
    ''' ---------------------------------------------------------------
    Private Sub setNenTukiNiti()
        ' The three values start at 0 and stay 0 when no calculation is made, so the labels show 0
        ' rather than old values.
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡時の年齢、月齢、日齢を計算してコントロールに設定する START")
        Dim struNen As Integer = 0
        Dim struTuki As Integer = 0
        Dim struNiti As Integer = 0

        Try
            ' DateTime.MinValue marks an empty date field, which is what setClearScreenDeath
            ' writes. If either date is empty, the calculation is skipped.
            If (Not dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue)) AndAlso (Not dte084BRIVIVEL180F010.DateValue.Equals(DateTime.MinValue)) Then
                ' setCalcNenGetuNiti fills the three counters through its reference parameters.
                cliCom.setCalcNenGetuNiti(dte026BRIVIVEL000F030.DateValue, dte084BRIVIVEL180F010.DateValue, struNen, struTuki, struNiti)
            End If

            '年齢、月齢、日齢を表示
            lbl093BRIVIVEL180F010.Text = struNen
            ' The integer counters are turned into label text by implicit conversion.
            lbl095BRIVIVEL180F010.Text = struTuki
            lbl097BRIVIVEL180F010.Text = struNiti

            ' When the day count equals CST_DAYAGE_MAX, the day value and its label lbl098 are
            ' hidden together. For any other value, including 0, both are shown.
            If struNiti = clsConst.CST_DAYAGE_MAX Then
                lbl097BRIVIVEL180F010.Visible = False
                lbl098BRIVIVEL180F010.Visible = False
            Else
                lbl097BRIVIVEL180F010.Visible = True
                lbl098BRIVIVEL180F010.Visible = True
            End If

        Catch ex As Exception
            ' Rethrows so the calling handler reports the error through ErrorProc.
            Throw
        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     死亡時の転帰によってコントロール制御を行う。</summary>
    ''' <remarks>
    ''' </remarks>
    ''' <param name="emode">　画面のモード</param>
    ''' ---------------------------------------------------------------
    Private Sub setDeathStatus(ByVal emode As Enum_DeathStatus)
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡情報画面ステータス設定 START")

        Try
            '入力可/不可の場合の画面のステータスを設定
            '入力不可
            Select Case emode
                ' ScreenMode turns every CanInput flag below off and WhenFixing turns them on.
                ' The enum has no other value, so each call sets all of them.
                Case Enum_DeathStatus.ScreenMode
                    ' Both branches list the same fifteen controls, so a control added to one
                    ' branch must also be added to the other, or it keeps its old state. Only
                    ' input controls are listed; labels are not changed here.
                    Me.cmb080BRIVIVEL180F010.CanInput = False                     '死亡場所
                    Me.txt082BRIVIVEL180F010.CanInput = False
                    Me.dte084BRIVIVEL180F010.CanInput = False                     '死亡日
                    Me.msk085BRIVIVEL180F010.CanInput = False
                    Me.cmb087BRIVIVEL180F010.CanInput = False
                    Me.cmb090BRIVIVEL180F010.CanInput = False                     '死因区分
                    Me.cmb100BRIVIVEL180F010.CanInput = False
                    Me.txt103BRIVIVEL180F010.CanInput = False
                    Me.btn104BRIVIVEL180F010.CanInput = False                     '直接死亡病名１
                    Me.cmb105BRIVIVEL180F010.CanInput = False
                    Me.txt106BRIVIVEL180F010.CanInput = False
                    Me.btn107BRIVIVEL180F010.CanInput = False                     '直接死亡病名２
                    Me.cmb108BRIVIVEL180F010.CanInput = False
                    Me.txt109BRIVIVEL180F010.CanInput = False
                    'その他・詳細
                    Me.txt111BRIVIVEL180F010.CanInput = False
                    '入力可
                Case Enum_DeathStatus.WhenFixing
                    Me.cmb080BRIVIVEL180F010.CanInput = True                     '死亡場所
                    Me.txt082BRIVIVEL180F010.CanInput = True
                    Me.dte084BRIVIVEL180F010.CanInput = True                     '死亡日
                    Me.msk085BRIVIVEL180F010.CanInput = True
                    Me.cmb087BRIVIVEL180F010.CanInput = True
                    Me.cmb090BRIVIVEL180F010.CanInput = True                     '死因区分
                    Me.cmb100BRIVIVEL180F010.CanInput = True
                    Me.txt103BRIVIVEL180F010.CanInput = True
                    Me.btn104BRIVIVEL180F010.CanInput = True                     '直接死亡病名１
                    Me.cmb105BRIVIVEL180F010.CanInput = True
                    Me.txt106BRIVIVEL180F010.CanInput = True
                    Me.btn107BRIVIVEL180F010.CanInput = True                     '直接死亡病名２
                    Me.cmb108BRIVIVEL180F010.CanInput = True
                    Me.txt109BRIVIVEL180F010.CanInput = True
                    'その他・詳細
                    Me.txt111BRIVIVEL180F010.CanInput = True
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     死亡場所の院内・院外選択による画面制御</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub setDeathInOutStatus()
        ' Chooses one of two layouts. It returns early from the FIXED_CD "1" branch, and every
        ' other case falls through to the second layout.
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "院内・院外選択時の画面制御 START")

        Try
            With Me.cmb080BRIVIVEL180F010
                ' An empty text, an unbound combo or SelectedIndex -1 all skip the FIXED_CD test
                ' and get the second layout.
                If Not String.IsNullOrEmpty(Me.cmb080BRIVIVEL180F010.Text) Then
                    If .DataSource IsNot Nothing Then
                        If .SelectedIndex > -1 Then
                            ' SelectedIndex is used directly as a row index into the bound
                            ' DataTable, so the table's row order must match the list order.
                            ' FIXED_CD must be a column of that table.
                            If CType(.DataSource, DataTable).Rows(.SelectedIndex).Item("FIXED_CD").ToString = CStr(1) Then
                                '院内

                                '表示設定
                                'ラベルの表示順序が変更された場合、あわせて見直すこと
                                '死亡場所など

                                Me.cmb080BRIVIVEL180F010.Visible = True

                                ' The free-text location field txt082 is hidden in this layout.
                                Me.txt082BRIVIVEL180F010.Visible = False

                                Me.dte084BRIVIVEL180F010.Visible = True
                                Me.msk085BRIVIVEL180F010.Visible = True
                                lbl086BRIVIVEL180F010.Visible = True
                                Me.cmb087BRIVIVEL180F010.Visible = True
                                lbl088BRIVIVEL180F010.Visible = True
                                lbl089BRIVIVEL180F010.Visible = True
                                Me.cmb090BRIVIVEL180F010.Visible = True
                                lbl091BRIVIVEL180F010.Visible = True

                                lbl099BRIVIVEL180F010.Visible = True
                                Me.cmb100BRIVIVEL180F010.Visible = True
                                lbl101BRIVIVEL180F010.Visible = True
                                lbl102BRIVIVEL180F010.Visible = True
                                Me.txt103BRIVIVEL180F010.Visible = True

                                ' Both ICD10 disease buttons, combos and their text fields are
                                ' hidden here.
                                Me.btn104BRIVIVEL180F010.Visible = False
                                Me.cmb105BRIVIVEL180F010.Visible = False
                                Me.txt106BRIVIVEL180F010.Visible = False

                                Me.btn107BRIVIVEL180F010.Visible = False
                                Me.cmb108BRIVIVEL180F010.Visible = False
                                Me.txt109BRIVIVEL180F010.Visible = False
                                Me.txt111BRIVIVEL180F010.Visible = True

                                ' The fix and delete buttons are hidden in this layout whatever
                                ' the execution mode.
                                Me.btn077BRIVIVEL180F010.Visible = False
                                Me.btn078BRIVIVEL180F010.Visible = False

                                ' Controls in this layout sit 46 pixels higher than in the second
                                ' layout; for example, lbl110 is at y 110 here and at y 156 there.
                                Me.lbl110BRIVIVEL180F010.Location = New System.Drawing.Point(5, 110)
                                Me.txt111BRIVIVEL180F010.Location = New System.Drawing.Point(96, 107)
                                Me.lbl112BRIVIVEL180F010.Location = New System.Drawing.Point(691, 138)
                                Me.lbl113BRIVIVEL180F010.Location = New System.Drawing.Point(780, 135)

                                '並び変更
                                lbl089BRIVIVEL180F010.Location = New System.Drawing.Point(616, 62)
                                ' The cause-category column starts at x 616 here and at x 288 in
                                ' the second layout. Each control keeps the same offset, 72 pixels
                                ' from label to field, in both layouts.
                                Me.cmb090BRIVIVEL180F010.Location = New System.Drawing.Point(688, 59)
                                lbl091BRIVIVEL180F010.Location = New System.Drawing.Point(727, 60)

                                lbl102BRIVIVEL180F010.Location = New System.Drawing.Point(616, 86)
                                Me.txt103BRIVIVEL180F010.Location = New System.Drawing.Point(688, 83)

                                '枠縮小
                                Me.grp075BRIVIVEL180F010.Size = New System.Drawing.Size(882, 160)

                                ' The group box is 160 high here and 206 in the second layout, and
                                ' the form is 678 against 724. Both grow by the same 46 pixels the
                                ' rows move, so these numbers must change together.
                                Me.Size = New System.Drawing.Size(897, 678)
                                ' Exits before the second layout's settings below can overwrite
                                ' these ones.
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End With

            '院外
            Me.cmb080BRIVIVEL180F010.Visible = True

            ' The second layout shows the free-text location field and hides cmb087, cmb100 and
            ' their labels.
            Me.txt082BRIVIVEL180F010.Visible = True

            Me.dte084BRIVIVEL180F010.Visible = True
            Me.msk085BRIVIVEL180F010.Visible = True
            lbl086BRIVIVEL180F010.Visible = False
            Me.cmb087BRIVIVEL180F010.Visible = False
            lbl088BRIVIVEL180F010.Visible = False
            lbl089BRIVIVEL180F010.Visible = True
            Me.cmb090BRIVIVEL180F010.Visible = True
            lbl091BRIVIVEL180F010.Visible = True

            lbl099BRIVIVEL180F010.Visible = False
            Me.cmb100BRIVIVEL180F010.Visible = False
            lbl101BRIVIVEL180F010.Visible = False
            lbl102BRIVIVEL180F010.Visible = True
            Me.txt103BRIVIVEL180F010.Visible = True

            ' The ICD10 buttons, combos and text fields are visible here, so setResetIcd10 lists
            ' matter in this layout.
            Me.btn104BRIVIVEL180F010.Visible = True
            Me.cmb105BRIVIVEL180F010.Visible = True
            Me.txt106BRIVIVEL180F010.Visible = True

            Me.btn107BRIVIVEL180F010.Visible = True
            Me.cmb108BRIVIVEL180F010.Visible = True
            Me.txt109BRIVIVEL180F010.Visible = True
            Me.txt111BRIVIVEL180F010.Visible = True
            '検索モードでない場合ボタン表示
            If _exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref Then
                Me.btn077BRIVIVEL180F010.Visible = True
                Me.btn078BRIVIVEL180F010.Visible = True
            End If

            ' Rows below the ICD10 block start at y 156 and y 184: the y 110 and y 138 of the
            ' first layout plus 46.
            Me.lbl110BRIVIVEL180F010.Location = New System.Drawing.Point(5, 156)
            Me.txt111BRIVIVEL180F010.Location = New System.Drawing.Point(96, 153)

            Me.lbl112BRIVIVEL180F010.Location = New System.Drawing.Point(691, 184)
            Me.lbl113BRIVIVEL180F010.Location = New System.Drawing.Point(780, 181)

            '並び変更
            lbl089BRIVIVEL180F010.Location = New System.Drawing.Point(288, 62)
            Me.cmb090BRIVIVEL180F010.Location = New System.Drawing.Point(360, 59)
            lbl091BRIVIVEL180F010.Location = New System.Drawing.Point(399, 60)

            lbl102BRIVIVEL180F010.Location = New System.Drawing.Point(288, 86)
            Me.txt103BRIVIVEL180F010.Location = New System.Drawing.Point(360, 83)

            '枠拡張
            Me.grp075BRIVIVEL180F010.Size = New System.Drawing.Size(882, 206)
            ' Size pair of 206 and 724, 46 pixels larger than the first layout's 160 and 678.
            Me.Size = New System.Drawing.Size(897, 724)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     性別選択による画面制御</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub setGenderStatus()
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "性別選択画面制御 START")

        Try
            '女性
            If Me.cmb023BRIVIVEL000F030.Text = CStr(2) Then
                Me.pnl032BRIVIVEL180F010.Visible = True
            Else
                Me.pnl032BRIVIVEL180F010.Visible = False
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "画面制御ロジック共通"
    ''' ---------------------------------------------------------------
    ''' <summary>
    ''' Sub-Form Call - 患者検索
    ''' </summary>
    ''' <remarks></remarks>
    ''' ---------------------------------------------------------------
    Private Sub PatientFormProc()
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者検索画面表示 START")

        Try
            ' The field is reset and a new search form is created on each call. The form receives
            ' a constant, msk011's name and the prdM value, not the control itself.
            frmBRIVIVEL010F010 = Nothing
            frmBRIVIVEL010F010 = New BRIVIVEL010F010(CST_BRIVIVEL010F010, Me.msk011BRIVIVEL180F010.Name, BRIVIVEL010F010.Enum_BRIVIVEL010F010_Prd.prdM)
            nextForm(frmBRIVIVEL010F010)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    ''' Sub-Form Call - 病名検索
    ''' </summary>
    ''' <remarks></remarks>
    ''' ---------------------------------------------------------------
    Private Sub Icd10FormProc(ByVal cmb As BT_MultiComboBox)
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "病名検索画面表示 START")

        Try
            frmBRIVIVEL110F010 = Nothing
            ' The sex from cmb023 and the combo's current text are passed along with the combo's
            ' name, so the search starts from what is already on screen.
            frmBRIVIVEL110F010 = New BRIVIVEL110F010(cmb.Name, Enum_OverWrite.OverWrite, Me.cmb023BRIVIVEL000F030.Text, cmb.Text) 'MainCD=現在選択されている病名、MainNm=現在入力されている病名

            nextForm(frmBRIVIVEL110F010)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    ''' Sub-Form Call - 住所検索
    ''' </summary>
    ''' <remarks></remarks>
    ''' ---------------------------------------------------------------
    Private Sub AddressFormProc(ByVal msk As BT_Mask)
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "住所検索画面表示 START")

        Try
            frmBRIVIVEL090F010 = Nothing
            ' Only the zip control's name is handed to the address search form.
            frmBRIVIVEL090F010 = New BRIVIVEL090F010(msk.Name)

            nextForm(frmBRIVIVEL090F010)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "画面制御処理"

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     妊娠歴変更による画面制御</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub setPregencyChangeStatus()
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "妊娠歴変更処理 START")

        Try
            ' The pregnancy-count input and the birth-history combo are editable only when
            ' cmb034's text is "1". Any other value locks both.
            If Me.cmb034BRIVIVEL180F010.Text = CStr(1) Then
                Me.num037BRIVIVEL180F010.CanInput = True
                Me.cmb040BRIVIVEL180F010.CanInput = True
            Else
                Me.num037BRIVIVEL180F010.CanInput = False
                Me.cmb040BRIVIVEL180F010.CanInput = False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     出産歴変更による画面制御</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub setCbChangeStatus()
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "出産歴変更処理 START")

        Try
            ' Both selections must be "1". A birth history of "1" with cmb034 set to anything else
            ' still locks num043, because it is checked against the same combo that locks cmb040.
            If Me.cmb040BRIVIVEL180F010.Text = CStr(1) AndAlso Me.cmb034BRIVIVEL180F010.Text = CStr(1) Then
                Me.num043BRIVIVEL180F010.CanInput = True
            Else
                Me.num043BRIVIVEL180F010.CanInput = False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     死亡情報のクリア処理</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub setClearScreenDeath()
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "死亡情報をクリアする START")

        Try
            '死亡場所
            cliCom.setComboValue(Me.cmb080BRIVIVEL180F010, Nothing)
            Me.txt082BRIVIVEL180F010.Text = Nothing
            ' MinValue is the empty-date marker that setNenTukiNiti checks, so a later
            ' recalculation after clearing gives zeros.
            Me.dte084BRIVIVEL180F010.DateValue = DateTime.MinValue
            Me.msk085BRIVIVEL180F010.Text = Nothing
            '死亡原因
            cliCom.setComboValue(Me.cmb087BRIVIVEL180F010, Nothing)
            '死因区分
            cliCom.setComboValue(Me.cmb090BRIVIVEL180F010, Nothing)
            cliCom.setComboValue(Me.cmb100BRIVIVEL180F010, Nothing)
            '年齢
            Me.lbl093BRIVIVEL180F010.Text = Nothing
            '月齢
            Me.lbl095BRIVIVEL180F010.Text = Nothing
            '日齢
            Me.lbl097BRIVIVEL180F010.Text = Nothing
            '日齢ラベル非表示
            Me.lbl097BRIVIVEL180F010.Visible = False
            Me.lbl098BRIVIVEL180F010.Visible = False

            Me.txt103BRIVIVEL180F010.Text = Nothing
            '直接死亡病名１
            cliCom.setComboValue(Me.cmb105BRIVIVEL180F010, Nothing)
            Me.txt106BRIVIVEL180F010.Text = Nothing
            '直接死亡病名２
            cliCom.setComboValue(Me.cmb108BRIVIVEL180F010, Nothing)
            Me.txt109BRIVIVEL180F010.Text = Nothing
            'その他・詳細と死亡原因（その他）をクリア
            Me.txt111BRIVIVEL180F010.Text = Nothing
            ' lbl113 is cleared too, although it is a label rather than an input.
            Me.lbl113BRIVIVEL180F010.Text = Nothing

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "画面項目取得"

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     データテーブル１行目の項目を取得するメソッド</summary>
    ''' <param name="dtTbl">　DataTable</param>
    ''' <param name="itm">    対象項目</param>
    ''' <remarks></remarks>
    ''' ---------------------------------------------------------------
    Private Function getDtRXScreen(ByVal dtTbl As DataTable, ByVal itm As String) As String
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "データテーブルの有無を判断して項目を返す START")

        Try
            ' Returns Nothing for a Nothing table or a table with no rows. Otherwise it reads the
            ' named column of the first row only. An unknown column name throws, and the error is
            ' rethrown.
            If Not dtTbl Is Nothing AndAlso dtTbl.Rows.Count > 0 Then
                Return dtTbl.Rows(0).Item(itm).ToString
            End If

            Return Nothing

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "コントロール値格納"

    ''' ---------------------------------------------------------------
    ''' <summary>
    ''' ICD10コンボを再作成し、既存の値があればそれを再設定する。
    ''' </summary>
    ''' <param name="ctl">ICD10コンボ</param>
    ''' <param name="db">コマンド</param>
    ''' <remarks></remarks>
    ''' ---------------------------------------------------------------
    Private Sub setResetIcd10(ByVal ctl As BT_MultiComboBox, ByVal db As clsDB)
        ' Rebuilds one ICD10 combo's list while keeping both its code and the text of the control
        ' named in its LinkControl property.
        Dim dcode As String = Nothing
        Dim day As String = Nothing
        Dim linkCtls As Control()

        Try
            dcode = Nothing
            day = Nothing

            ' The linked control is searched for by name through all child controls, and only the
            ' first match is used. It is cast to BT_TextBox, so a match of any other type throws
            ' an InvalidCastException.
            linkCtls = Me.Controls.Find(ctl.LinkControl, True)
            If linkCtls.Length > 0 Then
                ' The linked text is saved before the combo is rebound. It is written back at the
                ' end, which replaces anything the rebinding or setComboValue put there.
                day = CType(linkCtls(0), BT_TextBox).Text
            End If

            With ctl
                'ICD10コード 表示
                dcode = .Text

                If .DataSource IsNot Nothing Then
                    CType(.DataSource, DataTable).Dispose()
                End If
                .DataSource = Nothing
                ' The combo shows the ICD10 code with the disease name as the second display
                ' column, and input is capped at 6 characters.
                .DisplayMember = "ICD10_CD"
                .DisplayMemberEx = "DISEASE_NM"
                .MaxLength = 6
            End With

            'ICD10一覧取得
            cliComboCom.setICD10Combo(Me, ctl, db)

            ' Reselects the saved code in the new list; if it was empty, the combo stays empty.
            cliCom.setComboValue(ctl, dcode)
            If linkCtls.Length > 0 Then
                CType(linkCtls(0), BT_TextBox).Text = day
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#End Region

#Region "郵便番号・住所探し"

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     住所検索ボタンクリック時のイベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub btn069BRIVIVEL180F010_Click(sender As System.Object, e As System.EventArgs) Handles btn069BRIVIVEL180F010.Click
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "郵便番号ボタンクリック START")

        Try
            ' Opens the address search for the zip-code field, the same field the history copy and
            ' the zip lookup work on.
            AddressFormProc(Me.msk070BRIVIVEL180F010)

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

#End Region

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     関連患者番号入力終了処理</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub msk011BRIVIVEL180F010_Validated(sender As System.Object, e As System.EventArgs) Handles msk011BRIVIVEL180F010.Validated
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "関連患者番号入力終了 START")

        Try
            ' Looks the related patient number up together with the current text of lbl012. The
            ' lookup's Boolean result does not change anything on screen.
            If cliQUAVOTEC_BASICINFO.isExist(Me.msk011BRIVIVEL180F010.Text, Me.lbl012BRIVIVEL180F010.Text) Then
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' ---------------------------------------------------------------
    ''' <summary>
    '''     郵便番号入力終了時イベント</summary>
    ''' <remarks>
    ''' </remarks>
    ''' ---------------------------------------------------------------
    Private Sub msk070BRIVIVEL180F010_Leave(sender As System.Object, e As System.EventArgs) Handles msk070BRIVIVEL180F010.Leave
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "郵便番号入力終了 START")

        Dim zipList As ArrayList = Nothing
        Dim miRow As datMTM_ADDRESS_OneRec = Nothing

        Try
            ' The zip lookup runs only while the address field is empty, so leaving the zip field
            ' never overwrites an address that was typed or copied in.
            If String.IsNullOrEmpty(Me.txt074BRIVIVEL180F010.Text) Then
                zipList = cliMTM_ADDRESS.getMTM_ADDRESS_Zip(Me.msk070BRIVIVEL180F010.Text)
                ' When the zip matches several rows, only the first is used; no match leaves both
                ' fields as they were.
                If Not zipList Is Nothing AndAlso zipList.Count > 0 Then
                    miRow = CType(zipList.Item(0), datMTM_ADDRESS_OneRec)
                    If Not miRow Is Nothing Then
                        With miRow
                            ' The zip field is rewritten with the stored code. The address is the
                            ' prefecture, municipality and district names joined with no
                            ' separator.
                            Me.msk070BRIVIVEL180F010.Text = .ZIP_CD
                            Me.txt074BRIVIVEL180F010.Text = .PREFECTURE_NM & .MUNICIPALITY_NM & .DISTRICT_NM
                        End With
                    End If
                End If
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

End Class
