' Provides the maintenance screen for the XTM_STAFFOPK table, where each row is keyed by
' STAFFOPK_CD and holds a name, a short name, a display order and a FIXED_CD1 value. On load the
' grid is filled with every row ordered by code. A row can be copied into the input fields by
' double-clicking it or pressing Enter, or the fields fill themselves when a typed code matches a
' grid row. Save validates the fields and then inserts or updates. Delete asks for confirmation
' and then removes the row. After either one the grid is reloaded, a row is reselected and the
' fields are cleared. StaffOpk_CD_tmp holds the last known code so that changes can be detected,
' and return_FLG records whether anything was written; the owner form receives that flag when the
' screen closes.
Option Explicit On

Imports TELREMEX
Imports BRIVIVEL.clsCom
Imports BRIVIVEL
Imports BRIVIVEL.clsGridStyle

Public Class XMS020F030

#Region "変数エリア"

    ''' <summary>
    ''' Starts as NONE and becomes OK after any successful save or delete; FormClosing hands it to
    ''' the parent form and then resets it.
    ''' </summary>
    Private return_FLG As Enum_FormReturn = Enum_FormReturn.NONE

    ''' <summary>
    ''' Set from Owner during Load, so the form must be shown with an XMS020F010 as its owner or the
    ''' cast fails; FormClosing calls backForm on it.
    ''' </summary>
    Private pFrm As XMS020F010                              '親フォーム
    Private cliGridStyle As clsGridStyle

    ''' <summary>
    ''' Code value before the current edit. txt002XMS020F030_Validated compares against it to decide
    ''' whether the other fields must be refreshed, and it is refreshed after each such refresh and
    ''' after a grid double-click.
    ''' </summary>
    Private StaffOpk_CD_tmp As String                 '職員職種ｺｰﾄﾞ

#End Region

#Region "イベントプロシージャ"

#Region "Form系"

    ''' <summary>
    ''' Handles MyBase.Load despite its name; it builds the combo list and the grid rows before any
    ''' user action can reach the handlers below.
    ''' </summary>
    Private Sub XMS020F020_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '画面破棄中だったら処理を抜ける
        If Me.IsDisposed Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.NRM, "XMS020F020_Load", "職員職種マスタ画面＿初期設定 Start")

        Try
            '親フォームの認識
            pFrm = CType(Me.Owner, XMS020F010)

            '職員職種グリッドの初期設定
            cliGridStyle = New clsGridStyle

            '1行の高さを変える
            cliGridStyle.setGridHeight(dgv013XMS020F030)

            'コンボボックス設定
            cmb011XMS020F030.DisplayMember = "FIXED_CD"
            ' The combo's display text and value are both FIXED_CD, so the text later written into
            ' cmb011XMS020F030 must match that column for an item to be selected.
            cmb011XMS020F030.ValueMember = "FIXED_CD"
            cmb011XMS020F030.DataSource = clsConst.getOPKFix1
            cmb011XMS020F030.setDropDownWidth()

            '自動的に列を作成しない
            dgv013XMS020F030.AutoGenerateColumns = False

            '職員職種一覧作成
            dgv013XMS020F030.DataSource = getAllStaffOpk()

            '帳票IDの設定
            pRepId = clsReportMastFunc.Enum_ReportId.eXMS020R030

        Catch ex As Exception
            ErrorProc(ex, True)
            ' Any setup failure is reported first and then the screen is cancelled, so a
            ' half-initialised grid is never left open.
            CancelProc()
        End Try

    End Sub

    ''' <summary>
    ''' Runs for every close path; the Finally block drops the parent reference, the grid source and
    ''' the temporary code even when backForm throws.
    ''' </summary>
    Private Sub XMS020F030_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.NRM, "XMS020F030_FormClosing", "職員職種マスタ画面＿閉じる Start")

        Try
            setCloseFlg()

            '親フォーム戻し処理
            pFrm.backForm(False, return_FLG, New DictionaryEntry(MyBase.Name, String.Empty))

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            pFrm = Nothing
            return_FLG = Enum_FormReturn.NONE
            StaffOpk_CD_tmp = Nothing
            dgv013XMS020F030.DataSource = Nothing
            cliGridStyle = Nothing
        End Try

    End Sub

#End Region

#Region "ボタン系"

    ''' <summary>
    ''' The save button and the F7 key share UpdProc; here errors are reported rather than rethrown.
    ''' </summary>
    Private Sub btn006XMS000F010_Click(sender As Object, e As EventArgs) Handles btn006XMS000F010.Click

        log(clsSysMst.logLevel.NRM, "btn006XMS000F010_Click", "保存ボタンクリック Start")

        Try
            '更新処理
            UpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub    '追加

    ''' <summary>
    ''' The delete button and the F5 key share DelProc.
    ''' </summary>
    Private Sub btn007XMS000F010_Click(sender As Object, e As EventArgs) Handles btn007XMS000F010.Click

        log(clsSysMst.logLevel.NRM, "btn007XMS000F010_Click", "削除ボタンクリック Start")

        Try
            '削除処理
            DelProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub    '削除

#End Region

#Region "グリッド系"

    ''' <summary>
    ''' 職員職種グリッドデータのどれかをダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv020XMS020F030_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv013XMS020F030.CellDoubleClick

        log(clsSysMst.logLevel.NRM, "dgv020XMS020F030_CellDoubleClick", "職員一覧データグリッドダブルクリック Start")

        Try

            'グリッドのヘッダーを選択していない場合
            If e.RowIndex <= -1 OrElse e.ColumnIndex <= -1 Then
                Exit Sub
            End If

            '選択行詳細をFormに表示
            SelXTM_STAFFOPK()

            '職員職種コード一時格納
            StaffOpk_CD_tmp = txt002XMS020F030.Text
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "フォーカス系"

    Private Sub txt002XMS020F030_GotFocus(sender As Object, e As System.EventArgs) Handles txt002XMS020F030.GotFocus

        log(clsSysMst.logLevel.NRM, "txt002XMS020F030_GotFocus", "職員職種コードフォーカス Start")

        Try

            '変更判定に値を使用するため格納
            StaffOpk_CD_tmp = txt002XMS020F030.Text

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub txt002XMS020F030_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt002XMS020F030.Validated

        log(clsSysMst.logLevel.NRM, "txt002XMS020F030_Validated", "職員職種入力 Start")

        Try
            '前の情報と異なる場合入力
            If Not System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(StaffOpk_CD_tmp, txt002XMS020F030.Text, Globalization.CompareOptions.IgnoreCase Or Globalization.CompareOptions.IgnoreWidth Or Globalization.CompareOptions.IgnoreKanaType) = 0 Then
                setInput()
                'グリッドが選択状態にない場合、処理しない判定を行うため、グリッドにフォーカスが移る前に先に実行
                selGridRecord(0, 0)
                StaffOpk_CD_tmp = txt002XMS020F030.Text
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#End Region

#Region "更新系"

    ''' <summary>
    ''' Called by the save button and F7; exceptions go back to those callers. Nothing happens when
    ''' ChkData finds errors.
    ''' </summary>
    Private Sub UpdProc()
        log(clsSysMst.logLevel.DBG, "UpdProc", "職員職種追加・更新処理 Start")

        Try
            'チェック処理
            If ChkData() Then
                UpdXTM_STAFFOPK()
                ' The order here matters: the grid is reloaded so the new row is present,
                ' selGridRecord finds that row while txt002XMS020F030 still holds its code, and
                ' only then does delInput clear the fields.
                dgv013XMS020F030.DataSource = getAllStaffOpk()
                selGridRecord(0, 0)
                delInput()
                return_FLG = Enum_FormReturn.OK
                txt002XMS020F030.Select()
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when ValidateChildren succeeds and no errors were added. Every failure
    ''' path returns chk, which stays False.
    ''' </summary>
    Private Function ChkData() As Boolean

        log(clsSysMst.logLevel.DBG, "ChkData", "入力チェック Start")
        Dim chk As Boolean = False
        Try
            'Validate処理
            If Not ValidateChildren() Then
                ' When a child control fails validation the function leaves at once, returning
                ' False without adding anything to the error list.
                Exit Function
            End If

            '職員職種未入力チェック
            If String.IsNullOrEmpty(txt002XMS020F030.Text) Then
                addErrList("E0001", NameOf(txt002XMS020F030), lbl001XMS020F030.Text, Nothing)
            Else
                '特殊文字チェック
                If Not clsMisc.chkSjis(txt002XMS020F030.Text) Then
                    addErrList("E0021", txt002XMS020F030.Name, lbl001XMS020F030.Text, {"特殊文字", Nothing})
                End If
            End If

            '職員職種名称未入力チェック
            If String.IsNullOrEmpty(txt004XMS020F030.Text) Then
                addErrList("E0001", NameOf(txt004XMS020F030), lbl003XMS020F030.Text, Nothing)
            End If

            '職員職種略称未入力チェック
            If String.IsNullOrEmpty(txt006XMS020F030.Text) Then
                addErrList("E0001", NameOf(txt006XMS020F030), lbl005XMS020F030.Text, Nothing)
            End If

            'エラーが存在する
            If getErrCount() > 0 Then
                'エラーに飛ぶ
                nextErrForm()
            Else
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try
        Return chk

    End Function
    ''' <summary>
    ''' Performs one upsert for the code in txt002XMS020F030: a locking SELECT decides between
    ''' INSERT and UPDATE, and the same parameter list is then bound for both statements.
    ''' </summary>
    Private Sub UpdXTM_STAFFOPK()

        log(clsSysMst.logLevel.DBG, "UpdXTM_STAFFOPK", "職員職種マスタ更新 Start")

        Dim r As Integer
        Dim lst As ArrayList

        Try
            lst = New ArrayList

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    Try
                        '更新前検索
                        .setSQL("SELECT STAFFOPK_CD,STAFFOPK_NM,STAFFOPK_RNM,DSPORDER,FIXED_CD1 FROM XTM_STAFFOPK " & _
                                " WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                                " WHERE STAFFOPK_CD=@STAFFOPK_CD", False)

                        .setParam("@STAFFOPK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                        .setVal("@STAFFOPK_CD", txt002XMS020F030.Text)
                        ' The return value is taken as the count of rows read into lst. Because
                        ' STAFFOPK_CD is the match key, 0 means a new code and 1 means an existing
                        ' one.
                        Select Case .execQuery(GetType(datXMS020F030_Rec), lst, True)
                            Case 0
                                'レコードが存在しない時
                                .setSQL("INSERT INTO XTM_STAFFOPK (" & _
                                        "  STAFFOPK_CD, " & _
                                        "STAFFOPK_NM, " & _
                                        "STAFFOPK_RNM, " & _
                                        "DSPORDER, " & _
                                        "FIXED_CD1, " & _
                                        "LASTUPDUSER_CD, " & _
                                        "LASTUPD_DT" & _
                                        ") VALUES (" & _
                                        " @STAFFOPK_CD," & _
                                        "@STAFFOPK_NM," & _
                                        "@STAFFOPK_RNM," & _
                                        "@DSPORDER," & _
                                        "@FIXED_CD1," & _
                                        "@LASTUPDUSER_CD," & _
                                        "@LASTUPD_DT" & _
                                        ")", False)

                            Case 1
                                'レコードが存在する時
                                .setSQL("UPDATE XTM_STAFFOPK " & _
                                        "SET STAFFOPK_NM=@STAFFOPK_NM," & _
                                        "STAFFOPK_RNM=@STAFFOPK_RNM," & _
                                        "DSPORDER=@DSPORDER," & _
                                        "FIXED_CD1=@FIXED_CD1," & _
                                        "LASTUPDUSER_CD=@LASTUPDUSER_CD," & _
                                        "LASTUPD_DT=@LASTUPD_DT" & _
                                        " WHERE STAFFOPK_CD=@STAFFOPK_CD", False)
                            ' For any count other than 0 or 1 the method returns without writing
                            ' anything.
                            Case Else
                                Exit Sub
                        End Select

                        'INSERTの場合でも列名の指定が必要
                        .setParam("@STAFFOPK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@STAFFOPK_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@STAFFOPK_RNM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbNumeric)
                        .setParam("@FIXED_CD1", TELREMEX.clsDB.Enum_dbType.dbNumeric)
                        .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                        .setVal("@STAFFOPK_CD", txt002XMS020F030.Text)
                        .setVal("@STAFFOPK_NM", txt004XMS020F030.Text)
                        .setVal("@STAFFOPK_RNM", txt006XMS020F030.Text)

                        ' CInt rounds halves to even, so a display order of 2.5 is stored as 2.
                        ' The third argument is True when the order box is empty.
                        .setVal("@DSPORDER", CInt(num008XMS020F030.DblValue), String.IsNullOrEmpty(num008XMS020F030.Text))
                        ' FIXED_CD1 is declared as numeric but is bound from the combo's text.
                        .setVal("@FIXED_CD1", cmb011XMS020F030.Text)

                        .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                        .setVal("@LASTUPD_DT", DateTime.Now)

                        r = .execNonQuery
                        ' execNonQuery reports the affected row count; anything other than exactly
                        ' one row is not treated as an error here.
                        If r <> 1 Then
                            Exit Sub
                        End If

                    Catch ex As Exception
                        'トランザクション処理中の場合
                        If .statTran Then
                            .ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    End Try
                End With
            End Using

        Catch ex As Exception
            Throw
        Finally
            lst = Nothing
        End Try

    End Sub
#End Region

#Region "削除系"

    ''' <summary>
    ''' The delete needs the code to exist in the grid's current data source, not just in the
    ''' database, and it needs a Yes answer to message Q0005.
    ''' </summary>
    Private Sub DelProc()

        log(clsSysMst.logLevel.DBG, "DelProc", "職員職種削除処理 Start")

        Dim selNo As Integer

        Try

            '職員職種存在チェック
            If chkDataCount() Then

                If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"削除", Nothing}) = MsgBoxResult.Yes Then
                    ' The row index is captured before deleting because the row disappears with
                    ' the reload; selGridRecord(selNo, 1) then uses it to keep the selection near
                    ' the same place.
                    selNo = getGridCount()
                    DelXTM_STAFFOPK()
                    return_FLG = Enum_FormReturn.OK
                    dgv013XMS020F030.DataSource = getAllStaffOpk()

                    selGridRecord(selNo, 1)
                    delInput()
                End If
            Else
                ' Comparing a String with Nothing in VB treats an empty string as equal. So I0001
                ' is shown when a code was typed but is not in the grid, and E0005 when the code
                ' box is empty.
                If Not txt002XMS020F030.Text = Nothing Then
                    showMsg("I0001")
                Else
                    showMsg("E0005")
                End If
            End If

            ' Focus goes back to the code box on every path, including after the user declines the
            ' confirmation.
            txt002XMS020F030.Select()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by the code in txt002XMS020F030; it is only called after chkDataCount found that
    ''' code in the grid.
    ''' </summary>
    Private Sub DelXTM_STAFFOPK()

        log(clsSysMst.logLevel.DBG, "DelXTM_STAFFOPK", "職員職種マスタ削除 Start")

        Dim r As Integer

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                With db
                    .setSQL("DELETE FROM XTM_STAFFOPK WHERE STAFFOPK_CD=@STAFFOPK_CD", False)

                    .setParam("@STAFFOPK_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                    .setVal("@STAFFOPK_CD", txt002XMS020F030.Text)

                    ' An affected count other than 1 simply ends the method; DelProc still sets
                    ' return_FLG to OK afterwards.
                    r = .execNonQuery
                    If r <> 1 Then
                        Exit Sub
                    End If

                End With
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "共通関数"

    '職員職種表示
    Private Sub SelXTM_STAFFOPK()

        log(clsSysMst.logLevel.DBG, "getAllStaff", "職員職種マスタ表示 Start")

        Try
            '無選択時は処理を抜ける
            If dgv013XMS020F030.CurrentCell Is Nothing OrElse _
                dgv013XMS020F030.CurrentCell.ColumnIndex < 0 OrElse _
                dgv013XMS020F030.CurrentCell.RowIndex < 0 Then
                Exit Sub
            End If

            Dim c As DataGridViewColumn        'カラム

            'カラム名を回す
            For Each c In dgv013XMS020F030.Columns

                'カラム名によって参照方法を変える
                Select Case c.DataPropertyName
                    Case "STAFFOPK_CD"
                        txt002XMS020F030.Text = chkNULL(dgv013XMS020F030.Rows(dgv013XMS020F030.CurrentRow.Index).Cells(c.Index).Value)

                    Case "STAFFOPK_NM"
                        txt004XMS020F030.Text = chkNULL(dgv013XMS020F030.Rows(dgv013XMS020F030.CurrentRow.Index).Cells(c.Index).Value)

                    Case "STAFFOPK_RNM"
                        txt006XMS020F030.Text = chkNULL(dgv013XMS020F030.Rows(dgv013XMS020F030.CurrentRow.Index).Cells(c.Index).Value)

                    Case "DSPORDER"
                        num008XMS020F030.Text = chkNULL(dgv013XMS020F030.Rows(dgv013XMS020F030.CurrentRow.Index).Cells(c.Index).Value)

                    Case "FIXED_CD1"
                        cmb011XMS020F030.Text = chkNULL(dgv013XMS020F030.Rows(dgv013XMS020F030.CurrentRow.Index).Cells(c.Index).Value)
                End Select
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

    'DBNULL対応
    Private Function chkNULL(ByVal pValue As Object) As String

        log(clsSysMst.logLevel.DBG, "chkNULL", "DBNULL対応 START")

        Try
            ' Database nulls from the DataTable become empty strings so they can be assigned to
            ' Text properties.
            If Convert.DBNull.Equals(pValue) Then
                Return String.Empty
            End If
            Return pValue.ToString
        Catch ex As Exception
            Throw
        End Try

    End Function

    '職員職種一覧抽出
    Private Function getAllStaffOpk() As DataTable

        ' Every call queries a new DataTable; assigning it to the grid's DataSource drops the
        ' previous selection, so callers reselect a row afterwards.
        log(clsSysMst.logLevel.DBG, "getAllStaffOpk", "職員職種一覧 Start")

        Dim dt As New DataTable

        Try

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    ' Sorting by STAFFOPK_CD ascending fixes row order, which the index-based
                    ' selection in selGridRecord and getGridCount depends on.
                    .setSQLDa("SELECT" & _
                              " STAFFOPK_CD," & _
                              " STAFFOPK_NM," & _
                              " STAFFOPK_RNM," & _
                              " DSPORDER," & _
                              " FIXED_CD1 " & _
                              "FROM XTM_STAFFOPK " & _
                              "ORDER BY STAFFOPK_CD ASC", False)

                    .execQueryDa(dt)

                End With
            End Using

        Catch ex As Exception
            Throw
        End Try

        Return dt

    End Function

    '職員職種入力項目クリア
    Private Sub delInput()

        log(clsSysMst.logLevel.DBG, "delInput", "各入力項目クリア処理 Start")

        Try
            ' Setting Text to Nothing empties each control. The combo is cleared by text and not
            ' by SelectedIndex.
            txt002XMS020F030.Text = Nothing
            txt004XMS020F030.Text = Nothing
            txt006XMS020F030.Text = Nothing
            num008XMS020F030.Text = Nothing
            cmb011XMS020F030.Text = Nothing
        Catch ex As Exception
            Throw

        End Try

    End Sub

    '職員職種入力項目入力
    Private Sub setInput()

        ' Fills the detail fields from the grid's data source when the typed code matches a row,
        ' and otherwise blanks them, so stale values from a previous code never remain.
        log(clsSysMst.logLevel.DBG, "setInput", "各入力項目表示 Start")

        Try
            '職員職種一覧から取得
            If dgv013XMS020F030.DataSource IsNot Nothing Then
                Dim dt As DataTable = CType(dgv013XMS020F030.DataSource, DataTable)
                Dim DtRows() As DataRow                                                 'DataRow検索結果用

                ' The code is passed through cliCom.getDtItmValue before being placed inside the
                ' quoted DataTable.Select filter.
                DtRows = dt.Select("STAFFOPK_CD='" & cliCom.getDtItmValue(txt002XMS020F030.Text) & "'")

                dt = Nothing

                Select Case True
                    ' Values are filled only when exactly one row matches and the save button is
                    ' not the active control; in every other case the four fields are emptied.
                    Case DtRows.Length = 1 And Not Me.ActiveControl.Name = btn006XMS000F010.Name
                        '存在する場合
                        txt004XMS020F030.Text = DtRows(0).Item("STAFFOPK_NM").ToString
                        txt006XMS020F030.Text = DtRows(0).Item("STAFFOPK_RNM").ToString
                        num008XMS020F030.Text = DtRows(0).Item("DSPORDER").ToString
                        cmb011XMS020F030.Text = DtRows(0).Item("FIXED_CD1").ToString

                    Case Else
                        txt004XMS020F030.Text = String.Empty
                        txt006XMS020F030.Text = String.Empty
                        num008XMS020F030.Text = String.Empty
                        cmb011XMS020F030.Text = String.Empty

                End Select
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

    '職員職種存在チェック
    Private Function chkDataCount() As Boolean

        log(clsSysMst.logLevel.DBG, "chkDataCount", "データの有無チェック Start")

        Try
            '職員職種一覧から取得
            If dgv013XMS020F030.DataSource IsNot Nothing Then
                Dim dt As DataTable = CType(dgv013XMS020F030.DataSource, DataTable)
                Dim DtRows() As DataRow                                                 'DataRow検索結果用

                DtRows = dt.Select("STAFFOPK_CD='" & cliCom.getDtItmValue(txt002XMS020F030.Text) & "'")

                dt = Nothing

                If DtRows.Length = 1 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Throw

        End Try

    End Function

    '選択コード番号格納
    Private Function getGridCount() As Integer

        log(clsSysMst.logLevel.DBG, "getGridCount", "グリッドの選択レコード取得 Start")

        Dim selectNo As Integer = 0
        Dim strCode As String

        Try
            For i As Integer = 0 To dgv013XMS020F030.RowCount - 1
                strCode = CType(dgv013XMS020F030.Rows(i).Cells(0).Value, String)

                If System.Globalization.CultureInfo.CurrentCulture.CompareInfo.Compare(txt002XMS020F030.Text, strCode, Globalization.CompareOptions.IgnoreCase Or Globalization.CompareOptions.IgnoreWidth Or Globalization.CompareOptions.IgnoreKanaType) = 0 Then
                    selectNo = i
                End If
            Next
            Return selectNo
        Catch ex As Exception
            Throw
        End Try

    End Function

    '選択コードデータ選択
    Private Sub selGridRecord(ByVal selectNo As Integer, ByVal Prc As Integer)

        log(clsSysMst.logLevel.DBG, "selGridRecord", "グリッドのレコード選択処理 Start")

        Try
            Select Case Prc
                Case 0
                    selectNo = getGridCount()
                    ' A result of 0 is either a match on row 0 or no match; both cases select row
                    ' 0 when the grid has rows, so the two never need to be told apart.
                    If Not selectNo = 0 Then
                        dgv013XMS020F030.Rows(selectNo).Selected = True
                        dgv013XMS020F030.FirstDisplayedScrollingRowIndex = selectNo
                    Else
                        If dgv013XMS020F030.Rows.Count > 0 Then
                            dgv013XMS020F030.Rows(0).Selected = True
                            dgv013XMS020F030.FirstDisplayedScrollingRowIndex = 0
                        End If
                    End If

                ' Example with five rows where row 2 is deleted: selectNo is 2 and RowCount is now
                ' 4, so row 2, which was the next row, is selected. If row 4 is deleted instead,
                ' selectNo equals the new RowCount of 4 and row 3, the new last row, is selected.
                Case 1
                    Select Case selectNo
                        ' Case 0 is tested first, so deleting row 0, or a code found on no row,
                        ' leaves the selection as the reload set it.
                        Case 0
                            '新規追加選択時そのままでよい
                        Case Is = dgv013XMS020F030.RowCount
                            '削除時の処理 件数を取得した場合その一つ上を選択
                            dgv013XMS020F030.Rows(dgv013XMS020F030.RowCount - 1).Selected = True
                            dgv013XMS020F030.FirstDisplayedScrollingRowIndex = dgv013XMS020F030.RowCount - 1
                        Case Is < dgv013XMS020F030.RowCount
                            '削除時の処理 選択されていた場合同じ行選択
                            dgv013XMS020F030.Rows(selectNo).Selected = True
                            dgv013XMS020F030.FirstDisplayedScrollingRowIndex = selectNo
                        ' An index beyond the row count selects nothing.
                        Case Is > dgv013XMS020F030.RowCount
                            '読込時に同じコードが存在せず、選択行が明細内に存在する場合
                    End Select

            End Select
        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "Shortcut"
    ''' <summary>
    ''' Calls the base handler first, then saves. Errors are rethrown to whatever dispatched the
    ''' key, unlike the save button, which reports them itself.
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")

        Try
            MyBase.F7KeyProc()

            UpdProc()       '更新処理

        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Calls the base handler and then deletes, reporting errors itself; like F7 it always returns
    ''' True.
    ''' </summary>
    Public Overrides Function F5KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, "F5KeyProc", "Ｆ５キー押下 Start")

        Try
            MyBase.F5KeyProc()

            DelProc()       '削除処理

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Enter on the grid copies the current row into the input fields and returns True. Anywhere
    ''' else, or with no current cell, the base class's Enter handling decides the result.
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean

        log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")

        Try
            If Me.ActiveControl.Name = dgv013XMS020F030.Name Then
                '無選択時は処理を抜ける
                If dgv013XMS020F030.CurrentCell Is Nothing OrElse _
                  dgv013XMS020F030.CurrentCell.ColumnIndex < 0 OrElse _
                  dgv013XMS020F030.CurrentCell.RowIndex < 0 Then
                    Return MyBase.EnterProc()
                End If

                SelXTM_STAFFOPK()

                Return True
            End If

            Return MyBase.EnterProc()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

End Class
