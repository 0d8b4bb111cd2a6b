' Part of the MSR020F010 form that sends the user on to the lending screens and builds the
' lending-related queries. The six transfer buttons share one handler. It turns the button name
' into a mode number, checks the five lend-item checkboxes, and opens one of two follow-up forms
' with the search number and the checkbox states. setSql fills a clsDB command for one of three
' reads, binding the current user and search number for the two search-table reads. setLendItem
' styles and shows one checkbox from a row whose UNIT_CD and LENDITEM_RNM columns match the
' lend-item master query.
Imports TELREMEX.clsConst
Imports XCM.clsLangMst
Imports TELREMEX.clsSysMst
Imports MRP.clsComFnc
Imports MST.MST000F010

Partial Public Class MSR020F010
    Inherits MSR000F010

#Region "メンバー"
    'メンバー
    ''' <summary>
    ''' Picks which statement setSql builds. Only SEL_LENDITEM runs without user and search
    ''' parameters.
    ''' </summary>
    Private Enum ENUM_SQL As Byte
        SEL_LENDITEM
        SEL_INFO
        SEL_CND
    End Enum
#End Region

#Region "ファンクションボタン"
    '/* 機能    : 受領貸出遷移ボタン
    Private Sub btnZALVANO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn083MSR020F010.Click _
                                                                                              , btn084MSR020F010.Click _
                                                                                              , btn085MSR020F010.Click _
                                                                                              , btn086MSR020F010.Click _
                                                                                              , btn087MSR020F010.Click _
                                                                                              , btn088MSR020F010.Click
        Call log(logLevel.NRM, "btnZALVANO_Click", "受領貸出遷移ボタン START")
        Dim exeMode As Integer
        Dim form010 As ZALVANO.ZALVANO010F010
        Dim form020 As ZALVANO.ZALVANO020F010
        Dim cnt As Integer  '個数カウント変数

        ' The wait cursor set inside this Try is restored in Finally, which also runs on the early
        ' Return and Exit Sub paths, so a rejected click never leaves the cursor busy.
        Try
            '2011/9/16 ADD start  個別的に依頼で変更（MSR010と仕様異なる）
            Me.Cursor = Cursors.WaitCursor

            ' Every button requires at least one of the five lend-item checkboxes to be ticked;
            ' otherwise E0005 is shown and no form opens.
            If chk078MSR020F010.Checked = False _
                AndAlso chk079MSR020F010.Checked = False _
                AndAlso chk080MSR020F010.Checked = False _
                AndAlso chk081MSR020F010.Checked = False _
                AndAlso chk082MSR020F010.Checked = False Then

                Call showMsg("E0005")
                Return

            End If
            '2011/9/16 ADD end
            exeMode = CInt(sender.name.ToString.Substring(3, 3)) - 82
            Select Case exeMode
                Case 1, 2, 3, 4   '返却、受領、借用、希望
                    ' ZALVANO010F010 receives the search number, the mode and the five checkbox
                    ' states in the order 078 to 082.
                    form010 = New ZALVANO.ZALVANO010F010(SearchNo, _
                                                 exeMode, _
                                                 chk078MSR020F010.Checked, _
                                                 chk079MSR020F010.Checked, _
                                                 chk080MSR020F010.Checked, _
                                                 chk081MSR020F010.Checked, _
                                                 chk082MSR020F010.Checked)
                    '2011/9/21 change end

                    If form010 Is Nothing = False Then
                        ' nextForm hands control to the new form, and the local reference is then
                        ' cleared.
                        nextForm(form010)
                        form010 = Nothing
                    End If

                ' Only ZALVANO020F010 receives the state of checkbox 089. Modes 1 to 4 never pass it
                ' on.
                Case 5, 6  '要求、報告

                    ' Only mode 5 restricts the selection to exactly one lend item; mode 6 accepts
                    ' any selection that passed the non-empty check above.
                    If exeMode = 5 Then
                        ' Counts the ticked boxes among 078 to 082; for example, ticking 078 and
                        ' 080 gives cnt = 2, which is rejected below.
                        cnt = 0
                        If chk078MSR020F010.Checked = True Then
                            cnt = cnt + 1
                        End If
                        If chk079MSR020F010.Checked = True Then
                            cnt = cnt + 1
                        End If
                        If chk080MSR020F010.Checked = True Then
                            cnt = cnt + 1
                        End If
                        If chk081MSR020F010.Checked = True Then
                            cnt = cnt + 1
                        End If
                        If chk082MSR020F010.Checked = True Then
                            cnt = cnt + 1
                        End If


                        '0 or 1 or2 or 3 or4 or5
                        If cnt <> 1 Then
                            ' E0020 is shown with the text asking for a single lend item, and the
                            ' handler returns before ZALVANO020F010 is built.
                            Call showMsg("E0020", New String() {"貸出物は１個だけ選択", Nothing})
                            Exit Sub
                        End If
                    End If
                    '2011/9/2 end

                    form020 = New ZALVANO.ZALVANO020F010(SearchNo, _
                                                 exeMode, _
                                                 chk078MSR020F010.Checked, _
                                                 chk079MSR020F010.Checked, _
                                                 chk080MSR020F010.Checked, _
                                                 chk081MSR020F010.Checked, _
                                                 chk082MSR020F010.Checked, _
                                                 chk089MSR020F010.Checked)
                    If form020 Is Nothing = False Then
                        nextForm(form020)
                        form020 = Nothing
                    End If
            End Select

        Catch ex As Exception
            '例外処理
            Call ErrorProc(ex, True)
        Finally
            '2011/9/16 ADD
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "ＳＱＬ設定"
    '/* 機能    : ＳＱＬ設定
    Private Overloads Sub setSql(ByRef db As TELREMEX.clsDB, ByVal type As ENUM_SQL, ByVal ParamArray val() As Object)
        Call log(logLevel.DBG, "setSql", "ＳＱＬ設定 START")
        Try
            With db
                Select Case type
                    ' SEL_LENDITEM reads the lend-item master without parameters, keeping only
                    ' rows that have a name, ordered by lend-item code.
                    Case ENUM_SQL.SEL_LENDITEM
                        '貸出物マスタから貸出物情報を取得
                        .setSQLDa("SELECT " & _
                                        "LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM,UNIT_CD " & _
                                  " FROM MTM_LENDITEM " & _
                                  "WHERE LENDITEM_NM IS NOT NULL " & _
                                  "ORDER BY LENDITEM_CD", False) '貸出物コード

                    ' Both search-table reads share the parameter binding below, which runs after
                    ' the inner Select has set whichever statement was requested.
                    Case Else
                        Select Case type
                            ' SEL_INFO reads the search-info row for the user and search number;
                            ' SEL_CND reads the distinct non-null table codes from the search
                            ' conditions for the same key.
                            Case ENUM_SQL.SEL_INFO
                                '検索情報テーブルより情報を取得
                                .setSQLDa("SELECT " & _
                                               "SEARCH_NO,START_DT,PATIENT_NUM,HSP_HISTORY_NUM,CH_NUM,MAIN_TABLE_CD " & _
                                           " FROM MTT_SEARCH_INFO " & _
                                           "WHERE USER_CD   = @USER_CD   AND " & _
                                                 "SEARCH_NO = @SEARCH_NO", False)
                                '該当レコードを取得

                            Case ENUM_SQL.SEL_CND
                                '検索条件テーブルより検索対象テーブルを取得
                                .setSQLDa("SELECT DISTINCT TABLE_CD " & _
                                          " FROM MTT_SEARCH_CND " & _
                                          "WHERE USER_CD   = @USER_CD   AND " & _
                                                "SEARCH_NO = @SEARCH_NO   AND " & _
                                                "TABLE_CD  IS NOT NULL", False)

                        End Select
                        ' @USER_CD is bound as NVarChar from _userID and @SEARCH_NO as Int from
                        ' SearchNo, using their values at the time of the call.
                        .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@USER_CD", _userID)
                        .setParamDa("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                        .setValDa("@SEARCH_NO", SearchNo)
                End Select
            End With
        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its stack trace, so error
            ' handling is left to the caller.
            Throw
        End Try
    End Sub
#End Region

#Region "画面情報設定関数"
    '/----------------------------------------------------------------------------------------------------------/
    '/* 機能    : 貸出物マスタによる画面設定
    Private Sub setLendItem(ByVal ctl As TELREMEX.BT_CheckBox, ByVal row As DataRow)
        Call log(logLevel.DBG, "setLendItem", "貸出物マスタによる画面設定 START")
        Try
            With ctl
                ' UNIT_CD picks the text colour by lending unit (department, hospital or patient);
                ' any other value leaves the checkbox's current ForeColor unchanged.
                Select Case row("UNIT_CD")
                    Case Enum_LendUnit.Each_Dept
                        .ForeColor = CST_DEPT_COLOR
                    Case Enum_LendUnit.Each_Hosp
                        .ForeColor = CST_HOSP_COLOR
                    Case Enum_LendUnit.Each_Patient
                        .ForeColor = CST_PATIENT_COLOR
                End Select
                ' The caption comes from the LENDITEM_RNM column, and the box is then ticked and
                ' made visible, so every item set up this way starts out selected.
                .Text = row("LENDITEM_RNM").ToString
                .Checked = True
                .Visible = True
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
