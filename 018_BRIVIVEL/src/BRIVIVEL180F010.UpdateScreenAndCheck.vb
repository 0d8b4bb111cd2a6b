' Builds the screen for one patient's basic and death information and validates it before saving.
' setUpdScreen looks up both records by the patient number in txt047BRIVIVEL000F030, then fills
' the fields from them or clears them. It also picks the run mode and the update-button state, and
' finishes by handing datSAVE_BASICINFO and datSAVE_DEATH to setMemoryData. ChkData collects every
' failed rule into the shared error list before deciding, then opens the error form if anything
' was added. F1KeyProc opens a lookup helper for whichever supported control has focus, and
' GenderIndexChanged runs the base handler before setGenderStatus.
Option Explicit On

Imports System.Reflection
Imports TELREMEX

Partial Public Class BRIVIVEL180F010
    Inherits BRIVIVEL000F030

    ''' <summary>
    ''' 死亡患者情報画面の操作モード列挙
    ''' </summary>
    Private Enum Enum_DeathStatus

        ''' <summary>
        ''' 画面遷移時
        ''' </summary>
        ScreenMode = 0
        ''' <summary>
        ''' 画面データ更新時
        ''' </summary>
        WhenFixing
    End Enum

#Region "フォーム初期表示処理"
    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     画面内容をDB情報で更新する </summary>
    ''' --------------------------------------------------------------------
    Protected Overrides Sub setUpdScreen()
        ' Both the patient and death lookups below use the current text of txt047BRIVIVEL000F030,
        ' so it must already hold the patient number when this runs.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "DB情報で画面内容を更新する START")
        Dim dtbBasicInfoDa As DataTable = Nothing
        Dim datDeathOneRec As datLORRIRIA_DEATH_OneRec
        Dim datMTM_DEATH_LCT_OneRec As datMTM_DEATH_LCT_OneRec
        Dim datQUAVOTEC_BASICINFO_OneRec As datQUAVOTEC_BASICINFO_OneRec = Nothing

        datDeathOneRec = Nothing
        datMTM_DEATH_LCT_OneRec = Nothing
        ' Any failure while reading or converting data leaves the screen partly filled, because
        ' the Catch only rethrows.
        Try

            ' DB情報を取得する
            '   基本情報
            dtbBasicInfoDa = cliQUAVOTEC_BASICINFO.getPatientOneRecDa(txt047BRIVIVEL000F030.Text)

            '   死亡情報
            datDeathOneRec = cliLORRIRIA_DEATH.getDeathOneRec(txt047BRIVIVEL000F030.Text)
            ' With no basic-info row, the screen switches to Add and the button settings below are
            ' left untouched. With a row, Ref is kept as is and every other mode
            ' becomes Upd.
            If dtbBasicInfoDa Is Nothing OrElse dtbBasicInfoDa.Rows.Count = 0 Then
                '   患者情報の取得結果が０件の場合

                '   新規モードとする
                _exemode = Enum_BRIVIVEL000F030_ExeMode.Ins
            Else
                ' Only a found basic-info row moves the mode off Ins here; a missing row always
                ' forces Ins regardless of the incoming mode.
                If _exemode <> Enum_BRIVIVEL000F030_ExeMode.Ref Then
                    _exemode = Enum_BRIVIVEL000F030_ExeMode.Upd
                End If

                '   データを表示する
                btn004BRIVIVEL000F030.Enabled = True
                ' This branch doesn't look at the mode, so button 004 gets the update caption and
                ' both buttons are enabled even when the mode stayed Ref.
                btn004BRIVIVEL000F030.Text = CST_UPD_TEXT
                ' When no row is found nothing here disables these buttons, so they keep whatever
                ' state they had from an earlier load.
                btn005BRIVIVEL000F030.Enabled = True
            End If

            '   死亡情報が取得できない場合は作成する
            If datDeathOneRec Is Nothing Then
                ' An empty record stands in for a missing death row, so the death fields below can
                ' be read without null checks and show the record's defaults.
                datDeathOneRec = New datLORRIRIA_DEATH_OneRec
            End If

            ' Same emptiness test as above: the first test chose the mode, this one chooses
            ' between filling and clearing the fields.
            If Not dtbBasicInfoDa Is Nothing AndAlso dtbBasicInfoDa.Rows.Count > 0 Then

                ' Only the first row is used; any further rows returned for the patient number are
                ' ignored.
                Dim BasicInfoDr As DataRow = dtbBasicInfoDa.Rows(0)

                '   患者フレーム内の表示
                txt011BRIVIVEL000F030.Text = BasicInfoDr.Item("PATIENT_NM").ToString
                ' A DBNull column gives an empty string through ToString, so null names show as
                ' blank text rather than failing.
                txt013BRIVIVEL000F030.Text = BasicInfoDr.Item("PREVIOUS1_NM").ToString
                txt015BRIVIVEL000F030.Text = BasicInfoDr.Item("PREVIOUS2_NM").ToString
                txt017BRIVIVEL000F030.Text = BasicInfoDr.Item("PATIENT_KNM").ToString
                txt019BRIVIVEL000F030.Text = BasicInfoDr.Item("PREVIOUS1_KNM").ToString
                txt021BRIVIVEL000F030.Text = BasicInfoDr.Item("PREVIOUS2_KNM").ToString
                ' Combo boxes are set by code value through cliCom.setComboValue rather than by
                ' index.
                cliCom.setComboValue(cmb023BRIVIVEL000F030, BasicInfoDr.Item("GENDER_CD").ToString)
                '   最終入院科
                cliCom.setComboValue(cmb043BRIVIVEL000F030, BasicInfoDr.Item("LASTDEPT_CD").ToString)
                '   生年月日
                If String.IsNullOrEmpty(BasicInfoDr.Item("BIRTH_DT").ToString) Then
                    ' An empty or null date is stored as DateTime.MinValue, which ChkData treats
                    ' as "not entered" for its required and ordering checks.
                    dte026BRIVIVEL000F030.DateValue = DateTime.MinValue
                Else
                    ' CDate converts the raw column value; a value that can't convert raises an
                    ' exception that the Catch passes on.
                    dte026BRIVIVEL000F030.DateValue = CDate(BasicInfoDr.Item("BIRTH_DT"))
                End If
                '   備考
                txt028BRIVIVEL000F030.Text = BasicInfoDr.Item("REMARKS").ToString
                '   初診日
                If String.IsNullOrEmpty(BasicInfoDr.Item("FIRSTHSPVST_DT").ToString) Then
                    ' Same MinValue convention as the birth date, so the ordering checks skip a
                    ' missing first-visit date.
                    dte030BRIVIVEL000F030.DateValue = DateTime.MinValue
                Else
                    dte030BRIVIVEL000F030.DateValue = CDate(BasicInfoDr.Item("FIRSTHSPVST_DT"))
                End If
                '   最終診療日
                If String.IsNullOrEmpty(BasicInfoDr.Item("LASTHSPVST_DT").ToString) Then
                    ' Missing last-visit date becomes MinValue, which ChkData's ordering checks
                    ' skip.
                    dte032BRIVIVEL000F030.DateValue = DateTime.MinValue
                Else
                    dte032BRIVIVEL000F030.DateValue = CDate(BasicInfoDr.Item("LASTHSPVST_DT"))
                End If
                '   最終退院日
                If String.IsNullOrEmpty(BasicInfoDr.Item("LASTLEFTHSP_DT").ToString) Then
                    ' Missing last-discharge date becomes MinValue, which ChkData's ordering
                    ' checks skip.
                    dte034BRIVIVEL000F030.DateValue = DateTime.MinValue
                Else
                    dte034BRIVIVEL000F030.DateValue = CDate(BasicInfoDr.Item("LASTLEFTHSP_DT"))
                End If
                '   最終更新日
                If String.IsNullOrEmpty(BasicInfoDr.Item("LASTUPD_DT").ToString) Then
                    ' Label fields are blanked instead of set to MinValue, since they are
                    ' display-only text.
                    lbl036BRIVIVEL000F030.Text = Nothing
                Else
                    ' Only the date part is shown, formatted as year/month/day with zero-padded
                    ' month and day.
                    lbl036BRIVIVEL000F030.Text = CDate(BasicInfoDr.Item("LASTUPD_DT")).ToString("yyyy/MM/dd")
                End If
                '   データキャプチャ月日
                If String.IsNullOrEmpty(BasicInfoDr.Item("DATA_CAPTURE_DT").ToString) Then
                    lbl038BRIVIVEL000F030.Text = Nothing
                Else
                    ' Same year/month/day text format as the last-update label.
                    lbl038BRIVIVEL000F030.Text = CDate(BasicInfoDr.Item("DATA_CAPTURE_DT")).ToString("yyyy/MM/dd")
                End If
                '   新規登録年月日表示項目
                If String.IsNullOrEmpty(BasicInfoDr.Item("NEW_REG_DT").ToString) Then
                    lbl040BRIVIVEL000F030.Text = Nothing
                Else
                    ' Same year/month/day text format as the other date labels.
                    lbl040BRIVIVEL000F030.Text = CDate(BasicInfoDr.Item("NEW_REG_DT")).ToString("yyyy/MM/dd")
                End If

                '   血液型コード
                cliCom.setComboValue(cmb002BRIVIVEL180F010, BasicInfoDr.Item("BLOODTYPE_CD").ToString)
                '   RHコード
                cliCom.setComboValue(cmb005BRIVIVEL180F010, BasicInfoDr.Item("RH_CD").ToString)
                '   輸血有無
                cliCom.setComboValue(cmb008BRIVIVEL180F010, BasicInfoDr.Item("BLOOD_TRAN_CHK").ToString)
                '   関連患者
                msk011BRIVIVEL180F010.Text = BasicInfoDr.Item("RELATION_PATIENT_NO").ToString
                ' The related-patient lookup runs even when RELATION_PATIENT_NO is empty; the
                ' check below decides whether its result is used.
                datQUAVOTEC_BASICINFO_OneRec = cliQUAVOTEC_BASICINFO.getPatientOneRec(BasicInfoDr.Item("RELATION_PATIENT_NO").ToString)
                ' A name is shown only when the related number is non-empty and a record came
                ' back; otherwise the name label is blanked.
                If Not datQUAVOTEC_BASICINFO_OneRec Is Nothing AndAlso Not String.IsNullOrEmpty(BasicInfoDr.Item("RELATION_PATIENT_NO").ToString) Then
                    ' Only the related patient's name is taken from the lookup record.
                    lbl012BRIVIVEL180F010.Text = datQUAVOTEC_BASICINFO_OneRec.PATIENT_NM
                Else
                    ' Clears any name left from a previously loaded patient.
                    lbl012BRIVIVEL180F010.Text = Nothing
                End If
                '   喫煙有無
                cliCom.setComboValue(cmb015BRIVIVEL180F010, BasicInfoDr.Item("SMOKING_CHK").ToString)
                '   開始年齢
                num018BRIVIVEL180F010.Text = BasicInfoDr.Item("SMOKING_START_AGE").ToString
                '   終了年齢
                num021BRIVIVEL180F010.Text = BasicInfoDr.Item("SMOKING_END_AGE").ToString
                '   喫煙本数
                num024BRIVIVEL180F010.Text = BasicInfoDr.Item("SMOKING_COUNT").ToString
                '   喫煙年数
                num027BRIVIVEL180F010.Text = BasicInfoDr.Item("SMOKING_AGE").ToString
                '   飲酒有無
                cliCom.setComboValue(cmb030BRIVIVEL180F010, BasicInfoDr.Item("DRINKING_CHK").ToString)
                '   妊娠有無
                cliCom.setComboValue(cmb034BRIVIVEL180F010, BasicInfoDr.Item("PREGNANCY_CHK").ToString)
                '   妊娠回数
                num037BRIVIVEL180F010.Text = BasicInfoDr.Item("PREGNANCY_COUNT").ToString
                '   診療対象者フラグコード
                cliCom.setComboValue(cmb040BRIVIVEL180F010, BasicInfoDr.Item("CB_CHK").ToString)
                '   CB数
                num043BRIVIVEL180F010.Text = BasicInfoDr.Item("CB_COUNT").ToString
                '   初潮年齢
                num046BRIVIVEL180F010.Text = BasicInfoDr.Item("MENARCHE_AGE").ToString
                '   閉経年齢
                num049BRIVIVEL180F010.Text = BasicInfoDr.Item("MENOPAUSE_AGE").ToString
                '   国籍
                cliCom.setComboValue(cmb055BRIVIVEL180F010, BasicInfoDr.Item("NATIONALITY_CD").ToString)
                '   本籍地住所
                cliCom.setComboValue(cmb058BRIVIVEL180F010, BasicInfoDr.Item("DOMICILE_ADDRESS_CD").ToString)
                ' The free-text domicile address is filled next to the domicile code combo, and
                ' the two are set independently.
                txt060BRIVIVEL180F010.Text = BasicInfoDr.Item("DOMICILE_ADDRESS").ToString
                '   連絡先者氏名
                txt064BRIVIVEL180F010.Text = BasicInfoDr.Item("CONTACT_PATIENT_NM").ToString
                '   続柄
                cliCom.setComboValue(cmb066BRIVIVEL180F010, BasicInfoDr.Item("CONTACT_RELATION").ToString)
                '   連絡先郵便番号
                msk070BRIVIVEL180F010.Text = BasicInfoDr.Item("CONTACT_ZIP_CD").ToString
                '   電話番号
                txt072BRIVIVEL180F010.Text = BasicInfoDr.Item("CONTACT_TELNUMBER").ToString
                '   住所
                txt074BRIVIVEL180F010.Text = BasicInfoDr.Item("CONTACT_ADDRESS").ToString

            Else
                ' 基本情報が取得できない場合の初期化

                '   患者フレーム内の表示
                txt011BRIVIVEL000F030.Text = Nothing
                ' The clearing branch resets every field the filling branch sets, so no values
                ' from a previously shown patient remain.
                txt013BRIVIVEL000F030.Text = Nothing
                txt015BRIVIVEL000F030.Text = Nothing
                txt017BRIVIVEL000F030.Text = Nothing
                txt019BRIVIVEL000F030.Text = Nothing
                txt021BRIVIVEL000F030.Text = Nothing
                ' Passing Nothing to setComboValue is how the combos are emptied here.
                cliCom.setComboValue(cmb023BRIVIVEL000F030, Nothing)
                '   生年月日
                dte026BRIVIVEL000F030.DateValue = Nothing
                '   備考
                txt028BRIVIVEL000F030.Text = Nothing
                '   初診日
                dte030BRIVIVEL000F030.DateValue = Nothing
                '   最終診療日
                dte032BRIVIVEL000F030.DateValue = Nothing
                '   最終退院日
                dte034BRIVIVEL000F030.DateValue = Nothing
                '   最終更新日
                lbl036BRIVIVEL000F030.Text = Nothing
                '   データキャプチャ月日
                lbl038BRIVIVEL000F030.Text = Nothing
                '   新規登録年月日表示項目
                lbl040BRIVIVEL000F030.Text = Nothing

                '   血液型コード
                cliCom.setComboValue(cmb002BRIVIVEL180F010, Nothing)
                '   RHコード
                cliCom.setComboValue(cmb005BRIVIVEL180F010, Nothing)
                '   輸血有無
                cliCom.setComboValue(cmb008BRIVIVEL180F010, Nothing)
                '   関連患者
                msk011BRIVIVEL180F010.Text = Nothing
                ' The related patient's name label is cleared together with its number.
                lbl012BRIVIVEL180F010.Text = Nothing
                '   喫煙有無
                cliCom.setComboValue(cmb015BRIVIVEL180F010, Nothing)
                '   開始年齢
                num018BRIVIVEL180F010.Text = Nothing
                '   終了年齢
                num021BRIVIVEL180F010.Text = Nothing
                '   喫煙本数
                num024BRIVIVEL180F010.Text = Nothing
                '   喫煙年数
                num027BRIVIVEL180F010.Text = Nothing
                '   飲酒有無
                cliCom.setComboValue(cmb030BRIVIVEL180F010, Nothing)
                '   妊娠有無
                cliCom.setComboValue(cmb034BRIVIVEL180F010, Nothing)
                '   妊娠回数
                num037BRIVIVEL180F010.Text = Nothing
                '   診療対象者フラグコード
                cliCom.setComboValue(cmb040BRIVIVEL180F010, Nothing)
                '   CB数
                num043BRIVIVEL180F010.Text = Nothing
                '   初潮年齢
                num046BRIVIVEL180F010.Text = Nothing
                '   閉経年齢
                num049BRIVIVEL180F010.Text = Nothing
                '   国籍
                cliCom.setComboValue(cmb055BRIVIVEL180F010, Nothing)
                '   本籍地住所
                cliCom.setComboValue(cmb058BRIVIVEL180F010, Nothing)
                ' The domicile text is cleared along with its code.
                txt060BRIVIVEL180F010.Text = Nothing
                '   連絡先者氏名
                txt064BRIVIVEL180F010.Text = Nothing
                '   続柄
                cliCom.setComboValue(cmb066BRIVIVEL180F010, Nothing)
                '   連絡先郵便番号
                msk070BRIVIVEL180F010.Text = Nothing
                '   電話番号
                txt072BRIVIVEL180F010.Text = Nothing
                '   住所
                txt074BRIVIVEL180F010.Text = Nothing

            End If

            '   死亡場所コード
            cliCom.setComboValue(cmb080BRIVIVEL180F010, datDeathOneRec.DEATH_LCT_CD)
            '   死亡場所
            txt082BRIVIVEL180F010.Text = datDeathOneRec.DEATH_LCT
            '   死亡日
            dte084BRIVIVEL180F010.DateValue = datDeathOneRec.DEATH_DT
            '   死亡時刻
            msk085BRIVIVEL180F010.Text = datDeathOneRec.DEATH_TIME
            '   死亡区分
            cliCom.setComboValue(cmb087BRIVIVEL180F010, datDeathOneRec.DEATH_DIV)
            '   病理解剖
            cliCom.setComboValue(cmb090BRIVIVEL180F010, datDeathOneRec.AUTOPSY_CHK)
            '   術後有無による死亡
            cliCom.setComboValue(cmb100BRIVIVEL180F010, datDeathOneRec.AFTER_OPE_DEATH_DIV)
            '年齢
            lbl093BRIVIVEL180F010.Text = datDeathOneRec.DEATH_AGE
            '生後月齢
            lbl095BRIVIVEL180F010.Text = datDeathOneRec.DEATH_MONTH_AGE
            '生後日齢
            lbl097BRIVIVEL180F010.Text = datDeathOneRec.DEATH_DAY_AGE
            ' The day-age value and lbl098 are hidden together once DEATH_DAY_AGE reaches
            ' clsConst.CST_DAYAGE_MAX: a day age equal to the constant hides both, one below it
            ' shows both.
            If clsConst.CST_DAYAGE_MAX <= datDeathOneRec.DEATH_DAY_AGE Then
                ' Hides the day-age value label.
                lbl097BRIVIVEL180F010.Visible = False
                ' Hides lbl098 along with it.
                lbl098BRIVIVEL180F010.Visible = False
            Else
                ' Shown again explicitly because an earlier load may have hidden them.
                lbl097BRIVIVEL180F010.Visible = True
                ' Shows lbl098 again together with the value.
                lbl098BRIVIVEL180F010.Visible = True
            End If
            '剖検番号
            txt103BRIVIVEL180F010.Text = datDeathOneRec.AUTOPSY_NO
            '主病名
            cliCom.setManyValueComboValue(cmb105BRIVIVEL180F010, datDeathOneRec.DEATH_DISEASE1_CD, "", "")
            ' The disease name text is filled separately from its code combo; the two extra combo
            ' arguments are passed as empty strings.
            txt106BRIVIVEL180F010.Text = datDeathOneRec.DEATH_DISEASE1
            '副病名
            cliCom.setManyValueComboValue(cmb108BRIVIVEL180F010, datDeathOneRec.DEATH_DISEASE2_CD, "", "")
            ' Same code-then-text pairing as the main disease.
            txt109BRIVIVEL180F010.Text = datDeathOneRec.DEATH_DISEASE2
            '   治療に関連した直接原因
            txt111BRIVIVEL180F010.Text = datDeathOneRec.DEATH_REMARKS
            '   最終更新日
            If datDeathOneRec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                ' DateTime.MinValue in the death record means "no date", so the label is blanked.
                lbl113BRIVIVEL180F010.Text = Nothing
            Else
                ' Same year/month/day text format as the basic-info date labels.
                lbl113BRIVIVEL180F010.Text = datDeathOneRec.LASTUPD_DT.ToString("yyyy/MM/dd")
            End If

            '   DBの値をメモリにコピー
            setMemoryData(datSAVE_BASICINFO, datSAVE_DEATH)

        Catch ex As Exception
            ' Rethrows unchanged so the caller sees the original exception and stack.
            Throw
        End Try
    End Sub

#End Region

#Region "入力チェック"
    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     入力チェック処理 </summary>
    ''' <returns>
    '''      True  :OK
    '''      False :NG</returns>
    ''' --------------------------------------------------------------------
    Protected Overrides Function ChkData() As Boolean
        ' Errors are not returned one at a time; each failed rule is added with addErrList, and
        ' the total is checked at the end.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "入力チェック START")
        Dim datMTM_DEATH_LCT_OneRec As datMTM_DEATH_LCT_OneRec = Nothing
        ' The connection object is created only for the death-location checks and released in
        ' their Finally block.
        Dim clsDB As clsDB

        ' ValidateChildren runs first; if any child control fails its own validation, the method
        ' returns False before adding anything to the error list.
        Try
            '   フォーカス失う
            If ValidateChildren() = False Then Return False

            '   必須チェック
            If String.IsNullOrEmpty(txt011BRIVIVEL000F030.Text) Then addErrList("E0001", txt011BRIVIVEL000F030.Name, lbl010BRIVIVEL000F030.Text, Nothing)
            '   必須チェック
            If String.IsNullOrEmpty(txt017BRIVIVEL000F030.Text) Then addErrList("E0001", txt017BRIVIVEL000F030.Name, lbl016BRIVIVEL000F030.Text, Nothing)
            '   必須チェック
            If String.IsNullOrEmpty(cmb023BRIVIVEL000F030.Text) Then addErrList("E0001", cmb023BRIVIVEL000F030.Name, lbl022BRIVIVEL000F030.Text, Nothing)
            '   必須チェック
            If dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) Then addErrList("E0001", dte026BRIVIVEL000F030.Name, lbl025BRIVIVEL000F030.Text, Nothing)
            '   大小関係チェック
            If Not dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso _
                Not dte030BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso _
                (dte026BRIVIVEL000F030.DateValue > dte030BRIVIVEL000F030.DateValue) Then
                ' Ordering rules apply only when both dates are entered (not MinValue). The error
                ' goes on the birth-date control, with both labels joined by "、" as the label and
                ' as the first message parameter.
                addErrList("E0006", dte026BRIVIVEL000F030.Name, lbl025BRIVIVEL000F030.Text & "、" & lbl029BRIVIVEL000F030.Text, New String() {lbl025BRIVIVEL000F030.Text & "、" & lbl029BRIVIVEL000F030.Text, Nothing})
            End If
            '   大小関係チェック
            If Not dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso _
                Not dte032BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso _
                (dte026BRIVIVEL000F030.DateValue > dte032BRIVIVEL000F030.DateValue) Then
                ' Birth date must not be later than the last-visit date; the error is reported on
                ' the birth-date control.
                addErrList("E0006", dte026BRIVIVEL000F030.Name, lbl025BRIVIVEL000F030.Text & "、" & lbl031BRIVIVEL000F030.Text, New String() {lbl025BRIVIVEL000F030.Text & "、" & lbl031BRIVIVEL000F030.Text, Nothing})
            End If
            '   大小関係チェック
            If Not dte026BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso _
                Not dte034BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso _
                (dte026BRIVIVEL000F030.DateValue > dte034BRIVIVEL000F030.DateValue) Then
                ' Birth date must not be later than the last-discharge date; the last-discharge
                ' date has no other ordering rule here.
                addErrList("E0006", dte026BRIVIVEL000F030.Name, lbl025BRIVIVEL000F030.Text & "、" & lbl033BRIVIVEL000F030.Text, New String() {lbl025BRIVIVEL000F030.Text & "、" & lbl033BRIVIVEL000F030.Text, Nothing})
            End If
            '   大小関係チェック
            If Not dte030BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso _
                Not dte032BRIVIVEL000F030.DateValue.Equals(DateTime.MinValue) AndAlso _
                (dte030BRIVIVEL000F030.DateValue > dte032BRIVIVEL000F030.DateValue) Then
                ' First-visit date must not be later than last-visit date; this error is attached
                ' to the first-visit control instead.
                addErrList("E0006", dte030BRIVIVEL000F030.Name, lbl029BRIVIVEL000F030.Text & "、" & lbl031BRIVIVEL000F030.Text, New String() {lbl029BRIVIVEL000F030.Text & "、" & lbl031BRIVIVEL000F030.Text, Nothing})
            End If
            '   存在チェック
            If Not String.IsNullOrEmpty(msk011BRIVIVEL180F010.Text) Then
                ' A related patient number is rejected when it equals the patient's own number or
                ' when isExist finds no such patient.
                If txt047BRIVIVEL000F030.Text = msk011BRIVIVEL180F010.Text OrElse _
                cliQUAVOTEC_BASICINFO.isExist(msk011BRIVIVEL180F010.Text) = False Then
                    ' The error label is the text of button 010 rather than a field label.
                    addErrList("E0021", msk011BRIVIVEL180F010.Name, btn010BRIVIVEL180F010.ButtonText, New String() {"関連患者番号が存在しないか入力中の患者番号", Nothing})
                End If
            End If
            '   死亡場所との整合性チェック
            If (cmb080BRIVIVEL180F010.CanInput = False AndAlso String.IsNullOrEmpty(cmb080BRIVIVEL180F010.Text) = False) OrElse _
            cmb080BRIVIVEL180F010.CanInput Then
                '   死亡場所が入院の場合の整合性チェック
                If Not String.IsNullOrEmpty(cmb080BRIVIVEL180F010.Text) Then
                    ' Together with the inner empty-text test, these checks run only when a
                    ' death-location value is present, whether or not the combo is editable.
                    clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                    Try
                        ' The death-location master is looked up by the combo's current Text.
                        datMTM_DEATH_LCT_OneRec = cliMTM_DEATH_LCT.getMTM_DEATH_LCT_OneRec(clsDB, cmb080BRIVIVEL180F010.Text)
                        ' The death-date rules apply when no master row is found or its FIXED_CD
                        ' is anything other than "1"; when FIXED_CD is "1", none of them run.
                        If datMTM_DEATH_LCT_OneRec Is Nothing OrElse datMTM_DEATH_LCT_OneRec.FIXED_CD <> CStr(1) Then
                            '   死亡日
                            If dte084BRIVIVEL180F010.DateValue.Equals(DateTime.MinValue) Then addErrList("E0001", Me.dte084BRIVIVEL180F010.Name, Me.lbl083BRIVIVEL180F010.Text, Nothing)
                            '   入院期間との整合性チェックを行う
                            If Not dte084BRIVIVEL180F010.DateValue.Equals(DateTime.MinValue) AndAlso _
                                cliLORRIRIA_CH.chkChStrEndToDeathDt(clsDB, Me.txt047BRIVIVEL000F030.Text, Me.dte084BRIVIVEL180F010.DateValue) = False Then
                                ' Added when the death date is entered and
                                ' cliLORRIRIA_CH.chkChStrEndToDeathDt returns False for this
                                ' patient.
                                addErrList("E0021", Me.dte084BRIVIVEL180F010.Name, Me.lbl083BRIVIVEL180F010.Text, New String() {"死亡日に開始日または終了日より以前の日付", Nothing})
                            End If
                            '   生年月日との整合性チェックを行う
                            If Not dte084BRIVIVEL180F010.DateValue.Equals(DateTime.MinValue) AndAlso _
                                dte026BRIVIVEL000F030.DateValue > dte084BRIVIVEL180F010.DateValue Then
                                ' A birth date of MinValue is never greater than a real death
                                ' date, so this fires only when both dates are entered.
                                addErrList("E0021", Me.dte084BRIVIVEL180F010.Name, Me.lbl083BRIVIVEL180F010.Text, New String() {"死亡日に生年月日より以前の日付", Nothing})
                            End If
                        End If
                    Finally
                        ' Runs even if the master lookup or the period check throws, so the
                        ' connection is disposed on every path.
                        If Not clsDB Is Nothing Then clsDB.Dispose()
                    End Try
                End If
            End If

            ' Every check above has had its chance to add errors, so the user sees all problems at
            ' once instead of one per save attempt.
            If getErrCount() > 0 Then
                '   エラー一覧がある場合
                nextErrForm()
                ' nextErrForm is called before returning False, so the error display appears
                ' whenever the check fails.
                Return False
            End If

            ' Reached only when ValidateChildren passed and no rule added an error.
            Return True

        Catch ex As Exception
            ' Rethrows unchanged; a failure here propagates instead of counting as a failed check.
            Throw
        End Try
    End Function
#End Region

#Region "F1キー押下処理"
    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     F1キークリック時に発生する処理 </summary>
    ''' --------------------------------------------------------------------
    Public Overrides Function F1KeyProc() As Boolean
        ' The base F1 handling always runs first, then at most one screen-specific helper is
        ' opened.
        log(clsSysMst.logLevel.NRM, MethodInfo.GetCurrentMethod.Name, "F1キークリック START")
        ' The helper chosen depends on the focused control, and only if that control currently
        ' accepts input.
        Try

            ' 共通処理
            MyBase.F1KeyProc()

            ' 関連患者
            If msk011BRIVIVEL180F010.CanInput AndAlso Me.ActiveControl.Name = msk011BRIVIVEL180F010.Name Then
                ' Opens the patient lookup when the related-patient number has focus.
                PatientFormProc()
                '   主病名
            ElseIf cmb105BRIVIVEL180F010.CanInput AndAlso Me.ActiveControl.Name = cmb105BRIVIVEL180F010.Name Then
                ' The same ICD-10 lookup serves both disease combos; the target combo is passed
                ' in.
                Icd10FormProc(cmb105BRIVIVEL180F010)
                '   副病名
            ElseIf cmb108BRIVIVEL180F010.CanInput AndAlso Me.ActiveControl.Name = cmb108BRIVIVEL180F010.Name Then
                ' Secondary disease combo uses the same lookup as the main one.
                Icd10FormProc(cmb108BRIVIVEL180F010)
                '   連絡先郵便番号
            ElseIf msk070BRIVIVEL180F010.CanInput AndAlso Me.ActiveControl.Name = msk070BRIVIVEL180F010.Name Then
                ' The postal-code field gets the address lookup with that field passed in.
                AddressFormProc(msk070BRIVIVEL180F010)
            End If

            ' Returns True whether or not any helper was opened.
            Return True

        Catch ex As Exception
            ' Rethrows unchanged to the caller.
            Throw
        End Try
    End Function
#End Region

#Region "性別変更時処理"

    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     性別コンボボックス変更時イベント </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------
    Protected Overrides Sub GenderIndexChanged(sender As System.Object, e As System.EventArgs)
        ' The base handler runs before setGenderStatus, so this screen's gender-dependent settings
        ' are applied after the shared ones.
        log(clsSysMst.logLevel.DBG, MethodInfo.GetCurrentMethod.Name, "性別変更イベント START")
        Try
            ' Shared gender-change handling.
            MyBase.GenderIndexChanged(sender, e)
            ' Applies this screen's gender-dependent state.
            setGenderStatus()

        Catch ex As Exception
            ' Rethrows unchanged to the event's caller.
            Throw
        End Try
    End Sub
#End Region

End Class
