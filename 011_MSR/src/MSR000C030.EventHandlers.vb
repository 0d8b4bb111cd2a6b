' Sets up a search-screen user control that extends MSR000C020. On load it registers the default
' and grouped search targets, takes check-box labels and the date style from environment settings,
' and fills many combo boxes. Some combos use fixed tables from clsConst and the rest use lookups
' run through one clsDB instance. A shared handler routes each of three staff buttons to
' StaffFormProc, passing the combo box that belongs to that button.
Option Explicit On

Imports TELREMEX
Imports BRIVIVEL

Partial Public Class MSR000C030
    Inherits MSR.MSR000C020

    'コントロール用の配列を定義する

    '指示単位

    '日期以降

    '日期開始

    '依頼完了ステータス

    '診療科

    '医師

    '担当医ボタン

    '担当医

    '病棟

    '部屋

    '退院先区分

    '退院先施設

    '退院区分

    '対応歴一覧種別

    '経過入力者

    '診療区分

    '部屋割り変更

    '担当医変更

    '移動変更

    '院内ステージ例外

    'ケース担当者ボタン

    '　ケース担当者

    '　家族歴１

    '　診断名２

    '　既往歴１

    'ケアマネボタン

    'ケアマネージャー

    '用途

    '免許証区分

    '経過区分

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MSR000C030_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load also fires when the control is hosted in the designer; leaving here skips the
        ' logging, the environment reads and the database lookups in that case.
        If DesignMode Then
            Exit Sub
        End If

        ' This cast runs before the Try, so a host that is not a frmBase throws here and the
        ' exception leaves the handler instead of reaching ErrorProc.
        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "MSR000C030_Load", "コントロールロード START")

        Try
            'デフォルト検索対象の設定
            setSearchList()

            ' The parameterless call runs first and registers the defaults, then the three control
            ' arrays are registered in turn.
            setSearchList(CONTROLS_001)
            setSearchList(CONTROLS_002)
            setSearchList(CONTROLS_003)

            Dim txtLabel As String
            Try
                txtLabel = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00143)
                ' Only a non-empty label replaces the designer text; Nothing or an empty string
                ' leaves both check boxes as designed.
                If txtLabel IsNot Nothing AndAlso txtLabel.Length > 0 Then
                    '環境マスタからラベルテキスト取得
                    chk020MSR000C030.Text = txtLabel 'チェックボックス依頼完了ステータス
                    chk076MSR000C030.Text = txtLabel 'チェックボックス部屋割り変更
                End If
            Finally
                txtLabel = Nothing
            End Try
            '初期日付 環境マスタより取得：0＝システム日付 1＝空白
            Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00144)
                Case 0
                    dte016MSR000C030.DateStyle = BT_Date.Enum_DateStyle.Wst_Style
                Case 1
                    dte016MSR000C030.DateStyle = BT_Date.Enum_DateStyle.Wst_Style
            End Select
            ' dte018 copies dte016's style afterwards, so the two date boxes always end with the
            ' same style.
            dte018MSR000C030.DateStyle = dte016MSR000C030.DateStyle

            Dim clsCom As New BRIVIVEL.clsComboCom
            Dim dt As DataTable
            Try

                ' One table is built, and each combo gets its own Copy. Combos bound to the same
                ' DataTable would share one binding position, so choosing in one would change the
                ' others.
                dt = clsConst.getOnYseNo(True)

                cmb071MSR000C030.DataSource = dt.Copy
                cmb073MSR000C030.DataSource = dt.Copy
                cmb075MSR000C030.DataSource = dt.Copy
                cmb085MSR000C030.DataSource = dt.Copy
                cmb090MSR000C030.DataSource = dt.Copy
                ' The source table is disposed only after every copy has been assigned; the copies
                ' stay with their combos.
                dt.Dispose()
                dt = Nothing

                dt = clsConst.getNotMatch()

                cmb027MSR000C030.DataSource = dt.Copy
                cmb038MSR000C030.DataSource = dt.Copy
                cmb060MSR000C030.DataSource = dt.Copy
                cmb064MSR000C030.DataSource = dt.Copy
                cmb083MSR000C030.DataSource = dt.Copy
                cmb101MSR000C030.DataSource = dt.Copy
                cmb123MSR000C030.DataSource = dt.Copy
                cmb127MSR000C030.DataSource = dt.Copy
                dt.Dispose()
                dt = Nothing

                ' All the lookups below go through this one clsDB instance. Using disposes it on
                ' exit, including when a getCombo call throws partway through.
                Using clsDB As New clsDB(clsSysMst.ctlConfigData, False)
                    'データソース設定
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_X_Gender)
                    cmb013MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    ' Tables used by two combos, such as dept, ward and staff, follow the same
                    ' copy-then-dispose pattern as the fixed tables.
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Dept)
                    cmb025MSR000C030.DataSource = dt.Copy
                    cmb081MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_Ward)
                    cmb029MSR000C030.DataSource = dt.Copy
                    cmb087MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_X_Staff)
                    cmb033MSR000C030.DataSource = dt.Copy
                    cmb096MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_HspCnl)
                    cmb036MSR000C030.DataSource = dt.Copy
                    cmb099MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OutHspCnl)
                    cmb058MSR000C030.DataSource = dt.Copy
                    cmb121MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_OutHspOutcome)
                    cmb062MSR000C030.DataSource = dt.Copy
                    cmb125MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_DoctorDiv)
                    cmb092MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_M_RegStatus)
                    cmb133MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                    dt = clsCom.getCombo(clsDB, clsComboCom.Enum_ComboType.Enum_X_Staff)
                    cmb141MSR000C030.DataSource = dt.Copy
                    dt.Dispose()
                    dt = Nothing
                End Using

            Finally
                clsCom = Nothing
                dt = Nothing
            End Try
        Catch ex As Exception
            '自画面エラー処理呼出し
            CType(TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three staff buttons. The sender's name picks the combo that
    ''' StaffFormProc receives.
    ''' </summary>
    Private Sub btnStaff_Click(sender As Object, e As EventArgs) Handles btn032MSR000C030.Click, btn095MSR000C030.Click, btn140MSR000C030.Click
        CType(TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "btnStaff_Click", "職員ボタンクリック START")
        Try
            '該当クリックイベント別処理へジャンプ
            Select Case sender.name
                Case btn032MSR000C030.Name
                    '担当医
                    StaffFormProc(cmb033MSR000C030)
                Case btn095MSR000C030.Name
                    'ケース担当者
                    StaffFormProc(cmb096MSR000C030)
                Case btn140MSR000C030.Name
                    'ケアマネ
                    StaffFormProc(cmb141MSR000C030)
                ' A sender that matches none of the three button names does nothing.
                Case Else
                    '処理無し
            End Select

        Catch ex As Exception
            '自画面エラー処理呼出し
            CType(TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try

    End Sub

End Class
