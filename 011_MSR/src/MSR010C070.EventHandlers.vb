' Builds a search panel at load time and wires a dependent pair of combo boxes. Load sets up four
' search-list groups, then opens one database connection. Over it, Load fills four groups of ten
' combos, each combo getting its own copy of a lookup table per combo type. It also loads the full
' table held in cmbDt. After a selection is committed in one of the last ten combos, cmbDt rows
' matching that item's ITEM_CD become the data source of the combo whose number is one higher, so
' cmbDt must be filled by Load before any selection. Failures are passed to the top-level
' frmBase's ErrorProc.
Imports TELREMEX
Imports BRIVIVEL
Imports MRP

Partial Public Class MSR010C070
    Inherits MSR.MSR000C030

#Region "変数"

#End Region

#Region "クラス定数"

#End Region

#Region "イベント処理"

    Private Sub MSR010C070_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Returns at design time, before any database access or any cast of TopLevelControl to
        ' frmBase.
        If DesignMode Then
            Return
        End If
        '　### 2014.01.30 COMBO修正 ####
        'DBからコンボ汎用項目情報の取得
        Dim cComboCom As clsComboCom
        Dim ComboDt As DataTable

        ' The top-level control must be a frmBase. This cast runs before the Try, so a failure
        ' here is not routed to ErrorProc.
        Call CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "MSR010C070_Load", "コントロールロード START")

        Try
            'コントロール設定（検索欄）
            setSearchList(CONTROLS_001)
            setSearchList(CONTROLS_002)
            setSearchList(CONTROLS_003)
            setSearchList(CONTROLS_004)

            cComboCom = New clsComboCom
            Try
                ' One connection serves every getCombo call. Using closes it even when a call
                ' throws.
                Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)

                    ComboDt = cComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Asst2Itm1)
                    ' Each combo gets its own Copy, because combos bound to one shared DataTable
                    ' would share a binding position and move their selections together.
                    cmb003MSR010C070.DataSource = ComboDt.Copy
                    cmb007MSR010C070.DataSource = ComboDt.Copy
                    cmb011MSR010C070.DataSource = ComboDt.Copy
                    cmb015MSR010C070.DataSource = ComboDt.Copy
                    cmb019MSR010C070.DataSource = ComboDt.Copy
                    cmb023MSR010C070.DataSource = ComboDt.Copy
                    cmb027MSR010C070.DataSource = ComboDt.Copy
                    cmb031MSR010C070.DataSource = ComboDt.Copy
                    cmb035MSR010C070.DataSource = ComboDt.Copy
                    cmb039MSR010C070.DataSource = ComboDt.Copy
                    ' The original is disposed and cleared once all ten combos hold their copies.
                    ' The same pattern repeats for each later group.
                    ComboDt.Dispose()
                    ComboDt = Nothing


                    ComboDt = cComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Asst2Itm2)
                    cmb044MSR010C070.DataSource = ComboDt.Copy
                    cmb049MSR010C070.DataSource = ComboDt.Copy
                    cmb054MSR010C070.DataSource = ComboDt.Copy
                    cmb059MSR010C070.DataSource = ComboDt.Copy
                    cmb064MSR010C070.DataSource = ComboDt.Copy
                    cmb069MSR010C070.DataSource = ComboDt.Copy
                    cmb074MSR010C070.DataSource = ComboDt.Copy
                    cmb079MSR010C070.DataSource = ComboDt.Copy
                    cmb084MSR010C070.DataSource = ComboDt.Copy
                    cmb089MSR010C070.DataSource = ComboDt.Copy
                    ComboDt.Dispose()
                    ComboDt = Nothing

                    ComboDt = cComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Asst2Itm4)

                    cmb095MSR010C070.DataSource = ComboDt.Copy
                    cmb100MSR010C070.DataSource = ComboDt.Copy
                    cmb105MSR010C070.DataSource = ComboDt.Copy
                    cmb110MSR010C070.DataSource = ComboDt.Copy
                    cmb115MSR010C070.DataSource = ComboDt.Copy
                    cmb120MSR010C070.DataSource = ComboDt.Copy
                    cmb125MSR010C070.DataSource = ComboDt.Copy
                    cmb130MSR010C070.DataSource = ComboDt.Copy
                    cmb135MSR010C070.DataSource = ComboDt.Copy
                    cmb140MSR010C070.DataSource = ComboDt.Copy
                    ComboDt.Dispose()
                    ComboDt = Nothing

                    '### 2016.03.16 ITサポート覧追加 ####
                    ComboDt = cComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Asst2Itm5)

                    ' These ten combos are the parents handled in cmb_SelectionChangeCommitted.
                    ' Their paired children start unbound until a selection is committed.
                    cmb146MSR010C070.DataSource = ComboDt.Copy
                    cmb149MSR010C070.DataSource = ComboDt.Copy
                    cmb152MSR010C070.DataSource = ComboDt.Copy
                    cmb155MSR010C070.DataSource = ComboDt.Copy
                    cmb158MSR010C070.DataSource = ComboDt.Copy
                    cmb161MSR010C070.DataSource = ComboDt.Copy
                    cmb164MSR010C070.DataSource = ComboDt.Copy
                    cmb167MSR010C070.DataSource = ComboDt.Copy
                    cmb170MSR010C070.DataSource = ComboDt.Copy
                    cmb173MSR010C070.DataSource = ComboDt.Copy
                    ComboDt.Dispose()
                    ComboDt = Nothing

                    'DBから情報の取得(全て)
                    cmbDt = cComboCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Asst2Cnt)

                End Using

            Finally
                ' Only local references are cleared here. cmbDt stays loaded for the selection
                ' handler.
                cComboCom = Nothing
                ComboDt = Nothing
            End Try

            'コントロール状態設定
            Call setControl(Me, ENUM_SET_CONTROL.ENUM_LOAD)

            'フォーカス設定
            Call setFocus()

        Catch ex As Exception
            ' Any error from search setup, combo loading, control state setting or focus setting
            ' ends up here.
            Call CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "コンボ選択"
    ''' <summary>
    ''' Runs only for the ten parent combos listed in Handles. Each one maps to the child whose
    ''' number is one higher, for example cmb146 to cmb147.
    ''' </summary>
    Private Sub cmb_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb173MSR010C070.SelectionChangeCommitted, cmb170MSR010C070.SelectionChangeCommitted, cmb167MSR010C070.SelectionChangeCommitted, cmb164MSR010C070.SelectionChangeCommitted, cmb161MSR010C070.SelectionChangeCommitted, cmb158MSR010C070.SelectionChangeCommitted, cmb155MSR010C070.SelectionChangeCommitted, cmb152MSR010C070.SelectionChangeCommitted, cmb149MSR010C070.SelectionChangeCommitted, cmb146MSR010C070.SelectionChangeCommitted

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "cmb_SelectionChangeCommitted", "コンボ項目選択処理 START")

        Try
            Dim combo As BT_MultiComboBox = CType(sender, BT_MultiComboBox)

            Dim cmb007 As BT_MultiComboBox

            ' Matches on the control Name. Case Else returns without touching any child.
            Select Case combo.Name
                '胎生期
                Case cmb146MSR010C070.Name
                    cmb007 = cmb147MSR010C070

                Case cmb149MSR010C070.Name
                    cmb007 = cmb150MSR010C070

                Case cmb152MSR010C070.Name
                    cmb007 = cmb153MSR010C070

                Case cmb155MSR010C070.Name
                    cmb007 = cmb156MSR010C070

                Case cmb158MSR010C070.Name
                    cmb007 = cmb159MSR010C070

                Case cmb161MSR010C070.Name
                    cmb007 = cmb162MSR010C070

                Case cmb164MSR010C070.Name
                    cmb007 = cmb165MSR010C070

                Case cmb167MSR010C070.Name
                    cmb007 = cmb168MSR010C070

                Case cmb170MSR010C070.Name
                    cmb007 = cmb171MSR010C070

                Case cmb173MSR010C070.Name
                    cmb007 = cmb174MSR010C070

                Case Else
                    Return
            End Select

            Dim tmpDt As DataTable
            Dim tmpDrs As System.Data.DataRow()

            ' With no selection, the child is rebound to Nothing and becomes empty.
            If combo.SelectedIndex = -1 Then
                tmpDt = Nothing
            Else
                ' The selected row is read from the parent's own bound table by SelectedIndex. Its
                ' ITEM_CD filters cmbDt; for example, ITEM_CD A1 gives the filter ITEM_CD ='A1'.
                tmpDrs = cmbDt.Select(String.Format("ITEM_CD ='{0}'", CType(combo.DataSource, DataTable).Rows(combo.SelectedIndex).Item("ITEM_CD").ToString))

                Try
                    If tmpDrs IsNot Nothing AndAlso tmpDrs.Length > 0 Then
                        ' CopyToDataTable throws on an empty row set, hence the length check. When
                        ' no row matches, the child is left with no data.
                        tmpDt = tmpDrs.CopyToDataTable()
                    Else
                        tmpDt = Nothing
                    End If
                Catch ex As Exception
                    ' Rethrown to the outer Catch, which reports it through ErrorProc.
                    Throw
                Finally
                    tmpDrs = Nothing
                End Try
            End If

            With cmb007
                ' The index is cleared before the data source is swapped, so no earlier selection
                ' stays on the child.
                .SelectedIndex = -1
                .DataSource = tmpDt
                ' Called after every rebinding, including when the source is Nothing.
                .setDropDownWidth()
            End With

            combo = Nothing

        Catch ex As Exception
            Call CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "フォーカス制御"
    'フォーカス設定
    Protected Overrides Sub setFocus()
        ' Overrides the base focus step. Load calls it last, after setControl.
        Call CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "setFocus", "フォーカス設定 START")

        Try

            ' The tab page is selected first, so the checkbox on it is showing when it takes
            ' focus.
            tab001MSR000C020.SelectedTab = tpg001MSR010C070
            chk002MSR010C070.Select()

        Catch ex As Exception
            ' Rethrown to the caller; in Load, its Catch reports the error.
            Throw
        End Try

    End Sub

#End Region

End Class
