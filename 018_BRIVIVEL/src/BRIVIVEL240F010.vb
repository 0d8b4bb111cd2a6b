' A modal picker that shows management-item groups in one grid and the items of the chosen group
' in a second grid, then hands the chosen item's code back to the owner form. On load it reads all
' groups and the item list in one database connection. It drops the items that the constructor's
' search type excludes. Items whose group is blank or unknown are moved into a "no group" row with
' an empty code, which is added to the group table. Selecting a group fills the item grid, and
' confirming (button, double-click, F7 or Enter) runs UpdProc, which sets the result and closes.
' FormClosing then reports that result to the owner, which must be a frmBase.
Option Strict On
Option Explicit On

Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsDB
Imports BRIVIVEL.clsBRIVIVEL000

Public Class BRIVIVEL240F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    ''' <summary>
    ''' Display name and short name of the "no group" row that load adds to the group table; that
    ''' row's code is the empty string, so items whose group code was blanked match it when the
    ''' group is selected.
    ''' </summary>
    Private Const C_NONE_GRP_NM As String = "グループなし"
    Private Const C_NONE_GRP_RNM As String = "ｸﾞﾙｰﾌﾟなし"

    ''' <summary>
    ''' Holds the surviving item rows for the whole life of the form; the item grid never binds it
    ''' directly, only an empty clone or a table built from the rows of one group.
    ''' </summary>
    Private dtMng As DataTable
    Private dtGrp As DataTable
    ''' <summary>
    ''' Starts as CANSEL, so every way of closing except a successful UpdProc reports a cancel to
    ''' the owner.
    ''' </summary>
    Private fret As TELREMEX.frmBase.Enum_FormReturn = TELREMEX.frmBase.Enum_FormReturn.CANSEL
    ''' <summary>
    ''' Chooses which item rows load deletes; eNormal has no Case in the filter, so it keeps every
    ''' row.
    ''' </summary>
    Private _searchType As BRIVIVEL240F010.Enum_BRIVIVEL240_SearchType = Enum_BRIVIVEL240_SearchType.eNormal
    ''' <summary>
    ''' Read only for eDataTableSelect, and it must have a MNGITEM_CD column; the table is held by
    ''' reference, not copied here.
    ''' </summary>
    Private _dtSelect As DataTable
    ''' <summary>
    ''' Passed straight to getMngItemList when the item list is read.
    ''' </summary>
    Private _CmnMngItemSetFlg As Boolean = True

    Public Enum Enum_BRIVIVEL240_SearchType As Integer
        eNormal = 0
        eDiv1 = 1
        eDiv2 = 2
        eLendCmb = 3
        eBarcode = 4
        eDataTableSelect = 5
        eDiv1AndDiv2 = 6
    End Enum

#Region "Constructor"

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        _CmnMngItemSetFlg = True

    End Sub


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal pCmnMngItemSetflg As Boolean)

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        _CmnMngItemSetFlg = pCmnMngItemSetflg
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal _serchtype As Enum_BRIVIVEL240_SearchType, ByVal pCmnMngItemSetflg As Boolean)

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        _searchType = _serchtype

        _CmnMngItemSetFlg = pCmnMngItemSetflg
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal _serchtype As BRIVIVEL240F010.Enum_BRIVIVEL240_SearchType, ByVal dtSelect As DataTable, ByVal pCmnMngItemSetflg As Boolean)

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        _searchType = _serchtype
        ' If this table is Nothing while the search type is eDataTableSelect, load deletes every
        ' item and the item grid stays empty.
        _dtSelect = dtSelect
        _CmnMngItemSetFlg = pCmnMngItemSetflg
    End Sub

#End Region

#Region "Mothod"

#Region "イベント"

    Private Sub BRIVIVEL240F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "BRIVIVEL240F010_Load", "フォームを開く時 Start")
        Dim cls As clsCom
        Dim GridStyle As clsGridStyle
        Try
            GridStyle = New clsGridStyle

            ' Both grids are read-only and do not auto-generate columns, so only the columns
            ' defined on the form are shown.
            With Me.dgv001BRIVIVEL240F010
                GridStyle.setGridHeight(Me.dgv001BRIVIVEL240F010)
                .ReadOnly = True
                .AutoGenerateColumns = False

            End With
            With Me.dgv002BRIVIVEL240F010
                GridStyle.setGridHeight(Me.dgv002BRIVIVEL240F010)
                .ReadOnly = True
                .AutoGenerateColumns = False

            End With
            Using sqlCon As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                dtGrp = New DataTable
                Using cls3 As New clsLTM_MNGITEM_GRP
                    dtGrp = cls3.getMngItemListAll(sqlCon)
                End Using


                dtMng = New DataTable
                Using cls3 As New clsLTM_MNGITEM
                    dtMng = cls3.getMngItemList(sqlCon, Me._CmnMngItemSetFlg)

                    ' The loop walks backwards so that deleting a row never shifts the index of a
                    ' row not yet visited; after a Delete the row is not read again in that pass.
                    For i As Integer = dtMng.Rows.Count - 1 To 0 Step -1
                        With dtMng.Rows(i)
                            Select Case Me._searchType
                                Case Enum_BRIVIVEL240_SearchType.eDiv1
                                    ' eDiv1 keeps a row only if DIV1TITLE is non-empty and
                                    ' DIV1TEXT_FLG is exactly "0"; for example, flag "1" or a null
                                    ' flag (which gives "") deletes the row.
                                    If String.IsNullOrEmpty(.Item("DIV1TITLE").ToString) OrElse CStr(0).Equals(.Item("DIV1TEXT_FLG").ToString) = False Then
                                        .Delete()
                                    End If
                                Case Enum_BRIVIVEL240_SearchType.eDiv2
                                    If String.IsNullOrEmpty(.Item("DIV2TITLE").ToString) OrElse CStr(0).Equals(.Item("DIV2TEXT_FLG").ToString) = False Then
                                        .Delete()
                                    End If
                                Case Enum_BRIVIVEL240_SearchType.eLendCmb
                                    ' eLendCmb deletes a row only when both combo titles are
                                    ' empty; one non-empty title is enough to keep it.
                                    If String.IsNullOrEmpty(.Item("MNGITEMCMB1TITLE").ToString) AndAlso String.IsNullOrEmpty(.Item("MNGITEMCMB2TITLE").ToString) Then
                                        .Delete()
                                    End If
                                Case Enum_BRIVIVEL240_SearchType.eBarcode
                                    ' eBarcode deletes a row if either text flag is "1"; rows with
                                    ' "0" or empty flags stay.
                                    If CStr(1).Equals(.Item("DIV1TEXT_FLG").ToString) Then
                                        .Delete()
                                        Continue For
                                    End If
                                    If CStr(1).Equals(.Item("DIV2TEXT_FLG").ToString) Then
                                        .Delete()
                                        Continue For
                                    End If
                                Case Enum_BRIVIVEL240_SearchType.eDataTableSelect
                                    ' eDataTableSelect keeps only codes found in _dtSelect; the
                                    ' code is placed inside quotes in the filter, so a code that
                                    ' contains a quote would break the filter expression.
                                    If Me._dtSelect IsNot Nothing Then
                                        If Me._dtSelect.Select("MNGITEM_CD = '" & .Item("MNGITEM_CD").ToString() & "'").Length = 0 Then
                                            .Delete()
                                            Continue For
                                        End If
                                    Else
                                        .Delete()
                                        Continue For
                                    End If

                                ' eDiv1AndDiv2 applies the eDiv1 and eDiv2 tests and deletes only
                                ' when both fail; for example, a row that passes DIV1 but fails
                                ' DIV2 is kept.
                                Case Enum_BRIVIVEL240_SearchType.eDiv1AndDiv2
                                    Dim blnFlg1 As Boolean = False
                                    Dim blnFlg2 As Boolean = False
                                    If String.IsNullOrEmpty(.Item("DIV1TITLE").ToString) OrElse CStr(0).Equals(.Item("DIV1TEXT_FLG").ToString) = False Then
                                        blnFlg1 = True
                                    End If
                                    If String.IsNullOrEmpty(.Item("DIV2TITLE").ToString) OrElse CStr(0).Equals(.Item("DIV2TEXT_FLG").ToString) = False Then
                                        blnFlg2 = True
                                    End If
                                    If blnFlg1 AndAlso blnFlg2 Then
                                        .Delete()
                                        Continue For
                                    End If
                            End Select
                        End With
                    Next
                    ' AcceptChanges removes the rows marked as deleted, so the group check below
                    ' and later Select calls see only the surviving rows.
                    dtMng.AcceptChanges()
                End Using

                '存在しないグループの場合、グループ無しに設定
                Dim chgFlg As Boolean = False
                ' A null group code also ends up here, because DBNull.ToString gives an empty
                ' string; chgFlg records whether any item now belongs to the "no group" row.
                For Each row As DataRow In dtMng.Rows
                    If String.IsNullOrEmpty(row.Item("MNGITEM_GRP_CD").ToString) Then
                        row.Item("MNGITEM_GRP_CD") = String.Empty
                        chgFlg = True
                    Else
                        If dtGrp.Select("MNGITEM_GRP_CD = '" & row.Item("MNGITEM_GRP_CD").ToString & "'").Length <= 0 Then
                            row.Item("MNGITEM_GRP_CD") = String.Empty
                            chgFlg = True
                        End If
                    End If
                Next

                ' The "no group" row is added only when at least one item needs it, so the group
                ' list does not show an empty extra group.
                If chgFlg Then
                    Dim dr As DataRow = dtGrp.NewRow
                    dr("MNGITEM_GRP_CD") = String.Empty
                    dr("MNGITEM_GRP_NM") = C_NONE_GRP_NM
                    dr("MNGITEM_GRP_RNM") = C_NONE_GRP_RNM
                    dtGrp.Rows.Add(dr)
                    dtGrp.DefaultView.Sort = "DSPORDER,MNGITEM_GRP_CD"
                    ' ToTable copies the view in its sorted order, and the grid is bound to that
                    ' new table, which replaces dtGrp.
                    dtGrp = dtGrp.DefaultView.ToTable
                End If
            End Using
            Me.dgv001BRIVIVEL240F010.DataSource = dtGrp
            ' The item grid starts with a clone that has the columns and no rows, and it is filled
            ' when a group is selected.
            Me.dgv002BRIVIVEL240F010.DataSource = dtMng.Clone
            Me.dgv001BRIVIVEL240F010.ClearSelection()

            cls = New clsCom
            ' With exactly one group, its first row and the first item row are both selected. With
            ' two or more, only the group grid gets a selection, so the user must pick an item.
            ' With no groups, nothing is selected.
            Select Case True
                Case Me.dgv001BRIVIVEL240F010.RowCount = 1
                    cls.setFirstRowAndCellSelect(Me.dgv001BRIVIVEL240F010, Nothing, -1)
                    cls.setFirstRowAndCellSelect(Me.dgv002BRIVIVEL240F010, Nothing, -1)
                Case Me.dgv001BRIVIVEL240F010.RowCount >= 2
                    cls.setFirstRowAndCellSelect(Me.dgv001BRIVIVEL240F010, Nothing, -1)
                Case Else
            End Select
        Catch ex As Exception
            'エラー処理
            ErrorProc(ex, True)
            ' On a load failure the owner is told to cancel and the form closes. Owner must be an
            ' TELREMEX.frmBase for this cast.
            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)
            ' EndProc closes the form after the owner has been told to cancel.
            EndProc()
        Finally
            GridStyle = Nothing
            cls = Nothing
        End Try

    End Sub

    Private Sub BRIVIVEL240F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'クローズ区分設定
            setCloseFlg()

            ' Only Ok passes the code from the item grid's current row, keyed by this form's name.
            ' UpdProc sets Ok after checking that this code is not empty; any other result closes
            ' as a cancel.
            If fret <> Enum_FormReturn.Ok Then
                CType(Me.Owner, TELREMEX.frmBase).backForm(False)
            Else
                CType(Me.Owner, TELREMEX.frmBase).backForm(False, fret, New DictionaryEntry(Me.Name, Me.dgv002BRIVIVEL240F010.CurrentRow.Cells(Me.c02002BRIVIVEL240F010.Name).Value.ToString))
            End If
            ' The grids are unbound before their tables are disposed.
            Me.dgv001BRIVIVEL240F010.DataSource = Nothing
            Me.dgv002BRIVIVEL240F010.DataSource = Nothing

            If Not Me.dtGrp Is Nothing Then
                Me.dtGrp.Dispose()
            End If
            If Not Me.dtMng Is Nothing Then
                Me.dtMng.Dispose()
            End If
        Catch ex As Exception
            'エラー処理
            ErrorProc(ex, True)
        Finally
            ' The fields are cleared in Finally, so they end up Nothing even if disposing throws.
            dtGrp = Nothing
            Me.dtMng = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click

        'ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The result is set to CANSEL explicitly before closing, so FormClosing reports a
            ' cancel even after an earlier UpdProc attempt that failed.
            Me.fret = Enum_FormReturn.CANSEL

            EndProc()

        Catch ex As Exception
            'エラー処理
            ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 確定ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click

        'ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' UpdProc rethrows its exceptions, so any failure is reported here through ErrorProc.
            UpdProc()

        Catch ex As Exception
            'エラー処理
            ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' 行選択時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001BRIVIVEL240F010_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv001BRIVIVEL240F010.SelectionChanged

        'ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv001BRIVIVEL240F010_SelectionChanged", "管理物グループ選択時 Start")
        Dim cls As clsCom
        Try
            Dim Rows() As DataRow
            cls = New clsCom

            ' With no current group row the item grid is left as it is.
            If Me.dgv001BRIVIVEL240F010.CurrentRow Is Nothing OrElse Me.dgv001BRIVIVEL240F010.CurrentRow.Index < 0 Then Exit Sub

            ' With a current row but no selection (for example after ClearSelection during load),
            ' the item grid is reset to the empty clone.
            If Me.dgv001BRIVIVEL240F010.SelectedRows Is Nothing OrElse Me.dgv001BRIVIVEL240F010.SelectedRows.Count <= 0 Then
                Me.dgv002BRIVIVEL240F010.DataSource = dtMng.Clone
                Me.dgv002BRIVIVEL240F010.ClearSelection()
                Exit Sub
            End If

            ' The group code from column c01001 goes through getDtItmValue before it is quoted
            ' into the filter; an empty code matches the items that were moved to "no group".
            Rows = dtMng.Select("MNGITEM_GRP_CD = '" & cls.getDtItmValue(Me.dgv001BRIVIVEL240F010.CurrentRow.Cells(Me.c01001BRIVIVEL240F010.Name).Value.ToString) & "'")

            ' getTableFromRows builds the table the item grid binds to from the matched rows of
            ' dtMng.
            Me.dgv002BRIVIVEL240F010.DataSource = cls.getTableFromRows(dtMng, Rows)
            Me.dgv002BRIVIVEL240F010.ClearSelection()
        Catch ex As Exception
            'エラー処理
            ErrorProc(ex, True)
        Finally
            cls = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' クリック時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv002BRIVIVEL240F010_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv002BRIVIVEL240F010.CellDoubleClick

        'ログ出力
        log(TELREMEX.clsSysMst.logLevel.NRM, "dgv002BRIVIVEL240F010_CellDoubleClick", "管理物一覧ダブルクリック Start")
        Try
            ' A double-click on the column header (row index -1) does not confirm.
            If e.RowIndex < 0 Then
                Exit Sub
            End If

            UpdProc()
        Catch ex As Exception
            'エラー処理
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 確定実行
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        log(TELREMEX.clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Try
            ' With no item selected, the result becomes NONE, a message is shown and the form
            ' stays open.
            If dgv002BRIVIVEL240F010.SelectedRows Is Nothing OrElse dgv002BRIVIVEL240F010.SelectedRows.Count <= 0 Then
                Me.fret = frmBase.Enum_FormReturn.NONE
                showMsg("E0020", {"管理物を選択", Nothing})
            Else
                ' A selected row whose code cell is empty is rejected the same way, because
                ' FormClosing would otherwise send an empty code.
                If String.IsNullOrEmpty(dgv002BRIVIVEL240F010.CurrentRow.Cells(c02002BRIVIVEL240F010.Name).Value.ToString) Then
                    Me.fret = frmBase.Enum_FormReturn.NONE
                    showMsg("E0020", {"管理物を選択", Nothing})
                    Exit Sub
                End If
                ' fret must be Ok before Close, because FormClosing reads it to decide whether the
                ' code is sent.
                Me.fret = Enum_FormReturn.Ok
                Me.Close()
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' キー独自処理(F7)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try

            ' The base F7 handling runs first, then the confirm; True is returned whether or not
            ' UpdProc accepted a row.
            MyBase.F7KeyProc()

            ''更新
            UpdProc()

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' キー独自処理(12)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try

            MyBase.F12KeyProc()

            '自動入力チェックを無効にする()
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable

            ''閉じる
            EndProc()

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' キー独自処理(Enter)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキー押下 Start")
        Try
            Select Case True
                ' Enter on the item grid confirms only when a valid current cell exists; otherwise
                ' the base Enter handling applies.
                Case Me.ActiveControl.Name = Me.dgv002BRIVIVEL240F010.Name
                    If Me.dgv002BRIVIVEL240F010.CurrentCell Is Nothing OrElse Me.dgv002BRIVIVEL240F010.CurrentCell.ColumnIndex < 0 OrElse Me.dgv002BRIVIVEL240F010.CurrentCell.RowIndex < 0 Then
                        Return MyBase.EnterProc()
                    End If

                    Call UpdProc()
                    Return True
                ' Enter on the group grid selects the first item row and then passes on to the
                ' base handling; if the item grid is empty, the key is consumed and nothing else
                ' happens.
                Case Me.ActiveControl.Name = Me.dgv001BRIVIVEL240F010.Name
                    If Me.dgv002BRIVIVEL240F010.RowCount >= 1 Then
                        Me.dgv002BRIVIVEL240F010.Rows(0).Selected = True
                        Return MyBase.EnterProc()
                    End If
                    Return True
                ' Enter on any other control uses the base handling.
                Case Else
                    Return MyBase.EnterProc()

            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region


#End Region

End Class
