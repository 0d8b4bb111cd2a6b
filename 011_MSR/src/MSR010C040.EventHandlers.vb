' Sets up an input panel: on load it fills search text lists, binds each combo box to a list taken
' from constants, from a built two-row table or from lookups read over one database connection,
' and reveals optional check box, combo and label groups only for items named in MTM_CB_DIV_ITM
' and MTM_CB_CHK_ITM. setControl runs last, after every combo has its data. A staff button and two
' text-leave handlers hand the work to StaffFormProc and setLeaveText. Each handler logs its start
' and sends any exception to the top-level form's ErrorProc instead of letting it escape.
Option Explicit On

Imports TELREMEX
Imports BRIVIVEL
Imports BRIVIVEL.clsComboCom

Partial Public Class MSR010C040
    Inherits MSR.MSR000C030

    ''' <summary>
    ''' Runs once when the control loads. Plain and dummy lists are bound first, database lookups
    ''' second, optional items third, and the setControl call with the load mode comes only after
    ''' all of them.
    ''' </summary>
    Private Sub MSR010C040_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'デザインモードのときは処理を行わない
        If DesignMode Then
            Exit Sub
        End If

        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "MSR010C040_Load", "コントロールロード START")
        'コントロールロードイベント処理
        Try

            '検索テキストのセット
            setSearchList(CONTROLS_001)
            ' Each CONTROLS_ constant is passed to setSearchList on its own, so adding a search
            ' field takes one more call here.
            setSearchList(CONTROLS_002)
            'ADD START ▽
            setSearchList(CONTROLS_003)
            setSearchList(CONTROLS_004)
            setSearchList(CONTROLS_005)
            setSearchList(CONTROLS_006)
            'ADD END △
            Dim cmb As New clsComboCom
            Dim dt As DataTable

            Try

                ' One not-match table feeds five combos. Each combo gets its own Copy, so the
                ' original can be disposed below without emptying any combo.
                dt = clsConst.getNotMatch
                ' Separate copies also keep the combos from sharing one binding list, so choosing
                ' a value in one combo does not move the selection in another.
                cmb005MSR010C040.DataSource = dt.Copy
                cmb046MSR010C040.DataSource = dt.Copy
                '2012/11/05 社会保険不適用以降は、ダミーコンボに変更
                cmb067MSR010C040.DataSource = dt.Copy
                cmb108MSR010C040.DataSource = dt.Copy
                'ADD START ▽
                cmb258MSR010C040.DataSource = dt.Copy
                'ADD END △
                dt.Dispose()
                dt = Nothing

                ' These yes/no lists also serve cmb176, cmb178, cmb180 and cmb234 to cmb242, which
                ' the two-argument setCustomCmb later shows without binding any data.
                dt = clsConst.getOnYseNo(True)
                'ADD START ▽
                cmb172MSR010C040.DataSource = dt.Copy
                'ADD END △
                cmb174MSR010C040.DataSource = dt.Copy
                cmb176MSR010C040.DataSource = dt.Copy
                cmb178MSR010C040.DataSource = dt.Copy
                cmb180MSR010C040.DataSource = dt.Copy
                'ADD START ▽
                cmb228MSR010C040.DataSource = dt.Copy
                cmb230MSR010C040.DataSource = dt.Copy
                cmb232MSR010C040.DataSource = dt.Copy
                cmb234MSR010C040.DataSource = dt.Copy
                cmb236MSR010C040.DataSource = dt.Copy
                cmb238MSR010C040.DataSource = dt.Copy
                cmb240MSR010C040.DataSource = dt.Copy
                cmb242MSR010C040.DataSource = dt.Copy
                'ADD END △
                dt.Dispose()
                dt = Nothing

                ' Every lookup below shares this one connection, and Using closes it even when a
                ' lookup throws.
                Using dc As New clsDB(clsSysMst.ctlConfigData, False)
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_CareDiv)
                    cmb003MSR010C040.DataSource = dt.Copy

                    dt.Dispose()
                    dt = Nothing

                    '20120910 Ⅰ.2 START
                    dt = getManageMark()
                    ' Each of the two combos gets a table from its own getManageMark call, so the
                    ' two lists are independent.
                    cmb018MSR010C040.DataSource = getManageMark.Copy
                    cmb080MSR010C040.DataSource = getManageMark.Copy
                    '20120910 Ⅰ.2 END
                    dt.Dispose()
                    dt = Nothing
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_CareAsstDiv)
                    cmb041MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_TestDiv)
                    cmb065MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_TestAsstDiv)
                    cmb103MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing


                    'ADD START ▽
                    '2群設定
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_CaesareanOperation)
                    cmb169MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    '1群リスト内容設定
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_CbDivCnt)
                    ' The query skips items with an empty name, and Select Case handles only codes
                    ' 1, 2, 7 and 8. Any other code, and any unnamed item, never reaches
                    ' setCustomCmb, so its controls are left as they are.
                    Using dtItem As DataTable = getDatatable(dc, "SELECT ITEM_CD,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''")
                        For Each row As DataRow In dtItem.Rows
                            Select Case row("ITEM_CD").ToString
                                Case "1"
                                    ' Example: the row with ITEM_CD "1" gets the CbDivCnt rows
                                    ' whose ITEM_CD is "1" on cmb153, with its name on chk152 and
                                    ' lbl154 shown.
                                    setCustomCmb(row, dt, chk152MSR010C040, cmb153MSR010C040, lbl154MSR010C040)
                                Case "2"
                                    setCustomCmb(row, dt, chk155MSR010C040, cmb156MSR010C040, lbl157MSR010C040)
                                Case "7"
                                    setCustomCmb(row, dt, chk158MSR010C040, cmb159MSR010C040, lbl160MSR010C040)
                                Case "8"
                                    setCustomCmb(row, dt, chk161MSR010C040, cmb162MSR010C040, lbl163MSR010C040)
                            End Select
                        Next
                    End Using
                    dt.Dispose()
                    dt = Nothing

                    ' Check items 11 to 13 pair with combos that already hold yes/no lists, so
                    ' only their captions and visibility are set here.
                    Using dtItem As DataTable = getDatatable(dc, "SELECT ITEM_CD,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''")
                        For Each row As DataRow In dtItem.Rows
                            Select Case row("ITEM_CD").ToString
                                Case "11"
                                    setCustomCmb(row, chk175MSR010C040, cmb176MSR010C040)
                                Case "12"
                                    setCustomCmb(row, chk177MSR010C040, cmb178MSR010C040)
                                Case "13"
                                    setCustomCmb(row, chk179MSR010C040, cmb180MSR010C040)
                            End Select
                        Next
                    End Using

                    '保険設定
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_CbGender)
                    cmb195MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_BloodType)
                    cmb202MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_Rh)
                    cmb205MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_CbApgarscore)
                    cmb222MSR010C040.DataSource = dt.Copy
                    cmb225MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    ' Runs the same query as above but matches codes 21 to 25 for the combos in
                    ' the insurance settings.
                    Using dtItem As DataTable = getDatatable(dc, "SELECT ITEM_CD,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''")
                        For Each row As DataRow In dtItem.Rows
                            Select Case row("ITEM_CD").ToString
                                Case "21"
                                    setCustomCmb(row, chk233MSR010C040, cmb234MSR010C040)
                                Case "22"
                                    setCustomCmb(row, chk235MSR010C040, cmb236MSR010C040)
                                Case "23"
                                    setCustomCmb(row, chk237MSR010C040, cmb238MSR010C040)
                                Case "24"
                                    setCustomCmb(row, chk239MSR010C040, cmb240MSR010C040)
                                Case "25"
                                    setCustomCmb(row, chk241MSR010C040, cmb242MSR010C040)
                            End Select
                        Next
                    End Using

                    ' The CbDivCnt table is read again because the earlier one was disposed after
                    ' items 1, 2, 7 and 8. This pass fills codes 3 to 6.
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_CbDivCnt)
                    Using dtItem As DataTable = getDatatable(dc, "SELECT ITEM_CD,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''")
                        For Each row As DataRow In dtItem.Rows
                            Select Case row("ITEM_CD").ToString
                                Case "3"
                                    setCustomCmb(row, dt, chk243MSR010C040, cmb244MSR010C040, lbl245MSR010C040)
                                Case "4"
                                    setCustomCmb(row, dt, chk246MSR010C040, cmb247MSR010C040, lbl248MSR010C040)
                                Case "5"
                                    setCustomCmb(row, dt, chk249MSR010C040, cmb250MSR010C040, lbl251MSR010C040)
                                Case "6"
                                    setCustomCmb(row, dt, chk252MSR010C040, cmb253MSR010C040, lbl254MSR010C040)
                            End Select
                        Next
                    End Using
                    dt.Dispose()
                    dt = Nothing

                    '検査設定
                    '心電図検査
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_EmergencyInMethod)
                    cmb265MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    '腹部超音波検査
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_EmergencyOutMethod)
                    cmb286MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    '上部消化管内視鏡検査
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_EmergencySevereDiv)
                    cmb307MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    '骨密度検査
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_Path)
                    cmb319MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    '血中脂質検査
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_X_Staff)
                    ' This staff list is the combo that btn330 passes to StaffFormProc.
                    cmb331MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    '動脈硬化度検査
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_VarianceChk)
                    cmb338MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    '体成分検査
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_VarianceType)
                    cmb341MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing

                    'レントゲン
                    dt = cmb.getCombo(dc, Enum_ComboType.Enum_M_VarianceReason)
                    cmb344MSR010C040.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    'ADD END △
                End Using
            Finally
                ' Only references are cleared here. An exception still passes on to the outer
                ' Catch, which reports it through ErrorProc.
                cmb = Nothing
                dt = Nothing
            End Try

            'コントロースセット
            setControl(Me, MSR000C010.ENUM_SET_CONTROL.Enum_LOAD)


        Catch ex As Exception
            ' Any failure while loading, including a failed lookup, ends up here. The rest of the
            ' load is then skipped, so setControl does not run.
            CType(TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub
#Region "イベント1"
    '職員選択ボタン
    Private Sub btnStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn330MSR010C040.Click
        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "btnStaff_Click", "職員ボタンクリック START")
        Try
            ' sender is typed Object, so name is resolved at run time. The Select Case leaves room
            ' for more buttons sharing this handler.
            Dim btnName As Object = sender.name
            Select Case btnName
                Case "btn330MSR010C040"
                    ' StaffFormProc receives the staff combo filled from the staff lookup during
                    ' load.
                    StaffFormProc(cmb331MSR010C040)
            End Select
        Catch ex As Exception
            CType(TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub
    Private Sub txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt007MSR010C040.Leave, txt069MSR010C040.Leave
        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "txt_Leave", "テキストリーブ処理 START")
        Try

            ' The name of the box that lost focus picks the target: text from txt007 goes to
            ' txt009 and text from txt069 goes to txt071, both with the ICD9CM mode.
            Select Case sender.name
                Case txt007MSR010C040.Name
                    setLeaveText(txt009MSR010C040, MSR000C010.ENUM_LEAVE_TEXT.ICD9CM, CStr(sender.text))
                Case txt069MSR010C040.Name
                    setLeaveText(txt071MSR010C040, MSR000C010.ENUM_LEAVE_TEXT.ICD9CM, CStr(sender.text))
                Case Else
                    '処理なし
            End Select
        Catch ex As Exception
            CType(TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub

#End Region
#Region "ファンクション"

    '20120910 Ⅰ.2 START
    Private Function getManageMark() As DataTable
        ' Builds a fixed two-column table (CD, NM) with code F for the initial-setting master and
        ' U for the user-made master. Each call returns a new table, which the caller owns and
        ' disposes.
        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "getManageMark", "管理記号テーブルの作成 START")
        Dim dt As DataTable
        Dim dr As DataRow
        Try
            Try
                dt = New DataTable
                With dt
                    .Columns.Add("CD")
                    .Columns.Add("NM")
                    dr = .NewRow
                    dr(0) = "F"
                    dr(1) = "初期設定マスタ"
                    .Rows.Add(dr)
                    dr = .NewRow
                    dr(0) = "U"
                    dr(1) = "ユーザ作成マスタ"
                    .Rows.Add(dr)
                End With
                Return dt
            Catch ex As Exception
                Throw
            End Try
        Finally
            ' Only the row reference is cleared. The table is returned to the caller and not
            ' disposed here.
            dr = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Shows one optional item group. The list table dt is narrowed to the rows whose ITEM_CD
    ''' equals the item row's code, and the check box, combo and optional label become visible only
    ''' when rows remain.
    ''' </summary>
    Private Sub setCustomCmb(ByVal row As DataRow, ByVal dt As DataTable, ByVal chkCtl As BT_CheckBox, ByVal cmbCtl As BT_MultiComboBox, ByVal lblCtl As Label)
        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "setCustomCmb", "可変項目の設定 START")
        Dim sdt As DataTable = Nothing
        Try
            ' Lists without an ITEM_CD column are not filtered, so every row is offered to the
            ' combo.
            If dt.Columns.Contains("ITEM_CD") Then '20121007 可変項目番号のカラム名変更対応
                Dim dr As DataRow()
                Try
                    ' Example: a row with ITEM_CD "4" gives the filter ITEM_CD='4', and only those
                    ' rows of dt are kept.
                    dr = dt.Select(String.Format("{0}='{1}'", "ITEM_CD", row("ITEM_CD").ToString))
                    If dr.Length > 0 Then
                        sdt = dr.CopyToDataTable
                    Else
                        ' CopyToDataTable throws when there are no rows, so a match with no rows
                        ' gets an empty Clone with the same columns instead.
                        sdt = dt.Clone
                    End If

                Catch ex As Exception
                    Throw
                Finally
                    dr = Nothing
                End Try
            Else
                ' A Copy is used so that dt, which the caller disposes after the loop, does not
                ' back any combo.
                sdt = dt.Copy
            End If
            ' This tests the filtered list. An item whose code matches no rows stays hidden.
            If sdt.Rows.Count > 0 Then
                With chkCtl
                    .Text = row("ITEM_NM").ToString
                    ' Example: a check box at X 10 that is 150 wide ends at 160. If the combo
                    ' starts at X 140, autosize is turned off and the caption is cut with an
                    ' ellipsis so it does not cover the combo.
                    If .Location.X + .Size.Width > cmbCtl.Location.X Then
                        .AutoSize = False
                        .AutoEllipsis = True
                    End If
                    .Visible = True
                End With
                cmbCtl.DataSource = sdt
                cmbCtl.Visible = True

                ' The label is optional. Passing Nothing shows only the check box and the combo.
                If Not lblCtl Is Nothing Then
                    lblCtl.Visible = True
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local does not affect the combo, which keeps the table as its
            ' DataSource.
            If Not sdt Is Nothing Then
                sdt = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Shows a check box item whose combo was bound during load. Unlike the other overload, it
    ''' applies no filter and makes no empty-list test, so both controls always become visible.
    ''' </summary>
    Private Sub setCustomCmb(ByVal row As DataRow, ByVal chkCtl As BT_CheckBox, ByVal cmbCtl As BT_MultiComboBox)
        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "setCustomCmb", "可変項目の設定 START")
        Try
            With chkCtl
                .Text = row("ITEM_NM").ToString
                If .Location.X + .Size.Width > cmbCtl.Location.X Then
                    .AutoSize = False
                    .AutoEllipsis = True
                End If
                .Visible = True
            End With
            ' No DataSource is set here. The combo shows the list it was given earlier in the load
            ' handler.
            cmbCtl.Visible = True

        Catch ex As Exception
            Throw
        End Try
    End Sub
    '20120910 Ⅰ.2 END
#End Region

End Class
