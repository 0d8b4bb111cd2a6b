' A list-and-edit maintenance form: it builds a read-only grid from a designer-set column
' collection, loads the picked row into the input area on Enter or double-click, and saves (F7) or
' deletes (F5) inside one database transaction before reloading the grid. Each step creates a
' short-lived clsMstMenteCom bound to the form. For saves and deletes, that helper is given the
' previous search (SQL, parameters, types, values) held by PrevSearch. PrevSearch is created in
' Load, so Load must run before F5 or F7. Overridable hooks let derived forms add checks, extra
' database work inside the same transaction, and focus handling afterwards.
Imports TELREMEX.clsSysMst
Imports XCM.clsFncMst
Imports BRIVIVEL.clsReportMastFunc
Imports System.ComponentModel


Public Class XMS000F020

    ''' <summary>
    ''' Created at the end of Load with a second argument True, and disposed on closing. F5 and F7
    ''' copy its strPrevSql and the three parameter arrays into their own helper before reloading
    ''' the grid.
    ''' </summary>
    Public PrevSearch As clsMstMenteCom
    ''' <summary>
    ''' Passed to the helper's setToolTips in Load; disposed and set to Nothing in the closing
    ''' Finally block.
    ''' </summary>
    Public ttpComment As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The owner cast to frmBase in Load, used once on closing for backForm(False), then cleared.
    ''' </summary>
    Private pFrm As TELREMEX.frmBase

    ''' <summary>
    ''' False while EnterProc or a save is running, and set back to True in their Finally blocks. As
    ''' a Boolean field it starts False until one of those blocks has run once; isEnableRowSelect
    ''' exposes it.
    ''' </summary>
    Private _EnableRowSelect As Boolean
    Private _TableName As String
    ''' <summary>
    ''' Copied into pRepId during Load.
    ''' </summary>
    Private _ReportID As BRIVIVEL.clsReportMastFunc.Enum_ReportId
    Private _DetailVisible As Boolean
    Private _DetailLocation As Point
    ''' <summary>
    ''' Row count used to size the grid: height = count * 22 + 25, so the default 2 gives 69 pixels.
    ''' </summary>
    Private _DetailRowCount As Integer
    Private _SelectText As String
    ''' <summary>
    ''' Column definitions that setGridStyle turns into grid columns; nothing is built when it is
    ''' Nothing or empty.
    ''' </summary>
    Private _Columns As clsColumnCollection
    ''' <summary>
    ''' Passed to clearScreen after a save or delete. Load always passes True instead.
    ''' </summary>
    Private _SearchKeyClear As Boolean

#Region " 定義プロパティ "

    ''' <summary>
    ''' テーブル名を取得、設定します。
    ''' </summary>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ"), _
    Browsable(True), _
    Description("テーブル名を取得、設定します。"), _
    DefaultValue("")> _
    Public Property TableName() As String
        Get
            Return _TableName
        End Get
        Set(ByVal value As String)

            _TableName = value

        End Set
    End Property
    ''' <summary>
    ''' レポートのオブジェクトＩＤを取得、設定します。
    ''' </summary>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ"), _
    Browsable(True), _
    Description("レポートのオブジェクトＩＤを取得、設定します。"), _
    DefaultValue("")> _
    Public Property ReportID() As BRIVIVEL.clsReportMastFunc.Enum_ReportId
        Get
            Return _ReportID
        End Get
        Set(ByVal value As BRIVIVEL.clsReportMastFunc.Enum_ReportId)

            _ReportID = value

        End Set
    End Property
    ''' <summary>
    ''' 一覧の表示／非表示を取得、設定します。
    ''' </summary>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ"), _
    Browsable(True), _
    Description("一覧の表示／非表示を取得、設定します。"), _
    DefaultValue(True)> _
    Public Property DetailVisible() As Boolean
        Get
            Return _DetailVisible
        End Get
        Set(ByVal value As Boolean)
            _DetailVisible = value
            ' Applied to the grid at once, so the designer shows the change too.
            dgv001XMS000F020.Visible = _DetailVisible
            dgv001XMS000F020.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' 一覧位置を取得、指定します。
    ''' </summary>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ"), _
    Browsable(True), _
    Description("一覧位置を取得、指定します。")> _
    Public Property DetailLocation() As Point
        Get
            Return _DetailLocation
        End Get
        Set(ByVal value As Point)
            _DetailLocation = value
            ' Moves the grid immediately; only the location is stored, and the size comes from
            ' setGridStyle.
            dgv001XMS000F020.Location = _DetailLocation
            dgv001XMS000F020.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' 一覧サイズを取得、指定します。
    ''' </summary>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ"), _
    Browsable(True), _
    Description("一覧サイズを取得、指定します。"), _
    DefaultValue(2)> _
    Public Property DetailRowCount() As Integer
        Get
            Return _DetailRowCount
        End Get
        Set(ByVal value As Integer)
            _DetailRowCount = value
            ' Only the height of this size is applied. For example, 5 rows give 5 * 22 + 25 = 135
            ' pixels, the same formula setGridStyle uses.
            Dim sz As New Size(Me.ClientSize.Width - 40, DetailRowCount * 22 + 25)
            dgv001XMS000F020.Height = sz.Height
        End Set
    End Property
    ''' <summary>
    ''' SQL文を取得、指定します。（JOIN文など特殊なSQL文を含む場合、指定します。）
    ''' </summary>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ"), _
    Browsable(True), _
    Description("SQL文を取得、指定します。（JOIN文など特殊なSQL文を含む場合、指定します。）"), _
        DefaultValue(""), _
    EditorAttribute("System.ComponentModel.Design.MultilineStringEditor, System.Design, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property SelectText() As String
        Get
            Return _SelectText
        End Get
        Set(ByVal value As String)
            _SelectText = value
        End Set
    End Property
    ''' <summary>
    ''' カラム項目コレクションを取得、設定します。
    ''' </summary>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ"), _
    Browsable(True), _
    Description("カラム項目コレクションを取得、設定します。"), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public Property Columns() As clsColumnCollection
        Get
            Return _Columns
        End Get
        Set(ByVal value As clsColumnCollection)
            _Columns = value
            ' In the designer, Invalidate leads to OnPaint, which rebuilds the grid columns so the
            ' preview follows the new collection.
            If Me.DesignMode Then
                Me.Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' 画面クリア時、検索キークリアする・しないを取得、設定します。
    ''' </summary>
    ''' <remarks></remarks>
    <Category("カスタムプロパティ"), _
    Browsable(True), _
    Description("画面クリア時、検索キークリアする・しないを取得、設定します。"), _
    DefaultValue(True)> _
    Public Property SearchKeyClear() As Boolean
        Get
            Return _SearchKeyClear
        End Get
        Set(ByVal value As Boolean)
            _SearchKeyClear = value
        End Set
    End Property
#End Region


#Region " 追加イベント "

    '/*********************************************************/
    '/* フォーム_ロード                                          */
    '/* 
    '/*********************************************************/
    Private Sub XMS000F020_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'デザインモードであれば何もしない
        If Me.IsDisposed Then Exit Sub 'アプリ終了でもForm_Load後にフォームが消されるパターンあり

        ' The checks below stop designer loads; the IsDisposed check covers a form that has
        ' already been torn down.
        If Me.DesignMode Then Exit Sub

        log(TELREMEX.clsSysMst.logLevel.NRM, "XMS000F020_Load", "画面＿初期設定 Start")

        Try
            ' The owner must be a frmBase or the cast throws into the handler below, which reports
            ' the error and cancels.
            pFrm = CType(Me.Owner, TELREMEX.frmBase)

            ' A temporary helper, disposed at End Using. It clears the screen including search
            ' keys, then columns are built before any data is bound. The grid is filled here only
            ' when the helper's isSearch is False.
            Using mst As New clsMstMenteCom(Me)
                mst.clearScreen(True)
                setGridStyle(_DetailRowCount)
                If Not mst.isSearch Then mst.setDataToGrid()

                mst.setToolTips(ttpComment)
            End Using
            pRepId = _ReportID

            ' Delete stays disabled until EnterProc loads a row.
            btn007XMS000F010.Enabled = False

            ' Created after the initial fill, so the first save or delete copies whatever
            ' previous-search state this helper holds.
            PrevSearch = New clsMstMenteCom(Me, True)

        Catch ex As Exception
            ErrorProc(ex, True)
            ' Any failure during setup is reported and then CancelProc is called.
            CancelProc()
        End Try
    End Sub


    '/*********************************************************/
    '/* フォーム_閉じる                                          */
    '/* 
    '/*********************************************************/
    Private Sub XMS000F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'デザインモードであれば何もしない
        If Me.IsDisposed Then Exit Sub 'アプリ終了でもForm_Load後にフォームが消されるパターンあり
        If Me.DesignMode Then Exit Sub

        log(TELREMEX.clsSysMst.logLevel.NRM, "XMS000F020_FormClosing", "画面＿閉じる Start")
        Try
            ' Cleanup order: dispose the previous-search helper, set the close flag, return the
            ' owner form via backForm(False), then give the owner focus. The Finally block
            ' releases references and the tooltip even when a step fails.
            If PrevSearch IsNot Nothing Then
                PrevSearch.Dispose()
            End If
            setCloseFlg()

            pFrm.backForm(False)

            If Me.Owner IsNot Nothing Then
                Me.Owner.Select()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            pFrm = Nothing
            If ttpComment IsNot Nothing Then
                ttpComment.Dispose()
            End If
            ttpComment = Nothing
            PrevSearch = Nothing
        End Try
    End Sub
    '/*********************************************************/
    '/* 保存                                                  */
    '/* 
    '/* 
    '/*********************************************************/
    Private Sub btn006XMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006XMS000F010.Click
        If Me.DesignMode Then Exit Sub

        log(TELREMEX.clsSysMst.logLevel.NRM, "btn006XMS000F010_Click", "保存ボタンクリック Start")

        Try
            ' The button and the F7 key share one path, including the enabled-state and validation
            ' checks.
            F7KeyProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn007XMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007XMS000F010.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn007XMS000F010_Click", "削除ボタンクリック Start")

        Try
            ' Unlike the save button, there is no DesignMode check here; F5KeyProc itself refuses
            ' while the button is disabled.
            F5KeyProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub


    '/*********************************************************/
    '/* 一覧ダブルクリック                                              */
    '/* 
    '/* 
    '/*********************************************************/
    Private Sub dgv001XMS000F020_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv001XMS000F020.CellDoubleClick
        log(TELREMEX.clsSysMst.logLevel.DBG, "dgv001XMS000F020_CellDoubleClick", "セルDoubleClick Start")
        Try
            ' A double-click on the header row gives RowIndex -1 and is ignored; any data cell
            ' goes through the same path as the Enter key.
            If e.RowIndex <= -1 Then Exit Sub
            EnterProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub dgv001XMS000F020_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgv001XMS000F020.ColumnHeaderMouseClick
        Try
            ' A header click leaves no row highlighted.
            dgv001XMS000F020.ClearSelection()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub


#End Region

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Try
            ' At design time the columns are rebuilt on every paint; at run time they are built
            ' once in Load.
            If Me.DesignMode Then
                setGridStyle(_DetailRowCount)
            End If
            MyBase.OnPaint(e)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub setGridStyle(ByVal DetailRowCount As Integer)
        Dim st As BRIVIVEL.clsGridStyle
        Try

            ' With no definitions, the grid keeps whatever columns it already has.
            If (_Columns Is Nothing) OrElse (_Columns.Count <= 0) Then Exit Sub

            Dim col() As DataGridViewTextBoxColumn

            ' Clearing first makes repeated calls (every designer paint) rebuild rather than
            ' append.
            dgv001XMS000F020.Columns.Clear()

            ReDim col(_Columns.Count - 1)

            For i = 0 To _Columns.Count - 1
                col(i) = New DataGridViewTextBoxColumn
                col(i).HeaderText = _Columns(i).Caption
                ' DataPropertyName and Name both use ColumnName, so bound data is matched by that
                ' name, and the grid column can be looked up by it.
                col(i).DataPropertyName = _Columns(i).ColumnName
                col(i).Name = _Columns(i).ColumnName
                col(i).DefaultCellStyle = New DataGridViewCellStyle
                col(i).DefaultCellStyle.Alignment = _Columns(i).TextAlign
                col(i).ReadOnly = True

                ' Cell width is the measured width, in the form font, of the text strDup builds
                ' from ByteLength and "#". It does not depend on the actual data.
                Dim sz As Drawing.SizeF = Me.CreateGraphics.MeasureString(strDup(_Columns(i).ByteLength, "#"), Me.Font) '項目文字列の長さを検出する
                Dim sz_head As Drawing.SizeF = New Size(0, 0)
                ' The header width comes from HeaderByteLength when it is positive, otherwise from
                ' the caption text itself.
                If _Columns(i).HeaderByteLength > 0 Then
                    sz_head = Me.CreateGraphics.MeasureString(strDup(_Columns(i).HeaderByteLength, "#"), Me.Font)
                Else
                    sz_head = Me.CreateGraphics.MeasureString(_Columns(i).Caption, Me.Font)
                End If
                ' Padding is 8 for cells and 12 for the header, and the wider one wins. Example:
                ' cell 60 becomes 68 and header 50 becomes 62, so the column is 68 wide.
                sz.Width = sz.Width + 8
                sz_head.Width = sz_head.Width + 12
                If sz.Width > sz_head.Width Then
                    col(i).Width = CInt(sz.Width)
                Else
                    col(i).Width = CInt(sz_head.Width)
                End If

                dgv001XMS000F020.Columns.Add(col(i))
                ' Hidden columns still exist and can be bound; they just do not count toward the
                ' grid width below.
                dgv001XMS000F020.Columns(i).Visible = _Columns(i).Visible
            Next

            st = New BRIVIVEL.clsGridStyle
            Call st.setGridHeight(dgv001XMS000F020)
            Dim sumWidth As Integer = 0
            ' Grid width is the sum of the visible column widths plus 20. For visible widths of 68
            ' and 100, the grid is 188 wide.
            For Each gridCol As DataGridViewColumn In dgv001XMS000F020.Columns

                If gridCol.Visible = True Then
                    sumWidth = sumWidth + gridCol.Width
                End If
            Next
            dgv001XMS000F020.Width = sumWidth + 20
            ' Uses the parameter, not the field, though callers here pass _DetailRowCount.
            dgv001XMS000F020.Height = DetailRowCount * 22 + 25
            ' The grid itself is not read-only, but every column is, so cells still cannot be
            ' edited. Turning off AutoGenerateColumns keeps binding from adding columns beyond the
            ' definitions.
            dgv001XMS000F020.ReadOnly = False
            dgv001XMS000F020.AutoGenerateColumns = False

        Catch ex As Exception
            Throw
        Finally
            st = Nothing
        End Try
    End Sub

#Region " ファンクション制御 "
    ''' <summary>
    ''' ＥＮＴＥＲキーによるグリッド入力部反映処理
    ''' </summary>
    ''' <returns>True:正常または処理不要　False:異常</returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "EnterProc", "ＥＮＴＥＲキーによるグリッド入力部反映 Start")
        Try
            ' Acts only when the grid has focus; from any other control, the base EnterProc
            ' behaviour applies.
            If Me.ActiveControl.Name = dgv001XMS000F020.Name Then
                ' With no valid current cell there is no row to load, so the base behaviour runs
                ' instead.
                If dgv001XMS000F020.CurrentCell Is Nothing OrElse _
                    dgv001XMS000F020.CurrentCell.ColumnIndex < 0 OrElse _
                    dgv001XMS000F020.CurrentCell.RowIndex < 0 Then
                    Return MyBase.EnterProc
                End If
                ' Row selection is blocked while the row is copied into the inputs. Every exit,
                ' including the base-class returns above, sets it True again in Finally.
                _EnableRowSelect = False

                ' 処理開始
                Me.SuspendLayout()

                ' Enabled here because a row is now loaded; both F5 and F7 disable it again after
                ' success.
                btn007XMS000F010.Enabled = True

                Using mst As New clsMstMenteCom(Me)
                    ' The helper is called with True and then False, each followed by
                    ' ValidateChildren; keep this order when changing it.
                    mst.setDataFromGrid(True)
                    Me.ValidateChildren()
                    mst.setDataFromGrid(False)
                    Me.ValidateChildren()
                End Using

                ' 処理終了
                Me.ResumeLayout()
                Return True

            Else
                Return MyBase.EnterProc
            End If

        Catch ex As Exception
            Throw
        Finally
            _EnableRowSelect = True
        End Try

    End Function
    ''' <summary>
    ''' Lets other code tell whether a row load or save is in progress (False) before reacting to
    ''' row selection.
    ''' </summary>
    Public Function isEnableRowSelect() As Boolean
        Try
            Return _EnableRowSelect
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' F5KeyProc
    ''' </summary>
    ''' <returns>boolean</returns>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean
        If Not Me.DesignMode Then
            log(TELREMEX.clsSysMst.logLevel.NRM, "F5KeyProc", "Ｆ５キーイン Start")
        End If

        Try

            ' Invalid input aborts before the confirmation prompt is shown.
            If Not ValidateChildren() Then
                Return False
            End If

            ' A disabled delete button means no row has been loaded since the last clear, so there
            ' is nothing to delete.
            If btn007XMS000F010.Enabled = False Then
                Return False
            End If

            ' Asks for confirmation with message Q0005; answering No returns False with nothing
            ' changed.
            If confMsg("Q0005", MsgBoxStyle.YesNo, "削除", Nothing) = MsgBoxResult.No Then
                Return False
            End If

            Using mst As New clsMstMenteCom(Me)

                ' Each operation uses a fresh helper, so the previous search is copied in for the
                ' reload after deletion.
                mst.strPrevSql = PrevSearch.strPrevSql
                mst.aryPrevParam = PrevSearch.aryPrevParam
                mst.aryPrevDBType = PrevSearch.aryPrevDBType
                mst.aryPrevValue = PrevSearch.aryPrevValue

                ' A separate connection holds one transaction covering the helper's delete and the
                ' derived hook. Either catch rolls back only if statTran reports an open
                ' transaction, then rethrows to the outer handler. That handler reports the error,
                ' and the function returns its default False.
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    Try
                        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
                        mst.deleteData(db)
                        modifyDataExDelete(db)

                        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    Catch sQLException As System.Data.SqlClient.SqlException
                        If db.statTran() Then
                            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    Catch ex As Exception
                        If db.statTran() Then
                            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    End Try
                End Using

                ' The grid is reloaded from the previous search when the helper's isSearch is
                ' True, otherwise with a full fill.
                If mst.isSearch Then
                    mst.setDataToGridFromPrev()
                Else
                    mst.setDataToGrid()
                End If

                ' Selection is cleared before clearing the screen so no row stays highlighted over
                ' emptied inputs. The derived focus hook runs last so it can override
                ' mst.setFocus.
                dgv001XMS000F020.ClearSelection()
                mst.clearScreen(_SearchKeyClear)
                Me.ValidateChildren()

                ' フォーカスセット
                mst.setFocus()

                setDelAfterFocusControl()
            End Using

            ' Back to the no-row-loaded state, so F5 refuses until the next EnterProc.
            btn007XMS000F010.Enabled = False

            Return True

        Catch sQLException As System.Data.SqlClient.SqlException
            ErrorProc(sQLException, True)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Function

    ''' <summary>
    ''' F7KeyProc
    ''' </summary>
    ''' <returns>boolean</returns>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        If Not Me.DesignMode Then
            log(TELREMEX.clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キーイン Start")
        End If
        Dim isOk As Boolean = False
        Try

            ' A disabled save button makes F7 a no-op returning False.
            If btn006XMS000F010.Enabled = False Then
                Return False
            End If

            Using mst As New clsMstMenteCom(Me)
                ' Required-field check first, then the overridable checkData. On either failure,
                ' focus moves to the next error if getErrCount is positive, and nothing is
                ' written.
                isOk = mst.isRequired()

                If Not isOk Then
                    If getErrCount() > 0 Then
                        nextErrForm()
                    End If
                    Return False
                End If

                isOk = checkData()

                If Not isOk Then
                    If getErrCount() > 0 Then
                        nextErrForm()
                    End If
                    Return False
                End If

                ' Row selection is blocked from here until the Finally block, covering the
                ' database work and the reload.
                _EnableRowSelect = False

                mst.strPrevSql = PrevSearch.strPrevSql
                mst.aryPrevParam = PrevSearch.aryPrevParam
                mst.aryPrevDBType = PrevSearch.aryPrevDBType
                mst.aryPrevValue = PrevSearch.aryPrevValue

                ' One transaction covers the helper's modifyData and the modifyDataExUpdate hook.
                ' Rollback and error handling work the same way as in F5.
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    Try
                        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
                        mst.modifyData(db)
                        modifyDataExUpdate(db)

                        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    Catch sQLException As System.Data.SqlClient.SqlException
                        If db.statTran() Then
                            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    Catch ex As Exception
                        If db.statTran() Then
                            db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    End Try
                End Using

                ' Remembers the top visible row so the reload does not scroll the list back to the
                ' start; it is -1 when no rows are displayed, and then nothing is restored.
                Dim iNow As Integer = dgv001XMS000F020.FirstDisplayedScrollingRowIndex

                If mst.isSearch Then
                    mst.setDataToGridFromPrev()
                Else
                    mst.setDataToGrid()
                End If

                If iNow > -1 Then dgv001XMS000F020.FirstDisplayedScrollingRowIndex = iNow

                ' The grid gets focus before selectRow, and the screen is cleared and revalidated
                ' afterwards. setUpdAfterFocusControl runs last so a derived form can choose the
                ' final focus.
                dgv001XMS000F020.Select()
                mst.selectRow()
                mst.clearScreen(_SearchKeyClear)
                Me.ValidateChildren()

                ' フォーカスセット
                mst.setFocus()

                setUpdAfterFocusControl()

            End Using

            ' Delete is disabled after a save, as after a delete, until another row is loaded.
            btn007XMS000F010.Enabled = False
            Return True

        Catch sQLException As System.Data.SqlClient.SqlException
            ErrorProc(sQLException, True)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            _EnableRowSelect = True
        End Try
    End Function
#End Region


    ''' <summary>
    ''' The default accepts everything. An override returning False stops F7 before any database
    ''' work, and F7 then moves to the next error when getErrCount is positive.
    ''' </summary>
    Public Overridable Function checkData() As Boolean
        Try
            checkData = True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs inside the save transaction after mst.modifyData and before commit, on the same db.
    ''' Anything thrown here rolls back the whole save.
    ''' </summary>
    Public Overridable Sub modifyDataExUpdate(ByVal db As TELREMEX.clsDB)
        Try

        Catch sQLException As System.Data.SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs inside the delete transaction after mst.deleteData and before commit; an exception here
    ''' rolls back the deletion.
    ''' </summary>
    Public Overridable Sub modifyDataExDelete(ByVal db As TELREMEX.clsDB)
        Try

        Catch sQLException As System.Data.SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Called last after a successful save, after mst.setFocus, so an override decides the final
    ''' focus.
    ''' </summary>
    Public Overridable Sub setUpdAfterFocusControl()

    End Sub
    ''' <summary>
    ''' Called last after a successful delete, after mst.setFocus, for the same purpose as
    ''' setUpdAfterFocusControl.
    ''' </summary>
    Public Overridable Sub setDelAfterFocusControl()

    End Sub
End Class
