' A picker form that lets the user choose one division code for a single management item, reading
' either the DIV1 or the DIV2 master tables depending on the flag passed to the constructor. On
' load it reads the group list and the division list into two DataTables. Divisions whose group is
' blank or unknown are moved under a synthetic "no group" row, and the groups are bound to the
' first grid. Choosing a group filters the matching divisions into the second grid. The confirm
' button, a double-click, F7 or Enter on the division grid all run UpdProc, which records the
' result and closes the form. FormClosing then hands the owner either a plain return or the chosen
' code, keyed by form name and division flag.
Option Explicit On

Imports System.Data.OleDb
Imports TELREMEX

Public Class BRIVIVEL250F010
    Inherits BRIVIVEL000F010

    ''' <summary>
    ''' Display name of the synthetic group row that collects divisions with no valid group; that
    ''' row's group code is the empty string.
    ''' </summary>
    Public Const C_NONE_GRP_NM As String = "グループなし"
    ''' <summary>
    ''' Short-name counterpart of C_NONE_GRP_NM, stored in the DIV_GRP_RNM column of the synthetic
    ''' row.
    ''' </summary>
    Public Const C_NONE_GRP_RNM As String = "ｸﾞﾙｰﾌﾟなし"

#Region "変数"

    ''' <summary>
    ''' 区分一覧データテーブル
    ''' </summary>
    ''' <remarks></remarks>
    Private dtDiv As DataTable

    ''' <summary>
    ''' 区分グループ一覧データテーブル
    ''' </summary>
    ''' <remarks></remarks>
    Private dtGrp As DataTable

    ''' <summary>
    ''' フォームリターン
    ''' </summary>
    ''' <remarks></remarks>
    Private fret As frmBase.Enum_FormReturn = frmBase.Enum_FormReturn.CANSEL

    ''' <summary>
    ''' Chooses the table family: DIV1 reads LTM_DIV1 and LTM_DIV1_GRP, DIV2 reads LTM_DIV2 and
    ''' LTM_DIV2_GRP; any other value makes both loaders return Nothing.
    ''' </summary>
    Public Enum ENUM_DIV_FLG
        DIV1 = 1
        DIV2 = 2
    End Enum

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Set once by the constructor; it picks the SQL in both loaders and is sent back to the owner
    ''' as the key of the result.
    ''' </summary>
    Private _DivFlg As ENUM_DIV_FLG

    Private _MngItem_Cd As String = String.Empty

#End Region


#Region "イベント"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal enumDivFlg As ENUM_DIV_FLG, ByVal MngItem_Cd As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me._DivFlg = enumDivFlg
        Me._MngItem_Cd = MngItem_Cd

    End Sub

    ''' <summary>
    ''' フォームを開く時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL250F010_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        log(clsSysMst.logLevel.NRM, "BRIVIVEL250F010_Load", "フォームを開く時 Start")

        Dim cls As clsCom

        Try

            ' With no management item code there is nothing to search, so the owner is flagged as
            ' cancelled and the form closes; Exit Try skips the grid and database setup.
            If String.IsNullOrEmpty(Me._MngItem_Cd) Then
                showMsg("E0003", {"管理物コードが未設定の", "検索", Nothing})

                'キャンセル制御
                CType(Me.Owner, frmBase).setCancelFlg(True)
                EndProc()
                Exit Try
            End If

            '区分一覧グリッドスタイル
            Dim gs As clsGridStyle = New clsGridStyle
            gs.setGridHeight(dgv001BRIVIVEL250F010)

            ' Both grids are display-only, and their columns come from the designer rather than
            ' from the bound table.
            dgv001BRIVIVEL250F010.ReadOnly = True
            dgv001BRIVIVEL250F010.AutoGenerateColumns = False

            gs.setGridHeight(dgv002BRIVIVEL250F010)

            dgv002BRIVIVEL250F010.ReadOnly = True
            dgv002BRIVIVEL250F010.AutoGenerateColumns = False

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                '区分グループ取得
                dtGrp = New DataTable
                ' The empty table created above is replaced by the table the loader returns.
                dtGrp = getDivGrpListAll(db)

                '区分取得
                dtDiv = New DataTable
                dtDiv = getDivListAll(db)

                Dim chgFlg As Boolean = False
                '区分データテーブルチェック
                For Each row As DataRow In dtDiv.Rows
                    If String.IsNullOrEmpty(row("DIV_GRP_CD").ToString) Then
                        row("DIV_GRP_CD") = String.Empty
                        chgFlg = True
                    Else
                        If dtGrp.Select("DIV_GRP_CD = '" & row("DIV_GRP_CD").ToString & "'").Length <= 0 Then
                            row("DIV_GRP_CD") = String.Empty
                            chgFlg = True
                        End If
                    End If
                Next

                ' The synthetic group row is added only when at least one division was reassigned,
                ' so it never shows when every division has a valid group.
                If chgFlg Then
                    Dim grp As DataRow = dtGrp.NewRow
                    grp("DIV_GRP_CD") = String.Empty
                    grp("DIV_GRP_NM") = C_NONE_GRP_NM
                    grp("DIV_GRP_RNM") = C_NONE_GRP_RNM
                    dtGrp.Rows.Add(grp)
                    '表示順ソート
                    dtGrp.DefaultView.Sort = "DSPORDER,DIV_GRP_CD"
                    dtGrp = dtGrp.DefaultView.ToTable
                End If
            End Using

            ' The division grid starts with an empty copy of the schema and is filled only when a
            ' group is selected.
            dgv001BRIVIVEL250F010.DataSource = dtGrp
            dgv002BRIVIVEL250F010.DataSource = dtDiv.Clone

            ' Clears the automatic first-row selection, so a group counts as chosen only through
            ' the explicit selection below.
            dgv001BRIVIVEL250F010.ClearSelection()

            cls = New clsCom

            Dim flg As Boolean = True
            ' Select Case on True runs the first branch whose condition holds. With one group,
            ' both grids get a first-row selection. With two or more groups, only the group grid
            ' does. With none, nothing is selected.
            Select Case flg
                Case dgv001BRIVIVEL250F010.RowCount = 1              '一行の時
                    cls.setFirstRowAndCellSelect(dgv001BRIVIVEL250F010, Nothing, -1)
                    cls.setFirstRowAndCellSelect(dgv002BRIVIVEL250F010, Nothing, -1)

                Case dgv001BRIVIVEL250F010.RowCount >= 2             '複数行の時
                    cls.setFirstRowAndCellSelect(dgv001BRIVIVEL250F010, Nothing, -1)
                Case Else

            End Select


        Catch ex As Exception

            '例外が発生した時の処理
            ErrorProc(ex, True)

            'キャンセル制御
            CType(Me.Owner, frmBase).setCancelFlg(True)
            EndProc()
        Finally
            If cls IsNot Nothing Then cls = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' フォームを閉める時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL250F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            '閉じるボタンを有効にする。
            setCloseFlg()

            '親rゲムﾍ戻り値を返す
            If fret <> frmBase.Enum_FormReturn.OK Then
                ' When the result is not OK (closed, F12, or never confirmed), the owner gets a
                ' return with no value.
                CType(Me.Owner, frmBase).backForm(False)
            Else
                '戻り値設定
                CType(Me.Owner, frmBase).backForm(False, fret, New DictionaryEntry(Me.Name, New DictionaryEntry(Me._DivFlg, dgv002BRIVIVEL250F010.CurrentRow.Cells(c02002BRIVIVEL250F010.Name).Value.ToString)))
            End If

            ' The grids are unbound before their source tables are disposed, and the finally block
            ' clears the fields even if disposal throws.
            dgv001BRIVIVEL250F010.DataSource = Nothing
            dgv002BRIVIVEL250F010.DataSource = Nothing

            If Not dtGrp Is Nothing Then dtGrp.Dispose()
            If Not dtDiv Is Nothing Then dtDiv.Dispose()

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            dtGrp = Nothing
            dtDiv = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Marks the result as cancelled explicitly, so FormClosing sends back no value even if
            ' an earlier confirm attempt changed fret.
            fret = frmBase.Enum_FormReturn.CANSEL
            EndProc()
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 確定ボタンクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")

        Try
            Me.Cursor = Cursors.WaitCursor
            UpdProc()
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 区分グループグリッドセレクション変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001BRIVIVEL250F010_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles dgv001BRIVIVEL250F010.SelectionChanged

        log(clsSysMst.logLevel.NRM, "dgv001BRIVIVEL250F010_SelectionChanged", "区分グループ選択時 Start")

        Dim cls As clsCom

        Try

            cls = New clsCom

            ' Ignores selection changes with no current row, such as those raised while binding or
            ' by ClearSelection.
            If dgv001BRIVIVEL250F010.CurrentRow Is Nothing OrElse dgv001BRIVIVEL250F010.CurrentRow.Index < 0 Then Exit Try

            Dim rows() As DataRow
            ' With no selected group, the division grid shows the empty schema again. Otherwise it
            ' shows a new table holding only the dtDiv rows whose DIV_GRP_CD equals the current
            ' group's code from column c01001. The empty code of the synthetic group matches the
            ' normalised divisions.
            If dgv001BRIVIVEL250F010.SelectedRows Is Nothing OrElse dgv001BRIVIVEL250F010.SelectedRows.Count <= 0 Then
                dgv002BRIVIVEL250F010.DataSource = dtDiv.Clone
            Else
                rows = dtDiv.Select("DIV_GRP_CD = '" & cls.getDtItmValue(dgv001BRIVIVEL250F010.CurrentRow.Cells(c01001BRIVIVEL250F010.Name).Value.ToString) & "'")
                dgv002BRIVIVEL250F010.DataSource = cls.getTableFromRows(dtDiv, rows)
            End If

            ' No division starts selected, so confirming needs a deliberate choice in the division
            ' grid.
            dgv002BRIVIVEL250F010.ClearSelection()

        Catch ex As Exception

            '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            If cls IsNot Nothing Then cls = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 区分一覧グリッドダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv002BRIVIVEL250F010_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv002BRIVIVEL250F010.CellDoubleClick

        log(clsSysMst.logLevel.NRM, "dgv002BRIVIVEL250F010_CellDoubleClick", "区分一覧ダブルクリック Start")

        Try

            ' A double-click on the column header reports row index -1 and does not confirm.
            If e.RowIndex < 0 Then Exit Try

            UpdProc()

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 確定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()

        log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Try

            ' Confirming needs both a selected division row and a non-empty code in column c02002
            ' of the current row. If either check fails, fret becomes NONE, a message is shown and
            ' the form stays open.
            If dgv002BRIVIVEL250F010.SelectedRows Is Nothing OrElse dgv002BRIVIVEL250F010.SelectedRows.Count <= 0 Then
                fret = frmBase.Enum_FormReturn.NONE
                showMsg("E0020", {"区分を選択", Nothing})
                Exit Try
            ElseIf String.IsNullOrEmpty(dgv002BRIVIVEL250F010.CurrentRow.Cells(c02002BRIVIVEL250F010.Name).Value.ToString) Then
                fret = frmBase.Enum_FormReturn.NONE
                showMsg("E0020", {"区分を選択", Nothing})
                Exit Try
            End If
            fret = frmBase.Enum_FormReturn.OK

            ' Close raises FormClosing, which reads fret to decide what to hand back to the owner.
            Me.Close()

        Catch ex As Exception

            ' Rethrown so each caller's own handler reports the error.
            Throw

        End Try


    End Sub

    ''' <summary>
    ''' 区分グループを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDivGrpListAll(ByVal db As clsDB) As DataTable

        Try
            ' The result starts as an empty table, which execQueryDa fills from the query set
            ' below.
            getDivGrpListAll = New DataTable

            ' Both branches alias their columns to the same names (DIV_GRP_CD, DIV_GRP_NM,
            ' DIV_GRP_RNM), so the rest of the form works with either flag.
            If Me._DivFlg = ENUM_DIV_FLG.DIV1 Then
                db.setSQLDa("SELECT " & _
                            "MNGITEM_CD, " & _
                            "DIV1_GRP_CD AS DIV_GRP_CD, " & _
                            "DIV1_GRP_NM AS DIV_GRP_NM, " & _
                            "DIV1_GRP_RNM AS DIV_GRP_RNM, " & _
                            "DSPORDER " & _
                            "FROM LTM_DIV1_GRP " & _
                            "WHERE MNGITEM_CD = @MNGITEM_CD " & _
                            "ORDER BY " & _
                            "DSPORDER, " & _
                            "DIV1_GRP_CD", False)

            ElseIf Me._DivFlg = ENUM_DIV_FLG.DIV2 Then
                db.setSQLDa("SELECT " & _
                            "MNGITEM_CD, " & _
                            "DIV2_GRP_CD AS DIV_GRP_CD, " & _
                            "DIV2_GRP_NM AS DIV_GRP_NM, " & _
                            "DIV2_GRP_RNM AS DIV_GRP_RNM, " & _
                            "DSPORDER " & _
                            "FROM LTM_DIV2_GRP " & _
                            "WHERE MNGITEM_CD = @MNGITEM_CD " & _
                            "ORDER BY " & _
                            "DSPORDER, " & _
                            "DIV2_GRP_CD", False)
            Else
                Return Nothing
            End If

            ' The parameter is declared as NVarChar and then bound to the management item code
            ' given at construction.
            db.setParamDa("MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            db.setValDa("MNGITEM_CD", Me._MngItem_Cd)

            db.execQueryDa(getDivGrpListAll)


        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 区分を取得する
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDivListAll(ByVal db As clsDB) As DataTable

        Try
            getDivListAll = New DataTable

            ' Uses the same aliasing scheme as the group query. DIV_GRP_CD here is the column that
            ' Load normalises and the group filter matches on.
            If Me._DivFlg = ENUM_DIV_FLG.DIV1 Then
                db.setSQLDa("SELECT " & _
                            "MNGITEM_CD, " & _
                            "DIV1_CD AS DIV_CD, " & _
                            "DIV1_NM AS DIV_NM, " & _
                            "DIV1_RNM AS DIV_RNM, " & _
                            "DIV1_GRP_CD AS DIV_GRP_CD, " & _
                            "DSPORDER, " & _
                            "FIXED_CD1 " & _
                            "FROM LTM_DIV1 " & _
                            "WHERE MNGITEM_CD = @MNGITEM_CD " & _
                            "ORDER BY " & _
                            "DSPORDER, " & _
                            "DIV1_CD", False)

            ElseIf Me._DivFlg = ENUM_DIV_FLG.DIV2 Then
                db.setSQLDa("SELECT " & _
                            "MNGITEM_CD, " & _
                            "DIV2_CD AS DIV_CD, " & _
                            "DIV2_NM AS DIV_NM, " & _
                            "DIV2_RNM AS DIV_RNM, " & _
                            "DIV2_GRP_CD AS DIV_GRP_CD, " & _
                            "DSPORDER, " & _
                            "FIXED_CD1 " & _
                            "FROM LTM_DIV2 " & _
                            "WHERE MNGITEM_CD = @MNGITEM_CD " & _
                            "ORDER BY " & _
                            "DSPORDER, " & _
                            "DIV2_CD", False)
            Else
                Return Nothing
            End If

            db.setParamDa("MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            db.setValDa("MNGITEM_CD", Me._MngItem_Cd)

            db.execQueryDa(getDivListAll)


        Catch ex As Exception
            Throw

        End Try

    End Function


    ''' <summary>
    ''' F7キー押下時
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            '親処理
            MyBase.F7KeyProc()
            UpdProc()

        Catch ex As Exception
            Throw

        End Try

        Return True

    End Function

    ''' <summary>
    ''' F12キー押下時
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            '親処理
            MyBase.F12KeyProc()
            ' Turns off automatic validation so a failing control cannot stop EndProc from
            ' closing. fret is not set to OK, so the owner gets no value.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable 'EndProcのValidateをすり抜ける
            EndProc()
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' ENTERキー押下時アクション ※オーバーライド必須
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean

        log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try
            ' Chooses the Enter action by the focused grid.
            Select Case True
                Case Me.ActiveControl.Name = dgv002BRIVIVEL250F010.Name
                    ' Enter on the division grid confirms only when there is a real current cell;
                    ' otherwise the base behaviour applies.
                    If dgv002BRIVIVEL250F010.CurrentCell Is Nothing OrElse dgv002BRIVIVEL250F010.CurrentCell.ColumnIndex < 0 OrElse dgv002BRIVIVEL250F010.CurrentCell.RowIndex < 0 Then
                        Return MyBase.EnterProc()
                    End If

                    '確定処理
                    UpdProc()
                    Return True

                Case Me.ActiveControl.Name = dgv001BRIVIVEL250F010.Name

                    'フォーカス処理
                    If dgv002BRIVIVEL250F010.RowCount >= 1 Then
                        dgv002BRIVIVEL250F010.Rows(0).Selected = True
                        Return MyBase.EnterProc()
                    Else
                        Return True
                    End If

                Case Else
                    Return MyBase.EnterProc()

            End Select
        Catch ex As Exception

            Throw

        End Try
    End Function

#End Region

End Class
