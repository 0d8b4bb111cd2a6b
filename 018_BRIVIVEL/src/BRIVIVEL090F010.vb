' Lets the user pick one address-master row and return it to the form that opened the dialog. Load
' reads the full address master and a municipality-level list into memory once. The address-code
' tab filters those tables in memory as the grid selections change, while the search tab sends a
' new parameterised query each time. Both paths bind dgv024, whose designed columns are matched by
' DataPropertyName. Confirming sets fret, builds _MTM_ADDRESS_OneRec and closes. FormClosing saves
' the remembered control values and returns the record only when Shown has run to its end.
Imports TELREMEX
Imports TELREMEX.frmBase
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst

''' <summary>
''' Address lookup dialog. The search tab queries the address master with the checked conditions,
''' and the address-code tab drills down through prefecture, municipality and district grids.
''' Whichever tab is used, rows land in dgv024BRIVIVEL090F010, and the chosen row goes back to the
''' calling form from FormClosing through OwnerForm.backForm.
''' </summary>
Public Class BRIVIVEL090F010
    Inherits BRIVIVEL000F010

#Region "定数宣言"
    '検索タブ用
    Private Const WILDCARDCHAR As String = "%"  'ワイルドカード文字（MySQL）

    '住所コードタブの都道府県コードのコントロール名
    Const C_PREFECTURE_CD As String = "c01022BRIVIVEL090F010"
    ''' <summary>
    ''' Column name of the municipality-code cell in dgv023, read together with C_PREFECTURE_CD from
    ''' dgv022 to filter the full address table.
    ''' </summary>
    Const C_MUNICIPALITY_CD As String = "c01023BRIVIVEL090F010"
#End Region

#Region "変数定義"
    ''' <summary>
    ''' Controls whose values LoadLastValue restores in Shown and SaveLastValue stores in
    ''' FormClosing, both given _OwnerCtl: the tab, the overwrite choice, the five condition
    ''' checkboxes and the two match modes. The typed search texts are not in the list.
    ''' </summary>
    Private LastValueCtl As String() = _
        New String() { _
            "tab003BRIVIVEL090F010", "cmb002BRIVIVEL090F010", "chk005BRIVIVEL090F010", "chk008BRIVIVEL090F010",
            "chk011BRIVIVEL090F010", "chk014BRIVIVEL090F010", "chk017BRIVIVEL090F010", "lik016BRIVIVEL090F010",
            "lik019BRIVIVEL090F010"
        }
    ''' <summary>
    ''' Codes of the chosen dgv024 row, filled by getReturnADDRESS and then used as the key for the
    ''' single-record lookup.
    ''' </summary>
    Private _PREFECTURE_CD As String                            '都道府県コード
    Private _MUNICIPALITY_CD As String                          '市区町村コード
    Private _DISTRICT_CD As String                              '地区コード
    ''' <summary>
    ''' Passed to the owner in FormClosing. Key is set to _OwnerCtl in Load, and Value becomes an
    ''' ArrayList of the overwrite choice and the looked-up record once a row is confirmed. Until
    ''' then Value stays Nothing.
    ''' </summary>
    Private _MTM_ADDRESS_OneRec As DictionaryEntry              '戻り値用住所マスタ情報 
    Private _OwnerCtl As String = Nothing                       '戻り値反映先のコントロール名
    ''' <summary>
    ''' Set to OK only in UpdProc, just before the return record is gathered and the form is closed.
    ''' </summary>
    Private fret As Enum_FormReturn = Enum_FormReturn.CANSEL
    ''' <summary>
    ''' Taken from Owner in Load and called from Load's error path and from FormClosing, so the
    ''' dialog is expected to be shown with a frmBase owner.
    ''' </summary>
    Private OwnerForm As TELREMEX.frmBase                            '自呼出しフォーム
    Private cliGridSort As clsGridSort                          'グリッドソートクラス
    Private cliGridStyle As clsGridStyle                        'グリッドスタイルクラス
    ''' <summary>
    ''' Full address master with area names, read once in Load and filtered in memory by the
    ''' address-code tab. Its columns match the search query, so either source can feed dgv024.
    ''' </summary>
    Private DataMTM_ADDRESS As DataTable                        '住所マスタ情報
    ''' <summary>
    ''' Municipality-level rows, read once in Load and filtered by prefecture to fill dgv023.
    ''' </summary>
    Private DataMTM_ADDRESS_MUNICIPALITY_CD As DataTable        '住所マスタ市区町村コード一覧情報
    Private cliCom As clsCom                                    '共通クラス
    Private cliCombo As clsComboCom                             'コンボボックスデータクラス 

    ''' <summary>
    ''' Becomes True only at the end of a successful Shown. FormClosing uses it to choose between
    ''' saving and returning values, or only signalling cancellation to the owner.
    ''' </summary>
    Private Shown_Flg As Boolean = False               'Shownイベント済フラグ
#End Region

#Region "イニシャライズ"
    ''' <summary>
    ''' フォームの初期化
    ''' </summary>
    ''' <param name="OwnerCtl"></param>
    ''' <remarks></remarks>
    Public Sub New(OwnerCtl As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _OwnerCtl = OwnerCtl
    End Sub
#End Region

#Region "フォームイベント処理"
    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL090F010_Load(sender As Object, e As EventArgs) Handles Me.Load
        log(clsSysMst.logLevel.NRM, "BRIVIVEL090F010_Load", "住所検索画面＿初期表示 Start")
        ' Errors are handled here rather than rethrown, because a failed Load must still tell the
        ' owner the dialog was cancelled.
        Try
            ' クラスのインスタンス生成
            cliCom = New clsCom
            cliGridSort = New clsGridSort
            cliGridStyle = New clsGridStyle

            ' 変数セット
            _MTM_ADDRESS_OneRec = Nothing
            ' Resetting the structure to its default clears any earlier Value before the calling
            ' control's name is stored as the key.
            _MTM_ADDRESS_OneRec.Key = _OwnerCtl

            ' 呼出元のフォームインスタンス取得
            OwnerForm = Owner

            ' 住所マスタ情報取得
            DataMTM_ADDRESS = getMTM_ADDRESS_ALL()

            ' 住所マスタ市区町村コード一覧情報取得
            DataMTM_ADDRESS_MUNICIPALITY_CD = getMTM_ADDRESS_MUNICIPALITY_CD()

            ' クラスのインスタンス生成
            cliCombo = New clsComboCom

            ' One connection serves both combo lists and is released by the Using block before the
            ' grids are set up.
            Using db As New clsDB(ctlConfigData, False)

                ' 診察圏用コンボボックス生成
                cmb009BRIVIVEL090F010.DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Area)

                ' 都道府県用コンボボックス生成
                cmb012BRIVIVEL090F010.DataSource = cliCombo.getCombo(db, clsComboCom.Enum_ComboType.Enum_M_Address)
            End Using

            '上書き選択コンボボックス
            cmb002BRIVIVEL090F010.DataSource = getOverWrite()

            '************************
            ' グリッド行の高さ設定
            '************************
            ' 住所コードタブ
            cliGridStyle.setGridHeight(dgv022BRIVIVEL090F010)
            cliGridStyle.setGridHeight(dgv023BRIVIVEL090F010)
            ' 検索タブ
            cliGridStyle.setGridHeight(dgv024BRIVIVEL090F010)
            ' Grid columns are designed rather than generated, so every bound table must supply
            ' the DataPropertyName fields they expect; getReturnADDRESS finds the codes through
            ' those names.
            dgv022BRIVIVEL090F010.AutoGenerateColumns = False
            dgv023BRIVIVEL090F010.AutoGenerateColumns = False
            dgv024BRIVIVEL090F010.AutoGenerateColumns = False

            'グリッドソート条件設定
            setGridSortCriteria()

            '***********************
            '前方一致
            '***********************
            lik016BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
            ' Both name conditions start as prefix match, which setSqlPara turns into wildcard
            ' placement. LoadLastValue in Shown may then replace this with the remembered mode.
            lik019BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch

        Catch ex As Exception
            ' On any Load failure the error is shown, the owner gets the cancel flag and the form
            ' is ended.
            ErrorProc(ex, True)
            OwnerForm.setCancelFlg(True)
            EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' Shown発生時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL090F010_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        log(clsSysMst.logLevel.NRM, "BRIVIVEL090F010_Load", "住所検索画面＿初期値表示 Start")
        ' Runs after Load, so both master tables are already in memory when dgv022 is bound below
        ' and its SelectionChanged starts filtering them.
        Try

            '画面項目の値設定
            LoadLastValue(LastValueCtl, _OwnerCtl)

            '件数セット
            lbl025BRIVIVEL090F010.Text = Nothing

            ' 住所コードタブの初期表示
            dgv022BRIVIVEL090F010.DataSource = getMTM_ADDRESS_PREFECTURE_CD()

            ' フォーカス設定
            SetFocus()
            'クリア
            dgv022BRIVIVEL090F010.ClearSelection()
            ' Set last, so a failure anywhere above leaves it False and FormClosing skips saving
            ' values and returning a record.
            Shown_Flg = True

        Catch ex As Exception
            ' With Shown_Flg still False, FormClosing takes the cancel branch whenever it runs.
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロース時発生処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL090F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.NRM, "BRIVIVEL090F010_FormClosing", "住所検索画面＿終了処理 Start")
        ' Holds the error hit while closing; the Finally block reports it, whether it came from
        ' saving values or from the rest of the close.
        Dim lastValueEx As Exception = Nothing

        Try
            If Shown_Flg Then
                '前回値を保存
                Try
                    ' Values are saved before anything is returned. If saving fails, the close is
                    ' cancelled and the dialog stays open.
                    SaveLastValue(LastValueCtl, _OwnerCtl)
                Catch ex As Exception
                    lastValueEx = ex
                End Try
                If Not lastValueEx Is Nothing Then
                    e.Cancel = True
                    ' Exit Sub still runs Finally, which reports lastValueEx; the grids and tables
                    ' stay bound because the form remains open.
                    Exit Sub
                End If

                Try
                    ' Hands fret and the return entry to the owner. When no row was confirmed,
                    ' fret is still CANSEL and the entry's Value is Nothing.
                    OwnerForm.backForm(False, fret, _MTM_ADDRESS_OneRec)

                    'クロースフラグセット
                    setCloseFlg()
                Catch ex As Exception
                    ' A failure here also cancels the close. The rethrown error is caught by the
                    ' outer Catch and reported from Finally.
                    e.Cancel = True
                    Throw
                End Try
            Else

                'クロースフラグセット
                setCloseFlg()
                ' Shown never completed, so nothing is saved and the owner only gets the cancel
                ' flag and a call with no result.
                OwnerForm.setCancelFlg(True)
                OwnerForm.backForm(False)
            End If

            'データグリッドの解放
            dgv022BRIVIVEL090F010.DataSource = Nothing
            ' The grids are unbound before the two in-memory tables are disposed, so no grid still
            ' points at a disposed table.
            dgv023BRIVIVEL090F010.DataSource = Nothing
            dgv024BRIVIVEL090F010.DataSource = Nothing

            '住所マスタ情報DataTable解放
            If Not DataMTM_ADDRESS Is Nothing Then
                DataMTM_ADDRESS.Dispose()
            End If

            '住所マスタ市区町村コード一覧DataTable解放
            If Not DataMTM_ADDRESS_MUNICIPALITY_CD Is Nothing Then
                DataMTM_ADDRESS_MUNICIPALITY_CD.Dispose()
            End If

        Catch ex As Exception
            lastValueEx = ex

        Finally
            If Not lastValueEx Is Nothing Then
                ErrorProc(lastValueEx, True)
            End If
            lastValueEx = Nothing

            ' References are dropped only when the close goes ahead; a cancelled close keeps the
            ' helpers and tables for further use.
            If Not e.Cancel Then
                DataMTM_ADDRESS = Nothing
                DataMTM_ADDRESS_MUNICIPALITY_CD = Nothing
                '共通
                cliCom = Nothing
                cliCombo = Nothing
                cliGridSort = Nothing
                cliGridStyle = Nothing
            End If
        End Try
    End Sub
#End Region

#Region "コントロールイベント処理"
    ''' <summary>
    ''' 確定ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn004BRIVIVEL000F010_Click", "確定ボタンクリック Start")
        Try
            ' This is the same confirm path used by double-click, F7 and Enter on dgv024.
            UpdProc()

        Catch ex As Exception
            ' UpdProc and the methods it calls rethrow, so errors from the confirm path are
            ' reported here.
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")
        Try
            EndProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 検索ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn020BRIVIVEL090F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn020BRIVIVEL090F010.Click
        log(clsSysMst.logLevel.NRM, "btn020BRIVIVEL090F010_Click", "検索ボタンクリック Start")
        Try

            ' SearchProc rethrows its errors, so they surface in this handler's Catch.
            SearchProc()
            ' Focus moves to the result grid even when validation stopped the search or nothing
            ' was found.
            dgv024BRIVIVEL090F010.Focus()       '検索結果一覧へフォーカスセット
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 住所コードタブの都道府県コード用グリッドのセル内容変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv022BRIVIVEL090F010_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv022BRIVIVEL090F010.SelectionChanged

        log(clsSysMst.logLevel.NRM, "dgv022BRIVIVEL090F010_SelectionChanged", "都道府県コード一覧グリッド内容変更 Start")
        Dim arrRows() As DataRow

        Try
            ' SelectionChanged can fire while the grid is being bound or cleared, when there may
            ' be no current row yet.
            If dgv022BRIVIVEL090F010.CurrentRow Is Nothing OrElse dgv022BRIVIVEL090F010.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            ' Filters the in-memory municipality list with a DataTable.Select expression built
            ' from the current row's prefecture code, after cliCom.getDtItmValue, inside single
            ' quotes. For a code of 13 the expression reads PREFECTURE_CD = '13'.
            arrRows = DataMTM_ADDRESS_MUNICIPALITY_CD.Select( _
                                "PREFECTURE_CD = '" & cliCom.getDtItmValue( _
                                            dgv022BRIVIVEL090F010.Rows(dgv022BRIVIVEL090F010.CurrentRow.Index).Cells(C_PREFECTURE_CD).Value.ToString _
                                    ) & "'" _
            )

            ' With no selected row, the municipality grid gets Clone, which copies columns but no
            ' rows. Its designed columns stay bound but list nothing.
            If (dgv022BRIVIVEL090F010.SelectedRows Is Nothing) OrElse (dgv022BRIVIVEL090F010.SelectedRows.Count = 0) Then

                'グリッドに行がない場合
                dgv023BRIVIVEL090F010.DataSource = DataMTM_ADDRESS_MUNICIPALITY_CD.Clone
            Else

                '市区町村グリッドにセット
                dgv023BRIVIVEL090F010.DataSource = cliCom.getTableFromRows(DataMTM_ADDRESS_MUNICIPALITY_CD, arrRows)
            End If

            'クリア
            dgv023BRIVIVEL090F010.ClearSelection()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 住所コードタブの市区町村コード用グリッドのセル内容変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv023BRIVIVEL090F010_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgv023BRIVIVEL090F010.SelectionChanged
        log(clsSysMst.logLevel.NRM, "dgv023BRIVIVEL090F010_SelectionChanged", "市区町村コード一覧グリッド内容変更 Start")
        Dim arrRows() As DataRow

        Try
            If dgv023BRIVIVEL090F010.CurrentRow Is Nothing OrElse dgv023BRIVIVEL090F010.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            ' Both grids need a current row, because the filter takes the prefecture from dgv022
            ' and the municipality from dgv023 and matches both against the full address table.
            If dgv022BRIVIVEL090F010.CurrentRow Is Nothing OrElse dgv022BRIVIVEL090F010.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            '件数セット
            lbl025BRIVIVEL090F010.Text = Nothing

            '都道府県コードと市区町村コードをキーとして、グリッドにセットするテーブルの行位置を取得
            arrRows = DataMTM_ADDRESS.Select( _
                        "PREFECTURE_CD = '" & cliCom.getDtItmValue(dgv022BRIVIVEL090F010.Rows(dgv022BRIVIVEL090F010.CurrentRow.Index).Cells(C_PREFECTURE_CD).Value.ToString) & "'" & _
                        " And MUNICIPALITY_CD = '" & cliCom.getDtItmValue(dgv023BRIVIVEL090F010.Rows(dgv023BRIVIVEL090F010.CurrentRow.Index).Cells(C_MUNICIPALITY_CD).Value.ToString) & "'")

            ' With no selection, dgv024 gets an empty clone of the full table, so its columns stay
            ' bound and the count below shows 0.
            If (dgv023BRIVIVEL090F010.SelectedRows Is Nothing) OrElse (dgv023BRIVIVEL090F010.SelectedRows.Count = 0) Then

                'グリッドに行がない場合
                dgv024BRIVIVEL090F010.DataSource = DataMTM_ADDRESS.Clone
            Else
                '住所コードグリッドにマッチングする情報をセット
                dgv024BRIVIVEL090F010.DataSource = cliCom.getTableFromRows(DataMTM_ADDRESS, arrRows)

                ' E0010 is shown when the chosen prefecture and municipality match no row; the
                ' grid stays bound to the empty result. The count is then formatted with "#,##0",
                ' so 1234 rows show as 1,234.
                If CType(dgv024BRIVIVEL090F010.DataSource, DataTable).Rows.Count = 0 Then
                    showMsg("E0010")
                End If
            End If

            'クリア
            dgv024BRIVIVEL090F010.ClearSelection()

            '件数セット
            lbl025BRIVIVEL090F010.Text = CType(dgv024BRIVIVEL090F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 検索タブの一覧グリッドダブルクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv024BRIVIVEL090F010_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv024BRIVIVEL090F010.CellDoubleClick
        log(clsSysMst.logLevel.NRM, "dgv024BRIVIVEL090F010_CellDoubleClick", "住所検索結果一覧グリッドダブルクリック Start")
        Try
            ' RowIndex is -1 for a header cell, so double-clicking a header does not confirm.
            If e.RowIndex < 0 Then        'タイトル行
                Exit Sub
            End If
            UpdProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' タブコントロールクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tab003BRIVIVEL090F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab003BRIVIVEL090F010.Click
        log(clsSysMst.logLevel.NRM, "tab003BRIVIVEL090F010_Click", "検索タブ変更 Start")
        ' Each click on the tab control reapplies the default focus for whichever tab is now
        ' selected.
        Try

            ' フォーカス設定
            SetFocus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "検索処理"
    ''' <summary>
    ''' 検索（SELECT）処理(住所マスタの一覧を獲得する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getMTM_ADDRESS() As DataTable

        log(clsSysMst.logLevel.DBG, "getMTM_ADDRESS", "住所マスタ一覧データ取得 Start")
        Try

            ' The function name is the result variable that execQueryDa fills; errors go back to
            ' the caller's handler.
            getMTM_ADDRESS = New DataTable
            With getMTM_ADDRESS
                Using db As New clsDB(ctlConfigData, False)
                    ' Each condition drops out when its _CHK parameter is NULL, so only checked
                    ' conditions filter. The LEFT JOIN keeps addresses with no matching area, with
                    ' AREA_NM null. Area and prefecture use LIKE but get no wildcard from
                    ' setSqlPara, so they match the whole combo text.
                    db.setSQLDa("SELECT AD.PREFECTURE_CD, AD.MUNICIPALITY_CD, AD.DISTRICT_CD, AD.PREFECTURE_NM, " & _
                                " AD.MUNICIPALITY_NM, AD.DISTRICT_NM, AD.ZIP_CD, AD.AREA_CD, AD.DSPORDER, AR.AREA_NM " & _
                                " FROM (MTM_ADDRESS AD LEFT JOIN MTM_AREA AR ON AD.AREA_CD=AR.AREA_CD )" & _
                                " WHERE ( @ZIP_CD_CHK IS NULL OR ZIP_CD LIKE @ZIP_CD )" & _
                                " AND ( @AREA_CD_CHK IS NULL OR AD.AREA_CD LIKE @AREA_CD )" & _
                                " AND ( @PREFECTURE_CD_CHK IS NULL OR PREFECTURE_CD LIKE @PREFECTURE_CD )" & _
                                " AND ( @MUNICIPALITY_NM_CHK IS NULL OR MUNICIPALITY_NM LIKE @MUNICIPALITY_NM )" & _
                                " AND ( @DISTRICT_NM_CHK IS NULL OR DISTRICT_NM LIKE @DISTRICT_NM )" & _
                                " ORDER BY DSPORDER,PREFECTURE_CD,MUNICIPALITY_CD,DISTRICT_CD", False)

                    'パラメータ設定
                    setSqlPara(db)

                    'SELECT実行
                    db.execQueryDa(getMTM_ADDRESS)
                End Using
            End With

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 検索（SELECT）処理(住所マスタの一覧を獲得する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getMTM_ADDRESS_ALL() As DataTable
        log(clsSysMst.logLevel.DBG, "getMTM_ADDRESS_ALL", "住所マスタ一覧データ全件取得 Start")

        Try
            ' Same columns and order as getMTM_ADDRESS but with no WHERE. The result is read once
            ' in Load for the address-code tab's in-memory filtering.
            getMTM_ADDRESS_ALL = New DataTable
            With getMTM_ADDRESS_ALL
                Using db As New clsDB(ctlConfigData, False)
                    db.setSQLDa("SELECT AD.PREFECTURE_CD, AD.MUNICIPALITY_CD, AD.DISTRICT_CD, AD.PREFECTURE_NM, " & _
                                " AD.MUNICIPALITY_NM, AD.DISTRICT_NM, AD.ZIP_CD, AD.AREA_CD, AD.DSPORDER, AR.AREA_NM " & _
                                " FROM (MTM_ADDRESS AD LEFT JOIN MTM_AREA AR ON AD.AREA_CD=AR.AREA_CD )" & _
                                " ORDER BY DSPORDER,PREFECTURE_CD,MUNICIPALITY_CD,DISTRICT_CD", False)

                    'SELECT実行
                    db.execQueryDa(getMTM_ADDRESS_ALL)
                End Using
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 検索（SELECT）処理(住所マスタの都道府県コード一覧を獲得する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getMTM_ADDRESS_PREFECTURE_CD() As DataTable
        log(clsSysMst.logLevel.DBG, "getMTM_ADDRESS_PREFECTURE_CD", "住所マスタ都道府県コード一覧データ取得 Start")
        Try
            getMTM_ADDRESS_PREFECTURE_CD = New DataTable
            With getMTM_ADDRESS_PREFECTURE_CD
                Using db As New clsDB(ctlConfigData, False)
                    ' Rows whose municipality and district codes are both '000' are taken as the
                    ' prefecture rows that fill dgv022.
                    db.setSQLDa("SELECT PREFECTURE_CD, PREFECTURE_NM FROM MTM_ADDRESS" & _
                                " WHERE MUNICIPALITY_CD = '000' " & _
                                "  AND DISTRICT_CD = '000' " & _
                                "ORDER BY DSPORDER, PREFECTURE_CD", False)

                    'SELECT実行
                    db.execQueryDa(getMTM_ADDRESS_PREFECTURE_CD)
                End Using
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 検索（SELECT）処理(住所マスタの市区町村コード一覧を獲得する処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getMTM_ADDRESS_MUNICIPALITY_CD() As DataTable
        log(clsSysMst.logLevel.DBG, "getMTM_ADDRESS_MUNICIPALITY_CD", "住所マスタ市区町村コード一覧データ取得 Start")

        Try

            getMTM_ADDRESS_MUNICIPALITY_CD = New DataTable
            With getMTM_ADDRESS_MUNICIPALITY_CD
                Using db As New clsDB(ctlConfigData, False)
                    ' The HAVING keeps only rows with district code '000', the municipality-level
                    ' entries that dgv022's handler filters by prefecture.
                    db.setSQLDa(" SELECT DSPORDER, PREFECTURE_CD, MUNICIPALITY_CD, PREFECTURE_NM, " & _
                                "MUNICIPALITY_NM, MUNICIPALITY_CD, DISTRICT_CD " & _
                                "FROM MTM_ADDRESS " & _
                                "GROUP BY DSPORDER, PREFECTURE_CD, MUNICIPALITY_CD, PREFECTURE_NM, " & _
                                "MUNICIPALITY_NM, MUNICIPALITY_CD, DISTRICT_CD " & _
                                "HAVING (((DISTRICT_CD)='000')) " & _
                                "ORDER BY DSPORDER, PREFECTURE_CD ", False)

                    'SELECT実行
                    db.execQueryDa(getMTM_ADDRESS_MUNICIPALITY_CD)
                End Using
            End With
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' パラメータ設定処理(パラメータ設定処理を行う処理）
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Private Sub setSqlPara(db As clsDB)
        log(clsSysMst.logLevel.DBG, "setSqlPara", "SQLパラメータをセットする Start")
        ' strNM1 and strNM3 are the prefix and suffix for the municipality name, strNM2 and strNM5
        ' for the district name. Left as Nothing, they add nothing when concatenated.
        Dim strNM1 As String = Nothing
        Dim strNM2 As String = Nothing
        Dim strNM3 As String = Nothing
        Dim strNM5 As String = Nothing

        Try
            '
            '検索パラメータ
            '
            db.setParamDa("@PREFECTURE_CD", clsDB.Enum_dbType.dbNVarChar)
            ' All ten parameters are declared whether or not their condition is checked, because
            ' the query text always refers to every one of them.
            db.setParamDa("@PREFECTURE_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MUNICIPALITY_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MUNICIPALITY_NM_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@DISTRICT_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@DISTRICT_NM_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@ZIP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@ZIP_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@AREA_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@AREA_CD_CHK", clsDB.Enum_dbType.dbNVarChar)

            ' Select Case True runs the first case whose test holds. The match mode decides where
            ' % goes around the municipality text: with "abc", prefix gives "abc%", backward gives
            ' "%abc", broad gives "%abc%" and exact leaves "abc".
            Select Case True
                Case lik016BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch            '前方一致の場合
                    strNM3 = WILDCARDCHAR
                Case lik016BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BackwardMatch             '後方一致の場合
                    strNM1 = WILDCARDCHAR
                Case lik016BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BroadMatch    '前後一致の場合
                    strNM1 = WILDCARDCHAR
                    strNM3 = WILDCARDCHAR
                Case lik016BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.ExactMatch     '完全一致の場合
            End Select

            ' The district text gets the same mapping, driven by lik019 instead of lik016.
            Select Case True
                Case lik019BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
                    strNM5 = WILDCARDCHAR
                Case lik019BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BackwardMatch
                    strNM2 = WILDCARDCHAR
                Case lik019BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.BroadMatch
                    strNM2 = WILDCARDCHAR
                    strNM5 = WILDCARDCHAR
                Case lik019BRIVIVEL090F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.ExactMatch
            End Select

            '郵便番号
            db.setValDa("@ZIP_CD", txt006BRIVIVEL090F010.Text & WILDCARDCHAR, String.IsNullOrEmpty(txt006BRIVIVEL090F010.Text))
            '診療圏
            db.setValDa("@AREA_CD", cmb009BRIVIVEL090F010.Text, String.IsNullOrEmpty(cmb009BRIVIVEL090F010.Text))
            '都道府県
            db.setValDa("@PREFECTURE_CD", cmb012BRIVIVEL090F010.Text, String.IsNullOrEmpty(cmb012BRIVIVEL090F010.Text))
            '市区町村
            db.setValDa("@MUNICIPALITY_NM", strNM1 & txt015BRIVIVEL090F010.Text & strNM3, String.IsNullOrEmpty(txt015BRIVIVEL090F010.Text))
            '地区
            db.setValDa("@DISTRICT_NM", strNM2 & txt018BRIVIVEL090F010.Text & strNM5, String.IsNullOrEmpty(txt018BRIVIVEL090F010.Text))
            ' The postal code above always gets a trailing %, so "123" matches codes starting with
            ' 123. Value parameters pass True as the third argument when their text is empty. Each
            ' _CHK gets "-1" when its box is checked, and True as the third argument exactly when
            ' the box is unchecked, matching the query's IS NULL test.
            db.setValDa("@ZIP_CD_CHK", IIf(chk005BRIVIVEL090F010.Checked, "-1", String.Empty), Not chk005BRIVIVEL090F010.Checked)
            db.setValDa("@AREA_CD_CHK", IIf(chk008BRIVIVEL090F010.Checked, "-1", String.Empty), Not chk008BRIVIVEL090F010.Checked)
            db.setValDa("@PREFECTURE_CD_CHK", IIf(chk011BRIVIVEL090F010.Checked, "-1", String.Empty), Not chk011BRIVIVEL090F010.Checked)
            db.setValDa("@MUNICIPALITY_NM_CHK", IIf(chk014BRIVIVEL090F010.Checked, "-1", String.Empty), Not chk014BRIVIVEL090F010.Checked)
            db.setValDa("@DISTRICT_NM_CHK", IIf(chk017BRIVIVEL090F010.Checked, "-1", String.Empty), Not chk017BRIVIVEL090F010.Checked)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "明細Proc"
    ''' <summary>
    ''' 検索ボタンクリック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchProc()
        log(clsSysMst.logLevel.DBG, "SearchProc", "検索タブ住所検索処理 Start")

        Try
            ' ValidateChildren validates every child control; if any fails, no query is sent.
            If Not ValidateChildren() Then
                Exit Sub
            End If

            ' The wait cursor is reset in Finally even when the query throws. The count label is
            ' cleared before querying, so a failed query shows no count.
            Cursor.Current = Cursors.WaitCursor
            '件数セット
            lbl025BRIVIVEL090F010.Text = Nothing
            dgv024BRIVIVEL090F010.DataSource = getMTM_ADDRESS()

            '件数セット
            lbl025BRIVIVEL090F010.Text = CType(dgv024BRIVIVEL090F010.DataSource, DataTable).Rows.Count.ToString("#,##0")

            ' E0010 follows an empty result, after the count has already been set to 0.
            If CType(dgv024BRIVIVEL090F010.DataSource, DataTable).Rows.Count = 0 Then
                showMsg("E0010")
                Exit Sub
            End If

        Catch ex As Exception
            Throw

        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc()
        log(clsSysMst.logLevel.DBG, "UpdProc", "確定処理 Start")

        Try
            ' A validation failure stops the confirm and leaves fret as it was.
            If Not ValidateChildren() Then
                Exit Sub
            End If

            ' A current cell in dgv024 stands for the chosen row. Without one, fret goes back to
            ' CANSEL and the user is asked to pick a row.
            If dgv024BRIVIVEL090F010.CurrentCell Is Nothing OrElse dgv024BRIVIVEL090F010.CurrentCell.ColumnIndex < 0 Then
                fret = Enum_FormReturn.CANSEL
                showMsg("E0005")        '対象行を選択してください
                Exit Sub
            Else
                fret = Enum_FormReturn.OK     'フォーム戻り値セット
            End If

            ' _MTM_ADDRESS_OneRec must be filled before Close, because FormClosing passes it to
            ' the owner.
            getReturnADDRESS()

            '閉じる
            Me.Close()

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "共通処理"
    ''' <summary>
    ''' フォーカス設定（フォーカスを設定する処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFocus()
        log(clsSysMst.logLevel.DBG, "SetFocus", "フォーカス処理 Start")

        Try
            ' On the search tab, focus goes to the first enabled condition in screen order, postal
            ' code through district, falling back to the search button. On the address-code tab it
            ' goes to the prefecture grid.
            Select Case True

                '検索タブ
                Case tab003BRIVIVEL090F010.SelectedIndex = 0 'TAB_1
                    Select Case True
                        Case txt006BRIVIVEL090F010.Enabled                       ' 郵便番号
                            txt006BRIVIVEL090F010.Focus()
                        Case cmb009BRIVIVEL090F010.Enabled                       ' 診察圏
                            cmb009BRIVIVEL090F010.Focus()
                        Case cmb012BRIVIVEL090F010.Enabled                       ' 都道府県
                            cmb012BRIVIVEL090F010.Focus()
                        Case txt015BRIVIVEL090F010.Enabled                       ' 市区町村
                            txt015BRIVIVEL090F010.Focus()
                        Case txt018BRIVIVEL090F010.Enabled                       ' 地区
                            txt018BRIVIVEL090F010.Focus()
                        Case Else
                            btn020BRIVIVEL090F010.Focus()
                    End Select

                '住所コードタブ
                Case tab003BRIVIVEL090F010.SelectedIndex = 1 'TAB_2
                    dgv022BRIVIVEL090F010.Focus()

            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 親画面に戻す情報を取得する処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getReturnADDRESS()
        log(clsSysMst.logLevel.DBG, "getReturnADDRESS", "戻り値用住所マスタ情報取得 Start")
        ' arrResult ends up holding two items in order: the overwrite combo's SelectedValue, then
        ' the record read for the chosen codes.
        Dim arrResult As Collections.ArrayList
        Dim clsMTM_ADDRESS As clsMTM_ADDRESS = Nothing
        Dim MTM_ADDRESS_One As datMTM_ADDRESS_OneRec = Nothing

        Try
            arrResult = New Collections.ArrayList
            ' Same current-cell guard as UpdProc, so the return entry is only built for a current
            ' cell.
            If dgv024BRIVIVEL090F010.CurrentCell Is Nothing OrElse dgv024BRIVIVEL090F010.CurrentCell.ColumnIndex < 0 Then
                Exit Sub
            End If

            '都道府県コード
            For Each objCol As DataGridViewColumn In dgv024BRIVIVEL090F010.Columns
                ' Columns are found by DataPropertyName, not position, so reordering grid columns
                ' does not change which cell is read. Each loop reads the current row.
                If objCol.DataPropertyName = "PREFECTURE_CD" Then
                    _PREFECTURE_CD = dgv024BRIVIVEL090F010.Rows(dgv024BRIVIVEL090F010.CurrentRow.Index).Cells(objCol.Index).Value
                End If
            Next

            '市区町村コード
            For Each objCol As DataGridViewColumn In dgv024BRIVIVEL090F010.Columns
                If objCol.DataPropertyName = "MUNICIPALITY_CD" Then
                    _MUNICIPALITY_CD = dgv024BRIVIVEL090F010.Rows(dgv024BRIVIVEL090F010.CurrentRow.Index).Cells(objCol.Index).Value
                End If
            Next

            For Each objCol As DataGridViewColumn In dgv024BRIVIVEL090F010.Columns
                If objCol.DataPropertyName = "DISTRICT_CD" Then
                    ' The district loop runs the lookup and fills the entry only after both
                    ' earlier codes are known, then stops. If no column is bound to DISTRICT_CD,
                    ' Value keeps whatever it held.
                    _DISTRICT_CD = dgv024BRIVIVEL090F010.Rows(dgv024BRIVIVEL090F010.CurrentRow.Index).Cells(objCol.Index).Value
                    '住所マスタ一覧データ取得
                    clsMTM_ADDRESS = New clsMTM_ADDRESS
                    ' The record is read from the master by its three codes rather than taken from
                    ' the grid row's cells.
                    MTM_ADDRESS_One = clsMTM_ADDRESS.getMTM_ADDRESS_OneRec(_PREFECTURE_CD, _MUNICIPALITY_CD, _DISTRICT_CD)

                    arrResult.Add(cmb002BRIVIVEL090F010.SelectedValue)

                    arrResult.Add(MTM_ADDRESS_One)

                    '戻り値格納
                    _MTM_ADDRESS_OneRec.Value = arrResult

                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            clsMTM_ADDRESS = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' グリッドソート条件を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setGridSortCriteria()
        log(clsSysMst.logLevel.DBG, "setGridSortCriteria", "独自ソート条件作成 Start")
        Dim arrColumn1 As Collections.ArrayList
        Try
            arrColumn1 = New Collections.ArrayList

            '
            '住所コードタブ
            '
            'グリッドのソート条件１を宣言
            '都道府県コードは降順にソートしない
            arrColumn1.Add(New DictionaryEntry("PREFECTURE_CD", clsGridSort.Enum_SortType.SortNone))
            'グリッドのソート条件１に登録
            cliGridSort.Add("MUNICIPALITY_CD", arrColumn1)
            ' The same list is registered for both columns, so sorting by municipality or district
            ' code carries PREFECTURE_CD as a second criterion with SortNone.
            cliGridSort.Add("DISTRICT_CD", arrColumn1)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "キーイベント制御処理"
    ''' <summary>
    ''' Ｆ７キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キー押下 Start")
        Try
            MyBase.F7KeyProc()
            ' F7 confirms the current dgv024 row, like the confirm button.
            UpdProc()

            Return True
        Catch ex As Exception
            ' Errors from the override are rethrown to whatever called it, not reported here.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Ｆ１０キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F10KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下 Start")
        Try
            MyBase.F10KeyProc()
            ' Toggles between the two tabs; any other index is left unchanged.
            Select Case True

                '検索タブから住所コードタブへ移動
                Case tab003BRIVIVEL090F010.SelectedIndex = 0 'TAB_1
                    tab003BRIVIVEL090F010.SelectedIndex = 1 'TAB_2

                '住所コードタブから検索タブへ移動
                Case tab003BRIVIVEL090F010.SelectedIndex = 1 'TAB_2
                    tab003BRIVIVEL090F010.SelectedIndex = 0 'TAB_1

            End Select

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ１２キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")
        Try
            MyBase.F12KeyProc()
            ' With AutoValidate off, leaving a field with invalid input does not trigger
            ' validation while EndProc runs.
            Me.AutoValidate = AutoValidate.Disable
            EndProc()

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ１１キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F11KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F11KeyProc", "Ｆ１１キー押下 Start")
        Try
            MyBase.F11KeyProc()
            ' Only the search tab runs a query. On the address-code tab the key does nothing
            ' beyond the base handling, yet True is still returned.
            Select Case True

                '検索タブで検索処理をかける
                Case tab003BRIVIVEL090F010.SelectedIndex = 0 'TAB_1
                    SearchProc()

                '住所コードタブ（未使用）
                Case tab003BRIVIVEL090F010.SelectedIndex = 1 'TAB_2
                    '住所コードタブではF11キーは使わない

            End Select

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ＥＮＴＥＲキー押下時処理
    ''' </summary>
    ''' <returns>機能識別情報_変更後</returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキー押下 Start")

        Try
            ' Enter steps through the drill-down from the prefecture grid to the municipality grid
            ' to the result grid, selecting the current row of the grid it moves to. In the result
            ' grid it confirms when a cell is current; elsewhere the base class handles the key.
            Select Case True

                '住所コード都道府県
                Case ActiveControl.Name = dgv022BRIVIVEL090F010.Name
                    '次のグリッドに移動
                    If Not dgv023BRIVIVEL090F010.CurrentRow Is Nothing Then
                        dgv023BRIVIVEL090F010.Focus()
                        dgv023BRIVIVEL090F010.CurrentRow.Selected = True         '行選択
                    End If

                '住所コード市区町村
                Case ActiveControl.Name = dgv023BRIVIVEL090F010.Name
                    If Not dgv024BRIVIVEL090F010.CurrentRow Is Nothing Then
                        dgv024BRIVIVEL090F010.Focus()
                        dgv024BRIVIVEL090F010.CurrentRow.Selected = True         '行選択
                    End If

                '住所コード地区
                Case ActiveControl.Name = dgv024BRIVIVEL090F010.Name
                    ' Without a current cell there is no row to return, so Enter falls back to the
                    ' base behaviour instead of confirming.
                    If dgv024BRIVIVEL090F010.CurrentCell Is Nothing OrElse dgv024BRIVIVEL090F010.CurrentCell.ColumnIndex < 0 Then
                        '通常通り
                        Return MyBase.EnterProc()
                    Else
                        '更新処理
                        UpdProc()
                        Return True
                    End If

                Case Else
                    '通常通り
                    Return MyBase.EnterProc()
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
