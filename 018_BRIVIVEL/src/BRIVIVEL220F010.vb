' Lets the user pick a variance reason in one of two ways. The first is to drill down from a
' large-group grid through a middle-group grid to a reason grid. The second is to filter the
' reason table by code and name on a search tab. Load binds the large-group list and caches the
' middle-group and reason tables; all later filtering runs DataTable.Select on those cached
' tables. The flags fLGrpFlg and fMGrpFlg keep each group grid from filtering on its automatic
' selection until the user clicks a row or presses Down in it. Confirming sets fret to OK, stores
' aPara and the chosen reason cell in _ReasonOneRec, and closes; FormClosing then hands that
' record to the owner, or nothing when fret is CANSEL.
Imports TELREMEX

Public Class BRIVIVEL220F010
    Inherits BRIVIVEL000F010

#Region "定数"
    ''' <summary>
    ''' Column names used to read cell values: the large-group code column (SeldgvLGrp,
    ''' SeldgvReason), the middle-group code column (SeldgvReason), and the result-grid column whose
    ''' value is returned by getReturnReason.
    ''' </summary>
    Const CONTROL_C01003BRIVIVEL220F010 As String = "c01003BRIVIVEL220F010"
    Const CONTROL_C01004BRIVIVEL220F010 As String = "c01004BRIVIVEL220F010"
    Const CONTROL_C01011BRIVIVEL220F010 As String = "c01011BRIVIVEL220F010"
    ''' <summary>
    ''' Pieces of DataTable.Select filters; a clause is built as prefix + value + "%" + closing
    ''' quote, so a code value v gives REASON_CD Like 'v%' (prefix match), while name searches put
    ''' "%" on both sides.
    ''' </summary>
    Const SQLSELECT_MGRP As String = "M_GRP_CD Like '"
    Const SQLSELECT_REASONCD As String = "REASON_CD Like '"
    Const SQLSELECT_REASONNM As String = "REASON_NM Like '"
    Const SQLSELECT_END_SINGLE As String = "'"
    Const SQLSELECT_ANDSTRING As String = " AND "
    Const SQLSELECT_SPLITSTRING As String = ","
    ''' <summary>
    ''' Format for the row-count label; 1234 rows display as 1,234 with the current culture's group
    ''' separator.
    ''' </summary>
    Const CONST_DISPCOUNTFORMAT As String = "#,##0"
    Const WILDCARDCHAR As String = "%"
#End Region
#Region "メンバ変数宣言"
    'デフォルト最終値
    Private LastValueCtl As String() = {"chk006BRIVIVEL220F010", "chk008BRIVIVEL220F010", "tab001BRIVIVEL220F010"}
    'コントロール
    Private _Para As String
    ''' <summary>
    ''' Stays empty with the one-argument constructor; when set, Shown opens the search tab with
    ''' this code prefilled instead of restoring saved control values.
    ''' </summary>
    Private _VarianceCode As String
    ''' <summary>
    ''' This is handed to the owner on close when fret is not CANSEL.
    ''' </summary>
    Private _ReasonOneRec As DictionaryEntry

    ''' <summary>
    ''' Set to OK by UpdProc and to CANSEL by EndProc. FormClosing reads it.
    ''' </summary>
    Private fret As frmBase.Enum_FormReturn
    ''' <summary>
    ''' Taken from Owner in Load; FormClosing reports the result through it and clears it only when
    ''' the close is not cancelled.
    ''' </summary>
    Private OwnerForm As TELREMEX.frmBase

    '共通クラス
    Private cliCom As clsCom
    Private cliGridStyle As clsGridStyle
    '独自クラス
    Private cliMTM_VARIANCE_REASON As clsMTM_VARIANCE_REASON
    Private cliMTM_VARIANCE_REASON_LGRP As clsMTM_VARIANCE_REASON_LGRP
    Private cliMTM_VARIANCE_REASON_MGRP As clsMTM_VARIANCE_REASON_MGRP
    '操作用テーブル
    Private dtReasonMgrp As DataTable
    Private dtReason As DataTable

    ''' <summary>大分類グループ選択有無</summary>
    Private fLGrpFlg As Boolean = True
    ''' <summary>中分類グループ選択有無</summary>
    Private fMGrpFlg As Boolean = True
    ''' <summary>Shownフラグ</summary>
    Private Shown_Flg As Boolean = False

    '選択モード
    Private Enum Enum_Select_Grp_Mode As Integer
        ''' <summary>
        ''' SeldgvReason reads the code from the large-group grid for eLGrp and from the
        ''' middle-group grid for eMGrp.
        ''' </summary>
        eLGrp = 0
        eMGrp = 1
    End Enum

#End Region
#Region "フォームイベント"
    ''' <summary>
    ''' Opens with no preset code, so Shown restores the saved checkbox and tab states; aPara later
    ''' becomes the Key of the returned record.
    ''' </summary>
    Public Sub New(ByVal aPara As String)
        Call MyBase.New()

        InitializeComponent()

        _Para = aPara
        _VarianceCode = String.Empty

    End Sub

    ''' <summary>
    ''' aVarianceCode presets the reason-code filter: Shown switches to the search tab, ticks the
    ''' code checkbox and puts the code in the code box.
    ''' </summary>
    Public Sub New(ByVal aPara As String, ByVal aVarianceCode As String)
        Call MyBase.New()

        InitializeComponent()

        _Para = aPara
        _VarianceCode = aVarianceCode

    End Sub

#Region "初期処理"
    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    Private Sub BRIVIVEL220F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "バリアンス理由検索＿Ｌｏａｄ処理 Start")
        ' Owner must be set before Load runs, because the cast result is used both here on failure
        ' and later in FormClosing.
        Try
            '呼び出し元フォーム
            OwnerForm = DirectCast(Owner, TELREMEX.frmBase)
            '共通クラス
            cliCom = New clsCom
            cliGridStyle = New clsGridStyle
            '受付クラス
            cliMTM_VARIANCE_REASON = New clsMTM_VARIANCE_REASON
            cliMTM_VARIANCE_REASON_LGRP = New clsMTM_VARIANCE_REASON_LGRP
            cliMTM_VARIANCE_REASON_MGRP = New clsMTM_VARIANCE_REASON_MGRP

            cliGridStyle.setGridHeight(dgv003BRIVIVEL220F010)
            cliGridStyle.setGridHeight(dgv004BRIVIVEL220F010)
            cliGridStyle.setGridHeight(dgv011BRIVIVEL220F010)

            '大分類マスタ抽出
            dgv003BRIVIVEL220F010.AutoGenerateColumns = False
            ' Columns come from the designer, so AutoGenerateColumns is turned off before binding;
            ' only the large-group grid is bound now.
            dgv003BRIVIVEL220F010.DataSource = cliMTM_VARIANCE_REASON_LGRP.getReason_LGrpList()
            '中分類用テーブル抽出
            dtReasonMgrp = cliMTM_VARIANCE_REASON_MGRP.getReason_MGrpList()
            dgv004BRIVIVEL220F010.AutoGenerateColumns = False
            '理由マスタ抽出
            dtReason = cliMTM_VARIANCE_REASON.getReason_List()

            ' The result grid stays empty until a group is chosen or a search runs.
            dgv011BRIVIVEL220F010.AutoGenerateColumns = False

        Catch ex As Exception
            ' On failure the owner is flagged as cancelled and the base EndProc is called
            ' directly, leaving fret untouched; Shown_Flg stays False, so FormClosing takes its
            ' no-result branch.
            ErrorProc(ex, True)
            OwnerForm.setCancelFlg(True)
            MyBase.EndProc()
        End Try

    End Sub

    Private Sub BRIVIVEL220F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "バリアンス理由検索＿初期値表示 Start")
        Try

            ' Chooses between restoring saved control states and presetting the search for a
            ' passed variance code.
            If String.IsNullOrEmpty(_VarianceCode) Then
                'ファイル読み込み系
                '初期表示　デフォルト全データ表示
                Me.LoadLastValue(LastValueCtl)
            Else
                '初期表示　バリアンスコード設定
                '表示タブの変更
                Me.tab001BRIVIVEL220F010.SelectedIndex = 1

                '理由コードチェックボックス設定
                Me.chk006BRIVIVEL220F010.Checked = True
                Me.txt007BRIVIVEL220F010.Text = _VarianceCode

            End If

            ' Selecting tab 1 above already fired SelectedIndexChanged before the checkbox was
            ' ticked, so focus is set again here to land in the code box.
            Call setTabFocus()

            ' Set last: FormClosing saves control values and reports a result only if this point
            ' was reached, so an error above leaves it False.
            Shown_Flg = True
        Catch ex As Exception
            ErrorProc(ex, True)
            MyBase.EndProc()
        End Try

    End Sub

#End Region
#Region "タブインデックス変更処理"
    ''' <summary>
    ''' タブ選択変更イベント
    ''' </summary>
    Private Sub tab001BRIVIVEL220F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab001BRIVIVEL220F010.SelectedIndexChanged
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "タブ選択切り替え Start")
        Try
            ' Moves focus to the first input control of the newly shown tab.
            setTabFocus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region
#Region "中分類、大分類　グリッドイベント"

    ''' <summary>
    ''' 大分類グリッド変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv003BRIVIVEL220F010_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv003BRIVIVEL220F010.MouseClick
        ' The first click on a data row while fLGrpFlg is True makes that row current and runs
        ' SeldgvLGrp; afterwards the flag is False and row changes go through SelectionChanged.
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "大分類マウスクリック処理 Start")
        Dim chkHitTest As DataGridView.HitTestInfo = Nothing
        Try
            chkHitTest = dgv003BRIVIVEL220F010.HitTest(e.X, e.Y)
            ' HitTest gives RowIndex -1 for the header or empty area, so such clicks select
            ' nothing.
            If fLGrpFlg = True AndAlso chkHitTest.RowIndex >= 0 Then
                fLGrpFlg = False
                ' Cell 1 is the name column, made current so the whole row highlights and SeldgvLGrp
                ' reads this row (Mono raises the click's SelectionChanged after the move, which cleared it).
                dgv003BRIVIVEL220F010.CurrentCell = dgv003BRIVIVEL220F010.Rows(chkHitTest.RowIndex).Cells(1)
                SeldgvLGrp()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            chkHitTest = Nothing
        End Try
    End Sub

    Private Sub dgv003BRIVIVEL220F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv003BRIVIVEL220F010.GotFocus
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "大分類フォーカス取得 Start")
        Try
            ' Until a large group has been picked, entering the grid clears its current cell, so
            ' tabbing in neither highlights nor filters by the first row.
            If fLGrpFlg = True Then
                ' .NET ignores Nothing here (Mono throws): dgv003BRIVIVEL220F010.FirstDisplayedCell = Nothing
                dgv003BRIVIVEL220F010.CurrentCell = Nothing
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 大分類選択行変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv003BRIVIVEL220F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv003BRIVIVEL220F010.SelectionChanged
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "大分類セルチェンジ Start")
        Try
            ' Ignores selection changes made while the grid lacks focus, such as those raised by
            ' data binding.
            If Not dgv003BRIVIVEL220F010.Focused Then Exit Sub
            If dgv003BRIVIVEL220F010.CurrentCell Is Nothing Then Exit Sub
            ' While no group has been chosen, any selection the grid makes on its own is undone
            ' instead of filtering.
            If fLGrpFlg = True Then
                ' .NET ignores Nothing here (Mono throws): dgv003BRIVIVEL220F010.FirstDisplayedCell = Nothing
                dgv003BRIVIVEL220F010.CurrentCell = Nothing
                Exit Sub
            End If
            ' After the first choice, moving between rows by key or click refilters the
            ' middle-group and reason grids.
            SeldgvLGrp()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 中分類グリッド変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv004BRIVIVEL220F010_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv004BRIVIVEL220F010.MouseClick
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "中分類マウスクリック処理 Start")
        Dim chkHitTest As DataGridView.HitTestInfo = Nothing
        Try
            chkHitTest = dgv004BRIVIVEL220F010.HitTest(e.X, e.Y)
            ' Same first-click rule as the large-group grid, using fMGrpFlg, which SeldgvLGrp
            ' resets to True each time a new large group is chosen.
            If fMGrpFlg = True AndAlso chkHitTest.RowIndex >= 0 Then
                fMGrpFlg = False
                dgv004BRIVIVEL220F010.CurrentCell = dgv004BRIVIVEL220F010.Rows(chkHitTest.RowIndex).Cells(1)
                SeldgvMGrp()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            chkHitTest = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' 中分類グリッドフォーカス取得処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv004BRIVIVEL220F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv004BRIVIVEL220F010.GotFocus
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "中分類フォーカス取得 Start")
        Try
            ' Keeps the middle grid from highlighting a row on entry until a middle group has been
            ' picked.
            If fMGrpFlg = True Then
                ' .NET ignores Nothing here (Mono throws): dgv004BRIVIVEL220F010.FirstDisplayedCell = Nothing
                dgv004BRIVIVEL220F010.CurrentCell = Nothing
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 中分類選択行変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv004BRIVIVEL220F010_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv004BRIVIVEL220F010.SelectionChanged
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "中分類セルチェンジ Start")
        Try
            ' Same guards as the large-group grid: only user-driven changes after a first choice
            ' refilter the reasons.
            If Not dgv004BRIVIVEL220F010.Focused Then Exit Sub
            If dgv004BRIVIVEL220F010.CurrentCell Is Nothing Then Exit Sub
            If fMGrpFlg = True Then
                ' .NET ignores Nothing here (Mono throws): dgv004BRIVIVEL220F010.FirstDisplayedCell = Nothing
                dgv004BRIVIVEL220F010.CurrentCell = Nothing
                Exit Sub
            End If

            SeldgvMGrp()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub


#End Region
#Region "理由　グリッドイベント"

    Private Sub dgv011BRIVIVEL220F010_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv011BRIVIVEL220F010.MouseDoubleClick
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "検索結果グリッドダブルクリック Start")
        Try
            ' Confirms whatever row is current; if there is none, UpdProc shows a message and the
            ' form stays open.
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region
#Region "検索タブボタンイベント"
    Private Sub btn010BRIVIVEL220F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn010BRIVIVEL220F010.Click
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "検索ボタンクリック Start")

        Try
            ' Errors from the search are shown here rather than passed on.
            SearchProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region
#Region "ボタンクリックイベント"
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "確定ボタンクリック Start")

        Try
            ' Same confirm path as F7, double-click and Enter in the result grid.
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "閉じるボタンクリック Start")

        Try
            ' Calls the overridden EndProc, which marks the result as cancelled before closing.
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Decides what the owner receives and whether the close goes ahead; on any error e.Cancel is
    ''' set, the form stays open and the error is shown in Finally.
    ''' </summary>
    Private Sub BRIVIVEL220F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "バリアンス理由検索＿終了処理 Start")
        Dim objErr As Exception = Nothing
        Try
            ' Only a form that completed Shown saves control values and reports a result.
            If Shown_Flg Then
                Try
                    '項目保存
                    Me.SaveLastValue(LastValueCtl)
                Catch ex As Exception
                    ' A failed save cancels the close so the user can try again; the error is
                    ' shown in Finally.
                    objErr = ex
                    Exit Try
                End Try
                If objErr IsNot Nothing Then
                    e.Cancel = True
                    Exit Try
                End If
                Try
                    ' CANSEL sends the owner nothing; otherwise the Key/Value pair filled by
                    ' getReturnReason is passed along with fret.
                    If fret = frmBase.Enum_FormReturn.CANSEL Then
                        OwnerForm.backForm(False)
                    Else
                        OwnerForm.backForm(False, fret, _ReasonOneRec)
                    End If
                    '自フォームクローズ処理
                    setCloseFlg()
                Catch ex As Exception
                    ' Cancels the close and rethrows to the outer handler, which keeps the error
                    ' for Finally.
                    e.Cancel = True
                    Throw
                End Try
            Else
                ' Load failed or the form closed before Shown finished: the owner is flagged as
                ' cancelled and receives no record.
                setCloseFlg()
                OwnerForm.setCancelFlg(True)
                OwnerForm.backForm(False)
            End If
        Catch ex As Exception
            objErr = ex
        Finally
            If objErr IsNot Nothing Then
                ErrorProc(objErr, True)
            End If
            objErr = Nothing
            ' References are released only when the form really closes; a cancelled close keeps
            ' them so the form stays usable.
            If Not e.Cancel Then
                cliCom = Nothing
                cliGridStyle = Nothing
                cliMTM_VARIANCE_REASON = Nothing
                cliMTM_VARIANCE_REASON_LGRP = Nothing
                cliMTM_VARIANCE_REASON_MGRP = Nothing
                dtReason = Nothing
                dtReasonMgrp = Nothing
                OwnerForm = Nothing
            End If
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' 確定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "確定処理 Start")
        Try
            ' A current cell in the result grid is required; otherwise E0020 is shown, fret is
            ' unchanged and the form stays open.
            If dgv011BRIVIVEL220F010.CurrentCell Is Nothing OrElse dgv011BRIVIVEL220F010.CurrentCell.ColumnIndex < 0 OrElse _
                dgv011BRIVIVEL220F010.CurrentCell.RowIndex < 0 Then
                showMsg("E0020", New String() {"理由を選択", Nothing})
                Exit Sub
            End If
            ' fret must be OK before Close. FormClosing uses it to decide whether the owner
            ' gets the chosen reason.
            fret = frmBase.Enum_FormReturn.OK
            ' Runs the same check as above, so here it always fills _ReasonOneRec before Close
            ' raises FormClosing.
            getReturnReason()
            Me.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "SQL実行処理"
    ''' <summary>
    ''' バリアンス検索処理
    ''' </summary>
    Private Sub SearchProc()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "バリアンス検索処理 Start")

        Dim strWhere As String = String.Empty
        Dim strSort As String = String.Empty
        Dim strSEARCHCD As String = String.Empty
        Dim strSEARCHNM As String = String.Empty
        Try
            'カーソールを砂時計にする
            Cursor.Current = Cursors.WaitCursor
            '抽出結果の件数クリア
            lbl012BRIVIVEL220F010.Text = Nothing
            'ソートキー設定 2012/07/17
            strSort = "DSPORDER,REASON_CD"

            strSEARCHCD = txt007BRIVIVEL220F010.Text
            ' Empty boxes are replaced before the checkboxes are read, so a ticked box with empty
            ' text still adds its clause to the filter.
            If String.IsNullOrEmpty(strSEARCHCD) Then
                strSEARCHCD = vbNullChar
            End If
            strSEARCHNM = txt009BRIVIVEL220F010.Text
            If String.IsNullOrEmpty(strSEARCHNM) Then
                strSEARCHNM = vbNullChar
            End If

            ' Ticking both ANDs the clauses: with code part c and name part n from getDtItmValue,
            ' the filter is REASON_CD Like 'c%' AND REASON_NM Like '%n%'.
            If chk006BRIVIVEL220F010.Checked = True AndAlso chk008BRIVIVEL220F010.Checked = True Then
                strWhere = SQLSELECT_REASONCD + _
                           cliCom.getDtItmValue(strSEARCHCD) + WILDCARDCHAR + SQLSELECT_END_SINGLE + _
                           SQLSELECT_ANDSTRING + _
                           SQLSELECT_REASONNM + _
                           WILDCARDCHAR + cliCom.getDtItmValue(strSEARCHNM) + WILDCARDCHAR + SQLSELECT_END_SINGLE

            ElseIf chk006BRIVIVEL220F010.Checked = True Then
                strWhere = SQLSELECT_REASONCD + cliCom.getDtItmValue(strSEARCHCD) + WILDCARDCHAR + SQLSELECT_END_SINGLE
            ElseIf chk008BRIVIVEL220F010.Checked = True Then
                strWhere = SQLSELECT_REASONNM + WILDCARDCHAR + cliCom.getDtItmValue(strSEARCHNM) + WILDCARDCHAR + SQLSELECT_END_SINGLE
            Else
                'No Protocol 2013.10.03
            End If
            ' With neither box ticked strWhere stays empty, and DataTable.Select with an empty
            ' filter returns every row in sort order; the picked rows and dtReason go to
            ' getTableFromRows, whose table is bound to the grid.
            dgv011BRIVIVEL220F010.DataSource = cliCom.getTableFromRows(dtReason, dtReason.Select(strWhere, strSort))
            ' The count label is cleared at the start, so a failed search leaves it blank rather
            ' than showing an old count.
            lbl012BRIVIVEL220F010.Text = DirectCast(dgv011BRIVIVEL220F010.DataSource, DataTable).Rows.Count.ToString(CONST_DISPCOUNTFORMAT)

            ' No hits shows I0001 and returns focus to the tab's input control; otherwise focus
            ' moves to the grid so Enter can confirm.
            If DirectCast(dgv011BRIVIVEL220F010.DataSource, DataTable).Rows.Count = 0 Then
                showMsg("I0001")
                setTabFocus()
                Exit Sub
            Else
                dgv011BRIVIVEL220F010.Focus()
            End If
        Catch ex As Exception
            Throw
        Finally
            'カーソールをデフォルトに戻す
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' Runs on error as well, so the wait cursor never stays; the exception itself is
            ' rethrown to the button or F11 caller.
            strWhere = Nothing
            strSEARCHCD = Nothing
            strSEARCHNM = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 選択理由コード取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getReturnReason()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "戻り値用バリアンス理由情報取得 Start")

        Try
            ' Exits leaving _ReasonOneRec unchanged when nothing is current.
            If dgv011BRIVIVEL220F010.CurrentCell Is Nothing OrElse dgv011BRIVIVEL220F010.CurrentCell.ColumnIndex < 0 OrElse _
               dgv011BRIVIVEL220F010.CurrentCell.RowIndex < 0 Then
                Exit Sub
            End If
            ' Key is the constructor's aPara and Value is the current row's reason-column cell;
            ' FormClosing passes this pair to the owner.
            _ReasonOneRec.Key = _Para
            _ReasonOneRec.Value = dgv011BRIVIVEL220F010.CurrentRow.Cells(CONTROL_C01011BRIVIVEL220F010).Value
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' タブ位置によりフォーカスを変更
    ''' </summary>
    Private Sub setTabFocus()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "タブ位置によりフォーカスを変更 Start")
        Dim blnError As Boolean = True
        Try
            ' Tab 0 focuses the large-group grid, whose GotFocus clears its current cell until a
            ' group is chosen. Any index other than 0 or 1 moves no focus.
            Select Case tab001BRIVIVEL220F010.SelectedIndex
                Case 0  '分類
                    dgv003BRIVIVEL220F010.Focus()
                Case 1  '検索
                    ' Select Case True takes the first true case, so when both checkboxes are
                    ' ticked the code box wins; with neither ticked the search button gets focus.
                    Select Case True
                        Case chk006BRIVIVEL220F010.Checked
                            txt007BRIVIVEL220F010.Focus()
                        Case chk008BRIVIVEL220F010.Checked
                            txt009BRIVIVEL220F010.Focus()
                        Case Else
                            '上記以外はボタンにフォーカスを当てる
                            btn010BRIVIVEL220F010.Focus()
                    End Select
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 大分類選択時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SeldgvLGrp()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "大分類選択時処理 Start")
        Try
            ' Both lower grids filter by prefix: middle groups whose M_GRP_CD starts with the
            ' chosen large-group code are bound, ordered by DSPORDER then M_GRP_CD, and
            ' SeldgvReason(eLGrp) lists reasons whose REASON_CD starts with it.
            fLGrpFlg = False
            ' Resets the middle grid to its not-chosen state, so its automatic selection after
            ' rebinding does not refilter the reasons.
            fMGrpFlg = True
            '中分類マスタ抽出
            dgv004BRIVIVEL220F010.DataSource = cliCom.getTableFromRows(dtReasonMgrp, dtReasonMgrp.Select(SQLSELECT_MGRP & _
                                                                                                  cliCom.getDtItmValue(dgv003BRIVIVEL220F010.CurrentRow.Cells(CONTROL_C01003BRIVIVEL220F010).Value) & WILDCARDCHAR & SQLSELECT_END_SINGLE, "DSPORDER,M_GRP_CD"))

            'バリアンス理由マスタ抽出
            SeldgvReason(Enum_Select_Grp_Mode.eLGrp)
            ' Leaves no middle group highlighted, so the reason list stays at large-group level
            ' until a middle group is picked.
            dgv004BRIVIVEL220F010.ClearSelection()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub SeldgvMGrp()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "中分類選択時処理 Start")
        Try
            ' Marks the middle grid as chosen, so later SelectionChanged events refilter reasons
            ' by the middle-group code.
            fMGrpFlg = False
            'バリアンス理由マスタ抽出
            SeldgvReason(Enum_Select_Grp_Mode.eMGrp)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 理由検索処理
    ''' </summary>
    ''' <param name="aSelect">選択モード</param>
    ''' <remarks></remarks>
    Private Sub SeldgvReason(ByVal aSelect As Enum_Select_Grp_Mode)
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "理由抽出処理 Start")
        Dim drsArray As DataRow() = Nothing
        Dim strWhere As String = String.Empty
        Dim strSort As String = String.Empty
        Dim strCd As String = String.Empty
        Try
            '件数クリア
            lbl012BRIVIVEL220F010.Text = Nothing

            ' The code comes from the current row of the grid that aSelect names; a code c gives
            ' the filter REASON_CD Like 'c%', sorted by DSPORDER then REASON_CD.
            If aSelect = Enum_Select_Grp_Mode.eMGrp Then
                strCd = cliCom.getDtItmValue(dgv004BRIVIVEL220F010.CurrentRow.Cells(CONTROL_C01004BRIVIVEL220F010).Value)
            Else
                strCd = cliCom.getDtItmValue(dgv003BRIVIVEL220F010.CurrentRow.Cells(CONTROL_C01003BRIVIVEL220F010).Value)
            End If

            strWhere = SQLSELECT_REASONCD + strCd + WILDCARDCHAR + SQLSELECT_END_SINGLE
            strSort = "DSPORDER,REASON_CD"
            '理由抽出
            drsArray = dtReason.Select(strWhere, strSort)
            dgv011BRIVIVEL220F010.DataSource = cliCom.getTableFromRows(dtReason, drsArray)
            lbl012BRIVIVEL220F010.Text = DirectCast(dgv011BRIVIVEL220F010.DataSource, DataTable).Rows.Count.ToString(CONST_DISPCOUNTFORMAT)
            ' No hits shows I0001 but, unlike SearchProc, leaves focus where it is.
            If DirectCast(dgv011BRIVIVEL220F010.DataSource, DataTable).Rows.Count = 0 Then
                showMsg("I0001")
            Else
                dgv011BRIVIVEL220F010.Focus()
            End If
        Catch ex As Exception
            Throw
        Finally
            drsArray = Nothing
            strWhere = Nothing
            strSort = Nothing
            strCd = Nothing
        End Try
    End Sub

#End Region
#Region "オーバーライドメソッド"

#Region "終了処理"
    ''' <summary>
    ''' fret is set to CANSEL before the base ends the form, so FormClosing returns no record.
    ''' </summary>
    Public Overrides Sub EndProc()
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "終了処理 Start")
        Try
            ' Reached from the close button and F12; Load's failure path calls MyBase.EndProc
            ' directly and so does not set this.
            fret = frmBase.Enum_FormReturn.CANSEL
            MyBase.EndProc()
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#End Region

#Region "アクションハンドラメソッド"
#Region "キーダウンイベント"

    Public Overrides Function F7KeyProc() As Boolean               '2012/02/23　F1⇔F7置換

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ７キー押下 Start")
        Try
            ' Base handling runs first, then the same confirm path as the button; True is returned
            ' even when UpdProc finds no selection.
            MyBase.F7KeyProc()
            UpdProc()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ１２キー押下 Start")
        Try
            MyBase.F12KeyProc()
            '標準処理　発生元画面へ戻る
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            EndProc()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function
    Public Overrides Function F11KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ１１キー押下 Start")

        Try
            MyBase.F11KeyProc()
            ' Runs the same search as the search button, whatever tab is showing.
            SearchProc()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function
    Public Overrides Function F10KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ１０キー押下処理")
        Dim blnret As Boolean = True
        Try
            If dgv003BRIVIVEL220F010.CurrentCell Is Nothing Then
                blnret = False
            End If
            ' Cycles tabs: from the last index it wraps to 0, otherwise it advances one, so with
            ' two tabs F10 toggles between 0 and 1; the change fires SelectedIndexChanged, which
            ' moves focus.
            If tab001BRIVIVEL220F010.SelectedIndex >= tab001BRIVIVEL220F010.TabPages.Count - 1 Then
                tab001BRIVIVEL220F010.SelectedIndex = 0
            Else
                tab001BRIVIVEL220F010.SelectedIndex = tab001BRIVIVEL220F010.SelectedIndex + 1
            End If

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

#End Region
#End Region

#Region "フォームクリック処理"
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "コマンドキー処理 Start")

        Try
            ' Only the two message codes tested here are handled; any other message goes straight
            ' to the base.
            If msg.Msg = &H100 OrElse msg.Msg = &H104 Then
                Select Case True
                    ' Enter in the result grid confirms the current row, or moves focus to the tab
                    ' control when there is none; returning True stops the grid from also moving
                    ' down a row.
                    Case dgv011BRIVIVEL220F010.Focused
                        Select Case True
                            Case KeyData.Equals(Keys.Enter)
                                If dgv011BRIVIVEL220F010.CurrentRow Is Nothing Then
                                    tab001BRIVIVEL220F010.Focus()
                                Else
                                    UpdProc()
                                End If
                                Return True
                        End Select
                    Case dgv003BRIVIVEL220F010.Focused
                        Select Case True
                            ' Down with no current cell (the state GotFocus leaves before any
                            ' choice) selects the first row and runs the large-group selection. If
                            ' a cell is current or the grid is empty, the key goes on to the grid,
                            ' whose SelectionChanged then refilters.
                            Case KeyData.Equals(Keys.Down)
                                If dgv003BRIVIVEL220F010.CurrentCell IsNot Nothing Then
                                    Return False
                                End If
                                If dgv003BRIVIVEL220F010.RowCount = 0 Then
                                    Return False
                                End If
                                fLGrpFlg = False
                                dgv003BRIVIVEL220F010.CurrentCell = dgv003BRIVIVEL220F010(0, 0)
                                SeldgvLGrp()
                                Return True
                        End Select
                    Case dgv004BRIVIVEL220F010.Focused
                        Select Case True
                            ' Same first-Down rule for the middle grid, selecting its first row
                            ' and filtering reasons by that middle-group code.
                            Case KeyData.Equals(Keys.Down)
                                If dgv004BRIVIVEL220F010.CurrentCell IsNot Nothing Then
                                    Return False
                                End If
                                If dgv004BRIVIVEL220F010.RowCount = 0 Then
                                    Return False
                                End If
                                fMGrpFlg = False
                                dgv004BRIVIVEL220F010.CurrentCell = dgv004BRIVIVEL220F010(0, 0)
                                SeldgvMGrp()
                                Return True
                        End Select
                    Case Else
                        'No Protocol 2013.10.03
                End Select
            Else
                '処理外
            End If
        Catch ex As Exception
            ' Errors are shown here, and the key is still passed to the base.
            ErrorProc(ex, True)
        End Try

        Return MyBase.ProcessCmdKey(msg, KeyData)
    End Function

#End Region

End Class
