' Event handlers for a user control derived from MSR000C020. On load, the control fills its combo
' boxes: one lookup table comes from getNotMatch and seven come from clsComboCom through a single
' database connection. It then applies the shared setControl initialisation and adjusts one radio
' pair based on a lending unit code. Radio-button handlers swap checkbox and radio captions and
' enable or disable dependent checkboxes. A button opens a file dialog for txt229MSR010C110, and
' disposal empties PatientNo. Every handler logs and reports errors through the top-level control
' cast to frmBase, so the control must be hosted in a frmBase.
Imports System.Reflection
Imports MRP.clsLog
Imports TELREMEX.clsConst
Imports XCM.clsLang
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst
Imports XCM.InputCheck
Partial Public Class MSR010C110
    Inherits MSR000C020

    ''' <summary>
    ''' アンロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR010C110_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '開始ログ
        If Not Me.TopLevelControl Is Nothing Then
            ' The null check matters because casting Nothing yields Nothing, and calling log on it
            ' would throw during disposal once the control has been detached from its form.
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, _
                                                       "MSR010C110_Disposed", "コントロール廃棄　START")
        End If
        Try
        Catch ex As Exception
            Throw
        Finally
            ' The Finally block empties PatientNo and then drops the reference when the control is
            ' disposed.
            PatientNo.Clear()
            PatientNo = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' I:画面オブジェクトの初期化処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub MSR010C110_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'デザインモード判定
        If Me.DesignMode Then Return

        ' Unlike the disposal handler, this call is not null-checked, so loading assumes the
        ' control already sits inside a frmBase. The DesignMode return above keeps the call out of
        ' the designer.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                   "MSR010C110_Load", _
                                                   "コントロールロード START")
        Try
            'ボタンイメージ
            btn230MSR010C110.Image = New TELREMEX.clsBmp().getBmp(TELREMEX.clsBmp.Enum_BmpType.Find)

            ' A single clsComboCom instance serves every lookup below.
            Dim clsCom As New BRIVIVEL.clsComboCom
            Dim dt As DataTable
            Try
                '--コンボの設定(マスタ依存がないものはクラス内共通) 2015.01.19
                '検査結果（抽出マスタ）
                dt = getNotMatch()
                ' Each combo box receives its own Copy of the table. Bound controls that share one
                ' DataTable in the same BindingContext also share a current position, so picking a
                ' row in one combo would move all the others.
                cmb084MSR010C110.DataSource = dt.Copy()
                cmb103MSR010C110.DataSource = dt.Copy()
                cmb113MSR010C110.DataSource = dt.Copy()
                cmb117MSR010C110.DataSource = dt.Copy()
                cmb127MSR010C110.DataSource = dt.Copy()
                cmb137MSR010C110.DataSource = dt.Copy()
                cmb147MSR010C110.DataSource = dt.Copy()
                cmb157MSR010C110.DataSource = dt.Copy()
                ' The original table is disposed only after all the copies exist. The copies are
                ' independent, so the combos keep their data.
                dt.Dispose()
                dt = Nothing

                'データベースオブジェクト生成
                Using clsDB As New TELREMEX.clsDB(ctlConfigData, False)
                    '組織(小)
                    dt = clsCom.getCombo(clsDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Dept)
                    ' All seven lookups run on the one clsDB opened by the Using block, which is
                    ' closed when the block exits, even when a lookup throws. Each table follows
                    ' the same pattern: copy it into every combo of its group, then dispose it.
                    cmb024MSR010C110.DataSource = dt.Copy()
                    cmb048MSR010C110.DataSource = dt.Copy()
                    cmb119MSR010C110.DataSource = dt.Copy()
                    cmb122MSR010C110.DataSource = dt.Copy()
                    cmb125MSR010C110.DataSource = dt.Copy()
                    dt.Dispose()
                    dt = Nothing
                    '診療科
                    dt = clsCom.getCombo(clsDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Ward)
                    cmb010MSR010C110.DataSource = dt.Copy()
                    cmb045MSR010C110.DataSource = dt.Copy()
                    cmb105MSR010C110.DataSource = dt.Copy()
                    cmb108MSR010C110.DataSource = dt.Copy()
                    cmb111MSR010C110.DataSource = dt.Copy()
                    cmb242MSR010C110.DataSource = dt.Copy()
                    dt.Dispose()
                    dt = Nothing
                    '病棟マスタ
                    dt = clsCom.getCombo(clsDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_HspCnl)
                    cmb076MSR010C110.DataSource = dt.Copy()
                    cmb079MSR010C110.DataSource = dt.Copy()
                    cmb082MSR010C110.DataSource = dt.Copy()
                    dt.Dispose()
                    dt = Nothing
                    '診療科単位群
                    dt = clsCom.getCombo(clsDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DiseaseDiv)
                    cmb086MSR010C110.DataSource = dt.Copy()
                    cmb092MSR010C110.DataSource = dt.Copy()
                    cmb098MSR010C110.DataSource = dt.Copy()
                    dt.Dispose()
                    dt = Nothing
                    '性別
                    dt = clsCom.getCombo(clsDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_WardGrp)
                    cmb115MSR010C110.DataSource = dt.Copy()
                    dt.Dispose()
                    dt = Nothing
                    '死亡
                    dt = clsCom.getCombo(clsDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Insurance)
                    cmb129MSR010C110.DataSource = dt.Copy()
                    cmb132MSR010C110.DataSource = dt.Copy()
                    cmb135MSR010C110.DataSource = dt.Copy()
                    dt.Dispose()
                    dt = Nothing
                    '診療区分
                    dt = clsCom.getCombo(clsDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_1)
                    cmb139MSR010C110.DataSource = dt.Copy()
                    cmb142MSR010C110.DataSource = dt.Copy()
                    cmb145MSR010C110.DataSource = dt.Copy()
                    dt.Dispose()
                    dt = Nothing
                    '手術一覧
                    dt = clsCom.getCombo(clsDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_2)
                    cmb149MSR010C110.DataSource = dt.Copy()
                    cmb152MSR010C110.DataSource = dt.Copy()
                    cmb155MSR010C110.DataSource = dt.Copy()
                    dt.Dispose()
                    dt = Nothing
                End Using


            Finally
                ' This Finally block only clears local references. A failing lookup still
                ' propagates to the outer Catch.
                clsCom = Nothing
                dt = Nothing
            End Try

            '共通の項目初期化
            setControl(Me, ENUM_SET_CONTROL.ENUM_LOAD)

            '項目名変更
            Dim weightKbn As String = clsMSRCOMMON.getLendItemUnitCd(clsConst.Enum_Lenditem.MedicalRecord)
            ' The unit code for medical records is compared as the string "2". When it matches,
            ' rdo248 is hidden and rdo249 is checked, so the hidden option can never remain the
            ' selection. Any other code leaves both radios as setControl left them.
            If weightKbn = CStr(2) Then
                rdo248MSR010C110.Visible = False
                rdo249MSR010C110.Checked = True
            Else

            End If

        Catch ex As Exception
            ' Because every step shares this one Try, an exception stops the rest of Load. For
            ' example, if the third lookup fails, its combos and all later ones stay unbound, and
            ' both setControl and the radio adjustment are skipped.
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 1タブのラジオボタンが選択されたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo008MSR010C110_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo008MSR010C110.CheckedChanged, rdo009MSR010C110.CheckedChanged,
                                                                                                                    rdo023MSR010C110.CheckedChanged
        ' CheckedChanged fires on the radio being cleared as well as the one being set. Returning
        ' on the cleared one means the logic runs once per switch.
        If CType(sender, TELREMEX.BT_RadioButton).Checked = False Then
            Return
        End If
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                   MethodBase.GetCurrentMethod.Name, _
                                                   "１タブ　ラジオボタン選択 START")
        Try
            ' chk017 is enabled only while rdo009 is selected, and only when chk016 is checked. If
            ' chk016 is unchecked, chk017's Enabled state is left as it was. For example, with
            ' chk016 checked, selecting rdo008 or rdo023 disables chk017. The same rule links
            ' chk021 and chk022.
            If CType(chk016MSR010C110, TELREMEX.BT_CheckBox).Checked Then
                chk017MSR010C110.Enabled = rdo009MSR010C110.Checked
            End If
            If CType(chk021MSR010C110, TELREMEX.BT_CheckBox).Checked Then
                chk022MSR010C110.Enabled = rdo009MSR010C110.Checked
            End If
        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 3タブのラジオボタンが選択されたとき
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdo053MSR010C110_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo053MSR010C110.CheckedChanged, rdo054MSR010C110.CheckedChanged
        Dim itemUsed As Boolean()
        If CType(sender, RadioButton).Checked = False Then
            Return
        End If
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                   MethodBase.GetCurrentMethod.Name, _
                                                   "３タブ　ラジオボタン選択 START")
        Try
            ' Both flags start False, so a branch that does not set a flag leaves its checkbox
            ' disabled below.
            itemUsed = New Boolean(1) {False, False}
            Dim ENUM_TRUE As Boolean = True

            ' rdo053 relabels the three checkboxes for admission and discharge. It then tests both
            ' unit codes against Each_Hosp.
            If ENUM_TRUE = rdo053MSR010C110.Checked Then
                '項目名変更
                chk055MSR010C110.Text = "入院時年齢"
                chk065MSR010C110.Text = "退院時年齢"
                chk075MSR010C110.Text = "入院経路"
                '重複項目の取得
                itemUsed(0) = Boolean.Parse(clsMSRCOMMON.getLendItemUnitCd(clsConst.Enum_Lenditem.MedicalRecord) = clsConst.Enum_LendUnit.Each_Hosp)
                itemUsed(1) = Boolean.Parse(clsMSRCOMMON.getLendItemUnitCd(clsConst.Enum_Lenditem.Summary) = clsConst.Enum_LendUnit.Each_Hosp)
            ElseIf ENUM_TRUE = rdo054MSR010C110.Checked Then
                '項目名変更
                chk055MSR010C110.Text = "開始時年齢"
                chk065MSR010C110.Text = "終了時年齢"
                chk075MSR010C110.Text = "開始経路"
                '重複項目の取得
                itemUsed(0) = Boolean.Parse(clsMSRCOMMON.getLendItemUnitCd(clsConst.Enum_Lenditem.MedicalRecord) = clsConst.Enum_LendUnit.Each_Dept)
                itemUsed(1) = Boolean.Parse(clsMSRCOMMON.getLendItemUnitCd(clsConst.Enum_Lenditem.Summary) = clsConst.Enum_LendUnit.Each_Dept)
            End If

            With chk138MSR010C110
                ' The checkbox is unchecked before it is disabled, so a disabled checkbox never
                ' stays checked. For example, if rdo054 is selected and the summary unit is not
                ' Each_Dept, chk148 is cleared and then disabled.
                If itemUsed(0) = False AndAlso .Checked = True Then
                    .Checked = False
                End If
                .Enabled = itemUsed(0)
            End With
            With chk148MSR010C110
                If itemUsed(1) = False AndAlso .Checked = True Then
                    .Checked = False
                End If
                .Enabled = itemUsed(1)
            End With

            ' Focus moves to the first relabelled checkbox after the switch.
            chk055MSR010C110.Select()
        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        Finally
            itemUsed = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared file dialog in Excel mode, passing the frmBase and txt229MSR010C110 to
    ''' setFileDialog. Focus then returns to the text box.
    ''' </summary>
    Private Sub btn230MSR010C110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn230MSR010C110.Click
        '開始ログ
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                   MethodBase.GetCurrentMethod.Name, _
                                                   "ファイルダイアログクリック START")
        Dim clsCom As BRIVIVEL.clsCom
        Try
            clsCom = New BRIVIVEL.clsCom()
            'ファイルオープンダイアログ
            With clsCom
                .setFileDialog(CType(Me.TopLevelControl, TELREMEX.frmBase), Me.txt229MSR010C110, BRIVIVEL.clsCom.Enum_FileDialogType.eExcel)
            End With

            txt229MSR010C110.Select()
        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        Finally
            clsCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Selecting rdo238 or rdo239 also runs this handler, but only the states of rdo234 and rdo235
    ''' decide the captions. A selection there simply reapplies the captions for whichever of the
    ''' two is checked. If neither is checked, the captions stay unchanged.
    ''' </summary>
    Private Sub rdo234MSR010C110_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo234MSR010C110.CheckedChanged, rdo235MSR010C110.CheckedChanged, rdo238MSR010C110.CheckedChanged, rdo239MSR010C110.CheckedChanged
        If CType(sender, RadioButton).Checked = False Then
            Return
        End If
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                   MethodBase.GetCurrentMethod.Name, _
                                                   "５タブ１　ラジオボタン選択 START")

        Try
            Dim ENUM_TRUE As Boolean = True

            If ENUM_TRUE = rdo234MSR010C110.Checked Then
                ' rdo239 and rdo240 get admission/discharge ward captions here. The other branch
                ' gives them start/end captions.
                rdo239MSR010C110.Text = "入院時病棟"
                rdo240MSR010C110.Text = "退院時病棟"
            ElseIf ENUM_TRUE = rdo235MSR010C110.Checked Then
                rdo239MSR010C110.Text = "開始時病棟"
                rdo240MSR010C110.Text = "終了時病棟"
            End If
        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' rdo238 and rdo239 are wired to both this handler and the previous one, so selecting either
    ''' one runs both. This handler only moves focus to the cmb242 combo.
    ''' </summary>
    Private Sub rdo238MSR010C110_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo238MSR010C110.CheckedChanged, rdo239MSR010C110.CheckedChanged, rdo240MSR010C110.CheckedChanged
        If CType(sender, RadioButton).Checked = False Then
            Return
        End If
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, _
                                                   MethodBase.GetCurrentMethod.Name, _
                                                   "５タブ２　ラジオボタン選択 START")
        Try
            cmb242MSR010C110.Select()
        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub


End Class
