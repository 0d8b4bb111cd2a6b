' Initializes an entry screen control when it loads. Two search lists are set up, twenty item
' combo boxes are filled from a single database lookup, detail controls are reset in load mode,
' and focus is placed on the first tab. Each step reports errors through the hosting frmBase
' window, so the control must sit inside one.
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class MSR010C050
    Inherits MSR000C030

    '''**********************************************************************************
    ''' <name>MSR010C050_Load</name>
    ''' <summary>
    ''' コントロールロードイベント
    ''' </summary>
    '''**********************************************************************************
    Private Sub MSR010C050_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Load also fires in the designer, so returning here keeps the designer away from the
        ' frmBase cast and the database access.
        If Me.DesignMode Then Exit Sub
        ' This cast runs before the Try, so a host that is not a frmBase throws here without
        ' reaching ErrorProc.
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "MSR010C050_Load", "コントロールロード START")
        Try
            '検索条件設定
            Call setSearchList(Me.CONTROLS_001)    '検索一覧
            Call setSearchList(Me.CONTROLS_002)    '検索一覧

            Dim clsCombo As New clsComboCom
            Dim dt1 As DataTable
            Try
                ' The Using block closes the connection once the lookup is done, even if the
                ' lookup fails.
                Using clsCtlDB As New clsDB(clsSysMst.ctlConfigData, False)
                    'コンボボックス編集区分
                    dt1 = clsCombo.getCombo(clsCtlDB, clsComboCom.Enum_ComboType.Enum_M_MedCostItm)
                    ' Each combo gets its own copy so the boxes do not share a binding position,
                    ' where a selection in one would move all the others.
                    cmb003MSR010C050.DataSource = dt1.Copy
                    cmb008MSR010C050.DataSource = dt1.Copy
                    cmb013MSR010C050.DataSource = dt1.Copy
                    cmb018MSR010C050.DataSource = dt1.Copy
                    cmb023MSR010C050.DataSource = dt1.Copy
                    cmb028MSR010C050.DataSource = dt1.Copy
                    cmb033MSR010C050.DataSource = dt1.Copy
                    cmb038MSR010C050.DataSource = dt1.Copy
                    cmb043MSR010C050.DataSource = dt1.Copy
                    cmb048MSR010C050.DataSource = dt1.Copy
                    cmb066MSR010C050.DataSource = dt1.Copy
                    cmb071MSR010C050.DataSource = dt1.Copy
                    cmb076MSR010C050.DataSource = dt1.Copy
                    cmb081MSR010C050.DataSource = dt1.Copy
                    cmb086MSR010C050.DataSource = dt1.Copy
                    cmb091MSR010C050.DataSource = dt1.Copy
                    cmb096MSR010C050.DataSource = dt1.Copy
                    cmb101MSR010C050.DataSource = dt1.Copy
                    cmb106MSR010C050.DataSource = dt1.Copy
                    cmb111MSR010C050.DataSource = dt1.Copy
                    ' The source table is disposed only after all twenty copies have been taken.
                    dt1.Dispose() : dt1 = Nothing
                End Using
            Finally
                ' The Finally clears the references even when getCombo throws, and the exception
                ' still reaches the outer Catch.
                clsCombo = Nothing
                dt1 = Nothing
            End Try

            ''明細情報初期化
            Call setControl(Me, ENUM_SET_CONTROL.ENUM_LOAD)

            '初期フォーカス設定
            Call setFocus()

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 初期フォーカス設定
    ''' </summary>
    Protected Overrides Sub setFocus()
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "setFocus", "フォーカス設定 START")
        Try
            'フォーカス設定
            tab001MSR000C020.SelectedTab = tpg001MSR010C050
            ' The tab is switched first because a control on a hidden tab page cannot take focus.
            chk002MSR010C050.Select()

        Catch ex As Exception
            ' Errors are rethrown, so when this runs during Load they reach ErrorProc there.
            Throw
        End Try
    End Sub
End Class
